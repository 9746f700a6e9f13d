// Stands in for System.Data.OleDb.OleDbParameter, its collection and OleDbType, as the Jet
// provider uses them: parameters bind by position, names play no part, a Nothing value is an
// error, Yes/No values are stored as -1 and 0, and a sized text or binary value is cut to its
// Size.
using System.Collections.Generic;

namespace System.Data.OleDb
{
    public enum OleDbType
    {
        Double = 5,
        Integer = 3,
        Boolean = 11,
        VarWChar = 202,
        VarBinary = 204,
    }

    public sealed class OleDbParameter
    {
        private readonly string name;
        private readonly OleDbType? type;
        private readonly int size;

        internal OleDbParameter(string name, OleDbType? type, int size)
        {
            this.name = name;
            this.type = type;
            this.size = size;
        }

        public object Value { get; set; }

        // The value as SQLite stores it, converted the way the provider converts to the type.
        internal object SqliteValue()
        {
            object v = Value;
            if (v == null) throw Jet.Error("Parameter " + name + " has no default value.");
            if (v is DBNull) return DBNull.Value;
            if (!type.HasValue) return Jet.ToSqlite(v);
            switch (type.Value)
            {
                case OleDbType.Boolean:
                    return Convert.ToBoolean(v) ? -1 : 0;
                case OleDbType.Integer:
                    if (v is bool) return (bool)v ? -1 : 0;
                    return Convert.ToInt32(v);
                case OleDbType.Double:
                    if (v is bool) return (bool)v ? -1.0 : 0.0;
                    return Convert.ToDouble(v);
                case OleDbType.VarBinary:
                    var bytes = (byte[])v;
                    if (size > 0 && bytes.Length > size) Array.Resize(ref bytes, size);
                    return bytes;
                default:
                    string s = Convert.ToString(v);
                    return size > 0 && s.Length > size ? s.Substring(0, size) : s;
            }
        }
    }

    public sealed class OleDbParameterCollection
    {
        private readonly List<OleDbParameter> items = new List<OleDbParameter>();

        internal int Count
        {
            get { return items.Count; }
        }

        internal OleDbParameter this[int index]
        {
            get { return items[index]; }
        }

        public OleDbParameter Add(string parameterName, OleDbType oleDbType)
        {
            return Add(parameterName, oleDbType, 0);
        }

        public OleDbParameter Add(string parameterName, OleDbType oleDbType, int size)
        {
            var p = new OleDbParameter(parameterName, oleDbType, size);
            items.Add(p);
            return p;
        }

        public OleDbParameter AddWithValue(string parameterName, object value)
        {
            var p = new OleDbParameter(parameterName, null, 0);
            p.Value = value;
            items.Add(p);
            return p;
        }
    }
}
