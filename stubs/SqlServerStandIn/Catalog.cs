// SQL Server stand-in: the tables, declared T-SQL column types and procedures of the SQLite database.
using System;
using System.Collections.Generic;
using System.Data.SQLite;
using System.Linq;

namespace SqlServerStandIn
{
    enum Ty { None, Int, BigInt, Decimal, Float, Bit, DateTime, Text, Binary, Variant }

    class Column { public string Name, Type; public bool Identity; }

    class Table
    {
        public string Name;
        public List<Column> Cols = new List<Column>();
        public Column Find(string n) => Cols.FirstOrDefault(c => string.Equals(c.Name, n, StringComparison.OrdinalIgnoreCase));
    }

    class Catalog
    {
        public const string ProcTable = "standin$procs";
        public Dictionary<string, Table> Tables = new Dictionary<string, Table>(StringComparer.OrdinalIgnoreCase);
        public Dictionary<string, string> Procs = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

        public static Catalog Load(SQLiteConnection db)
        {
            var c = new Catalog();
            var names = new List<string>();
            using (var cmd = new SQLiteCommand("SELECT name FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%'", db))
            using (var r = cmd.ExecuteReader())
                while (r.Read()) names.Add(r.GetString(0));
            foreach (var n in names)
            {
                if (n == ProcTable) continue;
                var t = new Table { Name = n };
                using (var cmd = new SQLiteCommand("PRAGMA table_info(\"" + n.Replace("\"", "\"\"") + "\")", db))
                using (var r = cmd.ExecuteReader())
                    while (r.Read())
                    {
                        string type = r.IsDBNull(2) ? "" : r.GetString(2);
                        t.Cols.Add(new Column { Name = r.GetString(1), Type = type, Identity = Convert.ToInt64(r.GetValue(5)) == 1 && type.Equals("INTEGER", StringComparison.OrdinalIgnoreCase) });
                    }
                c.Tables[n] = t;
            }
            if (names.Contains(ProcTable))
                using (var cmd = new SQLiteCommand("SELECT name, body FROM \"" + ProcTable + "\"", db))
                using (var r = cmd.ExecuteReader())
                    while (r.Read()) c.Procs[r.GetString(0)] = r.GetString(1);
            return c;
        }

        public static Ty TypeOf(string decl, out int prec, out int scale)
        {
            prec = 38; scale = 0;
            if (string.IsNullOrEmpty(decl)) return Ty.None;
            var u = decl.ToUpperInvariant().Trim();
            int p = u.IndexOf('(');
            var b = (p < 0 ? u : u.Substring(0, p)).Trim();
            if (p >= 0)
            {
                var args = u.Substring(p + 1).TrimEnd(')', ' ').Split(',');
                int.TryParse(args[0].Trim(), out prec);
                if (args.Length > 1) int.TryParse(args[1].Trim(), out scale);
                if (prec < 1 || prec > 38) prec = 38;
            }
            switch (b)
            {
                // SMALLINT and TINYINT come back as int here, whereas SQL Server returns them as
                // smallint and tinyint.
                case "INT": case "INTEGER": case "SMALLINT": case "TINYINT": return Ty.Int;
                case "BIGINT": return Ty.BigInt;
                case "DECIMAL": case "NUMERIC": if (p < 0) prec = 18; return Ty.Decimal;
                case "MONEY": prec = 19; scale = 4; return Ty.Decimal;
                case "SMALLMONEY": prec = 10; scale = 4; return Ty.Decimal;
                // REAL is typed as an 8-byte float here, not as SQL Server's 4-byte real.
                case "FLOAT": case "REAL": case "DOUBLE": return Ty.Float;
                case "BIT": case "BOOLEAN": return Ty.Bit;
                // TIMESTAMP is read as a date here, while in SQL Server it is rowversion, an
                // 8-byte binary.
                case "DATETIME": case "DATE": case "SMALLDATETIME": case "DATETIME2": case "TIMESTAMP": return Ty.DateTime;
                case "SQL_VARIANT": return Ty.Variant;
                case "VARBINARY": case "BINARY": case "IMAGE": case "BLOB": return Ty.Binary;
                // UNIQUEIDENTIFIER and TIME come back as text here, unlike SQL Server, which
                // returns a GUID and a time of day.
                case "NVARCHAR": case "VARCHAR": case "NCHAR": case "CHAR": case "TEXT": case "NTEXT": case "UNIQUEIDENTIFIER": case "TIME": return Ty.Text;
                default: return Ty.None;
            }
        }

        public static Ty TypeOf(string decl) => TypeOf(decl, out _, out _);
    }
}
