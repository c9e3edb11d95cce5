/*
 * Implements the SQL hooks for a SQLite database file through System.Data.SQLite, with one
 * connection object per instance. Every command runs under a lock on that connection. The reader
 * wrapper takes the same lock to fetch rows and to close, so row reads do not interleave with
 * other commands that SQL's pool threads run. Connecting and creating share one method that opens
 * the file at a path and keeps both the path and the connection, which lets the parameterless
 * hooks reconnect to the last path.
 */
namespace torviLor
{
    /// <summary>
    /// Wraps a SQLiteDataReader as a DatabaseReader: it pulls rows with GetNextRow and converts
    /// column values with ReadData.
    /// </summary>
    public class SQLite_Reader : DatabaseReader
    {
        System.Data.SQLite.SQLiteDataReader reader;
        /// <summary>
        /// Cached at construction, so GetFieldCount still answers after the reader has been closed.
        /// </summary>
        int field_count;
        // The connection's lock: rows are fetched and the reader closed under it, as commands run.
        object sync;

        /// <summary>
        /// db_lock is the owning connection object, so this reader shares the lock used by SQLite's
        /// command hooks.
        /// </summary>
        public SQLite_Reader(System.Data.SQLite.SQLiteDataReader db_reader, object db_lock)
        {
            reader = db_reader;
            sync = db_lock;
            field_count = reader.FieldCount;
        }

        public override int GetFieldCount()
        {
            return field_count;
        }

        /// <summary>
        /// Closes the reader as soon as no row is left, so a caller that reads to the end does not
        /// need to call CloseReader.
        /// </summary>
        public override bool GetNextRow()
        {
            lock (sync)
            {
                if (reader.Read())
                {
                    return true;
                }
                else
                {
                    reader.Close();
                    return false;
                }
            }
        }

        public override object ReadData(int fieldNO)
        {
            // SQL NULL becomes C# null, whatever the column's type.
            if (reader.IsDBNull(fieldNO))
            {
                return null;
            }

            // Chooses a typed getter by the column's reported .NET type; any type not matched
            // below falls through to GetValue.
            System.Type dataType = reader.GetFieldType(fieldNO);

            if (dataType == typeof(bool))
            {
                return reader.GetBoolean(fieldNO);
            }
            else if (dataType == typeof(int) || dataType == typeof(System.Int32))
            {
                return reader.GetInt32(fieldNO);
            }
            else if (dataType == typeof(long))
            {
                // 64-bit integers are narrowed to int when they fit. Values outside the int range
                // are returned as long.
                return SQL.Narrow(reader.GetInt64(fieldNO));
            }
            else if (dataType == typeof(double))
            {
                return reader.GetDouble(fieldNO);
            }
            else if (dataType == typeof(string))
            {
                return reader.GetString(fieldNO);
            }
            else if (dataType == typeof(System.DateTime))
            {
                return reader.GetDateTime(fieldNO);
            }
            else
            {
                // Fallback for types not listed above, such as decimal or byte arrays, whose value
                // is returned as the reader gives it.
                return reader.GetValue(fieldNO);
            }
        }

        /// <summary>
        /// Takes the connection lock so closing does not overlap a command on the same connection.
        /// </summary>
        public override void CloseReader()
        {
            lock (sync)
            {
                reader.Close();
            }
        }
    }

    /// <summary>
    /// File-backed SQL subclass. database_path and DB_Con keep the last open attempt for
    /// reconnects, DeleteDB and CloseDB.
    /// </summary>
    public class SQLite : SQL
    {
        string database_path;
        System.Data.SQLite.SQLiteConnection DB_Con;

        /// <summary>
        /// Builds a "Data Source=&lt;path&gt;;Version=3;" connection string and opens a new
        /// connection. Returns true with empty error text, or false with the exception's full
        /// ToString().
        /// </summary>
        bool create_connect_db(string path, out string error)
        {
            bool flag = false;
            try
            {
                // Stored before the open attempt, so later reconnects and DeleteDB use this path
                // even if opening fails.
                database_path = path;
                string cs = @"Data Source=" + database_path + ";Version=3;";
                DB_Con = new System.Data.SQLite.SQLiteConnection(cs);
                lock (DB_Con)
                {
                    DB_Con.Open();
                }
                error = string.Empty;
                flag = true;
            }
            catch (System.Exception x)
            {
                error = x.ToString();
                flag = false;
            }
            return flag;
        }

        /// <summary>
        /// Reuses the stored path; both parameterless hooks behave the same and reopen the last
        /// path.
        /// </summary>
        protected override bool _CreateDB()
        {
            string error;
            return create_connect_db(database_path, out error);
        }
        protected override bool _CreateDB(string db_path, out string ExceptionString)
        {
            return create_connect_db(db_path, out ExceptionString);
        }
        protected override bool _ConnectDB()
        {
            string error;
            return create_connect_db(database_path, out error);
        }
        protected override bool _ConnectDB(string db_path, out string ExceptionString)
        {
            return create_connect_db(db_path, out ExceptionString);
        }
        /// <summary>
        /// An empty ExceptionString on success is what makes SQL's worker report success.
        /// </summary>
        protected override object _ExecuteScalar(string command, out string ExceptionString)
        {
            ExceptionString = string.Empty;
            try
            {
                object obj = null;
                lock (DB_Con)
                {
                    using (System.Data.SQLite.SQLiteCommand cmd = new System.Data.SQLite.SQLiteCommand(command, DB_Con))
                    {
                        obj = cmd.ExecuteScalar();
                    }
                }
                // ExecuteScalar gives null when the query returns no rows; a NULL column value
                // comes back as DBNull, which Narrow passes through unchanged.
                if (obj == null)
                {
                    return null;
                }

                // SQLite returns integers as long. They are narrowed to int when they fit; values
                // outside the int range are returned as long.
                return Narrow(obj);
            }
            catch (System.Exception ex)
            {
                ExceptionString = ex.ToString();
                return null;
            }
        }
        /// <summary>
        /// Runs the query under the connection lock and hands the reader to SQLite_Reader together
        /// with that same lock, so later row reads stay serialized with other commands.
        /// </summary>
        protected override DatabaseReader _ExecuteReader(string command, out string ExceptionString)
        {
            try
            {
                System.Data.SQLite.SQLiteDataReader reader;
                lock (DB_Con)
                {
                    using (System.Data.SQLite.SQLiteCommand cmd = new System.Data.SQLite.SQLiteCommand(command, DB_Con))
                    {
                        reader = cmd.ExecuteReader();
                    }
                }
                ExceptionString = string.Empty;
                return new SQLite_Reader(reader, DB_Con);
            }
            catch (System.Exception ex)
            {
                ExceptionString = ex.ToString();
                return null;
            }
        }
        /// <summary>
        /// Returns the affected-row count from ExecuteNonQuery, or -1 with the exception text when
        /// the command throws.
        /// </summary>
        protected override int _ExecuteNonQuery(string command, out string ExceptionString)
        {
            ExceptionString = string.Empty;
            try
            {
                lock (DB_Con)
                {
                    using (System.Data.SQLite.SQLiteCommand cmd = new System.Data.SQLite.SQLiteCommand(command, DB_Con))
                    {
                        return cmd.ExecuteNonQuery();
                    }
                }
            }
            catch (System.Exception ef)
            {
                ExceptionString = ef.ToString();
                return -1;
            }
        }
        /// <summary>
        /// DB_Con is null until the first open attempt, so closing before any connect does nothing.
        /// </summary>
        protected override void _CloseDB()
        {
            if (DB_Con == null)
            {
                return;
            }
            lock (DB_Con)
            {
                DB_Con.Close();
            }
        }
        /// <summary>
        /// Removes the file at the stored path only if it exists. The connection in DB_Con is not
        /// closed here, so call CloseDB first if it is open.
        /// </summary>
        protected override void _DeleteDB()
        {
            if (System.IO.File.Exists(database_path))
            {
                System.IO.File.Delete(database_path);
            }
        }
    }
}
