// Stands in for System.Data.OleDb.OleDbConnection with the Jet provider (Microsoft.Jet.OLEDB.4.0).
// The data file named by "Data Source=" is an SQLite file, opened through Mono.Data.Sqlite; the
// Jet password and the other keys of the connection string are ignored.
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public sealed class OleDbConnection
    {
        private readonly string path;
        private SqliteConnection db;

        public OleDbConnection(string connectionString)
        {
            path = Jet.DataSource(connectionString);
        }

        public void Open()
        {
            if (db != null) throw new InvalidOperationException("The connection is already open.");
            Jet.CheckDataFile(path);
            db = Jet.OpenSqlite(path);
        }

        public void Close()
        {
            if (db == null) return;
            db.Close();
            db.Dispose();
            db = null;
        }

        internal SqliteConnection Sqlite
        {
            get
            {
                if (db == null) throw new InvalidOperationException("The connection is not open.");
                return db;
            }
        }
    }
}
