// SQL Server stand-in: rewrites one T-SQL statement of HOTEL's dialect into SQLite SQL.
// Table-driven by what the program sends: [names], dbo., TOP n, isnull, CONVERT/CAST, string +, N'', 0x, GETDATE(),
// 'True'/'False' for BIT and culture date texts for DATETIME (by the declared type of the column they meet).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace SqlServerStandIn
{
    class SessionState { public bool Dmy; }

    class Item { public string Type; public bool Unnamed, Star; }

    class Translated
    {
        public string Sql, Verb = "", Proc, ProcName, ProcBody, Table;
        public bool NoOp, Ddl;
        public List<Item> Items;
    }

    class Translator
    {
        readonly Catalog cat;
        readonly SessionState st;
        List<Tok> t;
        readonly List<Table> tables = new List<Table>();
        readonly Dictionary<string, Table> alias = new Dictionary<string, Table>(StringComparer.OrdinalIgnoreCase);
        static readonly HashSet<string> Cmp = new HashSet<string> { "=", "<>", "!=", "<", ">", "<=", ">=", "!<", "!>" };
        static readonly HashSet<string> TextFuncs = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "LTRIM", "RTRIM", "UPPER", "LOWER", "SUBSTRING", "LEFT", "RIGHT", "REPLACE", "STR", "REPLICATE", "SPACE", "CHAR", "NCHAR", "CONCAT" };
        static readonly HashSet<string> IntFuncs = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "COUNT", "LEN", "DATEDIFF", "CHARINDEX", "YEAR", "MONTH", "DAY", "DATEPART" };

        public Translator(Catalog c, SessionState s) { cat = c; st = s; }

        static Tok W(string s) => new Tok(K.Word, s);
        static Tok Raw(string s) => new Tok(K.Raw, s);
        static SqlError Unsupported(string what) => new SqlError(50000, "The SQL Server stand-in does not support " + what + ".");

        public Translated Translate(List<Tok> toks)
        {
            t = new List<Tok>(toks);
            var r = new Translated();
            StripDbo();
            r.Verb = t[0].K == K.Word ? t[0].T.ToUpperInvariant() : "";
            if (t.Count == 1 && (t[0].K == K.Word || t[0].K == K.QName) && cat.Procs.ContainsKey(t[0].T)) { r.Proc = t[0].T; return r; }
            switch (r.Verb)
            {
                case "SET":
                    // A SET statement other than one with a variable becomes a no-op here, so
                    // options such as DATEFIRST or NOCOUNT have no effect, while SQL Server
                    // applies them. Only DATEFORMAT is kept, as a day-first flag on the session.
                    if (t.Count > 1 && t[1].K == K.Var) throw Unsupported("variables");
                    if (t.Count > 2 && t[1].Is("DATEFORMAT")) st.Dmy = t[2].T.StartsWith("d", StringComparison.OrdinalIgnoreCase);
                    r.NoOp = true; return r;
                // USE and PRINT do nothing in this stub, whereas SQL Server switches the database
                // or returns the message.
                case "USE": case "PRINT": r.NoOp = true; return r;
                // Variables are rejected with error 50000, although SQL Server supports DECLARE.
                case "DECLARE": throw Unsupported("variables");
                case "BEGIN":
                    if (t.Count > 1 && (t[1].Is("TRAN") || t[1].Is("TRANSACTION"))) { r.Sql = "BEGIN"; return r; }
                    // Only BEGIN TRAN or BEGIN TRANSACTION passes. A BEGIN ... END block is
                    // refused, where SQL Server runs it.
                    throw Unsupported("BEGIN ... END blocks");
                case "COMMIT": r.Sql = "COMMIT"; return r;
                case "ROLLBACK": r.Sql = "ROLLBACK"; return r;
                case "EXEC": case "EXECUTE":
                    // A procedure call with parameters is refused, while SQL Server passes the
                    // arguments.
                    if (t.Count != 2) throw Unsupported("EXEC with arguments");
                    r.Proc = t[1].T; return r;
                case "TRUNCATE":
                    t.RemoveAt(0); if (t.Count > 0 && t[0].Is("TABLE")) t.RemoveAt(0);
                    t.Insert(0, W("DELETE")); t.Insert(1, W("FROM")); r.Verb = "DELETE"; break;
                case "CREATE":
                    if (t.Count > 2 && (t[1].Is("PROC") || t[1].Is("PROCEDURE")))
                    {
                        int a = t.FindIndex(3, x => x.Is("AS"));
                        if (a < 0) throw new SqlError(102, "Incorrect syntax near '" + t[2].T + "'.");
                        r.ProcName = t[2].T; r.ProcBody = string.Join(" ", t.Skip(a + 1).Select(x => x.RenderTsql()));
                        return r;
                    }
                    r.Ddl = true;
                    if (t.Count > 3 && t[1].Is("TABLE")) { r.Table = t[2].T; r.Sql = CreateTable(); return r; }
                    // CLUSTERED and NONCLUSTERED are dropped, so SQLite gets no distinction
                    // between the two index kinds that SQL Server makes.
                    t.RemoveAll(x => x.Is("CLUSTERED") || x.Is("NONCLUSTERED"));
                    break;
                case "ALTER":
                    r.Ddl = true;
                    if (t.Count > 4 && t[1].Is("TABLE") && t[3].Is("ADD"))
                    {
                        r.Sql = "ALTER TABLE " + t[2].Render() + " ADD COLUMN " + ColumnDef(t.GetRange(4, t.Count - 4));
                        return r;
                    }
                    break;
                case "DROP": r.Ddl = true; break;
            }
            CollectTables();
            if (r.Verb == "INSERT") Insert();
            else if (r.Verb == "DELETE" && t.Count > 1 && !t[1].Is("FROM") && !t[1].Is("*")) t.Insert(1, W("FROM"));
            else if (r.Verb == "UPDATE") UpdateTargets();
            Literals();
            Top();
            Concat();
            if (r.Verb == "SELECT") r.Items = SelectItems();
            t = Funcs(t);
            r.Sql = R(t);
            return r;
        }

        static string R(IEnumerable<Tok> x) => string.Join(" ", x.Select(k => k.Render()));

        static int Close(List<Tok> x, int open)
        {
            int d = 0;
            for (int i = open; i < x.Count; i++)
            {
                if (x[i].Is("(")) d++;
                else if (x[i].Is(")") && --d == 0) return i;
            }
            throw new SqlError(102, "Incorrect syntax near '" + x[x.Count - 1].T + "'.");
        }

        static List<List<Tok>> Args(List<Tok> x, int from, int to)
        {
            var r = new List<List<Tok>>();
            var cur = new List<Tok>();
            int d = 0;
            for (int i = from; i < to; i++)
            {
                if (x[i].Is("(")) d++; else if (x[i].Is(")")) d--;
                if (d == 0 && x[i].Is(",")) { r.Add(cur); cur = new List<Tok>(); continue; }
                cur.Add(x[i]);
            }
            if (cur.Count > 0 || r.Count > 0) r.Add(cur);
            return r;
        }

        void StripDbo()
        {
            for (int i = 0; i + 1 < t.Count; i++)
                if ((t[i].K == K.Word || t[i].K == K.QName) && t[i].T.Equals("dbo", StringComparison.OrdinalIgnoreCase) && t[i + 1].Is("."))
                {
                    int s = i >= 2 && t[i - 1].Is(".") && (t[i - 2].K == K.Word || t[i - 2].K == K.QName) ? i - 2 : i;
                    t.RemoveRange(s, i + 2 - s);
                    i = s - 1;
                }
        }

        void CollectTables()
        {
            for (int i = 0; i < t.Count; i++)
            {
                if (!(t[i].K == K.Word || t[i].K == K.QName) || !cat.Tables.TryGetValue(t[i].T, out var tb)) continue;
                if (!tables.Contains(tb)) tables.Add(tb);
                if (i > 0 && t[i - 1].Is(".") || i + 1 < t.Count && t[i + 1].Is(".")) continue;
                int a = i + 1 < t.Count && t[i + 1].Is("AS") ? i + 2 : i + 1;
                if (a < t.Count && t[a].IsName && !(a + 1 < t.Count && t[a + 1].Is("(")) && !cat.Tables.ContainsKey(t[a].T)) alias[t[a].T] = tb;
            }
        }

        string ColType(string qual, string name)
        {
            if (qual != null)
                return alias.TryGetValue(qual, out var tb) || cat.Tables.TryGetValue(qual, out tb) ? tb.Find(name)?.Type : null;
            foreach (var tb in tables) { var c = tb.Find(name); if (c != null) return c.Type; }
            return null;
        }

        string ColBack(int j)
        {
            if (j < 0 || j >= t.Count || !t[j].IsName) return null;
            return ColType(j >= 2 && t[j - 1].Is(".") && t[j - 2].IsName ? t[j - 2].T : null, t[j].T);
        }

        string ColFwd(int j)
        {
            if (j < 0 || j >= t.Count || !t[j].IsName) return null;
            if (j + 2 < t.Count && t[j + 1].Is(".") && t[j + 2].IsName)
                return j + 3 < t.Count && t[j + 3].Is("(") ? null : ColType(t[j].T, t[j + 2].T);
            return j + 1 < t.Count && t[j + 1].Is("(") ? null : ColType(null, t[j].T);
        }

        // A string literal that meets a DATETIME or BIT column becomes that type's stored form.
        Tok ConvTok(Tok k, string type)
        {
            if (k.K != K.Str || type == null) return k;
            var ty = Catalog.TypeOf(type);
            if (ty == Ty.DateTime)
            {
                if (k.T.Trim().Length == 0) return new Tok(K.Str, Dates.Zero);
                if (!Dates.TryParse(k.T, st.Dmy, out var d))
                    throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
                if (type.Trim().Equals("DATE", StringComparison.OrdinalIgnoreCase)) d = d.Date;
                return new Tok(K.Str, Dates.Text(d));
            }
            if (ty == Ty.Bit)
            {
                var u = k.T.Trim().ToLowerInvariant();
                if (u == "true" || u == "1") return new Tok(K.Num, "1");
                if (u == "false" || u == "0") return new Tok(K.Num, "0");
                throw new SqlError(245, "Conversion failed when converting the nvarchar value '" + k.T + "' to data type bit.");
            }
            return k;
        }

        void Conv(int i, string type) => t[i] = ConvTok(t[i], type);

        void Literals()
        {
            for (int i = 0; i < t.Count; i++)
            {
                var k = t[i];
                if (k.K == K.Op && Cmp.Contains(k.T))
                {
                    if (i + 1 < t.Count && t[i + 1].K == K.Str) Conv(i + 1, ColBack(i - 1));
                    else if (i > 0 && t[i - 1].K == K.Str) Conv(i - 1, ColFwd(i + 1));
                }
                else if (k.Is("BETWEEN"))
                {
                    var ty = ColBack(i - 1) ?? (i > 1 && t[i - 1].Is("NOT") ? ColBack(i - 2) : null);
                    if (ty == null) continue;
                    if (i + 1 < t.Count) Conv(i + 1, ty);
                    if (i + 3 < t.Count && t[i + 2].Is("AND")) Conv(i + 3, ty);
                }
                else if (k.Is("IN") && i + 1 < t.Count && t[i + 1].Is("("))
                {
                    var ty = ColBack(i - 1) ?? (i > 1 && t[i - 1].Is("NOT") ? ColBack(i - 2) : null);
                    if (ty == null) continue;
                    int c = Close(t, i + 1);
                    for (int j = i + 2; j < c; j++)
                        if ((t[j - 1].Is("(") || t[j - 1].Is(",")) && (t[j + 1].Is(",") || t[j + 1].Is(")"))) Conv(j, ty);
                }
            }
        }

        void Insert()
        {
            int p = 1;
            if (p < t.Count && t[p].Is("INTO")) p++; else t.Insert(p++, W("INTO"));
            if (p >= t.Count || !cat.Tables.TryGetValue(t[p].T, out var tb)) return;
            int q = p + 1;
            List<string> cols;
            if (q < t.Count && t[q].Is("(") && q + 1 < t.Count && !t[q + 1].Is("SELECT"))
            {
                int c = Close(t, q);
                cols = Args(t, q + 1, c).Select(a => a.Count > 0 ? a[a.Count - 1].T : "").ToList();
                q = c + 1;
            }
            else
            {
                cols = tb.Cols.Where(c => !c.Identity).Select(c => c.Name).ToList();
                if (cols.Count < tb.Cols.Count)
                {
                    var list = new List<Tok> { new Tok(K.Op, "(") };
                    foreach (var c in cols) { if (list.Count > 1) list.Add(new Tok(K.Op, ",")); list.Add(new Tok(K.QName, c)); }
                    list.Add(new Tok(K.Op, ")"));
                    t.InsertRange(q, list);
                    q += list.Count;
                }
            }
            if (q >= t.Count || !t[q].Is("VALUES")) return;
            int j = q + 1;
            while (j < t.Count && t[j].Is("("))
            {
                int c = Close(t, j);
                int k = 0;
                for (int s = j + 1; s < c; k++)
                {
                    int e = s; int d = 0;
                    while (e < c && !(d == 0 && t[e].Is(","))) { if (t[e].Is("(")) d++; else if (t[e].Is(")")) d--; e++; }
                    if (e == s + 1 && k < cols.Count) Conv(s, tb.Find(cols[k])?.Type);
                    s = e + 1;
                }
                j = c + 1;
                if (j < t.Count && t[j].Is(",")) j++; else break;
            }
        }

        void UpdateTargets()
        {
            int d = 0; bool inSet = false;
            for (int i = 0; i < t.Count; i++)
            {
                if (t[i].Is("(")) d++; else if (t[i].Is(")")) d--;
                if (d != 0) continue;
                if (t[i].Is("SET") || inSet && t[i].Is(","))
                {
                    inSet = true;
                    int j = i + 1;
                    if (j + 3 < t.Count && t[j].IsName && t[j + 1].Is(".") && t[j + 2].IsName && t[j + 3].Is("=")) t.RemoveRange(j, 2);
                }
                else if (t[i].Is("WHERE") || t[i].Is("FROM")) break;
            }
        }

        void Top()
        {
            for (int i = 0; i < t.Count; i++)
            {
                if (!t[i].Is("SELECT")) continue;
                int j = i + 1;
                if (j < t.Count && (t[j].Is("DISTINCT") || t[j].Is("ALL"))) j++;
                if (j + 1 >= t.Count || !t[j].Is("TOP")) continue;
                List<Tok> num; int after;
                if (t[j + 1].Is("(")) { int c = Close(t, j + 1); num = t.GetRange(j + 2, c - j - 2); after = c + 1; }
                else { num = new List<Tok> { t[j + 1] }; after = j + 2; }
                // TOP ... PERCENT is refused, where SQL Server returns that share of the rows.
                if (after < t.Count && t[after].Is("PERCENT")) throw Unsupported("TOP ... PERCENT");
                t.RemoveRange(j, after - j);
                int d = 0, e = t.Count;
                for (int k = i + 1; k < t.Count; k++)
                {
                    if (t[k].Is("(")) d++;
                    else if (t[k].Is(")")) { if (d == 0) { e = k; break; } d--; }
                }
                t.Insert(e, W("LIMIT"));
                t.InsertRange(e + 1, num);
            }
        }

        static bool IsNumber(Ty k) => k != Ty.None && k != Ty.Text && k != Ty.Binary;

        Ty FuncKind(List<Tok> x, int nameAt, int open, int close)
        {
            if (nameAt < 0 || x[nameAt].K != K.Word) return Ty.None;
            var n = x[nameAt].T;
            if (TextFuncs.Contains(n)) return Ty.Text;
            if (IntFuncs.Contains(n) || n.Equals("SUM", StringComparison.OrdinalIgnoreCase)) return Ty.Decimal;
            if (n.Equals("CAST", StringComparison.OrdinalIgnoreCase))
            {
                int a = x.FindLastIndex(close, close - open, k => k.Is("AS"));
                return a < 0 ? Ty.None : Catalog.TypeOf(string.Concat(x.Skip(a + 1).Take(close - a - 1).Select(k => k.T)));
            }
            if (n.Equals("CONVERT", StringComparison.OrdinalIgnoreCase) && open + 1 < close) return Catalog.TypeOf(x[open + 1].T);
            if (n.Equals("ISNULL", StringComparison.OrdinalIgnoreCase) || n.Equals("COALESCE", StringComparison.OrdinalIgnoreCase))
                return KindFwd(open + 1);
            return Ty.None;
        }

        Ty KindBack(int j)
        {
            if (j < 0) return Ty.None;
            var k = t[j];
            if (k.K == K.Str) return Ty.Text;
            if (k.K == K.Num || k.K == K.Hex) return Ty.Decimal;
            if (k.Is(")"))
            {
                int d = 0, o = j;
                for (; o >= 0; o--) { if (t[o].Is(")")) d++; else if (t[o].Is("(") && --d == 0) break; }
                return o > 0 ? FuncKind(t, o - 1, o, j) : Ty.None;
            }
            return Catalog.TypeOf(ColBack(j));
        }

        Ty KindFwd(int j)
        {
            if (j >= t.Count) return Ty.None;
            var k = t[j];
            if (k.K == K.Str) return Ty.Text;
            if (k.K == K.Num || k.K == K.Hex) return Ty.Decimal;
            if (k.K == K.Word && j + 1 < t.Count && t[j + 1].Is("(")) return FuncKind(t, j, j + 1, Close(t, j + 1));
            return Catalog.TypeOf(ColFwd(j));
        }

        // '+' between strings is concatenation in T-SQL ('||' in SQLite).
        void Concat()
        {
            for (int i = 1; i < t.Count; i++)
            {
                if (t[i].K != K.Op || t[i].T != "+") continue;
                Ty l = KindBack(i - 1), r = KindFwd(i + 1);
                if ((l == Ty.Text || r == Ty.Text) && !IsNumber(l) && !IsNumber(r)) t[i] = new Tok(K.Op, "||");
            }
        }

        List<Item> SelectItems()
        {
            int i = 1;
            if (i < t.Count && (t[i].Is("DISTINCT") || t[i].Is("ALL"))) i++;
            var items = new List<Item>();
            int d = 0, start = i;
            for (; i <= t.Count; i++)
            {
                bool end = i == t.Count || d == 0 && (t[i].Is("FROM") || t[i].Is("INTO") || t[i].Is("WHERE") || t[i].Is("UNION")
                    || t[i].Is("ORDER") || t[i].Is("GROUP") || t[i].Is("LIMIT"));
                if (end || d == 0 && t[i].Is(","))
                {
                    items.Add(ItemOf(t.GetRange(start, i - start)));
                    start = i + 1;
                    if (end) break;
                    continue;
                }
                if (t[i].Is("(")) d++; else if (t[i].Is(")")) d--;
            }
            return items;
        }

        Item ItemOf(List<Tok> e)
        {
            var it = new Item();
            if (e.Count == 0) return it;
            if (e[e.Count - 1].Is("*")) { it.Star = true; return it; }
            bool named = false;
            int a = e.FindLastIndex(k => k.Is("AS"));
            if (a > 0 && a == e.Count - 2) { e = e.GetRange(0, a); named = true; }
            else if (e.Count >= 2 && e[e.Count - 1].IsName && !e[e.Count - 2].Is(".") && (e[e.Count - 2].K != K.Op || e[e.Count - 2].Is(")")))
            { e = e.GetRange(0, e.Count - 1); named = true; }
            while (e.Count > 2 && e[0].Is("(") && Close(e, 0) == e.Count - 1) e = e.GetRange(1, e.Count - 2);
            bool col = e.Count == 1 && e[0].IsName || e.Count == 3 && e[0].IsName && e[1].Is(".") && e[2].IsName;
            it.Unnamed = !named && !col;
            it.Type = col ? null : Hint(e);
            return it;
        }

        string FirstColType(List<Tok> e)
        {
            for (int i = 0; i < e.Count; i++)
            {
                if (!e[i].IsName || i + 1 < e.Count && (e[i + 1].Is("(") || e[i + 1].Is("."))) continue;
                var ty = ColType(i >= 2 && e[i - 1].Is(".") ? e[i - 2].T : null, e[i].T);
                if (ty != null) return ty;
            }
            return null;
        }

        string Hint(List<Tok> e)
        {
            var f = e[0];
            if (e.Count == 1 && f.Type != null) return f.Type;
            if (f.K == K.Word && e.Count > 1 && e[1].Is("("))
            {
                var n = f.T.ToUpperInvariant();
                int c = Close(e, 1);
                if (n == "COUNT") return "INT";
                if (n == "COUNT_BIG") return "BIGINT";
                if (IntFuncs.Contains(n)) return "INT";
                if (n == "GETDATE" || n == "SYSDATETIME" || n == "DATEADD" || n == "GETUTCDATE") return "DATETIME";
                if (TextFuncs.Contains(n)) return "NVARCHAR";
                if (n == "CAST")
                {
                    int a = e.FindLastIndex(c, c, k => k.Is("AS"));
                    if (a > 0) return string.Concat(e.Skip(a + 1).Take(c - a - 1).Select(k => k.T));
                }
                if (n == "CONVERT")
                {
                    int a = e.FindIndex(2, k => k.Is(","));
                    if (a > 0) return string.Concat(e.Skip(2).Take(a - 2).Select(k => k.T));
                }
                if (n == "SUM" || n == "AVG")
                {
                    var ct = FirstColType(e);
                    if (Catalog.TypeOf(ct, out _, out int sc) == Ty.Decimal) return "DECIMAL(38," + sc + ")";
                    return ct;
                }
                if (c == e.Count - 1) return FirstColType(e);
            }
            if (f.Is("CURRENT_TIMESTAMP")) return "DATETIME";
            if (e.Any(k => k.Is("||")) || e.Count == 1 && f.K == K.Str) return "NVARCHAR";
            if (e.Count == 1 && f.K == K.Num && f.T.Contains(".") && !f.T.Contains("e") && !f.T.Contains("E"))
                return "DECIMAL(38," + (f.T.Length - f.T.IndexOf('.') - 1) + ")";
            var t2 = FirstColType(e);
            var ty = Catalog.TypeOf(t2);
            return ty == Ty.Decimal || ty == Ty.Float || ty == Ty.DateTime ? t2 : null;
        }

        // Functions: T-SQL name -> SQLite expression.
        List<Tok> Funcs(List<Tok> x)
        {
            var r = new List<Tok>();
            for (int i = 0; i < x.Count; i++)
            {
                var k = x[i];
                if (k.K == K.Word && i + 1 < x.Count && x[i + 1].Is("("))
                {
                    int c = Close(x, i + 1);
                    var rep = Rewrite(k.T.ToUpperInvariant(), Args(x, i + 2, c).Select(Funcs).ToList());
                    if (rep != null) { r.Add(Raw(rep)); i = c; continue; }
                }
                if (k.Is("CURRENT_TIMESTAMP")) { r.Add(Raw(Dates.Now)); continue; }
                if (k.K == K.Var && k.T.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase)) { r.Add(Raw("last_insert_rowid()")); continue; }
                r.Add(k);
            }
            return r;
        }

        string D(List<Tok> a) => a.Count == 1 && a[0].K == K.Str && Dates.TryParse(a[0].T, st.Dmy, out var d) ? "'" + Dates.Text(d) + "'" : R(a);

        static string Unit(List<Tok> a)
        {
            switch (a.Count == 1 ? a[0].T.ToLowerInvariant() : "")
            {
                case "yy": case "yyyy": case "year": return "year";
                case "mm": case "m": case "month": return "month";
                case "dd": case "d": case "day": case "dy": case "y": case "dayofyear": return "day";
                case "wk": case "ww": case "week": return "week";
                case "hh": case "hour": return "hour";
                case "mi": case "n": case "minute": return "minute";
                case "ss": case "s": case "second": return "second";
                default: throw Unsupported("this date part");
            }
        }

        string Rewrite(string n, List<List<Tok>> a)
        {
            // A missing argument becomes NULL instead of raising the argument-count error that SQL
            // Server gives, for example ISNULL(x) turning into ifnull(x,NULL).
            string A(int i) => i < a.Count ? R(a[i]) : "NULL";
            switch (n)
            {
                case "ISNULL": return "ifnull(" + A(0) + "," + A(1) + ")";
                case "LEN": return "length(rtrim(" + A(0) + "))";
                case "SUBSTRING": return "substr(" + A(0) + "," + A(1) + "," + A(2) + ")";
                case "CHARINDEX": return a.Count == 2 ? "instr(" + A(1) + "," + A(0) + ")" : null;
                case "LEFT": return "substr(" + A(0) + ",1," + A(1) + ")";
                case "RIGHT": return "substr(" + A(0) + ",-(" + A(1) + "))";
                case "GETDATE": case "SYSDATETIME": return Dates.Now;
                case "GETUTCDATE": return "strftime('%Y-%m-%d %H:%M:%f','now')";
                case "SCOPE_IDENTITY": return "last_insert_rowid()";
                case "YEAR": return "CAST(strftime('%Y'," + D(a[0]) + ") AS INTEGER)";
                case "MONTH": return "CAST(strftime('%m'," + D(a[0]) + ") AS INTEGER)";
                case "DAY": return "CAST(strftime('%d'," + D(a[0]) + ") AS INTEGER)";
                case "DATEPART":
                {
                    var u = a.Count == 2 && a[0].Count == 1 ? a[0][0].T.ToLowerInvariant() : "";
                    // The weekday number is always Sunday = 1 through Saturday = 7, as under SQL
                    // Server's US English default, because SET DATEFIRST is ignored above.
                    if (u == "dw" || u == "weekday") return "(CAST(strftime('%w'," + D(a[1]) + ") AS INTEGER)+1)";
                    if (u == "dy" || u == "dayofyear") return "CAST(strftime('%j'," + D(a[1]) + ") AS INTEGER)";
                    var f = new Dictionary<string, string> { { "year", "%Y" }, { "month", "%m" }, { "day", "%d" }, { "hour", "%H" }, { "minute", "%M" }, { "second", "%S" } };
                    return "CAST(strftime('" + f[Unit(a[0])] + "'," + D(a[1]) + ") AS INTEGER)";
                }
                case "DATE": throw new SqlError(195, "'DATE' is not a recognized built-in function name.");
                // This gives 32 lowercase hex digits without hyphens, unlike SQL Server's
                // uniqueidentifier, which has the 8-4-4-4-12 hyphenated form.
                case "NEWID": return "lower(hex(randomblob(16)))";
                case "DATEADD":
                {
                    var u = Unit(a[0]);
                    string num = u == "week" ? "(" + A(1) + ")*7" : "(" + A(1) + ")";
                    return "strftime('%Y-%m-%d %H:%M:%f'," + D(a[2]) + "," + num + "||' " + (u == "week" ? "day" : u) + "s')";
                }
                case "DATEDIFF":
                {
                    string x = D(a[1]), y = D(a[2]);
                    string Y(string v) => "CAST(strftime('%Y'," + v + ") AS INTEGER)";
                    string J(string fmt, string v) => "julianday(strftime('" + fmt + "'," + v + "))";
                    switch (Unit(a[0]))
                    {
                        case "year": return "(" + Y(y) + "-" + Y(x) + ")";
                        case "month": return "((" + Y(y) + "-" + Y(x) + ")*12+CAST(strftime('%m'," + y + ") AS INTEGER)-CAST(strftime('%m'," + x + ") AS INTEGER))";
                        // The week difference is whole days divided by 7, while SQL Server counts
                        // the week boundaries crossed. From a Saturday to the next day, Sunday,
                        // this gives 0 and SQL Server gives 1.
                        case "week": return "(CAST(julianday(date(" + y + "))-julianday(date(" + x + ")) AS INTEGER)/7)";
                        case "hour": return "CAST(round((" + J("%Y-%m-%d %H:00:00", y) + "-" + J("%Y-%m-%d %H:00:00", x) + ")*24) AS INTEGER)";
                        case "minute": return "CAST(round((" + J("%Y-%m-%d %H:%M:00", y) + "-" + J("%Y-%m-%d %H:%M:00", x) + ")*1440) AS INTEGER)";
                        case "second": return "CAST(round((" + J("%Y-%m-%d %H:%M:%S", y) + "-" + J("%Y-%m-%d %H:%M:%S", x) + ")*86400) AS INTEGER)";
                        default: return "CAST(julianday(date(" + y + "))-julianday(date(" + x + ")) AS INTEGER)";
                    }
                }
                case "CAST":
                {
                    if (a.Count != 1) return null;
                    int s = a[0].FindLastIndex(k => k.Is("AS"));
                    if (s < 1) return null;
                    return CastTo(a[0].GetRange(0, s), string.Concat(a[0].Skip(s + 1).Select(k => k.T)));
                }
                case "CONVERT":
                {
                    if (a.Count < 2) return null;
                    string type = string.Concat(a[0].Select(k => k.T));
                    var ty = Catalog.TypeOf(type, out int p, out _);
                    bool sized = type.Contains("(") && !type.ToUpperInvariant().Contains("MAX");
                    if (ty == Ty.Text && a.Count > 2)
                    {
                        string f;
                        switch (A(2))
                        {
                            case "101": f = "%m/%d/%Y"; break;
                            case "103": f = "%d/%m/%Y"; break;
                            case "104": f = "%d.%m.%Y"; break;
                            case "105": f = "%d-%m-%Y"; break;
                            case "108": f = "%H:%M:%S"; break;
                            case "112": f = "%Y%m%d"; break;
                            case "23": f = "%Y-%m-%d"; break;
                            case "20": case "120": f = "%Y-%m-%d %H:%M:%S"; break;
                            case "21": case "121": f = "%Y-%m-%d %H:%M:%f"; break;
                            case "126": f = "%Y-%m-%dT%H:%M:%f"; break;
                            // A style not listed here is ignored and the value is cast as it is,
                            // where SQL Server would format it in that style.
                            default: f = null; break;
                        }
                        if (f != null)
                        {
                            var v = "strftime('" + f + "'," + D(a[1]) + ")";
                            return sized ? "substr(" + v + ",1," + p + ")" : v;
                        }
                    }
                    return CastTo(a[1], type);
                }
                default: return null;
            }
        }

        string CastTo(List<Tok> expr, string type)
        {
            var ty = Catalog.TypeOf(type, out int p, out int s);
            string e = R(expr);
            switch (ty)
            {
                case Ty.DateTime:
                    return type.Equals("DATE", StringComparison.OrdinalIgnoreCase) ? "strftime('%Y-%m-%d 00:00:00.000'," + D(expr) + ")" : D(expr);
                // CAST to BIT keeps the integer value, so 5 stays 5, while SQL Server turns any
                // nonzero value into 1.
                case Ty.Int: case Ty.BigInt: case Ty.Bit: return "CAST(" + e + " AS INTEGER)";
                // DECIMAL becomes a REAL rounded to the scale, and the precision is not checked.
                // SQL Server keeps an exact decimal and raises an arithmetic overflow when the
                // value exceeds the declared precision.
                case Ty.Decimal: return "round(CAST(" + e + " AS REAL)," + s + ")";
                case Ty.Float: return "CAST(" + e + " AS REAL)";
                case Ty.Binary: return "CAST(" + e + " AS BLOB)";
                case Ty.Text:
                    return type.Contains("(") && !type.ToUpperInvariant().Contains("MAX") ? "substr(CAST(" + e + " AS TEXT),1," + p + ")" : "CAST(" + e + " AS TEXT)";
                default: return e;
            }
        }

        // CREATE TABLE: T-SQL column definitions -> SQLite, keeping the declared T-SQL type names.
        string CreateTable()
        {
            var name = t[2];
            if (!t[3].Is("(")) throw new SqlError(102, "Incorrect syntax near '" + name.T + "'.");
            var defs = Args(t, 4, Close(t, 3));
            bool ident = defs.Any(d => d.Any(k => k.Is("IDENTITY")));
            var outs = new List<string>();
            foreach (var d in defs)
            {
                if (d.Count == 0) continue;
                if (d[0].Is("CONSTRAINT") || d[0].Is("PRIMARY") || d[0].Is("UNIQUE") || d[0].Is("FOREIGN") || d[0].Is("CHECK") || d[0].Is("INDEX"))
                {
                    // When any column is IDENTITY, a PRIMARY KEY table constraint is dropped,
                    // because the identity column becomes SQLite's INTEGER PRIMARY KEY instead.
                    // SQL Server would keep the constraint as written.
                    if (ident && d.Any(k => k.Is("PRIMARY"))) continue;
                    var keep = new List<Tok>();
                    for (int i = 0; i < d.Count; i++)
                    {
                        if (d[i].Is("CLUSTERED") || d[i].Is("NONCLUSTERED")) continue;
                        // Index options after WITH and filegroup placement after ON are discarded.
                        if (d[i].Is("WITH") || d[i].Is("ON")) break;
                        keep.Add(d[i]);
                    }
                    outs.Add(R(keep));
                    continue;
                }
                outs.Add(ColumnDef(d));
            }
            return "CREATE TABLE " + name.Render() + " (" + string.Join(", ", outs) + ")";
        }

        string ColumnDef(List<Tok> d)
        {
            int i = 1;
            var type = new StringBuilder();
            if (i < d.Count && (d[i].K == K.QName || d[i].K == K.Word && !Lexer.Keywords.Contains(d[i].T)))
            {
                type.Append(d[i++].T);
                if (i < d.Count && d[i].Is("(")) { int c = Close(d, i); type.Append(string.Concat(d.Skip(i).Take(c - i + 1).Select(k => k.T))); i = c + 1; }
            }
            string ts = type.ToString().ToUpperInvariant().Replace("MAX", "2147483647");
            var rest = new List<string>();
            bool ident = false;
            while (i < d.Count)
            {
                var k = d[i];
                // The seed and increment in IDENTITY(seed, increment) are skipped, so numbering
                // follows SQLite AUTOINCREMENT rather than the values SQL Server honors.
                if (k.Is("IDENTITY")) { ident = true; i++; if (i < d.Count && d[i].Is("(")) i = Close(d, i) + 1; continue; }
                if (k.Is("CONSTRAINT") || k.Is("COLLATE")) { i += 2; continue; }
                if (k.Is("CLUSTERED") || k.Is("NONCLUSTERED") || k.Is("ROWGUIDCOL") || k.Is("SPARSE")) { i++; continue; }
                if (k.Is("PRIMARY")) { rest.Add("PRIMARY KEY"); i += 2; continue; }
                if (k.Is("DEFAULT"))
                {
                    int j = i + 1, e;
                    if (j < d.Count && d[j].Is("(")) e = Close(d, j);
                    else if (j + 1 < d.Count && d[j].K == K.Word && d[j + 1].Is("(")) e = Close(d, j + 1);
                    else if (j + 1 < d.Count && (d[j].Is("-") || d[j].Is("+"))) e = j + 1;
                    else e = j;
                    rest.Add("DEFAULT " + DefaultExpr(d.GetRange(j, e - j + 1), ts));
                    i = e + 1;
                    continue;
                }
                rest.Add(k.Render());
                i++;
            }
            // Any IDENTITY column becomes INTEGER PRIMARY KEY AUTOINCREMENT, whatever its declared
            // type and other constraints, so a DEFAULT or CHECK written on it is lost. SQL Server
            // keeps them.
            if (ident) return d[0].Render() + " INTEGER PRIMARY KEY AUTOINCREMENT";
            return d[0].Render() + " " + ts + (Catalog.TypeOf(ts) == Ty.Text ? " COLLATE NOCASE " : " ") + string.Join(" ", rest);
        }

        string DefaultExpr(List<Tok> e, string type)
        {
            while (e.Count > 2 && e[0].Is("(") && Close(e, 0) == e.Count - 1) e = e.GetRange(1, e.Count - 2);
            bool now = e.Count == 1 && e[0].Is("CURRENT_TIMESTAMP") || e.Count == 3 && (e[0].Is("GETDATE") || e[0].Is("SYSDATETIME"));
            if (now)
                return type == "DATE" ? "(strftime('%Y-%m-%d 00:00:00.000','now','localtime'))" : "(" + Dates.Now + ")";
            if (e.Count == 1) return ConvTok(e[0], type).Render();
            return "(" + R(Funcs(e)) + ")";
        }
    }
}
