// Stands in for JRO.JetEngine (Jet Replication Objects, COM interop): CompactDatabase writes a
// compacted copy of the source data file to the destination through SQLite (VACUUM INTO). As in
// Jet, the source must be a data file and the destination must not exist yet.
using System;
using System.Data.OleDb;
using System.IO;

namespace JRO
{
    public class JetEngine
    {
        public void CompactDatabase(string SourceConnection, string Destconnection)
        {
            string source = Jet.DataSource(SourceConnection);
            string destination = Jet.DataSource(Destconnection);
            Jet.CheckDataFile(source);
            if (File.Exists(destination)) throw Jet.Error("Database already exists.");
            using (var con = Jet.OpenSqlite(source))
            using (var cmd = con.CreateCommand())
            {
                cmd.CommandText = "VACUUM INTO ?";
                var p = cmd.CreateParameter();
                p.Value = destination;
                cmd.Parameters.Add(p);
                try
                {
                    cmd.ExecuteNonQuery();
                }
                catch (Mono.Data.Sqlite.SqliteException ex)
                {
                    throw Jet.Error(ex);
                }
            }
        }
    }
}
