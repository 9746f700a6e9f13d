// Stands in for System.Data.OleDb.OleDbCommand on the Jet provider: runs the project's Jet SQL
// on SQLite after the small translation in Jet.Translate, binding the parameters by position.
using System.Collections.Generic;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public sealed class OleDbCommand
    {
        private readonly string text;
        private readonly OleDbConnection connection;
        private readonly OleDbParameterCollection parameters = new OleDbParameterCollection();

        public OleDbCommand(string cmdText, OleDbConnection connection)
        {
            text = cmdText;
            this.connection = connection;
        }

        public OleDbParameterCollection Parameters
        {
            get { return parameters; }
        }

        public int ExecuteNonQuery()
        {
            using (var cmd = Prepare())
            {
                try { return cmd.ExecuteNonQuery(); }
                catch (SqliteException ex) { throw Jet.Error(ex); }
            }
        }

        public OleDbDataReader ExecuteReader()
        {
            using (var cmd = Prepare())
            {
                try
                {
                    using (var reader = cmd.ExecuteReader())
                    {
                        int count = reader.FieldCount;
                        var names = new string[count];
                        var types = new string[count];
                        for (int i = 0; i < count; i++)
                        {
                            names[i] = reader.GetName(i);
                            types[i] = reader.GetDataTypeName(i);
                        }
                        // The whole result is read into memory before this returns, whereas the
                        // real OleDbCommand returns a reader that streams rows from the provider.
                        var rows = new List<object[]>();
                        while (reader.Read())
                        {
                            var row = new object[count];
                            for (int i = 0; i < count; i++) row[i] = Jet.FromSqlite(reader.GetValue(i), types[i]);
                            rows.Add(row);
                        }
                        return new OleDbDataReader(names, rows);
                    }
                }
                catch (SqliteException ex) { throw Jet.Error(ex); }
            }
        }

        public object ExecuteScalar()
        {
            OleDbDataReader reader = ExecuteReader();
            object value = reader.Read() ? reader[0] : null;
            reader.Close();
            return value;
        }

        private SqliteCommand Prepare()
        {
            if (connection == null) throw new InvalidOperationException("The command has no connection.");
            int markers;
            string sql = Jet.Translate(text, out markers);
            // Provider errors here and elsewhere in this stub come as a plain ExternalException,
            // not the OleDbException the real provider throws.
            if (parameters.Count < markers)
                throw Jet.Error("No value given for one or more required parameters.");
            var cmd = connection.Sqlite.CreateCommand();
            cmd.CommandText = sql;
            for (int i = 0; i < markers; i++)
            {
                var p = cmd.CreateParameter();
                p.Value = parameters[i].SqliteValue();
                cmd.Parameters.Add(p);
            }
            return cmd;
        }
    }
}
