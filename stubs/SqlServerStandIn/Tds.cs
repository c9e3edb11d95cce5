// SQL Server stand-in: the TDS 7.4 server side that System.Data.SqlClient talks to (PRELOGIN without TLS, LOGIN7,
// SQL batches, RPC sp_executesql with parameters, transactions, attention), answering with typed result sets.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn
{
    class TdsWriter
    {
        public readonly MemoryStream Ms = new MemoryStream();
        long lastDone = -1;
        public void B(byte b) => Ms.WriteByte(b);
        public void U16(int v) { B((byte)v); B((byte)(v >> 8)); }
        public void U32(uint v) { U16((int)(v & 0xFFFF)); U16((int)(v >> 16)); }
        public void I64(long v) { U32((uint)v); U32((uint)(v >> 32)); }
        public void Bytes(byte[] b) => Ms.Write(b, 0, b.Length);
        public void BVarChar(string s) { B((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public void UsVarChar(string s) { U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

        public void Done(byte token, int status, int curCmd, long count)
        {
            B(token);
            lastDone = Ms.Position;
            U16(status); U16(curCmd); I64(count);
        }

        // The last DONE of a response must not say that more follows.
        public void Finish()
        {
            if (lastDone < 0) { Done(0xFD, 0, 0, 0); return; }
            var buf = Ms.GetBuffer();
            buf[lastDone] &= unchecked((byte)~0x01);
        }

        public void EnvChange(byte type, byte[] newVal, byte[] oldVal, bool bytesWithLen)
        {
            B(0xE3);
            U16(1 + 1 + newVal.Length + 1 + oldVal.Length);
            B(type);
            B((byte)(bytesWithLen ? newVal.Length : newVal.Length / 2)); Bytes(newVal);
            B((byte)(bytesWithLen ? oldVal.Length : oldVal.Length / 2)); Bytes(oldVal);
        }
    }

    class TdsSession
    {
        static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // Latin1_General, CI_AS
        readonly Socket sock;
        readonly NetworkStream ns;
        readonly Engine eng;
        readonly SessionState st;
        int packetSize = 4096;
        byte packetId;
        bool inTran;

        public TdsSession(Socket s, Engine e, bool dmy) { sock = s; ns = new NetworkStream(s, true); eng = e; st = new SessionState { Dmy = dmy }; }

        public void Run()
        {
            try
            {
                while (true)
                {
                    var msg = Read(out byte type);
                    if (msg == null) break;
                    switch (type)
                    {
                        case 0x12: PreLogin(); break;
                        case 0x10: Login(msg); break;
                        case 0x01: Batch(msg); break;
                        case 0x03: Rpc(msg); break;
                        case 0x0E: Transaction(msg); break;
                        // An attention is answered with a DONE carrying the attention flag, and no
                        // work is stopped. Each earlier request on this thread has already been
                        // answered by then. SQL Server cancels the request that is still running.
                        case 0x06: { var w = new TdsWriter(); w.Done(0xFD, 0x20, 0, 0); w.Finish(); Send(w); break; }
                        default: throw new IOException("unsupported TDS packet type " + type);
                    }
                }
            }
            catch (IOException) { }
            catch (SocketException) { }
            catch (Exception e) { Console.Error.WriteLine("session: " + e); }
            finally
            {
                if (inTran) try { eng.Run("ROLLBACK", st, null, _ => { }); } catch (Exception) { }
                ns.Dispose();
            }
        }

        byte[] Read(out byte type)
        {
            type = 0;
            var all = new MemoryStream();
            var head = new byte[8];
            while (true)
            {
                if (!Fill(head, 8)) return null;
                type = head[0];
                int len = (head[2] << 8) | head[3];
                var body = new byte[len - 8];
                if (!Fill(body, body.Length)) return null;
                all.Write(body, 0, body.Length);
                // Only the end-of-message bit of the status byte is read. SqlClient sets a
                // reset-connection bit when it reuses a pooled connection, and that bit is ignored
                // here, so session state carries over. SQL Server resets the session before
                // running such a request.
                if ((head[1] & 0x01) != 0) return all.ToArray();
            }
        }

        bool Fill(byte[] b, int n)
        {
            int got = 0;
            while (got < n)
            {
                int r = ns.Read(b, got, n - got);
                if (r <= 0) return false;
                got += r;
            }
            return true;
        }

        void Send(TdsWriter w, byte type = 0x04)
        {
            var data = w.Ms.ToArray();
            int max = packetSize - 8, off = 0;
            do
            {
                int n = Math.Min(max, data.Length - off);
                var p = new byte[n + 8];
                p[0] = type;
                p[1] = (byte)(off + n >= data.Length ? 0x01 : 0x00);
                p[2] = (byte)((n + 8) >> 8); p[3] = (byte)(n + 8);
                // Bytes 4 and 5 hold the server process id, which is the same for every session
                // here. SQL Server sends each connection its own id.
                p[4] = 0; p[5] = 0x33;
                p[6] = ++packetId;
                Array.Copy(data, off, p, 8, n);
                ns.Write(p, 0, p.Length);
                off += n;
            } while (off < data.Length);
        }

        void PreLogin()
        {
            // options: VERSION, ENCRYPTION = 0x02 (not supported: no TLS at all), INSTOPT, MARS
            byte[][] data = { new byte[] { 11, 0, 0x0C, 0x38, 0, 0 }, new byte[] { 0x02 }, new byte[] { 0 }, new byte[] { 0 } };
            byte[] tokens = { 0, 1, 2, 4 };
            var w = new TdsWriter();
            int off = tokens.Length * 5 + 1;
            for (int i = 0; i < tokens.Length; i++)
            {
                w.B(tokens[i]);
                w.B((byte)(off >> 8)); w.B((byte)off);
                w.B(0); w.B((byte)data[i].Length);
                off += data[i].Length;
            }
            w.B(0xFF);
            foreach (var d in data) w.Bytes(d);
            Send(w);
        }

        static string Field(byte[] m, int at)
        {
            int off = BitConverter.ToUInt16(m, at), len = BitConverter.ToUInt16(m, at + 2);
            return len == 0 ? "" : Encoding.Unicode.GetString(m, off, len * 2);
        }

        void Login(byte[] m)
        {
            // The user name and password in the LOGIN7 record are never read, so every login is
            // accepted. SQL Server checks them and refuses a failed login with error 18456.
            int size = BitConverter.ToInt32(m, 8);
            string database = Field(m, 68);
            // An empty database field falls back to HOTEL, whereas SQL Server uses the login's
            // default database.
            if (database == "") database = "HOTEL";
            var w = new TdsWriter();
            w.EnvChange(1, Encoding.Unicode.GetBytes(database), Encoding.Unicode.GetBytes("master"), false);
            w.EnvChange(7, Collation, new byte[0], true);
            // LOGINACK: interface, TDS 7.4, program name, version 11.0
            var name = "Microsoft SQL Server";
            w.B(0xAD);
            w.U16(1 + 4 + 1 + name.Length * 2 + 4);
            w.B(1);
            w.Bytes(new byte[] { 0x74, 0x00, 0x00, 0x04 });
            w.BVarChar(name);
            w.Bytes(new byte[] { 11, 0, 0x0C, 0x38 });
            if (size >= 512 && size <= 32767)
            {
                w.EnvChange(4, Encoding.Unicode.GetBytes(size.ToString(CultureInfo.InvariantCulture)),
                    Encoding.Unicode.GetBytes(packetSize.ToString(CultureInfo.InvariantCulture)), false);
            }
            w.Done(0xFD, 0, 0, 0);
            w.Finish();
            Send(w);
            if (size >= 512 && size <= 32767) packetSize = size;
        }

        static int SkipHeaders(byte[] m) => m.Length >= 4 ? BitConverter.ToInt32(m, 0) : 0;

        void Batch(byte[] m)
        {
            int h = SkipHeaders(m);
            var sql = Encoding.Unicode.GetString(m, h, m.Length - h);
            var w = new TdsWriter();
            Execute(w, sql, null, false);
            w.Finish();
            Send(w);
        }

        void Execute(TdsWriter w, string sql, Dictionary<string, Tok> pars, bool inProc)
        {
            byte done = inProc ? (byte)0xFF : (byte)0xFD;
            try
            {
                eng.Run(sql, st, pars, r => WriteResult(w, r, done));
            }
            catch (SqlError e) { Error(w, e.Number, e.Message, done); }
            catch (Exception e) { Error(w, 50000, e.Message, done); }
        }

        void Error(TdsWriter w, int number, string msg, byte done)
        {
            if (msg.Length > 4000) msg = msg.Substring(0, 4000);
            var server = "STANDIN";
            w.B(0xAA);
            w.U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4);
            w.U32((uint)number);
            w.B(1); w.B(16);
            w.UsVarChar(msg);
            w.BVarChar(server);
            w.BVarChar("");
            w.U32(1);
            w.Done(done, 0x02 | 0x01, 0, 0);
        }

        static void WriteResult(TdsWriter w, Result r, byte done)
        {
            if (r.Cols == null)
            {
                if (r.Count >= 0) w.Done(done, 0x10 | 0x01, r.CurCmd, r.Count);
                else w.Done(done, 0x01, r.CurCmd, 0);
                return;
            }
            var wide = new bool[r.Cols.Count];
            w.B(0x81);
            w.U16(r.Cols.Count);
            for (int i = 0; i < r.Cols.Count; i++)
            {
                var c = r.Cols[i];
                w.U32(0);
                w.U16(0x0001 | 0x0008); // nullable, updateable unknown
                switch (c.Ty)
                {
                    case Ty.Int: w.B(0x26); w.B(4); break;
                    case Ty.BigInt: w.B(0x26); w.B(8); break;
                    case Ty.Bit: w.B(0x68); w.B(1); break;
                    case Ty.Float: w.B(0x6D); w.B(8); break;
                    case Ty.DateTime: w.B(0x6F); w.B(8); break;
                    case Ty.Variant: w.B(0x62); w.U32(8016); break;
                    case Ty.Decimal: w.B(0x6A); w.B(17); w.B((byte)c.Prec); w.B((byte)c.Scale); break;
                    case Ty.Binary:
                        wide[i] = r.Rows.Any(x => x[i] is byte[] b && b.Length > 8000);
                        w.B(0xA5); w.U16(wide[i] ? 0xFFFF : 8000); break;
                    default:
                        wide[i] = r.Rows.Any(x => x[i] is string s && s.Length > 4000);
                        w.B(0xE7); w.U16(wide[i] ? 0xFFFF : 8000); w.Bytes(Collation); break;
                }
                w.BVarChar(c.Name.Length > 128 ? c.Name.Substring(0, 128) : c.Name);
            }
            foreach (var row in r.Rows)
            {
                w.B(0xD1);
                for (int i = 0; i < r.Cols.Count; i++) Value(w, r.Cols[i], row[i], wide[i]);
            }
            w.Done(done, 0x10 | 0x01, 0xC1, r.Rows.Count);
        }

        static void Value(TdsWriter w, ColMeta c, object v, bool wide)
        {
            switch (c.Ty)
            {
                case Ty.Int: if (v == null) w.B(0); else { w.B(4); w.U32((uint)(int)v); } return;
                case Ty.BigInt: if (v == null) w.B(0); else { w.B(8); w.I64((long)v); } return;
                case Ty.Bit: if (v == null) w.B(0); else { w.B(1); w.B((bool)v ? (byte)1 : (byte)0); } return;
                case Ty.Float: if (v == null) w.B(0); else { w.B(8); w.I64(BitConverter.DoubleToInt64Bits((double)v)); } return;
                case Ty.Variant when v is string vs: // SSVARIANT: length, base type, property bytes, value
                    var vb = Encoding.Unicode.GetBytes(vs);
                    w.U32((uint)(9 + vb.Length)); w.B(0xE7); w.B(7); w.Bytes(Collation); w.U16(8000); w.Bytes(vb);
                    return;
                case Ty.Variant: if (v == null) w.U32(0); else { w.U32(10); w.B(0x3D); w.B(0); } goto case Ty.DateTime;
                case Ty.DateTime:
                {
                    if (v == null) { if (c.Ty == Ty.DateTime) w.B(0); return; }
                    var d = (DateTime)v;
                    var days = (d.Date - new DateTime(1900, 1, 1)).Days;
                    var ticks = (long)Math.Round(d.TimeOfDay.Ticks / (TimeSpan.TicksPerMillisecond * 10 / 3.0));
                    if (ticks >= 25920000) { days++; ticks = 0; }
                    if (c.Ty == Ty.DateTime) w.B(8);
                    w.U32((uint)days); w.U32((uint)ticks);
                    return;
                }
                case Ty.Decimal:
                {
                    if (v == null) { w.B(0); return; }
                    var m = (decimal)v;
                    var scaled = decimal.Round(m * Pow10(c.Scale));
                    var bits = decimal.GetBits(scaled);
                    w.B(17);
                    w.B(scaled < 0 ? (byte)0 : (byte)1);
                    w.U32((uint)bits[0]); w.U32((uint)bits[1]); w.U32((uint)bits[2]); w.U32(0);
                    return;
                }
                case Ty.Binary: Var(w, (byte[])v, wide); return;
                default: Var(w, v == null ? null : Encoding.Unicode.GetBytes((string)v), wide); return;
            }
        }

        static decimal Pow10(int n) { decimal p = 1; for (int i = 0; i < n; i++) p *= 10; return p; }

        static void Var(TdsWriter w, byte[] b, bool wide)
        {
            if (!wide) { if (b == null) w.U16(0xFFFF); else { w.U16(b.Length); w.Bytes(b); } return; }
            if (b == null) { w.I64(-1); return; }
            w.I64(b.Length);
            if (b.Length > 0) { w.U32((uint)b.Length); w.Bytes(b); }
            w.U32(0);
        }

        // ---- RPC: sp_executesql (ProcID 10 or by name) and the program's own procedures
        void Rpc(byte[] m)
        {
            var w = new TdsWriter();
            try
            {
                int p = SkipHeaders(m);
                int nameLen = BitConverter.ToUInt16(m, p); p += 2;
                string proc;
                if (nameLen == 0xFFFF) { int id = BitConverter.ToUInt16(m, p); p += 2; proc = id == 10 ? "sp_executesql" : "#" + id; }
                else { proc = Encoding.Unicode.GetString(m, p, nameLen * 2); p += nameLen * 2; }
                p += 2; // option flags
                var args = new List<KeyValuePair<string, object>>();
                while (p < m.Length && m[p] != 0xFF && m[p] != 0x80)
                {
                    int n = m[p++];
                    string pname = Encoding.Unicode.GetString(m, p, n * 2); p += n * 2;
                    p++; // status flags
                    args.Add(new KeyValuePair<string, object>(pname, Param(m, ref p)));
                }
                var pars = new Dictionary<string, Tok>(StringComparer.OrdinalIgnoreCase);
                string sql;
                if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
                {
                    sql = args.Count > 0 ? args[0].Value as string ?? "" : "";
                    foreach (var a in args.Skip(2)) pars[a.Key] = Literal(a.Value);
                    var decl = args.Count > 1 ? args[1].Value as string ?? "" : "";
                    foreach (var d in System.Text.RegularExpressions.Regex.Split(decl, @",(?![^(]*\))"))
                    {
                        var parts = d.Trim().Split(new[] { ' ' }, 2);
                        if (parts.Length == 2 && pars.TryGetValue(parts[0], out var tok)) tok.Type = parts[1].Trim();
                    }
                }
                else
                {
                    // Only id 10 is mapped to a procedure. SQL Server also accepts the other
                    // well-known procedure ids, such as those for sp_prepare and sp_execute.
                    if (proc.StartsWith("#")) throw new SqlError(50000, "The SQL Server stand-in does not support RPC procedure id " + proc.Substring(1) + ".");
                    sql = "EXEC " + new Tok(K.QName, proc.Substring(proc.LastIndexOf('.') + 1).Trim('[', ']')).RenderTsql();
                    foreach (var a in args) pars[a.Key] = Literal(a.Value);
                }
                Execute(w, sql, pars, true);
            }
            catch (SqlError e) { Error(w, e.Number, e.Message, 0xFF); }
            catch (Exception e) { Error(w, 50000, e.Message, 0xFF); }
            // The return status is always 0, while SQL Server sends the value the procedure
            // returned.
            w.B(0x79); w.U32(0); // RETURNSTATUS
            w.Done(0xFE, 0, 0, 0);
            Send(w);
        }

        static Tok Literal(object v)
        {
            var inv = CultureInfo.InvariantCulture;
            switch (v)
            {
                case null: return new Tok(K.Word, "NULL");
                case string s: return new Tok(K.Str, s);
                case bool b: return new Tok(K.Num, b ? "1" : "0");
                case byte[] bs: return new Tok(K.Hex, "0x" + BitConverter.ToString(bs).Replace("-", ""));
                case DateTime d: return new Tok(K.Str, Dates.Text(d));
                case double d: return new Tok(K.Num, d.ToString("R", inv));
                case float f: return new Tok(K.Num, ((double)f).ToString("R", inv));
                case decimal d: return new Tok(K.Num, d.ToString(inv));
                case byte _: case short _: case int _: case long _: return new Tok(K.Num, Convert.ToString(v, inv));
                default: return new Tok(K.Str, Convert.ToString(v, inv));
            }
        }

        static object Param(byte[] m, ref int p)
        {
            byte type = m[p++];
            int Len1(ref int q) => m[q++];
            switch (type)
            {
                case 0x1F: return null;
                case 0x30: return (long)m[p++];
                case 0x34: { long v = BitConverter.ToInt16(m, p); p += 2; return v; }
                case 0x38: { long v = BitConverter.ToInt32(m, p); p += 4; return v; }
                case 0x7F: { long v = BitConverter.ToInt64(m, p); p += 8; return v; }
                case 0x32: return m[p++] != 0;
                case 0x3B: { double v = BitConverter.ToSingle(m, p); p += 4; return v; }
                case 0x3E: { double v = BitConverter.ToDouble(m, p); p += 8; return v; }
                case 0x3D: { var v = OldDate(m, p, 8); p += 8; return v; }
                case 0x3C: { var v = Money(m, p, 8); p += 8; return v; }
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                {
                    p++; // max length
                    int n = Len1(ref p);
                    int at = p; p += n;
                    if (n == 0) return null;
                    switch (type)
                    {
                        case 0x26: return n == 1 ? m[at] : n == 2 ? BitConverter.ToInt16(m, at) : n == 4 ? BitConverter.ToInt32(m, at) : BitConverter.ToInt64(m, at);
                        case 0x68: return m[at] != 0;
                        case 0x6D: return n == 4 ? BitConverter.ToSingle(m, at) : BitConverter.ToDouble(m, at);
                        case 0x6E: return Money(m, at, n);
                        case 0x6F: return OldDate(m, at, n);
                        default: var g = new byte[16]; Array.Copy(m, at, g, 0, 16); return new Guid(g).ToString();
                    }
                }
                case 0x6A: case 0x6C:
                {
                    p++; p++; int scale = m[p++];
                    int n = Len1(ref p);
                    int at = p; p += n;
                    if (n == 0) return null;
                    var bits = new int[4];
                    for (int i = 0; i < (n - 1) / 4; i++) bits[i] = BitConverter.ToInt32(m, at + 1 + i * 4);
                    return new decimal(bits[0], bits[1], bits[2], m[at] == 0, (byte)scale);
                }
                case 0x28: case 0x29: case 0x2A: case 0x2B:
                {
                    int scale = type == 0x28 ? 0 : m[p++];
                    int n = Len1(ref p);
                    int at = p; p += n;
                    if (n == 0) return null;
                    long ticks = 0;
                    int tlen = type == 0x28 ? 0 : scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
                    if (type != 0x28)
                    {
                        long raw = 0;
                        for (int i = tlen - 1; i >= 0; i--) raw = (raw << 8) | m[at + i];
                        ticks = raw * (long)Math.Pow(10, 7 - scale);
                    }
                    if (type == 0x29) return new DateTime(1900, 1, 1).AddTicks(ticks);
                    int days = m[at + tlen] | (m[at + tlen + 1] << 8) | (m[at + tlen + 2] << 16);
                    return new DateTime(1, 1, 1).AddDays(days).AddTicks(ticks);
                }
                case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
                {
                    int max = BitConverter.ToUInt16(m, p); p += 2;
                    bool text = type != 0xA5 && type != 0xAD;
                    if (text) p += 5;
                    byte[] b;
                    if (max == 0xFFFF) b = Plp(m, ref p);
                    else
                    {
                        int n = BitConverter.ToUInt16(m, p); p += 2;
                        if (n == 0xFFFF) return null;
                        b = new byte[n]; Array.Copy(m, p, b, 0, n); p += n;
                    }
                    if (b == null) return null;
                    if (!text) return b;
                    return type == 0xE7 || type == 0xEF ? Encoding.Unicode.GetString(b) : Encoding.Default.GetString(b);
                }
                case 0x23: case 0x63: case 0x22:
                {
                    p += 4;
                    if (type != 0x22) p += 5;
                    int n = BitConverter.ToInt32(m, p); p += 4;
                    if (n == -1) return null;
                    var b = new byte[n]; Array.Copy(m, p, b, 0, n); p += n;
                    return type == 0x63 ? Encoding.Unicode.GetString(b) : type == 0x23 ? (object)Encoding.Default.GetString(b) : b;
                }
                default: throw new SqlError(50000, "The SQL Server stand-in does not support parameters of TDS type 0x" + type.ToString("X2") + ".");
            }
        }

        static byte[] Plp(byte[] m, ref int p)
        {
            long total = BitConverter.ToInt64(m, p); p += 8;
            if (total == -1) return null;
            var ms = new MemoryStream();
            while (true)
            {
                int n = BitConverter.ToInt32(m, p); p += 4;
                if (n == 0) break;
                ms.Write(m, p, n); p += n;
            }
            return ms.ToArray();
        }

        static decimal Money(byte[] m, int at, int n)
        {
            long v = n == 4 ? BitConverter.ToInt32(m, at) : ((long)BitConverter.ToInt32(m, at) << 32) | BitConverter.ToUInt32(m, at + 4);
            return v / 10000m;
        }

        static DateTime OldDate(byte[] m, int at, int n)
        {
            if (n == 4) return new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(m, at)).AddMinutes(BitConverter.ToUInt16(m, at + 2));
            return new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(m, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, at + 4) * 10 / 3.0));
        }

        // ---- Transaction manager requests (SqlConnection.BeginTransaction, Commit, Rollback)
        void Transaction(byte[] m)
        {
            int p = SkipHeaders(m);
            int req = BitConverter.ToUInt16(m, p);
            var w = new TdsWriter();
            // Every transaction gets this same descriptor, while SQL Server hands each transaction
            // its own.
            var desc = new byte[] { 1, 0, 0, 0, 0, 0, 0, 0 };
            try
            {
                switch (req)
                {
                    // The isolation level and transaction name sent with a begin request are not
                    // read, unlike SQL Server, which applies them.
                    case 5: eng.Run("BEGIN TRAN", st, null, _ => { }); inTran = true; w.EnvChange(8, desc, new byte[0], true); break;
                    case 7: eng.Run("COMMIT", st, null, _ => { }); inTran = false; w.EnvChange(9, new byte[0], desc, true); break;
                    case 8: eng.Run("ROLLBACK", st, null, _ => { }); inTran = false; w.EnvChange(10, new byte[0], desc, true); break;
                    // Only begin, commit and rollback are handled. Save-transaction and the other
                    // manager requests that SQL Server accepts raise an error here.
                    default: throw new SqlError(50000, "The SQL Server stand-in does not support transaction request " + req + ".");
                }
                w.Done(0xFD, 0, 0, 0);
            }
            catch (SqlError e) { Error(w, e.Number, e.Message, 0xFD); }
            catch (Exception e) { Error(w, 50000, e.Message, 0xFD); }
            w.Finish();
            Send(w);
        }
    }
}
