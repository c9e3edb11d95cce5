/*
 * Implements the SQL backend hooks for MySQL. _ConnectDB stores a connection string and opens a
 * MySqlConnection in DB_Con, and each execute hook builds a MySqlCommand on that connection.
 * Exceptions never leave these hooks: each is caught, its text goes out through ExceptionString,
 * and the hook returns false, null or -1. _ExecuteReader hands the open MySqlDataReader to a
 * MySQL_Reader, which returns database NULL as null and passes other values through SQL.Narrow.
 * The form of _ConnectDB that takes arguments must run before the parameterless one, which reuses
 * the stored string.
 */
using MySql.Data.MySqlClient;

namespace torviLor
{
    /// <summary>
    /// Wraps a MySQL data reader like SQLite_Reader: NULL as null, 64-bit integers narrowed to int when they fit, and the
    /// reader closed once no rows are left.
    /// </summary>
    public class MySQL_Reader : DatabaseReader
    {
        MySqlDataReader reader;
        int field_count;

        public MySQL_Reader(MySqlDataReader db_reader)
        {
            reader = db_reader;
            // Cached once, so GetFieldCount returns this stored number and never asks the reader
            // again.
            field_count = reader.FieldCount;
        }

        public override int GetFieldCount()
        {
            return field_count;
        }

        public override bool GetNextRow()
        {
            // A new reader sits before the first row, so ReadData is valid only after this has
            // returned true; at the end the reader is closed here as well as by CloseReader.
            if (reader.Read()) return true;
            reader.Close();
            return false;
        }

        public override object ReadData(int fieldNO)
        {
            // Checked first because GetValue gives DBNull.Value, not null, for a NULL column.
            if (reader.IsDBNull(fieldNO)) return null;
            return SQL.Narrow(reader.GetValue(fieldNO));
        }

        public override void CloseReader()
        {
            reader.Close();
        }
    }

    /// <summary>
    /// MySQL/MariaDB backend on port 3306 of the configured address.
    /// </summary>
    public class MySQL : SQL
    {
        string connection_string;
        MySqlConnection DB_Con;

        protected override bool _ConnectDB(string db_name, string username, string ip, string password, out string ExceptionString)
        {
            // Kept in a field so the parameterless _ConnectDB can open again with the same
            // settings.
            connection_string = "Server=" + ip + ";Port=3306;Database=" + db_name + ";Uid=" + username + ";Pwd=" + password + ";SslMode=Disabled;";
            return Open(out ExceptionString);
        }
        protected override bool _ConnectDB()
        {
            string error;
            return Open(out error);
        }
        bool Open(out string ExceptionString)
        {
            try
            {
                // Each call creates a new connection and replaces the one held in DB_Con.
                DB_Con = new MySqlConnection(connection_string);
                DB_Con.Open();
                ExceptionString = string.Empty;
                return true;
            }
            catch (System.Exception x)
            {
                ExceptionString = x.ToString();
                return false;
            }
        }
        protected override object _ExecuteScalar(string command, out string ExceptionString)
        {
            // Cleared first so a successful call leaves it empty.
            ExceptionString = string.Empty;
            try
            {
                using (MySqlCommand cmd = new MySqlCommand(command, DB_Con))
                {
                    return Narrow(cmd.ExecuteScalar());
                }
            }
            catch (System.Exception ex)
            {
                ExceptionString = ex.ToString();
                return null;
            }
        }
        protected override DatabaseReader _ExecuteReader(string command, out string ExceptionString)
        {
            try
            {
                using (MySqlCommand cmd = new MySqlCommand(command, DB_Con))
                {
                    // The open reader now belongs to MySQL_Reader; MySqlConnection allows one open
                    // reader at a time, so further commands on DB_Con fail until it is closed.
                    MySqlDataReader reader = cmd.ExecuteReader();
                    ExceptionString = string.Empty;
                    return new MySQL_Reader(reader);
                }
            }
            catch (System.Exception ex)
            {
                ExceptionString = ex.ToString();
                return null;
            }
        }
        protected override int _ExecuteNonQuery(string command, out string ExceptionString)
        {
            ExceptionString = string.Empty;
            try
            {
                using (MySqlCommand cmd = new MySqlCommand(command, DB_Con))
                {
                    // Gives the number of rows affected; -1 is returned only from the catch below,
                    // to mark failure.
                    return cmd.ExecuteNonQuery();
                }
            }
            catch (System.Exception ex)
            {
                ExceptionString = ex.ToString();
                return -1;
            }
        }
        protected override void _CloseDB()
        {
            // DB_Con is null until a connect attempt, so closing before connecting does nothing.
            if (DB_Con != null) DB_Con.Close();
        }
    }
}
