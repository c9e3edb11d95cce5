/*
 * Static data-access layer. It reads and writes connection settings in DatabaseConfig.txt, stores
 * a MySQL or SQLite provider in progDB, and builds SQL text for insert, update, delete and select
 * calls that it sends through progDB. Values become SQL literals through GetStringForDB, which
 * escapes backslashes and single quotes in strings; the read methods reverse that escaping on
 * string results with RemoveEscapeChar. Because everything is static, LoadDatabaseConfig must run
 * before ConnectDatabase, and ConnectDatabase must succeed before other calls that use progDB.
 * GetFieldFromTable supplies fixed column lists by table name.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace torviLor
{
    public class Database
    {
        public const string db_name = "roommgr";
        public static string db_mode = "SQLite-local";
        public static string IPaddr = "127.0.0.1";
        public static string UserID = "";
        public static string password = "";
        public static bool IsMaster = false;
        /// <summary>
        /// Default positional order of createroomcard values; a MapCardField line in the config
        /// file replaces it.
        /// </summary>
        public static string[] MapCardField = Utility.SplitString("AgentKey,CardCount,RoomID,checkintime,checkouttime", ",");

        public static SQL progDB = null;
        public static string DatabasePath;

        public static bool IsCreated = false;

        public static bool LoadDatabaseConfig()
        {
            string configPath = GlobalData.FolderPath + "\\DatabaseConfig.txt";
            // DatabasePath is set even when the file is missing; only the SQLite branch of
            // ConnectDatabase uses it.
            DatabasePath = GlobalData.DBPath + "\\" + db_name + ".db";

            if (File.Exists(configPath))
            {
                string[] lines = File.ReadAllLines(configPath);
                foreach (string s in lines)
                {
                    if (s.StartsWith("DatabaseMode"))
                    {
                        string mode = s.Remove(0, "DatabaseMode=".Length);
                        // An unrecognised mode leaves db_mode at its previous value.
                        if (mode == "SQLite-local") db_mode = "SQLite-local";
                        else if (mode == "MySQL-local") db_mode = "MySQL-local";
                        else if (mode == "MySQL-server") db_mode = "MySQL-server";
                    }
                    else if (s.StartsWith("IPaddress"))
                        IPaddr = s.Remove(0, "IPaddress=".Length);
                    else if (s.StartsWith("UserID"))
                        UserID = s.Remove(0, "UserID=".Length);
                    else if (s.StartsWith("Password"))
                    {
                        string s1 = s.Remove(0, "Password=".Length);
                        // The stored password is decrypted with the same fixed key that
                        // SaveDatabaseConfig uses to encrypt it, so the two methods round-trip.
                        password = EncDec.Decrypt(s1, "CONFIG_KEY_PLACEHOLDER");
                    }
                    else if (s.StartsWith("IsMaster"))
                        IsMaster = Utility.StringToBool(s.Remove(0, "IsMaster=".Length));
                    else if (s.StartsWith("MapCardField"))
                        MapCardField = Utility.SplitString(s.Remove(0, "MapCardField=".Length), ",");
                }
                return true;
            }
            else
            {
                return false;
            }
        }
        /// <summary>
        /// Writes only mode, address, user, encrypted password and master flag; MapCardField is not
        /// written, so a later load leaves it at whatever value it holds then.
        /// </summary>
        public static void SaveDatabaseConfig()
        {
            StringBuilder sb = new StringBuilder();
            sb.Append("DatabaseMode=" + db_mode + "\r\n");
            sb.Append("IPaddress=" + IPaddr + "\r\n");
            sb.Append("UserID=" + UserID + "\r\n");
            string t1 = EncDec.Encrypt(password, "CONFIG_KEY_PLACEHOLDER");
            sb.Append("Password=" + t1 + "\r\n");
            sb.Append("IsMaster=" + IsMaster.ToString());
            File.WriteAllText(GlobalData.FolderPath + "//DatabaseConfig.txt", sb.ToString());
        }
        /// <summary>
        /// Reads DataVersion from the scf_main row with ID 1; returns -1 when the scalar comes back
        /// null, and the cast requires an Int32 otherwise.
        /// </summary>
        private static int GetVersionDBfile()
        {
            QueryCommand cmd = new QueryCommand("scf_main","DataVersion");
            cmd.SetCondition("ID=1");
            object obj = GetData_1_Field(cmd);
            if (obj == null) return -1;
            return (int)obj;
        }
        #region "Support function"

        /// <summary>
        /// Doubles backslashes and single quotes for string literals, e.g. a\b'c becomes a\\b''c;
        /// null passes through unchanged.
        /// </summary>
        private static string AddEscapeChar(string data)
        {
            if (data == null) return data;

            string[] from = new string[]{"\\","'"};
            string[] to = new string[]{"\\\\","''"};

            for (int i = 0; i < from.Length; i++)
            {
                data = data.Replace(from[i], to[i]);
            }

            return data;
        }

        /// <summary>
        /// Reverses AddEscapeChar on text read back, turning a\\b''c into a\b'c.
        /// </summary>
        private static string RemoveEscapeChar(string data)
        {
            if (data == null) return data;

            string[] from = new string[] { "\\\\", "''" };
            string[] to = new string[] { "\\", "'" };

            for (int i = 0; i < from.Length; i++)
            {
                data = data.Replace(from[i], to[i]);
            }

            return data;
        }

        /// <summary>
        /// Renders a value as SQL literal text. Types other than string, int, long, double, bool and
        /// DateTime become NULL; for example, a decimal value is stored as NULL.
        /// </summary>
        public static string GetStringForDB(object data)
        {
            // Null becomes the unquoted keyword NULL, which also applies to values in inserts and
            // updates.
            if (data == null) return "NULL";

            Type type = data.GetType();
            
            if (type == typeof(string))
            {
                return "'" + AddEscapeChar(data.ToString()) + "'";
            }
            else if ((type == typeof(int)) || (type == typeof(long)) || (type == typeof(double)))
            {
                // InvariantCulture keeps the decimal point, so 1.5 is written as 1.5 regardless of
                // the machine's regional settings.
                return Convert.ToString(data, CultureInfo.InvariantCulture);
            }
            else if (type == typeof(bool))
            {
                // Booleans are stored as 1 or 0.
                if ((bool)data) return "1";
                else return "0";
            }
            else if (type == typeof(DateTime))
            {
                // DateTime values are formatted by Utility.DateTimeToString with format 2 and
                // wrapped in quotes.
                return "'" + Utility.DateTimeToString((DateTime)data, 2) + "'";
            }

            // at most time return "NULL";
            else return "NULL";
        }
        
        #endregion
        #region "Database Controller"
        /// <summary>
        /// Selects the provider by the prefix of db_mode, connects, and then accepts the database
        /// only if GetVersionDBfile returns 4; err_txt is empty on success.
        /// </summary>
        public static bool ConnectDatabase(out string err_txt)
        {

            if (Database.db_mode.StartsWith("MySQL"))
            {
                Database.progDB = new MySQL();
                if (!progDB.ConnectDB(db_name, UserID, IPaddr, password, out err_txt))
                {
                    return false;
                }
            }
            else if (Database.db_mode.StartsWith("SQLite"))
            {
                Database.progDB = new SQLite();
                err_txt = "Can't connect database.";
                // A missing SQLite file returns false with the preset message, before any
                // connection attempt.
                if (!File.Exists(DatabasePath)) return false;
                progDB.ConnectDB(DatabasePath, out err_txt);
            }

            // The version check applies to both providers; a database with another version, or
            // with no scf_main row ID 1 (giving -1), is refused.
            int dataversion = Database.GetVersionDBfile();
            if (4 != dataversion)
            {
                err_txt = "Dataversion not compatiable, please upgrade program";
                return false;
            }

            err_txt = "";
            return true;
        }
        /// <summary>
        /// Does nothing when no provider has been created.
        /// </summary>
        public static void CloseDatabase()
        {
            if (Database.progDB != null)
            {
                Database.progDB.CloseDB();
            }
        }

        #endregion
        #region "Insert Data"

        /// <summary>
        /// Column names and values come from the same dictionary entries, so they stay paired; for
        /// example, CardID=5 and Operate=clear produce insert into t (CardID,Operate) values
        /// (5,'clear');. With no provider or an empty dictionary it returns silently.
        /// </summary>
        public static void InsertData(string tableName, Dictionary<string, object> data)
        {
            if (progDB == null) return;
            if (data.Count == 0) return;

            // field list
            string[] field_name = new string[data.Count];
            data.Keys.CopyTo(field_name, 0);

            StringBuilder sb_field = new StringBuilder(field_name[0]);
            StringBuilder sb_data = new StringBuilder(GetStringForDB(data[field_name[0]]));

            for (int i = 1; i < data.Count; i++)
            {
                sb_field.Append("," + field_name[i]);
                sb_data.Append("," + GetStringForDB(data[field_name[i]]));
            }

            string SqlComm = "insert into " + tableName + " (" + sb_field.ToString() + ") values (" + sb_data.ToString() + ");";

            progDB.ExecuteNonQuery(SqlComm);
        }
        /// <summary>
        /// Uses batches of 200 rows per statement.
        /// </summary>
        public static void InsertData(string tableName, string[] fieldName, List<object[]> data)
        {
            int no_insert = 200;
            InsertData(tableName, fieldName, data, no_insert);
        }
        /// <summary>
        /// First builds each row's value list column by column, then sends rows as multi-row
        /// inserts of at most no_insert rows each. Every row needs at least fieldName.Length
        /// elements, and no_insert must be positive.
        /// </summary>
        public static void InsertData(string tableName, string[] fieldName, List<object[]> data, int no_insert)
        {
            if (progDB == null) return;
            if (data.Count == 0) return;

            // field list
            StringBuilder sb_field = new StringBuilder();
            List<StringBuilder> sb_data = new List<StringBuilder>();
            sb_field.Append(fieldName[0]);
            foreach (var row in data)
            {
                sb_data.Add(new StringBuilder(GetStringForDB(row[0])));
            }

            int field_count = fieldName.Length;
            int data_count = data.Count;

            for (int i = 1; i < field_count; i++)
            {
                sb_field.Append("," + fieldName[i]);
                for (int sb_data_i = 0; sb_data_i < data_count; sb_data_i++)
                {
                    sb_data[sb_data_i].Append("," + GetStringForDB(data[sb_data_i][i]));
                }
            }

            string insert_command = "insert into " + tableName + " (" + sb_field.ToString() + ") values ";

            // insert no_insert rows at once
            for (int sb_data_i = 0; sb_data_i < data_count; sb_data_i += no_insert)
            {
                // Rows left from this batch start, capped at no_insert: with 450 rows and 200 per
                // batch, the starts 0, 200 and 400 give 200, 200 and 50.
                int last_i = data_count - sb_data_i;
                if (last_i > no_insert) last_i = no_insert;

                StringBuilder sb_data_add = new StringBuilder("(" + sb_data[sb_data_i].ToString() + ")");
                for (int j = 1; j < last_i; j++)
                {
                    sb_data_add.Append(",(" + sb_data[sb_data_i + j].ToString() + ")");
                }

                string SqlComm = insert_command + sb_data_add.ToString() + ";";
                progDB.ExecuteNonQuery(SqlComm);

            }
        }


        #endregion
        #region "Update Data"

        /// <summary>
        /// With no where clause, this overload sets the field in every row of the table.
        /// </summary>
        public static void UpdateData(string tableName, string fieldName, object data)
        {
            string SqlComm = "update " + tableName + " set " + fieldName + "=" + GetStringForDB(data) + ";";
            progDB.ExecuteNonQuery(SqlComm);
        }
        public static void UpdateData(string tableName, string fieldName, object data, int PrimeKey)
        {
            // Targets only the row whose ID column equals PrimeKey.
            string SqlComm = "update " + tableName + " set " + fieldName + "=" + GetStringForDB(data) + " where ID=" + PrimeKey.ToString() + ";";
            progDB.ExecuteNonQuery(SqlComm);
        }
        public static void UpdateData(string tableName, string fieldName, object data, string condition)
        {
            // The condition text is inserted after where exactly as given.
            string SqlComm = "update " + tableName + " set " + fieldName + "=" + GetStringForDB(data) + " where " + condition + ";";
            progDB.ExecuteNonQuery(SqlComm);
        }
        
        public static void UpdateData(string tableName, Dictionary<string, object> data, int PrimeKey)
        {
            string condition = "ID=" + PrimeKey.ToString();
            UpdateData(tableName, data, condition);
        }
        /// <summary>
        /// Writes one field=value pair per dictionary entry into a single update; an empty
        /// dictionary makes s[0] throw.
        /// </summary>
        public static void UpdateData(string tableName, Dictionary<string, object> data, string condition)
        {
            List<string> s = new List<string>();
     
            foreach (KeyValuePair<string, object> pair in data)
            {
                s.Add(pair.Key + "=" + GetStringForDB(pair.Value));
            }

            StringBuilder sb = new StringBuilder("update " + tableName + " set ");
            sb.Append(s[0]);
            for (int i = 1; i < s.Count; i++)
            {
                sb.Append("," + s[i]);
            }
            sb.Append(" where " + condition + ";");

            progDB.ExecuteNonQuery(sb.ToString());
        }

        #endregion
        #region "Delete Data"

        public static void DeleteData(string tableName)
        {
            // An empty condition skips the where clause, so every row of the table is deleted.
            DeleteData(tableName, "");
        }
        public static void DeleteData(string tableName, int PrimeKey)
        {
            // Removes only the row whose ID column equals PrimeKey.
            string condition = "ID=" + PrimeKey.ToString();
            DeleteData(tableName, condition);
        }
        public static void DeleteData(string tableName, string condition)
        {
            StringBuilder sb = new StringBuilder("delete from " + tableName);
            if(!string.IsNullOrEmpty(condition))
            {
                sb.Append(" where " + condition);
            }
            sb.Append(";");

            progDB.ExecuteNonQuery(sb.ToString());
        }

        #endregion

        /// <summary>
        /// Returns progDB's scalar result for the query, unescaping it if it is a string and
        /// returning other types unchanged; null stays null.
        /// </summary>
        public static object GetData_1_Field(QueryCommand cmd)
        {
            object o = Database.progDB.ExecuteScalar(cmd.GetDatabaseCommand());
            if (o == null) return null;
            if (o.GetType() == typeof(string))
            {
                return RemoveEscapeChar((string)o);
            }
            else return o;
        }
        
        /// <summary>
        /// Reads only the first row, closes the reader, and returns null when there are no rows;
        /// string columns are then unescaped.
        /// </summary>
        public static object[] GetData_1_Row(QueryCommand cmd)
        {
            // get one table only
            DatabaseReader reader = Database.progDB.ExecuteReader(cmd.GetDatabaseCommand());
            object[] r = null;
            if (reader.GetNextRow())
            {
                r = reader.ReadData_1_Row();
            }
            reader.CloseReader();
            if (r == null) return r;
            
            for (int i = 0; i < r.Length; i++)
            {
                if (r[i] != null && r[i].GetType() == typeof(string)) r[i] = RemoveEscapeChar((string)r[i]);
            }

            return r;
        }

        /// <summary>
        /// Decides which columns hold strings from the first row only, then unescapes those same
        /// columns in every later row. Those columns must therefore hold strings or null in all
        /// rows, and a column that is null in the first row is left escaped in later rows.
        /// </summary>
        public static List<object[]> GetAllData(QueryCommand cmd)
        {
            List<object[]> r = Database.progDB.ExecuteReader(cmd.GetDatabaseCommand()).ReadAllData();
            if (r == null || (r.Count == 0)) return r;

            List<int> haveEsc = new List<int>();

            for (int i = 0; i < r[0].Length; i++)
            {
                if (r[0][i] != null && r[0][i].GetType() == typeof(string)) 
                { 
                    haveEsc.Add(i); 
                    r[0][i] = RemoveEscapeChar((string)r[0][i]); 
                };
            }

            if (haveEsc.Count == 0) return r;

            for (int i = 1; i < r.Count; i++)
            {
                for (int j = 0; j < haveEsc.Count; j++)
                {
                    r[i][haveEsc[j]] = RemoveEscapeChar((string)r[i][haveEsc[j]]);
                }
            }

            return r;
        }

        /// <summary>
        /// Adds a column of the given type; a non-null default is rendered through GetStringForDB,
        /// so a string default is quoted and escaped.
        /// </summary>
        private static void AddColumn(string tableName, string newColumn, string dat_type, object def_val)
        {
            StringBuilder sb = new StringBuilder();
            sb.Append("alter table " + tableName);


            sb.Append(" add " + newColumn + " " + dat_type);

            if (def_val != null) sb.Append(" default " + GetStringForDB(def_val));
            sb.Append(";");
            progDB.ExecuteNonQuery(sb.ToString());
        
        }
        /// <summary>
        /// Returns a fixed column list per table name, matched case-sensitively, or null for a name
        /// not listed.
        /// </summary>
        public static string[] GetFieldFromTable(string tableName)
        {
            switch (tableName)
            {
                case "cus_table":
                    return new string[] { "ID", "Name", "CertID", "PassportID", "Nation", "Address", "Phone", "Company", "Note" };
                case "dap_roompg":
                    // vat type need to call from database:
                    return new string[] { "ID", "Name", "RoomPrice", "PricePrint", "VatType" };
                case "dap_phonepg":
                    // vat type need to call from database:
                    return new string[] { "ID", "Name", "PhoneLimit", "PhonePriceType", "PricePrint", "VatType" };
                case "dap_powerpg":
                    // vat type need to call from database:
                    return new string[] { "ID", "Name", "PowerLimit", "PowerFirstRate", "PowerFirstTime", "PowerUnitRate","PowerUnitTime","PowerMinPrice",
                    "PricePrint","VatType","ECS_CostType" };
                case "dap_waterpg":
                    // vat type need to call from database:
                    return new string[] { "ID", "Name", "WaterFirstRate", "WaterFirstTime", "WaterUnitRate", "WaterUnitTime", "WaterMinPrice",
                    "PricePrint", "VatType" };
                case "dap_template":
                    return new string[] { "ID", "UseTemplate", "IsDaily", "PrintName", "Nation", "RoomInsure", "UsePhone", "UsePower",
                    "DefaultRoomPriceGroup", "RoomPrice", "DefaultPhonePriceGroup", "LimitPhoneCost", "PhonePriceType",
                    "DefaultPowerPriceGroup", "LimitPowerCost", "PowerFirstRate", "PowerFirstTime", "PowerUnitRate", "PowerUnitTime", "PowerMinPrice", "ECS_CostType", 
                    "DefaultWaterPriceGroup","WaterFirstRate", "WaterFirstTime", "WaterUnitRate", "WaterUnitTime", "WaterMinPrice"
                    };
                case "dap_service":
                    return new string[] { "ID", "ServiceCode", "NameTH", "NameEN", "Price", "VatType" };
                case "scf_main":
                    return new string[] { "ID", "DataVersion", "OffHookColor", "CallOutColor", "TalkingColor", "CallInColor", "HoldColor", "PowerOnLmtColor",
                    "PowerOnAllColor", "PowerOvtColor", "COIdleColor", "NormalIdleColor", "BookingColor", "InUsedColor", "CheckOutColor",
                    "CleaningColor", "MaintainColor", "FontColor", "LmtReconCounter", "ReconTime_Round", "PBX_Enable", "Password",
                    "Channel", "IP", "Port", "ComportName", "Baudrate", "DataBits", "Parity", 
                    "StopBits", "PowerFreeTime", "SMDRMode", "SMDRID_Analyze", "CompanyNameTH", "CompanyAddrTH", "InvoiceStrTH",
                    "ReceiptStrTH", "NoteTH", "CompanyNameEN", "CompanyAddrEN", "InvoiceStrEN", "ReceiptStrEN",
                    "NoteEN", "NoOfDigitWater", "NoOfDigitPower", "InvoiceID", "ReceiptID", "VatRate", "UseEnglish", "TaxID",
                    "HeaderFont", "CompanyAddrFont", "InvoiceFont", "PrintPhoneFont", "PrintECSFont",
                    "DS_SrvPrice", "DE_SrvPrice", "DS_PhoneECS", "DE_PhoneECS", "DS_RoomPrice", "DE_RoomPrice", "DS_Meter", "DE_Meter",
                    "DateSetLmtPrice", "NoOfMonthData", "DataBeforeAnalyze", "IsFullReport", "SendPhondCmd", "SendPowerCmd",
                    "CheckInTime", "BeforeChkInTime", "AfterChkOutTime", "Def_UseEnglishUI", "iniConfig"
                    };
                case "scf_power":
                    return new string[] { "ID", "PowerMode", "Days", "Hours", "Minutes", "Money", "UseCommand" };
                case "scf_phonerate":
                    return new string[] { "ID", "GroupID", "TypeID"
                    , "NameTH", "NameEN", 
                    "TimeMin", "TimeAdd","FirstSec_Time",
                    "NextSec_Time", "Duration_Time", "Percent_Time",
                    "FirstSec_Count","NextSec_Count","Duration_Count",
                    "FirstRate_Count","NextRate_Count"
                    };
                case "scf_powerrate":
                    return new string[] { "ID", "ECS_TableRate", "ECS_RatePerCount", "ECS_RatePerTime", "ECS_TimeUnit_first", "ECS_TimeUnit_next" };
                case "users":
                    return new string[]{"ID","Username","Password","AutoConnect","ShowParty",
                                  "CanResetSMDR",
                                  "CanSetLock",
                                  "CanSetWake",
                                  "CanSetRoom",
                                  "CanSetPower",
                                  "CanSetCallFwd",
                                  "CanChangeName", 
                                  
                                  "CanPrint",
                                  "SetOther",
                                  "ShowConfirmPrint",
                                  "CanSetServicePrice",
                                  "CanEditCustom",
                                  "GroupCanManage",
                                  "DoorLockPermission",
                                  "IssueCardGroup",
                                  "IsEnglishUI"};
                case "renveto_building":
                    return new string[]{"ID","BuildingNO","BuildingName"};
                case "renveto_floor":
                    return new string[]{"ID","BuildingID","FloorNO","BackgroundPic"};
                case "smdr":
                    return new string[]{"ID", "SMDR_Index", "SMDR_DateTime", "SMDR_Data", "SaveDateTime"};
                case "room":
                    return new string[]{"ID", "RoomNO", "RoomName", "RoomStatus","RoomGroup", 
                                      "CustomerName","PrintName", "CertID","PassportID","Nation",
                                      "Occupation",
                                      "Address","ContractPhone","Company",
                                      "AddCustomer1","AddCustomer2",
                                      "Notes",

                                      "CheckInTime","CheckOutTime","OutReceiptTime",

                                      "UsePhone","UsePower",
                                      "RoomInsure","Daily",

                                      "MeterPowerStart","MeterPowerEnd","MeterWaterStart","MeterWaterEnd",
                                      
                                      "RoomPriceGroup","RoomPrice","PrintRoomCost","VatRoomCost",

                                      "PhonePriceGroup","LimitPhoneCost",
                                      "PhonePriceType","PrintPhoneCost","VatPhoneCost",

                                      "PowerPriceGroup", "LimitPowerCost",
                                      "PowerFirstRate", "PowerFirstTime", "PowerUnitRate", "PowerUnitTime", "PowerMinPrice",
                                      "PrintPowerCost", "VatPowerCost", "ECS_CostType",

                                      "WaterPriceGroup",
                                      "WaterFirstRate", "WaterFirstTime", "WaterUnitRate", "WaterUnitTime", "WaterMinPrice",
                                      "PrintWaterCost", "VatWaterCost",
                                      "InvoiceID","ReceiptID",

                                    
                                      "PhoneTypeCount",
                                      "PhoneTypePrice",
                                      "PowerPriceECS",

                                      "TelNodeID","PowerNodeID",
                                      "PositionX","PositionY",
                                      "ButWidth","ButHeight",
                                      "FloorID",


                                      "RoomCardIndex","CardCount",
                                      "CheckInGroup",

                                      "cus_document",
                                      "rent_contract"
                    };
                case "booking":
                    return new string[]{"ID","RoomID", "BookingDate","Insure","Name", "Phone","CheckInDate","CheckOutDate"
                    , "reserve_contract"};
                case "roomsvr":
                    return new string[]{"ID", "RoomID", "svr_datetime", "ServiceCode", "NameTH", "NameEN", "UnitPrice", "Unit", "VatType", "PrintService"};
                case "renveto_card":
                    return new string[]{"ID","CardIndex","CardType","CreateDateTime","CardCount","CardStatus", "RoomID"};
                case "renveto_logCard":
                    return new string[]{"ID","CardID","DateTimeOperate","UsernameOperate","Operate","HolderCard","StartDateTime","StopDateTime","RejectID","CardHexData"
                    ,"Data1", "Data2", "Data3", "Data4", "Data5", "Data6", "Data7"
                    ,"Note"};
                case "renveto_config":
                    return new string[] { "ID", "SiteName", "Password", "SystemOption", "RoomOption", "StartWritePage","FunctionPart1"
                    , "ExpireMonth"};
                case "chkin_log":
                    return new string[]{"ID", "CheckInDateTime","CheckOutDateTime",
                    "RoomNO", "FloorNO", "BuildingNO","CustomerName","Price",
                    "cus_document", "RoomGroupNO"};
                case "PhoneProcess":
                    return new string[]{"ID", "SMDR_DateTime","Extension",
                    "CO","DestNumber","Direction",
                    "Duration","CallType","Duration_Tadd","CostPerTime","CostPerMinute",
                    "Amount",
                    "Destination1","Destination2","DigitPrint"};
                case "PowerProcess":
                    return new string[]{"ID", "SMDR_DateTime","ECS_No","ECS_Event",
                    "Number",
                    "Duration",
                    "Cost",
                    "Category"};
                case "SystemLog":
                    return new string[]{"ID", "DateTimeLogIn","DateTimeLogOut","UserName"};
                case "renveto_readlog":
                    return new string[] { "ID", "CardID", "ReaderName", "DateSaved" };
                case "renveto_openlog":
                    return new string[] { "ID", "SessionID", "TimeStamp", "CardType", "RecordData", "date_time", "UnlockDoor", "CardCount",
                        "UID","HexRecord"};
                case "change_room":
                    return new string[]{"ID", "room_id"};
            }
            return null;
        }
    }
}
