/*
 * Command-line tool that takes one verb from args[0] and runs it through DoAction. DoAction loads
 * DatabaseConfig.txt from a per-user folder, connects, checks the data version, and then calls the
 * renveto_InfCardFn card routines, printing their results to the console. State is passed through
 * static fields. GetFolderProg sets the GlobalData paths, PreConfigLoad sets Database defaults
 * that LoadDatabaseConfig then overrides from the file, and LoadKeyA fills GlobalData.KeyA and
 * start_write_page before the card operations that call it. Failures detected here are printed as
 * text starting with "ERROR :".
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Text;

namespace telrerix
{
    using torviLor;
    
    class Program
    {
        /// <summary>
        /// Only args[0] picks the action, matched case-sensitively; commands that need a value
        /// print help and stop when args[1] is missing, and any further arguments are ignored.
        /// </summary>
        static void Main(string[] args)
        {
            string cmd;
            if (args.Length == 0)
            {
                PrintHelp();
                return;
            }
            cmd = args[0];
            switch (cmd)
            {
                case "createroomcard":
                    if (args.Length < 2)
                    {
                        PrintHelp();
                        return;
                    }
                    // TrimStart and TrimEnd strip every leading and trailing double quote, so a
                    // value quoted as "A,1,101,t1,t2" reaches DoAction as A,1,101,t1,t2.
                    string param = args[1].TrimStart('"').TrimEnd('"');
                    DoAction("createroomcard", param);
                    break;
                case "read":
                    DoAction("read", null);
                    break;
                case "checkoutroom":
                    if (args.Length < 2)
                    {
                        PrintHelp();
                        return;
                    }
                    // The room value is passed as given, without the quote stripping used for
                    // createroomcard.
                    DoAction("checkoutroom", args[1]);
                    break;
                case "erase":
                    DoAction("erase", null);
                    break;
                case "version":
                    DoAction("version", null);
                    break;
                case "showconfig":
                    DoAction("showconfig", null);
                    break;
                case "help":
                    PrintHelp();
                    break;
                default:
                    // Unknown commands print this message without a trailing newline and do not
                    // show help.
                    Console.Write("ERROR : Not support command");
                    break;
            }
        }
        static void PrintHelp()
        {
            Console.WriteLine("Usage : telrerix.exe <version | showconfig | createroomcard | read | checkoutroom | erase | help> parameters");
            Console.WriteLine("\tversion");
            Console.WriteLine("\tshowconfig");
            Console.WriteLine("\tcreateroomcard <AgentKey,CardCount,RoomID,checkintime,checkouttime>");
            Console.WriteLine("\tcheckoutroom <RoomID>");
            Console.WriteLine("\tread");
            Console.WriteLine("\terase");
            Console.Write("\thelp");
        }
        /// <summary>
        /// Handles one action per process run; configuration is loaded and the database connected
        /// before the switch, so even version needs DatabaseConfig.txt and a reachable database at
        /// data version 4.
        /// </summary>
        static void DoAction(string action, string param) 
        {
            // for createroomcard
            // AgentKey,CardCount,RoomID,checkintime,checkouttime
            
            try
            {
                // InitialProgram returns false only when DatabaseConfig.txt does not exist; no
                // connection has been attempted at this point.
                if (!InitialProgram())
                {
                    Console.Write("ERROR : Cannot connect to database, please check config");
                    return;
                }
                string err_txt;
                // ConnectDatabase also rejects a database whose DataVersion is not 4, putting the
                // reason in err_txt.
                if (Database.ConnectDatabase(out err_txt))
                {
                    switch (action)
                    {
                        case "createroomcard":
                            // An exception here, such as fewer comma-separated values than
                            // MapCardField keys, is not caught by the inner try and reaches the
                            // outer handler, which prints the full exception.
                            Dictionary<string, string> dict_param = ParseParameters(param);
                            
                            // check if site config has been created
                            QueryCommand cmd = new QueryCommand("renveto_config", "SiteName");
                            cmd.SetNoOfData(1);
                            // SiteName is both the configured-site check and the required prefix
                            // of the decrypted agent key.
                            string site_name = (string)Database.GetData_1_Field(cmd);
                            try
                            {
                                // Any failure in this block, such as a missing AgentKey entry, no
                                // renveto_config row (null site name), or decrypted text no longer
                                // than the site name, is reported only as unknown exception.
                                string aak = EncDec.Decrypt(dict_param["AgentKey"], "AGENT_KEY_PLACEHOLDER");
                                if (site_name.Length == 0)
                                {
                                    // not config site
                                    Console.WriteLine("ERROR : Hotel Door Lock not config");
                                }
                                else if (!aak.StartsWith(site_name))
                                {
                                    Console.Write("ERROR : Agent key incorrect");
                                }
                                else
                                {
                                    // KeyA and start_write_page are refreshed before the card is
                                    // written; read and erase do the same, while checkoutroom and
                                    // showconfig do not call LoadKeyA.
                                    LoadKeyA();
                                    // The agent name is whatever follows the site name and one
                                    // separator character: for site HotelA and decrypted text
                                    // HotelA:desk1, Substring(7) gives desk1.
                                    GlobalData.AgentName = aak.Substring(site_name.Length + 1);
                                    Console.Write(renveto_InfCardFn.CreateNewGuestCard(dict_param));
                                }

                            }
                            catch
                            {
                                Console.Write("ERROR : unknown exception");
                            }
                            
                            
                            break;
                        case "read":
                            LoadKeyA();
                            Console.Write(renveto_InfCardFn.detect_card());
                            break;
                        case "checkoutroom":
                            Console.Write(renveto_InfCardFn.checkout_roomcard(param));
                            break;

                        case "showconfig":
                            Console.Write(renveto_InfCardFn.GetAllRoomConfig());
                            break;
                        case "erase":
                            LoadKeyA();
                            Console.Write(renveto_InfCardFn.ClearCard());
                            break;
                        case "version":
                            // The data version printed here is the same 4 that ConnectDatabase
                            // requires.
                            Console.Write("program version 1.0, support dataversion " + 4);
                            break;
                    }
                }
                else
                {
                    Console.Write("ERROR : " + err_txt);
                }

            }
            catch (Exception ex)
            {
                Console.WriteLine("ERROR : exception, program cannot run properly");
                Console.Write(ex.ToString());
            }
        }

        /// <summary>
        /// Paths must be set first because LoadDatabaseConfig builds both the config and database
        /// file paths from GlobalData.FolderPath and DBPath; defaults go next so that file values
        /// override them.
        /// </summary>
        static bool InitialProgram()
        {
            GetFolderProg();
            PreConfigLoad();
            bool flg = Database.LoadDatabaseConfig();
            return flg;
        }
        static void GetFolderProg()
        {
            // On Windows, Personal is the user's Documents folder, so the config file and
            // roommgr.db are both expected in Documents\RoomMGR\Default.
            GlobalData.FolderPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\\RoomMGR" + "\\Default";
            GlobalData.DBPath = GlobalData.FolderPath;
        }
        static void PreConfigLoad()
        {
            // These values stay in effect only for keys that DatabaseConfig.txt does not set; KeyA
            // is cleared so it stays empty until LoadKeyA succeeds.
            Database.db_mode = "local";
            Database.IPaddr = "127.0.0.1";
            Database.UserID = "";
            Database.password = "";
            Database.IsMaster = false;
            GlobalData.KeyA = "";

        }
        /// <summary>
        /// Builds KeyA from the renveto_config row. It is 8 hex digits of the CRC32 of SiteName,
        /// followed by either 4 hex digits from the password's CRC32 or the password text itself.
        /// </summary>
        static void LoadKeyA()
        {
            string[] field_lis = new string[] { "SiteName", "Password", "StartWritePage" };
            QueryCommand cmd = new QueryCommand("renveto_config", field_lis);
            cmd.SetNoOfData(1);
            object[] data = Database.GetData_1_Row(cmd);
            // With no config row, or (below) an empty SiteName or decrypted password, the method
            // returns early, leaving KeyA empty and start_write_page unchanged.
            if (data == null)
                return;
            int passtype = -1;
            // DecryptPassword also reports a password type through passtype; a value of 1 or more
            // selects the hashed form of the key suffix below.
            string password = Utility.DecryptPassword((string)data[1], out passtype);
            if (((string)data[0] == "") || (password == ""))
                return;
            byte[] buf = System.Text.Encoding.ASCII.GetBytes((string)data[0]);
            emtMFNet.Crc32 crc32 = new emtMFNet.Crc32();
            StringBuilder sb1 = new StringBuilder();
            // Each of the four hash bytes becomes two uppercase hex digits; bytes 1A 02 FF 30 give
            // 1A02FF30.
            foreach (byte b in crc32.ComputeHash(buf))
            {
                sb1.Append(b.ToString("X2").ToUpper());
            }
            StringBuilder sb2 = new StringBuilder();
            if (passtype >= 1)
            {
                byte[] buf2 = System.Text.Encoding.ASCII.GetBytes(password);
                emtMFNet.Crc32 crc2 = new emtMFNet.Crc32();
                byte[] hash = crc2.ComputeHash(buf2);
                // Only the first two bytes of the password hash are used, so KeyA is twelve
                // characters, e.g. 1A02FF30 plus 7B0C gives 1A02FF307B0C.
                sb2.Append(hash[0].ToString("X2").ToUpper());
                sb2.Append(hash[1].ToString("X2").ToUpper());
                GlobalData.KeyA = sb1.ToString() + sb2.ToString();
            }
            else
            {
                // The plain password is appended unchanged, so the KeyA length depends on the
                // password length.
                GlobalData.KeyA = sb1.ToString() + password;
            }
            // The (int) unboxing cast requires the provider to return StartWritePage as an Int32;
            // any other numeric type throws.
            GlobalData.start_write_page = (int)data[2];

        }
        /// <summary>
        /// Splits the comma-separated createroomcard value and pairs each piece, by position, with
        /// the key names in Database.MapCardField.
        /// </summary>
        static Dictionary<string, string> ParseParameters(string s)
        {
            // AgentKey,CardCount,RoomID,checkintime,checkouttime
            Dictionary<string, string> dict = new Dictionary<string, string>();
            
            string param = s.TrimStart('"').TrimEnd('"');
            string[] ss = Utility.SplitString(param, ",");

            dict = CreateDict(Database.MapCardField, ss);
            return dict;
        }
        /// <summary>
        /// Keys and values are paired by index: extra values are ignored, too few values throw
        /// IndexOutOfRangeException, and a repeated key keeps its last value.
        /// </summary>
        static Dictionary<string, string> CreateDict(string[] key, string[] value)
        {
            Dictionary<string, string> dict = new Dictionary<string, string>();
            for (int i = 0; i < key.Length; i++)
            {
                dict[key[i]] = value[i];
            }
            return dict;
        }
        /// <summary>
        /// Marks the old card row, whose ID is expected at old_carddata[0], as no longer in use,
        /// then logs a clear operation that copies indexes 8 through 13 of that row into
        /// renveto_logCard under renveto_card_pk.
        /// </summary>
        static void TestInsertWhenFormat2DB(object[] old_carddata, object renveto_card_pk)
        {
            DateTime dt = DateTime.Now;

            // update old card to non-used
            Database.UpdateData("renveto_card", "CardStatus", false, (int)old_carddata[0]);

            // insert log
            Dictionary<string, object> dict_log = new Dictionary<string, object>();
            dict_log.Add("CardID", renveto_card_pk);
            dict_log.Add("DateTimeOperate", dt);
            dict_log.Add("UsernameOperate", "TestOperator");
            dict_log.Add("Operate", "clear");
            dict_log.Add("HolderCard", old_carddata[8]);
            dict_log.Add("StartDateTime", old_carddata[9]);
            dict_log.Add("StopDateTime", old_carddata[10]);
            dict_log.Add("RejectID", old_carddata[11]);
            dict_log.Add("CardHexData", old_carddata[12]);
            dict_log.Add("Note", old_carddata[13]);
            Database.InsertData("renveto_logCard", dict_log);
        }

    }
}
