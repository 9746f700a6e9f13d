// Stands in for System.Data.OleDb.OleDbDataReader. ExecuteReader reads the whole result at
// once, so a reader left open holds no lock on the data file. Columns are found by name without
// regard to case, as Jet does; Yes/No columns read back as Boolean, Long columns as Integer.
using System.Collections.Generic;

namespace System.Data.OleDb
{
    public sealed class OleDbDataReader
    {
        private readonly string[] names;
        private readonly List<object[]> rows;
        private int current = -1;
        private bool closed;

        internal OleDbDataReader(string[] names, List<object[]> rows)
        {
            this.names = names;
            this.rows = rows;
        }

        public object this[int ordinal]
        {
            get { return Row()[ordinal]; }
        }

        public object this[string name]
        {
            get
            {
                object[] row = Row();
                for (int i = 0; i < names.Length; i++)
                {
                    if (string.Equals(names[i], name, StringComparison.OrdinalIgnoreCase)) return row[i];
                }
                throw new IndexOutOfRangeException(name);
            }
        }

        public bool Read()
        {
            if (closed) throw new InvalidOperationException("Invalid attempt to call Read when reader is closed.");
            if (current < rows.Count) current++;
            return current < rows.Count;
        }

        public long GetBytes(int ordinal, long dataIndex, byte[] buffer, int bufferIndex, int length)
        {
            var data = (byte[])Row()[ordinal];
            if (buffer == null) return data.Length;
            long count = Math.Max(0, Math.Min(length, data.Length - dataIndex));
            Array.Copy(data, dataIndex, buffer, bufferIndex, count);
            return count;
        }

        public void Close()
        {
            closed = true;
        }

        private object[] Row()
        {
            if (closed) throw new InvalidOperationException("Invalid attempt to read when reader is closed.");
            if (current < 0 || current >= rows.Count) throw new InvalidOperationException("No data exists for the row/column.");
            return rows[current];
        }
    }
}
