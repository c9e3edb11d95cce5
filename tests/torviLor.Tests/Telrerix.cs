/*
 * Sets up a throwaway home for the telrerix tool and runs the tool there. Run starts the tool
 * under mono with HOME at that home and, while Reader is true, EMTMF_CARD at the card image. Exec
 * and Scalar use the fixture's own connection to the same database, so tests can seed rows and
 * check results. Dispose closes that connection and deletes the home.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using torviLor;
using Xunit;

namespace torviLor.Tests
{
    /// <summary>
    /// A try home for telrerix: $HOME/RoomMGR/Default with DatabaseConfig.txt, the database (SQLite file or the
    /// roommgr database on MariaDB, laid anew from the shipped schema and seed) and a blank card image.
    /// </summary>
    public sealed class Telrerix : IDisposable
    {
        static readonly string Bin = AppDomain.CurrentDomain.BaseDirectory;
        /// <summary>
        /// A new GUID per instance, written as 32 hex digits, keeps fixtures from sharing a config,
        /// database or card.
        /// </summary>
        public readonly string Home = Path.Combine(Path.GetTempPath(), "telrerix-" + Guid.NewGuid().ToString("N"));
        public string Dir => Path.Combine(Home, "RoomMGR", "Default");
        public string Card => Path.Combine(Dir, "card.bin");
        /// <summary>
        /// False makes Run leave EMTMF_CARD unset, which the MifareDev stub treats as no reader.
        /// </summary>
        public bool Reader = true;
        readonly SQL db;

        public Telrerix(string mode)
        {
            Directory.CreateDirectory(Dir);
            // All zeros, so every sector's KeyA is zero and the stub treats each sector as blank.
            File.WriteAllBytes(Card, new byte[1024]);
            string seed = File.ReadAllText(Path.Combine(Bin, "db", "seed.sql"));
            string err;
            if (mode == "SQLite-local")
            {
                File.WriteAllText(Path.Combine(Dir, "DatabaseConfig.txt"), "DatabaseMode=SQLite-local\r\n");
                db = new SQLite();
                db.CreateDB(Path.Combine(Dir, "roommgr.db"), out err);
                Exec(File.ReadAllText(Path.Combine(Bin, "db", "schema.sqlite.sql")) + seed);
            }
            else
            {
                // The config holds the password in its EncDec.Encrypt form, while ConnectDB below
                // is given it in plain text.
                File.WriteAllText(Path.Combine(Dir, "DatabaseConfig.txt"), "DatabaseMode=" + mode + "\r\nIPaddress=127.0.0.1\r\nUserID=rm\r\nPassword="
                    + EncDec.Encrypt("rmpass", "CONFIG_KEY_PLACEHOLDER") + "\r\n");
                db = new MySQL();
                Assert.True(db.ConnectDB("roommgr", "rm", "127.0.0.1", "rmpass", out err), err);
                Exec(File.ReadAllText(Path.Combine(Bin, "db", "schema.mariadb.sql")) + seed);
            }
        }

        /// <summary>Runs telrerix.exe under mono as the README starts it and returns what it printed.</summary>
        public string Run(params string[] args)
        {
            // Each argument is wrapped in double quotes, so one holding spaces, such as a
            // CreateArg string, reaches the tool as a single argument.
            var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(Bin, "telrerix.exe") + "\" " + string.Join(" ", args.Select(a => "\"" + a + "\"")))
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
            };
            psi.EnvironmentVariables["HOME"] = Home;
            // MONO_IOMAP=all lets mono match file paths case-insensitively and accept backslashes
            // in them.
            psi.EnvironmentVariables["MONO_IOMAP"] = "all";
            psi.EnvironmentVariables["LANG"] = "en_US.UTF-8";
            // Removed first, so an EMTMF_CARD inherited from the test runner cannot stand in for a
            // missing reader.
            psi.EnvironmentVariables.Remove("EMTMF_CARD");
            if (Reader) psi.EnvironmentVariables["EMTMF_CARD"] = Card;
            using (Process p = Process.Start(psi))
            {
                // Output is read to the end before waiting, so a full pipe cannot block the child;
                // standard error is not captured.
                string output = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                return output;
            }
        }

        public void Exec(string sql)
        {
            string err;
            Assert.True(db.ExecuteNonQuery(sql, out err), err);
        }

        public object Scalar(string sql)
        {
            string err;
            object o = db.ExecuteScalar(sql, out err);
            Assert.Equal("", err);
            return o is DBNull ? null : o;
        }

        /// <summary>Block 0 of a sector of the card image, as the program writes hex.</summary>
        public string CardBlock(int sector)
        {
            // Sector n starts at byte 64·n, so sector 1 gives bytes 64 to 79.
            return Utility.ByteArrayToHexString(File.ReadAllBytes(Card).Skip(sector * 64).Take(16).ToArray());
        }

        public static string CreateArg(string agentKey, string room = "1", string checkin = "2016-06-30 10:30:00")
        {
            // CreateArg(Key) gives Key + ",1,1,2016-06-30 10:30:00,2016-07-01 12:00:00".
            return agentKey + ",1," + room + "," + checkin + ",2016-07-01 12:00:00";
        }

        public static readonly string Key = renveto_InfCardFn.gen_AgentKey("TESTHOTEL", "frontdesk");

        /// <summary>
        /// What read prints for seeded room 1, with CRLF between lines and none after the last
        /// line.
        /// </summary>
        public const string Details = "Card details\r\nRoom : 201\r\nFloor : 2\r\nBuilding : 1\r\nCard Count : 1\r\n"
            + "Check In : 2016-06-30 10:30:00\r\nCheck Out : 2016-07-01 12:00:00";

        public void Dispose()
        {
            db.CloseDB();
            Directory.Delete(Home, true);
        }
    }

    /// <summary>Runs only when MariaDB answers on 127.0.0.1:3306.</summary>
    public sealed class MariaDbFactAttribute : FactAttribute
    {
        public MariaDbFactAttribute()
        {
            try
            {
                // Waits up to one second; a timeout, or a refused connection (which surfaces as an
                // exception from Wait), sets Skip.
                using (var c = new TcpClient()) { if (!c.ConnectAsync("127.0.0.1", 3306).Wait(1000)) Skip = "MariaDB is not on 127.0.0.1:3306"; }
            }
            catch (Exception) { Skip = "MariaDB is not on 127.0.0.1:3306"; }
        }
    }
}
