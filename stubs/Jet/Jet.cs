// Stands in for the Jet engine itself (the Access database engine behind Microsoft.Jet.OLEDB.4.0):
// the shared work of the OleDb and JRO stand-ins on SQLite. It finds the data file in a Jet
// connection string, refuses a file that is no data file, turns the Jet SQL the project sends
// into SQLite SQL, and converts values between Jet's types and SQLite's.
using System.Collections.Generic;
using System.Data.Common;
using System.Globalization;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    internal static class Jet
    {
        private static readonly byte[] SqliteHeader = Encoding.ASCII.GetBytes("SQLite format 3\0");
        private static readonly object FunctionsLock = new object();
        private static bool functionsRegistered;

        // The "Data Source" of a Jet connection string, with '\' taken as '/' off Windows.
        internal static string DataSource(string connectionString)
        {
            var builder = new DbConnectionStringBuilder();
            builder.ConnectionString = connectionString;
            object value;
            if (!builder.TryGetValue("Data Source", out value) || Convert.ToString(value).Length == 0)
                throw Error("The connection string names no Data Source.");
            string path = Convert.ToString(value);
            return Path.DirectorySeparatorChar == '/' ? path.Replace('\\', '/') : path;
        }

        // Jet opens only an existing file in its own format; here that is an SQLite file.
        internal static void CheckDataFile(string path)
        {
            if (!File.Exists(path)) throw Error("Could not find file '" + path + "'.");
            var head = new byte[SqliteHeader.Length];
            int read;
            using (var file = new FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            {
                read = file.Read(head, 0, head.Length);
            }
            for (int i = 0; i < head.Length; i++)
            {
                if (read < head.Length || head[i] != SqliteHeader[i])
                    throw Error("Unrecognized database format '" + path + "'.");
            }
        }

        internal static SqliteConnection OpenSqlite(string path)
        {
            lock (FunctionsLock)
            {
                if (!functionsRegistered)
                {
                    SqliteFunction.RegisterFunction(typeof(JetRight));
                    functionsRegistered = true;
                }
            }
            var builder = new SqliteConnectionStringBuilder();
            builder.DataSource = path;
            builder.FailIfMissing = true;
            var con = new SqliteConnection(builder.ConnectionString);
            try
            {
                con.Open();
            }
            catch (SqliteException ex)
            {
                con.Dispose();
                throw Error(ex);
            }
            return con;
        }

        internal static Exception Error(string message)
        {
            return new ExternalException(message);
        }

        internal static Exception Error(SqliteException ex)
        {
            return new ExternalException(ex.Message, ex);
        }

        // Jet SQL to SQLite SQL, token by token, outside string literals:
        //   DELETE * FROM      -> DELETE FROM
        //   ? and @name        -> ? (Jet binds every parameter by position)
        //   INSERT INTO T VALUES (NaNo, NaTitle, ...): names in the VALUES list are parameters to
        //                         Jet, so each becomes ?
        //   True / False       -> -1 / 0 (Jet's Yes/No values)
        //   a & b              -> a || b (text concatenation)
        //   '%'+?+'%'          -> '%'||?||'%' (+ beside a text literal joins text)
        //   RIGHT(s, n)        -> jet_right(s, n) (RIGHT is a join keyword to SQLite)
        // markers is the number of parameters the statement takes.
        internal static string Translate(string sql, out int markers)
        {
            List<Token> tokens = Tokenize(sql);
            var sig = new List<Token>();
            foreach (Token t in tokens)
            {
                if (t.Kind != Kind.Space) sig.Add(t);
            }
            string first = sig.Count > 0 && sig[0].Kind == Kind.Word ? sig[0].Text.ToUpperInvariant() : "";
            bool insert = first == "INSERT";
            bool afterValues = false;
            int valuesDepth = -1;
            int depth = 0;
            markers = 0;
            for (int s = 0; s < sig.Count; s++)
            {
                Token t = sig[s];
                Token prev = s > 0 ? sig[s - 1] : null;
                Token next = s + 1 < sig.Count ? sig[s + 1] : null;
                switch (t.Kind)
                {
                    case Kind.Param:
                        t.Text = "?";
                        markers++;
                        break;
                    case Kind.Op:
                        if (t.Text == "(")
                        {
                            depth++;
                            if (afterValues && valuesDepth < 0) valuesDepth = depth;
                        }
                        else if (t.Text == ")")
                        {
                            if (depth == valuesDepth)
                            {
                                valuesDepth = -1;
                                afterValues = false;
                            }
                            depth--;
                        }
                        else if (t.Text == "*" && s == 1 && first == "DELETE")
                        {
                            t.Text = "";
                        }
                        else if (t.Text == "&")
                        {
                            t.Text = "||";
                        }
                        else if (t.Text == "+" && ((prev != null && prev.Kind == Kind.Str) || (next != null && next.Kind == Kind.Str)))
                        {
                            t.Text = "||";
                        }
                        break;
                    case Kind.Word:
                        string word = t.Text.ToUpperInvariant();
                        bool call = next != null && next.Kind == Kind.Op && next.Text == "(";
                        if (insert && word == "VALUES")
                        {
                            afterValues = true;
                        }
                        else if (word == "TRUE" && !call)
                        {
                            t.Text = "-1";
                        }
                        else if (word == "FALSE" && !call)
                        {
                            t.Text = "0";
                        }
                        else if (word == "RIGHT" && call)
                        {
                            t.Text = "jet_right";
                        }
                        else if (valuesDepth > 0 && depth == valuesDepth && !call && word != "NULL")
                        {
                            t.Text = "?";
                            markers++;
                        }
                        break;
                }
            }
            var result = new StringBuilder(sql.Length);
            foreach (Token t in tokens) result.Append(t.Text);
            return result.ToString();
        }

        // A value read from SQLite, as Jet gives it for the column's declared type: Yes/No as
        // Boolean, Long as Integer, Double as Double, Text and Memo as String, binary as bytes.
        // An expression column (COUNT, MAX) gives Integer when the value fits.
        internal static object FromSqlite(object value, string declaredType)
        {
            if (value == null || value is DBNull) return DBNull.Value;
            string type = (declaredType ?? "").ToUpperInvariant();
            CultureInfo inv = CultureInfo.InvariantCulture;
            if (type.Contains("BOOL") || type == "BIT" || type == "YESNO")
            {
                if (value is bool) return value;
                var text = value as string;
                if (text != null)
                {
                    bool b;
                    if (bool.TryParse(text, out b)) return b;
                    return Convert.ToDouble(text, inv) != 0;
                }
                return Convert.ToDouble(value, inv) != 0;
            }
            if (type.Contains("CHAR") || type.Contains("TEXT") || type.Contains("MEMO") || type.Contains("CLOB"))
                return value as string ?? Convert.ToString(value, inv);
            if (type.Contains("INT") || type == "LONG" || type == "COUNTER")
                return Convert.ToInt32(value, inv);
            if (type.Contains("DOUB") || type.Contains("REAL") || type.Contains("FLOA"))
                return Convert.ToDouble(value, inv);
            if (value is long && (long)value >= int.MinValue && (long)value <= int.MaxValue)
                return (int)(long)value;
            return value;
        }

        // A parameter value given without a type (AddWithValue), as SQLite stores it.
        internal static object ToSqlite(object value)
        {
            if (value is bool) return (bool)value ? -1 : 0;
            return value;
        }

        private enum Kind { Space, Word, Str, Num, Param, Op }

        private sealed class Token
        {
            internal Kind Kind;
            internal string Text;
        }

        private static List<Token> Tokenize(string sql)
        {
            var tokens = new List<Token>();
            int n = sql.Length;
            int i = 0;
            while (i < n)
            {
                char c = sql[i];
                int j = i + 1;
                Kind kind;
                if (char.IsWhiteSpace(c))
                {
                    while (j < n && char.IsWhiteSpace(sql[j])) j++;
                    kind = Kind.Space;
                }
                else if (c == '\'')
                {
                    while (j < n)
                    {
                        if (sql[j] == '\'')
                        {
                            if (j + 1 < n && sql[j + 1] == '\'') { j += 2; continue; }
                            j++;
                            break;
                        }
                        j++;
                    }
                    kind = Kind.Str;
                }
                else if (c == '[')
                {
                    int close = sql.IndexOf(']', i);
                    j = close < 0 ? n : close + 1;
                    kind = Kind.Word;
                }
                else if (char.IsLetter(c) || c == '_')
                {
                    while (j < n && (char.IsLetterOrDigit(sql[j]) || sql[j] == '_')) j++;
                    kind = Kind.Word;
                }
                else if (char.IsDigit(c))
                {
                    while (j < n && (char.IsDigit(sql[j]) || sql[j] == '.')) j++;
                    kind = Kind.Num;
                }
                else if (c == '?')
                {
                    kind = Kind.Param;
                }
                else if (c == '@' && j < n && (char.IsLetterOrDigit(sql[j]) || sql[j] == '_'))
                {
                    while (j < n && (char.IsLetterOrDigit(sql[j]) || sql[j] == '_')) j++;
                    kind = Kind.Param;
                }
                else
                {
                    kind = Kind.Op;
                }
                tokens.Add(new Token { Kind = kind, Text = sql.Substring(i, j - i) });
                i = j;
            }
            return tokens;
        }

        // Jet's Right(s, n): the last n characters of s.
        [SqliteFunction(Name = "jet_right", Arguments = 2, FuncType = FunctionType.Scalar)]
        private sealed class JetRight : SqliteFunction
        {
            public override object Invoke(object[] args)
            {
                if (args[0] == null || args[0] is DBNull || args[1] == null || args[1] is DBNull) return DBNull.Value;
                string s = Convert.ToString(args[0], CultureInfo.InvariantCulture);
                int count = Convert.ToInt32(args[1], CultureInfo.InvariantCulture);
                if (count < 0) throw new ArgumentException("Invalid procedure call or argument.");
                return count >= s.Length ? s : s.Substring(s.Length - count);
            }
        }
    }
}
