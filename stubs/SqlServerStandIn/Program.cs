// SQL Server stand-in for 001_HOTEL: listens on 127.0.0.1 and serves HOTEL's T-SQL from a SQLite file, which it
// creates on first start from the *.sql files of 001_HOTEL/db (name order).
// Settings (App.config appSettings, overridden by arguments): Port / --port N, Database / --db PATH,
// SchemaDir / --schema DIR, DateOrder / --dateorder mdy|dmy; --fresh deletes the database file first;
// --trace prints each statement as sent to SQLite.
using System;
using System.Configuration;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServerStandIn
{
    static class Program
    {
        static int Main(string[] args)
        {
            var cfg = ConfigurationManager.AppSettings;
            int port = int.TryParse(cfg["Port"], out var p) ? p : 14330;
            string db = cfg["Database"], schema = cfg["SchemaDir"], order = cfg["DateOrder"] ?? "mdy";
            bool fresh = false;
            for (int i = 0; i < args.Length; i++)
            {
                string Next() => i + 1 < args.Length ? args[++i] : throw new ArgumentException("missing value after " + args[i]);
                switch (args[i])
                {
                    case "--port": port = int.Parse(Next()); break;
                    case "--db": db = Next(); break;
                    case "--schema": schema = Next(); break;
                    case "--dateorder": order = Next(); break;
                    case "--fresh": fresh = true; break;
                    case "--trace": Engine.Trace = true; break;
                    default:
                        Console.Error.WriteLine("usage: SqlServerStandIn.exe [--port N] [--db PATH] [--schema DIR] [--dateorder mdy|dmy] [--fresh] [--trace]");
                        return 2;
                }
            }
            if (string.IsNullOrEmpty(db))
                db = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".sqlserver-standin", "HOTEL.db");
            if (fresh && File.Exists(db)) File.Delete(db);
            bool dmy = order.StartsWith("d", StringComparison.OrdinalIgnoreCase);
            Engine eng;
            try { eng = new Engine(db, string.IsNullOrEmpty(schema) ? FindSchema() : schema, dmy); }
            catch (Exception e) { Console.Error.WriteLine(e.Message); return 1; }
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," + port + " (database " + db + ")");
            while (true)
            {
                var s = listener.AcceptSocket();
                s.NoDelay = true;
                new Thread(new TdsSession(s, eng, dmy).Run) { IsBackground = true }.Start();
            }
        }

        // 001_HOTEL/db in a folder above the exe (stubs/SqlServerStandIn/bin/Debug/net48/ in the repository).
        static string FindSchema()
        {
            for (var d = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory); d != null; d = d.Parent)
            {
                var c = Path.Combine(d.FullName, "001_HOTEL", "db");
                if (Directory.Exists(c)) return c;
            }
            throw new DirectoryNotFoundException("001_HOTEL/db not found above " + AppDomain.CurrentDomain.BaseDirectory + "; give --schema DIR");
        }
    }
}
