// SQL Server stand-in: splits T-SQL text into tokens and statements.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;

namespace SqlServerStandIn
{
    enum K { Word, QName, Str, Num, Hex, Var, Op, Raw }

    class Tok
    {
        public K K; public string T; public bool N;
        public string Type; // declared type of a parameter value put in its place
        public Tok(K k, string t) { K = k; T = t; }
        public bool Is(string w) => (K == K.Word || K == K.Op) && string.Equals(T, w, StringComparison.OrdinalIgnoreCase);
        /// <summary>
        /// LIMIT and OFFSET count as keywords here, so IsName is false for them when unquoted. SQL
        /// Server reserves neither and accepts both as plain identifiers.
        /// </summary>
        public bool IsName => K == K.QName || (K == K.Word && !Lexer.Keywords.Contains(T));

        public string Render() // SQLite text
        {
            switch (K)
            {
                case K.QName: return "\"" + T.Replace("\"", "\"\"") + "\"";
                case K.Str: return "'" + T.Replace("'", "''") + "'";
                case K.Hex: var h = T.Substring(2); return "X'" + (h.Length % 2 == 1 ? "0" : "") + h + "'";
                default: return T;
            }
        }

        public string RenderTsql()
        {
            switch (K)
            {
                case K.QName: return "[" + T.Replace("]", "]]") + "]";
                case K.Str: return "N'" + T.Replace("'", "''") + "'";
                default: return T;
            }
        }
    }

    class SqlError : Exception
    {
        public int Number;
        public SqlError(int number, string message) : base(message) { Number = number; }
    }

    static class Lexer
    {
        public static readonly HashSet<string> Keywords = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        {
            "SELECT","FROM","WHERE","AND","OR","NOT","IN","IS","NULL","LIKE","BETWEEN","AS","ON","JOIN","INNER","LEFT","RIGHT",
            "OUTER","FULL","CROSS","GROUP","BY","ORDER","HAVING","ASC","DESC","TOP","DISTINCT","ALL","UNION","EXCEPT","INTERSECT",
            "INSERT","INTO","VALUES","UPDATE","SET","DELETE","CREATE","TABLE","PROCEDURE","PROC","VIEW","DROP","ALTER","EXISTS",
            "CASE","WHEN","THEN","ELSE","END","LIMIT","OFFSET","COLLATE","DEFAULT","PRIMARY","KEY","IDENTITY","CONSTRAINT",
            "CLUSTERED","NONCLUSTERED","UNIQUE","REFERENCES","FOREIGN","CHECK","WITH","EXEC","EXECUTE","BEGIN","COMMIT",
            "ROLLBACK","TRAN","TRANSACTION","USE","PERCENT","ESCAPE","INDEX","ADD","COLUMN"
        };

        static bool WordStart(char c) => char.IsLetter(c) || c == '_' || c == '#' || IsMark(c);
        static bool WordChar(char c) => char.IsLetterOrDigit(c) || c == '_' || c == '#' || c == '$' || IsMark(c);
        static bool IsMark(char c)
        {
            var u = char.GetUnicodeCategory(c);
            return u == UnicodeCategory.NonSpacingMark || u == UnicodeCategory.SpacingCombiningMark;
        }

        public static List<Tok> Lex(string s)
        {
            var r = new List<Tok>();
            int i = 0, n = s.Length;
            while (i < n)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c) || c == '\uFEFF') { i++; continue; }
                if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
                if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2, StringComparison.Ordinal); i = e < 0 ? n : e + 2; continue; }
                bool nq = (c == 'N' || c == 'n') && i + 1 < n && s[i + 1] == '\'';
                if (c == '`') throw new SqlError(102, "Incorrect syntax near '`'.");
                if (c == '\'' || nq || c == '[' || c == '"')
                {
                    if (nq) i++;
                    char close = s[i] == '[' ? ']' : s[i];
                    var sb = new StringBuilder();
                    i++;
                    while (true)
                    {
                        if (i >= n) throw new SqlError(105, "Unclosed quotation mark after the character string '" + sb + "'.");
                        if (s[i] == close)
                        {
                            if (i + 1 < n && s[i + 1] == close) { sb.Append(close); i += 2; continue; }
                            i++; break;
                        }
                        sb.Append(s[i++]);
                    }
                    r.Add(new Tok(close == '\'' ? K.Str : K.QName, sb.ToString()) { N = nq });
                    continue;
                }
                int st = i;
                if (c == '0' && i + 1 < n && (s[i + 1] == 'x' || s[i + 1] == 'X'))
                {
                    i += 2;
                    while (i < n && Uri.IsHexDigit(s[i])) i++;
                    r.Add(new Tok(K.Hex, "0x" + s.Substring(st + 2, i - st - 2)));
                    continue;
                }
                if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
                {
                    while (i < n && char.IsDigit(s[i])) i++;
                    if (i < n && s[i] == '.') { i++; while (i < n && char.IsDigit(s[i])) i++; }
                    if (i + 1 < n && (s[i] == 'e' || s[i] == 'E') && (char.IsDigit(s[i + 1]) || ((s[i + 1] == '+' || s[i + 1] == '-') && i + 2 < n && char.IsDigit(s[i + 2]))))
                    {
                        i += 2;
                        while (i < n && char.IsDigit(s[i])) i++;
                    }
                    r.Add(new Tok(K.Num, s.Substring(st, i - st)));
                    continue;
                }
                if (c == '@')
                {
                    while (i < n && s[i] == '@') i++;
                    while (i < n && WordChar(s[i])) i++;
                    r.Add(new Tok(K.Var, s.Substring(st, i - st)));
                    continue;
                }
                if (WordStart(c))
                {
                    while (i < n && WordChar(s[i])) i++;
                    r.Add(new Tok(K.Word, s.Substring(st, i - st)));
                    continue;
                }
                string two = i + 1 < n ? s.Substring(i, 2) : "";
                if (two == "<>" || two == "!=" || two == "<=" || two == ">=" || two == "||" || two == "!<" || two == "!>")
                {
                    r.Add(new Tok(K.Op, two)); i += 2; continue;
                }
                r.Add(new Tok(K.Op, c.ToString()));
                i++;
            }
            return r;
        }

        static readonly HashSet<string> Starters = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "SELECT","INSERT","UPDATE","DELETE","CREATE","DROP","ALTER","TRUNCATE","EXEC","EXECUTE","SET","USE","BEGIN","COMMIT","ROLLBACK","DECLARE","PRINT" };

        // One batch -> statements: at ';' and where a new statement keyword starts at paren depth 0.
        public static List<List<Tok>> Split(List<Tok> t)
        {
            var all = new List<List<Tok>>();
            var cur = new List<Tok>();
            int depth = 0;
            bool seenSelect = false, seenSet = false;
            for (int i = 0; i < t.Count; i++)
            {
                var k = t[i];
                if (k.Is("(")) depth++;
                else if (k.Is(")")) depth--;
                if (depth == 0 && k.Is(";") && !IsRoutine(cur))
                {
                    if (cur.Count > 0) all.Add(cur);
                    cur = new List<Tok>(); seenSelect = seenSet = false;
                    continue;
                }
                if (depth == 0 && cur.Count > 0 && k.K == K.Word && Starters.Contains(k.T) && !Continues(cur, k, seenSelect, seenSet))
                {
                    all.Add(cur);
                    cur = new List<Tok>(); seenSelect = seenSet = false;
                }
                if (k.Is("SELECT") || k.Is("VALUES")) seenSelect = true;
                if (k.Is("SET")) seenSet = true;
                cur.Add(k);
            }
            if (cur.Count > 0) all.Add(cur);
            return all;
        }

        public static bool IsRoutine(List<Tok> cur) => cur.Count > 1 && cur[0].Is("CREATE") && (cur[1].Is("PROCEDURE") || cur[1].Is("PROC") || cur[1].Is("VIEW"));

        static bool Continues(List<Tok> cur, Tok k, bool seenSelect, bool seenSet)
        {
            var first = cur[0]; var prev = cur[cur.Count - 1];
            if (IsRoutine(cur)) return true;
            if ((prev.Is("ON") || prev.Is("FOR")) && (k.Is("DELETE") || k.Is("UPDATE")) && !first.Is("SET")) return true;
            if (k.Is("SELECT"))
                return prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT") || prev.Is("AS")
                    || (first.Is("INSERT") && !seenSelect);
            if (k.Is("SET")) return first.Is("UPDATE") && !seenSet;
            if (k.Is("TRAN") || k.Is("TRANSACTION")) return true;
            return false;
        }
    }
}
