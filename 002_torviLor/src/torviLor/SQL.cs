/*
 * Runs database work on thread-pool threads and waits for it on the calling thread, so that no
 * connect, create or command call blocks longer than its timeout. Each public call packs its input
 * into a request object, queues a worker, and waits on that object's event. The worker calls a
 * protected virtual hook and stores the result, success flag and error text, then sets the event.
 * The base hooks only report "Not Implement." and fail, so a subclass must override them to do
 * real work. The shared isconnect flag is set from every outcome, and each command's worker uses
 * it to decide whether to reconnect first.
 */
using System.Threading;


namespace torviLor
{
    /// <summary>
    /// Subclasses supply the database work by overriding the underscore-prefixed hooks; the public
    /// methods here only add threading, timeouts and the connection flag.
    /// </summary>
    public class SQL
    {
        /// <summary>
        /// Written by the calling thread after each wait and read by workers in CheckConnection, so
        /// a failed or timed-out call makes the next command try to reconnect first.
        /// </summary>
        private bool isconnect = false;
        /// <summary>
        /// Returns true at once when the flag is set; otherwise it reconnects through the
        /// parameterless _ConnectDB and sets the flag only when that succeeds. The base _ConnectDB
        /// returns false, so without an override this returns false and every command fails with
        /// "Connection close.".
        /// </summary>
        private bool CheckConnection()
        {
            if (!isconnect)
            {
                //reconnect.
                if (_ConnectDB())
                {
                    isconnect = true;
                }
                return isconnect;
            }

            return true;
        }


        /// <summary>
        /// In milliseconds. It is both the default wait and the floor that SetTimeout applies to
        /// any requested wait.
        /// </summary>
        private int DefaultTimeout = 10000;

        /// <summary>
        /// 64-bit integers are narrowed to int when they fit; values outside the int range stay long.
        /// </summary>
        internal static object Narrow(object obj)
        {
            // Example: a long 42 becomes the int 42, while 3000000000 is above int.MaxValue and
            // comes back still boxed as a long. Values that are not long pass through unchanged.
            if (obj is long && (long)obj >= int.MinValue && (long)obj <= int.MaxValue) return (int)(long)obj;
            return obj;
        }

        /// <summary>
        /// Raises any request below DefaultTimeout up to it: 3000 becomes 10000 and 300000 stays
        /// 300000. Zero and negatives, including Timeout.Infinite (-1), also become 10000, so a
        /// wait is never unbounded.
        /// </summary>
        private int SetTimeout(int timeout)
        {
            if (timeout < DefaultTimeout)
            {
                return DefaultTimeout;
            }
            else
            {
                return timeout;
            }
        }

        /// <summary>
        /// Connect to sql's database server.
        /// </summary>
        /// <param name="db_name">VARCHAR(256)</param>
        /// <param name="username">VARCHAR(16)</param>
        /// <param name="ip">ex:"192.168.0.1"</param>
        /// <param name="password">VARCHAR(16)</param>
        /// <returns></returns>
        public bool ConnectDB(string db_name, string username, string ip, string password)
        {
            string error_txt;
            // Overloads without a timeout use DefaultTimeout, and those without an out parameter
            // discard the error text.
            return ConnectDB(db_name, username, ip, password, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Connect to sql's database server.
        /// </summary>
        /// <param name="db_name">VARCHAR(256)</param>
        /// <param name="username">VARCHAR(16)</param>
        /// <param name="ip">ex:"192.168.0.1"</param>
        /// <param name="password">VARCHAR(16)</param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool ConnectDB(string db_name, string username, string ip, string password, out string error_txt)
        {
            return ConnectDB(db_name, username, ip, password, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Connect to sql's database server.
        /// </summary>
        /// <param name="db_name">VARCHAR(256)</param>
        /// <param name="username">VARCHAR(16)</param>
        /// <param name="ip">ex:"192.168.0.1"</param>
        /// <param name="password">VARCHAR(16)</param>
        /// <param name="timeout">ex:300000</param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool ConnectDB(string db_name, string username, string ip, string password, int timeout, out string error_txt)
        {
            // This constructor fills the name, user, address and password fields and leaves
            // db_path empty. ConnectThreadFn1 reads only those four fields.
            DB_ConnectObj reqOb = new DB_ConnectObj(db_name, username, ip, password);

            ThreadPool.QueueUserWorkItem(new WaitCallback(ConnectThreadFn1), reqOb);

            // Blocks for the clamped timeout. True means the worker called UpdateMsg in time, so
            // ExceptionString and success hold its outcome.
            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
            }
            else
            {
                // The worker keeps running after this; its late UpdateMsg only fills the request
                // object, which is no longer read.
                error_txt = "timeout";
            }

            // On a timeout, success is read without waiting, so it holds only what the worker has
            // stored by then, normally its default false.
            isconnect = reqOb.success;
            return isconnect;
        }
        /// <summary>
        /// Runs on a pool thread. It passes the four server fields to the hook and sends the answer
        /// back through UpdateMsg, which sets the event the caller waits on.
        /// </summary>
        void ConnectThreadFn1(object ob)
        {
            DB_ConnectObj db_ob = (DB_ConnectObj)ob;

            string exceptionStr;
            bool ans = _ConnectDB(db_ob.db_name, db_ob.username, db_ob.serverip, db_ob.password, out exceptionStr);

            db_ob.UpdateMsg(ans, exceptionStr);
        }
        /// <summary>
        /// Base version for server databases: it fails with "Not Implement." until a subclass
        /// overrides it.
        /// </summary>
        protected virtual bool _ConnectDB(string db_name, string username, string ip, string password, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return false;
        }

        /// <summary>
        /// Connect to sqlite database.
        /// </summary>
        /// <param name="db_path"></param>
        /// <returns></returns>
        public bool ConnectDB(string db_path)
        {
            string error_txt;
            return ConnectDB(db_path, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Connect to sqlite database.
        /// </summary>
        /// <param name="db_path"></param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool ConnectDB(string db_path, out string error_txt)
        {
            return ConnectDB(db_path, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Connect to sqlite database.
        /// </summary>
        /// <param name="db_path"></param>
        /// <param name="timeout"></param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool ConnectDB(string db_path, int timeout, out string error_txt)
        {
            // Path-only request for the file-based overloads. ConnectThreadFn2 passes only db_path
            // to its hook.
            DB_ConnectObj reqOb = new DB_ConnectObj(db_path);

            ThreadPool.QueueUserWorkItem(new WaitCallback(ConnectThreadFn2), reqOb);

            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
            }
            else
            {
                error_txt = "timeout";
            }

            isconnect = reqOb.success;
            return isconnect;
        }
        void ConnectThreadFn2(object ob)
        {
            DB_ConnectObj db_ob = (DB_ConnectObj)ob;

            string exceptionStr;
            bool ans = _ConnectDB(db_ob.db_path, out exceptionStr);

            db_ob.UpdateMsg(ans, exceptionStr);
        }
        protected virtual bool _ConnectDB(string db_path, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return false;
        }

        /// <summary>
        /// Used by CheckConnection to reconnect with whatever settings the subclass kept from an
        /// earlier connect; the base version always fails.
        /// </summary>
        protected virtual bool _ConnectDB()
        {
            return false;
        }
        /// <summary>
        /// Closing is left entirely to the subclass hook; the base hook does nothing.
        /// </summary>
        public void CloseDB()
        {
            _CloseDB();
        }
        protected virtual void _CloseDB() { }


        /// <summary>
        /// Create sql's database then connect it.
        /// </summary>
        /// <param name="db_name"></param>
        /// <param name="username"></param>
        /// <param name="ip"></param>
        /// <param name="password"></param>
        /// <returns></returns>
        public bool CreateDB(string db_name, string username, string ip, string password)
        {
            string error_txt;
            return CreateDB(db_name, username, ip, password, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Create sql's database then connect it.
        /// </summary>
        /// <param name="db_name"></param>
        /// <param name="username"></param>
        /// <param name="ip"></param>
        /// <param name="password"></param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool CreateDB(string db_name, string username, string ip, string password, out string error_txt)
        {
            return CreateDB(db_name, username, ip, password, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Create sql's database then connect it.
        /// </summary>
        /// <param name="db_name"></param>
        /// <param name="username"></param>
        /// <param name="ip"></param>
        /// <param name="password"></param>
        /// <param name="timeout"></param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool CreateDB(string db_name, string username, string ip, string password, int timeout, out string error_txt)
        {
            // Same wait-and-flag pattern as ConnectDB, but the worker calls _CreateDB, and a
            // successful create also counts as connected.
            DB_ConnectObj reqOb = new DB_ConnectObj(db_name, username, ip, password);

            ThreadPool.QueueUserWorkItem(new WaitCallback(CreateDB_ThreadFn1), reqOb);

            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
            }
            else
            {
                error_txt = "timeout";
            }

            isconnect = reqOb.success;
            return isconnect;
        }
        /// <summary>
        /// Pool-thread side of the server CreateDB: it runs the hook with the four server fields
        /// and signals the caller through UpdateMsg.
        /// </summary>
        void CreateDB_ThreadFn1(object ob)
        {
            DB_ConnectObj db_ob = (DB_ConnectObj)ob;

            string exceptionStr;
            bool ans = _CreateDB(db_ob.db_name, db_ob.username, db_ob.serverip, db_ob.password, out exceptionStr);

            db_ob.UpdateMsg(ans, exceptionStr);
        }
        protected virtual bool _CreateDB(string db_name, string username, string ip, string password, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return false;
        }


        /// <summary>
        /// Create sqlite database then connect it.
        /// </summary>
        /// <param name="db_path"></param>
        /// <returns></returns>
        public bool CreateDB(string db_path)
        {
            string error_txt;
            return CreateDB(db_path, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Create sqlite database then connect it.
        /// </summary>
        /// <param name="db_path"></param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool CreateDB(string db_path, out string error_txt)
        {
            return CreateDB(db_path, DefaultTimeout, out error_txt);
        }

        /// <summary>
        /// Create sqlite database then connect it.
        /// </summary>
        /// <param name="db_path"></param>
        /// <param name="timeout"></param>
        /// <param name="error_txt"></param>
        /// <returns></returns>
        public bool CreateDB(string db_path, int timeout, out string error_txt)
        {
            // Same pattern again, for a database given only by file path.
            DB_ConnectObj reqOb = new DB_ConnectObj(db_path);

            ThreadPool.QueueUserWorkItem(new WaitCallback(CreateDB_ThreadFn2), reqOb);

            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
            }
            else
            {
                error_txt = "timeout";
            }

            isconnect = reqOb.success;
            return isconnect;
        }
        void CreateDB_ThreadFn2(object ob)
        {
            DB_ConnectObj db_ob = (DB_ConnectObj)ob;

            string exceptionStr;
            bool ans = _CreateDB(db_ob.db_path, out exceptionStr);

            db_ob.UpdateMsg(ans, exceptionStr);
        }
        protected virtual bool _CreateDB(string db_path, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return false;
        }

        protected virtual bool _CreateDB()
        {
            return false;
        }


        /// <summary>
        /// The base _DeleteDB does nothing, so deletion exists only where a subclass overrides it.
        /// </summary>
        public void DeleteDB()
        {
            _DeleteDB();
        }
        protected virtual void _DeleteDB() { }


        public object ExecuteScalar(string command)
        {
            string error_txt;
            return ExecuteScalar(command, DefaultTimeout, out error_txt);
        }
        public object ExecuteScalar(string command, out string error_txt)
        {
            return ExecuteScalar(command, DefaultTimeout, out error_txt);
        }
        public object ExecuteScalar(string command, int timeout)
        {
            string error_txt;
            return ExecuteScalar(command, timeout, out error_txt);
        }
        /// <summary>
        /// Queues ScalarTheadFn and waits. On success it returns the worker's value, which may be
        /// null. On a timeout it returns null and clears the connection flag.
        /// </summary>
        public object ExecuteScalar(string command, int timeout, out string error_txt)
        {
            DatabaseMsg reqOb = new DatabaseMsg(command);

            ThreadPool.QueueUserWorkItem(new WaitCallback(ScalarTheadFn), reqOb);

            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
                // Any failure, including a command error that leaves the link intact, clears the
                // flag, so the next command's worker calls CheckConnection and tries to reconnect.
                isconnect = reqOb.success;

                if (reqOb.result != null)
                {
                    return reqOb.result;
                }
                else
                {
                    return null;
                }

            }
            else
            {
                error_txt = "timeout";
                isconnect = false;

                return null;
            }
        }
        /// <summary>
        /// Override contract: an empty or null ExceptionString means success, because the worker
        /// derives the success flag from it.
        /// </summary>
        protected virtual object _ExecuteScalar(string command, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return null;
        }
        /// <summary>
        /// Reconnects if needed before running the command; a failed reconnect is reported as
        /// "Connection close." with no value.
        /// </summary>
        void ScalarTheadFn(object ob)
        {
            DatabaseMsg db_ob = (DatabaseMsg)ob;

            if (!CheckConnection())
            {
                db_ob.UpdateMsg(null, false, "Connection close.");
                return;
            }

            string exceptionStr;
            object obj = _ExecuteScalar(db_ob.message, out exceptionStr);
            // Example: a hook that returns null with an empty ExceptionString counts as a success
            // whose result is null.
            db_ob.UpdateMsg(obj, (string.IsNullOrEmpty(exceptionStr)), exceptionStr);
        }
        public DatabaseReader ExecuteReader(string command)
        {
            string error_txt;
            return ExecuteReader(command, DefaultTimeout, out error_txt);
        }
        public DatabaseReader ExecuteReader(string command, out string error_txt)
        {
            return ExecuteReader(command, DefaultTimeout, out error_txt);
        }
        public DatabaseReader ExecuteReader(string command, int timeout)
        {
            string error_txt;
            return ExecuteReader(command, timeout, out error_txt);
        }
        /// <summary>
        /// Works like ExecuteScalar but returns the subclass's DatabaseReader. The caller then owns
        /// the reader and should read to the end or call CloseReader.
        /// </summary>
        public DatabaseReader ExecuteReader(string command, int timeout, out string error_txt)
        {
            DatabaseMsg reqOb = new DatabaseMsg(command);

            ThreadPool.QueueUserWorkItem(new WaitCallback(ReaderThreadFn), reqOb);

            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
                isconnect = reqOb.success;

                if (reqOb.result != null)
                {
                    return (DatabaseReader)reqOb.result;
                }
                else
                {
                    return null;
                }

            }
            else
            {
                error_txt = "timeout";
                isconnect = false;

                // The worker may still produce a reader after the timeout; close it once it arrives.
                ThreadPool.RegisterWaitForSingleObject(reqOb.ArEvnt, delegate (object state, bool timedOut)
                {
                    // The wait is registered with an infinite timeout and runs once, so this
                    // callback fires only after the worker's UpdateMsg sets the event. If the
                    // worker produced no reader, result is null and nothing is closed.
                    DatabaseReader late = reqOb.result as DatabaseReader;
                    if (late != null) late.CloseReader();
                }, null, Timeout.Infinite, true);

                return null;
            }
        }
        protected virtual DatabaseReader _ExecuteReader(string command, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return null;
        }
        /// <summary>
        /// Pool-thread side of ExecuteReader. The reader it builds travels back through the request
        /// object's result.
        /// </summary>
        void ReaderThreadFn(object ob)
        {
            DatabaseMsg db_ob = (DatabaseMsg)ob;

            if (!CheckConnection())
            {
                db_ob.UpdateMsg(null, false, "Connection close.");
                return;
            }

            string exceptionStr;
            DatabaseReader reader = _ExecuteReader(db_ob.message, out exceptionStr);
            db_ob.UpdateMsg(reader, (string.IsNullOrEmpty(exceptionStr)), exceptionStr);
        }
        public bool ExecuteNonQuery(string command)
        {
            string error_txt;
            return ExecuteNonQuery(command, DefaultTimeout, out error_txt);
        }
        public bool ExecuteNonQuery(string command, out string error_txt)
        {
            return ExecuteNonQuery(command, DefaultTimeout, out error_txt);
        }
        public bool ExecuteNonQuery(string command, int timeout)
        {
            string error_txt;
            return ExecuteNonQuery(command, timeout, out error_txt);
        }
        /// <summary>
        /// Returns the success flag, not a row count: true when the hook reported no error text
        /// within the timeout.
        /// </summary>
        public bool ExecuteNonQuery(string command, int timeout, out string error_txt)
        {
            DatabaseMsg reqOb = new DatabaseMsg(command);

            ThreadPool.QueueUserWorkItem(new WaitCallback(NonQueryTheadFn), reqOb);

            if (reqOb.ArEvnt.WaitOne(SetTimeout(timeout), false))
            {
                error_txt = reqOb.ExceptionString;
                isconnect = reqOb.success;

                return reqOb.success;
            }
            else
            {
                error_txt = "timeout";
                isconnect = false;

                return false;
            }
        }
        /// <summary>
        /// Base version returns -1 with "Not Implement."; the count an override returns is passed
        /// back but not reported to the caller.
        /// </summary>
        protected virtual int _ExecuteNonQuery(string command, out string ExceptionString)
        {
            ExceptionString = "Not Implement.";
            return -1;
        }
        void NonQueryTheadFn(object ob)
        {
            DatabaseMsg db_ob = (DatabaseMsg)ob;

            if (!CheckConnection())
            {
                db_ob.UpdateMsg(null, false, "Connection close.");
                return;
            }

            string exceptionStr;
            int num = _ExecuteNonQuery(db_ob.message, out exceptionStr);
            // The count is boxed into result, but ExecuteNonQuery looks only at success.
            db_ob.UpdateMsg(num, (string.IsNullOrEmpty(exceptionStr)), exceptionStr);
        }

        /// <summary>
        /// Request and reply for connect and create calls. The caller fills it through a
        /// constructor, the worker fills success and ExceptionString through UpdateMsg, and ArEvnt
        /// tells the caller the reply is ready.
        /// </summary>
        class DB_ConnectObj
        {
            string _db_path = string.Empty;
            string _db_name = string.Empty;
            string _username = string.Empty;
            string _serverip = string.Empty;
            string _password = string.Empty;

            bool _success;
            string exception_string = string.Empty;
            public AutoResetEvent ArEvnt = null;

            public string db_path { get { return _db_path; } }
            public string db_name { get { return _db_name; } }
            public string username { get { return _username; } }
            public string serverip { get { return _serverip; } }
            public string password { get { return _password; } }
            public bool success { get { return _success; } }
            public string ExceptionString { get { return exception_string; } }

            //for sqlite.
            public DB_ConnectObj(string DatabasePath)
            {
                _db_path = DatabasePath;
                ArEvnt = new AutoResetEvent(false);
            }

            //for mysql.
            public DB_ConnectObj(string DatabaseName, string Username, string ServerIP, string Password)
            {
                _db_name = DatabaseName;
                _username = Username;
                _serverip = ServerIP;
                _password = Password;
                ArEvnt = new AutoResetEvent(false);
            }

            /// <summary>
            /// Stores both fields before setting the event, so a caller woken by the event reads
            /// the new values.
            /// </summary>
            public void UpdateMsg(bool iscon, string exceptionStr)
            {
                _success = iscon;
                exception_string = exceptionStr;

                if (ArEvnt != null) ArEvnt.Set();
            }
        }
        /// <summary>
        /// Request and reply for one command: message holds the SQL text, and result holds the
        /// value, reader or count the worker produced.
        /// </summary>
        class DatabaseMsg
        {
            string _msg = string.Empty;
            object _result = null;
            bool _success;
            string exception_string = string.Empty;
            public AutoResetEvent ArEvnt = null;
            public string[] type_arr = null;

            public string message { get { return _msg; } }
            public object result { get { return _result; } }
            public bool success { get { return _success; } }
            public string ExceptionString { get { return exception_string; } }

            public DatabaseMsg(string msg)
            {
                _msg = msg;
                ArEvnt = new AutoResetEvent(false);
            }

            /// <summary>
            /// As in DB_ConnectObj, the result is stored before the event is set, which
            /// ExecuteReader's late-close callback relies on.
            /// </summary>
            public void UpdateMsg(object ans, bool b, string exceptionStr)
            {
                _result = ans;
                _success = b;
                exception_string = exceptionStr;

                if (ArEvnt != null) ArEvnt.Set();
            }
        }
    }

    public enum JoinType
    {
        InnerJoin,
        LeftJoin
    }
    public enum OrderType
    {
        ASC,
        DESC
    }
}
