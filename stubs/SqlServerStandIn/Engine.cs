// SQL Server stand-in: runs translated T-SQL on the SQLite file and types the results as SQL Server would
// (declared column types first, then the select list, then the values themselves).
using System;
using System.Collections.Generic;
using System.Data.SQLite;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace SqlServerStandIn
{
    class ColMeta { public string Name; public Ty Ty; public int Prec, Scale; }

    class Result
    {
        public List<ColMeta> Cols; // null: no rowset
        public List<object[]> Rows;
        public long Count = -1;    // rows affected; -1: none
        public byte CurCmd;
    }

    class Engine
    {
        public static bool Trace;
        readonly SQLiteConnection db;
        readonly object gate = new object();
        Catalog cat;

        public Engine(string path, string schemaDir, bool dmy)
        {
            bool fresh = !File.Exists(path);
            var dir = Path.GetDirectoryName(Path.GetFullPath(path));
            Directory.CreateDirectory(dir);
            db = new SQLiteConnection("Data Source=" + path);
            db.Open();
            cat = Catalog.Load(db);
            if (!fresh) return;
            string file = null;
            try
            {
                foreach (var f in Directory.GetFiles(schemaDir, "*.sql").OrderBy(x => Path.GetFileName(x), StringComparer.Ordinal))
                {
                    file = Path.GetFileName(f);
                    Console.WriteLine("schema: " + file);
                    Plain("BEGIN");
                    foreach (var batch in Regex.Split(File.ReadAllText(f), @"^\s*GO\s*;?\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
                        Run(batch, new SessionState { Dmy = dmy }, null, _ => { });
                    Plain("COMMIT");
                }
            }
            catch (Exception e)
            {
                db.Close();
                SQLiteConnection.ClearAllPools();
                File.Delete(path);
                throw new Exception("schema file " + file + ": " + e.Message, e);
            }
        }

        void Plain(string sql) { using (var c = new SQLiteCommand(sql, db)) c.ExecuteNonQuery(); }

        public void Run(string sql, SessionState st, Dictionary<string, Tok> pars, Action<Result> emit)
        {
            foreach (var s in Lexer.Split(Lexer.Lex(sql)))
            {
                for (int i = 0; i < s.Count && !Lexer.IsRoutine(s); i++)
                    if (s[i].K == K.Var && !s[i].T.StartsWith("@@"))
                    {
                        if (pars == null || !pars.TryGetValue(s[i].T, out var v))
                            throw new SqlError(137, "Must declare the scalar variable \"" + s[i].T + "\".");
                        s[i] = v;
                    }
                Exec(s, st, pars, emit);
            }
        }

        void Exec(List<Tok> stmt, SessionState st, Dictionary<string, Tok> pars, Action<Result> emit)
        {
            // Every statement of every session runs one at a time under this lock, whereas SQL
            // Server runs sessions side by side.
            lock (gate)
            {
                var tr = new Translator(cat, st).Translate(stmt);
                if (tr.NoOp) return;
                if (tr.ProcName != null)
                {
                    Plain("CREATE TABLE IF NOT EXISTS \"" + Catalog.ProcTable + "\" (name TEXT PRIMARY KEY COLLATE NOCASE, body TEXT)");
                    using (var c = new SQLiteCommand("INSERT OR REPLACE INTO \"" + Catalog.ProcTable + "\" VALUES (@n, @b)", db))
                    {
                        c.Parameters.AddWithValue("@n", tr.ProcName);
                        c.Parameters.AddWithValue("@b", tr.ProcBody);
                        c.ExecuteNonQuery();
                    }
                    cat.Procs[tr.ProcName] = tr.ProcBody;
                    emit(new Result());
                    return;
                }
                if (tr.Proc != null)
                {
                    if (!cat.Procs.TryGetValue(tr.Proc, out var body))
                        throw new SqlError(2812, "Could not find stored procedure '" + tr.Proc + "'.");
                    Run(body, st, pars, emit);
                    return;
                }
                Result res;
                if (Trace) Console.WriteLine("sqlite: " + tr.Sql);
                try { res = Query(tr); }
                catch (SQLiteException e) { throw Map(e); }
                if (tr.Ddl) cat = Catalog.Load(db);
                emit(res);
            }
        }

        static SqlError Map(SQLiteException e)
        {
            var msg = e.Message.Split('\n').Last().Trim();
            Match m;
            if ((m = Regex.Match(msg, @"^no such table: (?:main\.)?(.+)$")).Success) return new SqlError(208, "Invalid object name '" + m.Groups[1].Value + "'.");
            if ((m = Regex.Match(msg, @"^no such column: (.+)$")).Success) return new SqlError(207, "Invalid column name '" + m.Groups[1].Value + "'.");
            if ((m = Regex.Match(msg, "^near \"(.*)\": syntax error$")).Success) return new SqlError(102, "Incorrect syntax near '" + m.Groups[1].Value + "'.");
            if ((m = Regex.Match(msg, @"^table ""?(.+?)""? already exists$")).Success) return new SqlError(2714, "There is already an object named '" + m.Groups[1].Value + "' in the database.");
            // The message keeps SQLite's wording, not SQL Server's, and a duplicate in a unique
            // index also gets 2627 here, where SQL Server uses 2601.
            if (msg.StartsWith("UNIQUE constraint failed")) return new SqlError(2627, "Violation of PRIMARY KEY or UNIQUE constraint (" + msg + ").");
            if (msg.StartsWith("NOT NULL constraint failed")) return new SqlError(515, "Cannot insert the value NULL into a column that does not allow nulls (" + msg + ").");
            // Any other SQLite error gets number 50000 with SQLite's own text, the number SQL
            // Server gives a RAISERROR raised with a message text.
            return new SqlError(50000, msg);
        }

        Result Query(Translated tr)
        {
            var res = new Result();
            switch (tr.Verb)
            {
                case "SELECT": res.CurCmd = 0xC1; break;
                case "INSERT": res.CurCmd = 0xC3; break;
                case "DELETE": res.CurCmd = 0xC4; break;
                case "UPDATE": res.CurCmd = 0xC5; break;
            }
            using (var cmd = new SQLiteCommand(tr.Sql, db))
            using (var r = cmd.ExecuteReader())
            {
                int n = r.FieldCount;
                if (n == 0)
                {
                    res.Count = tr.Verb == "INSERT" || tr.Verb == "UPDATE" || tr.Verb == "DELETE" ? r.RecordsAffected : -1;
                    return res;
                }
                var decl = new string[n];
                res.Cols = new List<ColMeta>();
                for (int i = 0; i < n; i++)
                {
                    decl[i] = r.GetDataTypeName(i);
                    var item = ItemFor(tr.Items, i, n);
                    res.Cols.Add(new ColMeta { Name = item != null && item.Unnamed ? "" : r.GetName(i) });
                    if (Catalog.TypeOf(decl[i]) == Ty.None && item?.Type != null) decl[i] = item.Type;
                }
                res.Rows = new List<object[]>();
                while (r.Read())
                {
                    var row = new object[n];
                    for (int i = 0; i < n; i++) row[i] = RawValue(r, i);
                    res.Rows.Add(row);
                }
                for (int i = 0; i < n; i++) Type(res, i, decl[i]);
                res.Count = res.Rows.Count;
            }
            return res;
        }

        static Item ItemFor(List<Item> items, int i, int n)
        {
            if (items == null) return null;
            int star = items.FindIndex(x => x.Star);
            if (star < 0) return i < items.Count ? items[i] : null;
            if (i < star) return items[i];
            int idx = items.Count - (n - i);
            return idx > star ? items[idx] : null;
        }

        static object RawValue(SQLiteDataReader r, int i)
        {
            switch (r.GetFieldAffinity(i))
            {
                case TypeAffinity.Null: return null;
                case TypeAffinity.Int64: try { return r.GetInt64(i); } catch (InvalidCastException) { return Convert.ToInt64(r.GetValue(i)); }
                case TypeAffinity.Double: try { return r.GetDouble(i); } catch (InvalidCastException) { return Convert.ToDouble(r.GetValue(i)); }
                case TypeAffinity.Blob:
                    var b = new byte[r.GetBytes(i, 0, null, 0, 0)];
                    r.GetBytes(i, 0, b, 0, b.Length);
                    return b;
                default: try { return r.GetString(i); } catch (InvalidCastException) { return Convert.ToString(r.GetValue(i), CultureInfo.InvariantCulture); }
            }
        }

        static void Type(Result res, int i, string decl)
        {
            var c = res.Cols[i];
            c.Ty = Catalog.TypeOf(decl, out c.Prec, out c.Scale);
            if (c.Ty == Ty.None) c.Ty = FromValues(res.Rows, i);
            var conv = new object[res.Rows.Count];
            for (int k = 0; k < conv.Length; k++)
                if (!Convert1(res.Rows[k][i], c.Ty, c.Scale, out conv[k]))
                {
                    // One value that will not convert turns the whole column into text here, where
                    // a SQL Server column keeps its declared type.
                    c.Ty = Ty.Text;
                    for (k = 0; k < conv.Length; k++) Convert1(res.Rows[k][i], Ty.Text, 0, out conv[k]);
                    break;
                }
            for (int k = 0; k < conv.Length; k++) res.Rows[k][i] = conv[k];
        }

        /// <summary>
        /// A column with no declared type takes Int, BigInt or Float from its values, and any mix
        /// with text or binary becomes text, unlike SQL Server's data type precedence, which
        /// settles on one type without falling back to text.
        /// </summary>
        static Ty FromValues(List<object[]> rows, int i)
        {
            Ty ty = Ty.None;
            foreach (var row in rows)
            {
                var v = row[i];
                Ty t = v == null ? Ty.None : v is long l ? (l >= int.MinValue && l <= int.MaxValue ? Ty.Int : Ty.BigInt)
                     : v is double ? Ty.Float : v is byte[] ? Ty.Binary : Ty.Text;
                if (t == Ty.None || t == ty) continue;
                if (ty == Ty.None) ty = t;
                else if ((ty == Ty.Int || ty == Ty.BigInt) && (t == Ty.Int || t == Ty.BigInt)) ty = Ty.BigInt;
                else if ((ty == Ty.Int || ty == Ty.BigInt || ty == Ty.Float) && (t == Ty.Int || t == Ty.BigInt || t == Ty.Float)) ty = Ty.Float;
                else return Ty.Text;
            }
            return ty == Ty.None ? Ty.Text : ty;
        }

        static bool Convert1(object v, Ty ty, int scale, out object o)
        {
            o = null;
            if (v == null) return true;
            var inv = CultureInfo.InvariantCulture;
            string s = v as string;
            switch (ty)
            {
                case Ty.Int:
                case Ty.BigInt:
                {
                    long l;
                    if (v is long x) l = x;
                    else if (v is double d) { if (Math.Abs(d) > long.MaxValue) return false; l = (long)d; }
                    else if (s == null || !long.TryParse(s.Trim(), NumberStyles.Integer, inv, out l)) return false;
                    if (ty == Ty.Int) { if (l < int.MinValue || l > int.MaxValue) return false; o = (int)l; } else o = l;
                    return true;
                }
                case Ty.Decimal:
                {
                    decimal m;
                    try
                    {
                        if (v is long x) m = x;
                        else if (v is double d) m = Convert.ToDecimal(d);
                        else if (s == null || !decimal.TryParse(s.Trim(), NumberStyles.Float, inv, out m)) return false;
                    }
                    catch (OverflowException) { return false; }
                    o = Math.Round(m, Math.Min(scale, 28), MidpointRounding.AwayFromZero);
                    return true;
                }
                case Ty.Float:
                {
                    if (v is long x) o = (double)x;
                    else if (v is double) o = v;
                    else if (s != null && double.TryParse(s.Trim(), NumberStyles.Float, inv, out var d)) o = d;
                    else return false;
                    return true;
                }
                case Ty.Bit:
                {
                    if (v is long x) o = x != 0;
                    else if (v is double d) o = d != 0;
                    else if (s != null && (s.Trim() == "1" || s.Trim().Equals("true", StringComparison.OrdinalIgnoreCase))) o = true;
                    else if (s != null && (s.Trim() == "0" || s.Trim().Equals("false", StringComparison.OrdinalIgnoreCase))) o = false;
                    else return false;
                    return true;
                }
                case Ty.DateTime:
                {
                    if (s == null || !Dates.TryRead(s, out var d) || d.Year < 1753) return false;
                    o = d;
                    return true;
                }
                // In SQL Server a sql_variant holding an int, decimal or other base type comes
                // back as that type, not as text.
                case Ty.Variant: // a DATETIME put in (stored form) comes back as one, anything else as text
                    o = s != null && DateTime.TryParseExact(s, Dates.Format, inv, DateTimeStyles.None, out var dv) ? (object)dv : Convert.ToString(v, inv);
                    return true;
                case Ty.Binary:
                    if (!(v is byte[])) return false;
                    o = v;
                    return true;
                default:
                    o = v is long x2 ? x2.ToString(inv) : v is double d2 ? d2.ToString("R", inv)
                      : v is byte[] b ? "0x" + BitConverter.ToString(b).Replace("-", "") : s;
                    return true;
            }
        }
    }
}
