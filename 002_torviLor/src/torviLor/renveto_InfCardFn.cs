/*
 * Connects hotel room cards on a Mifare reader with the card records in the database. Issuing a
 * guest card looks up the room's card index, floor and building, allocates a card index and writes
 * the encoded RoomCard to the start page. It then records the card in renveto_card and an initial
 * 'create' row in renveto_logCard. Reading a card accepts it only if its hex matches the newest
 * log row of an active card. Checkout deactivates every active room card with 'clear' log rows,
 * writes a chkin_log entry and resets the room, while ClearCard wipes the card's pages.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using emtMFNet;

namespace torviLor
{
    public class renveto_InfCardFn
    {
        /// <summary>
        /// Generate Key for Aggent Application
        /// </summary>
        /// <param name="sitename">hotel name</param>
        /// <param name="agentname">agent application name</param>
        /// <returns>key for check in server.</returns>
        public static string gen_AgentKey(string sitename, string agentname)
        {
            // Joins the two names with a colon and encrypts the result with a fixed password
            // through the string Encrypt. Sitename "A" with the default AgentName encrypts
            // "A:renveto interface"; because the salt and password are fixed, the same inputs
            // always give the same key.
            return EncDec.Encrypt(string.Format("{0}:{1}", sitename, agentname), "AGENT_KEY_PLACEHOLDER");
        }

        /// <summary>
        /// Clear all Room card in given room.
        /// </summary>
        /// <param name="roomid">room database id</param>
        /// <returns>Return "OK : *" when clear in database.</returns>
        public static string checkout_roomcard(string roomid)
        {
            // The three steps must run in this order. clear_issued_card_status needs the card rows
            // just found, and insert_chkin_log reads the room's CheckInTime and CheckOutTime,
            // which clear_room_status sets to null; the DateTime casts there would fail
            // afterwards.
            List<object[]> card_data;
            if (CheckRoomHaveCard(roomid, out card_data))
            {
                clear_issued_card_status(card_data);
                insert_chkin_log(roomid);
                clear_room_status(roomid);
                // The count is of distinct active cards, since CheckRoomHaveCard keeps one row per
                // card ID.
                return "OK : " + string.Format("{0} cards is cleared", card_data.Count);
            }
            return "OK : no card to clear";
        }

        /// <summary>
        /// Read card in device
        /// </summary>
        /// <returns>Return detail of card</returns>
        public static string detect_card()
        {
            MifareDev dev = new MifareDev();
            if (!dev.OpenDev()) { return ErrorMessage["00"]; }

            int status = 0;
            int retLen;
            List<byte[]> card_data = new List<byte[]>();
            byte[] r1 = dev.ReadPageBlock(GlobalData.start_write_page, status, out retLen);
            // A non-zero retLen is the reader's error code rather than a length. If authentication
            // with the key passed here then returns 0, the card is reported as empty (error 02);
            // otherwise retLen goes through ErrorToString.
            if (retLen != 0)
            {
                if (dev.AuthenCardWithKey(MifareDev.Keys.Key_A, GlobalData.start_write_page, new byte[] { 0x00, 0x00, 0x00, 0x00, 0x00, 0x00 }) == 0)
                {
                    dev.CloseDev();
                    return ErrorMessage["02"];
                }
                dev.CloseDev();
                return ErrorToString(retLen);
            }
            card_data.Add(r1);

            // The low five bits give the card type and bit 0x40 the passcode flag. For example, a
            // first byte of 0x40 is a room card with a passcode, while 0x21 has type 1 and is
            // rejected with error 07.
            byte bCardType = (byte)(r1[0] & ConstData.CardTypeMask);
            if (bCardType == 0) //RoomCard
            {
                if ((r1[0] & ConstData.PasscodeMask) > 0)
                {
                    // Slot 1 is left null so the passcode lands at index 2; it is read from the
                    // start page again, this time with status 2.
                    card_data.Add(null);
                    byte[] passcode = dev.ReadPageBlock(GlobalData.start_write_page, 2, out retLen);
                    card_data.Add(passcode);
                }
            }
            else
            {
                dev.CloseDev();
                return ErrorMessage["07"];
            }

            // The device is closed before the database check, so detect_function works only on the
            // bytes already read.
            dev.CloseDev();
            return detect_function(card_data);
        }

        /// <summary>
        /// Validates a read card in two steps. It first finds the newest log row of any card whose
        /// CardHexData starts with the card's hex, and rejects the card if that card is inactive.
        /// It then fetches the newest log row of that card ID and accepts the card only if both
        /// rows carry the same hex, so data that a later log entry has superseded is rejected.
        /// </summary>
        private static string detect_function(List<byte[]> card_data)
        {
            string hex_str = GetHexString(card_data);

            string[] field1 = {"ID", "CardIndex", "CardType", "CreateDateTime", "CardStatus"};
            string[] field2 = {"DateTimeOperate", "UsernameOperate", "Operate", "HolderCard", "StartDateTime", "StopDateTime", "RejectID", "CardHexData", "Note", "ID" };

            //this is latest data
            QueryCommand first_query = new QueryCommand("renveto_card", field1);
            string cond = "renveto_logCard.CardHexData like '" + hex_str + "%'";
            first_query.SetCondition(cond);
            first_query.AddJoinTable(JoinType.InnerJoin, "renveto_logCard", field2, "renveto_card.ID=renveto_logCard.CardID");
            first_query.SetOrderOption("renveto_logCard.DateTimeOperate", OrderType.DESC);
            first_query.SetNoOfData(1);
            object[] data1 = Database.GetData_1_Row(first_query);
            //if cannot find in db
            if (data1 == null) { return "ERROR : Card data not match : " + hex_str; }
            // Row indices follow field1 then field2: 0 is renveto_card.ID, 4 is CardStatus, and 12
            // is CardHexData (5 card columns plus index 7 in field2).
            int db_cardID = (int)data1[0];
            //if cleared
            bool b_status = (bool)data1[4];
            if (!b_status) { return "ERROR : Card data was cleared or lost session : " + hex_str; }


            //this is data to match
            QueryCommand second_query = new QueryCommand("renveto_card", field1);
            second_query.SetCondition("renveto_card.ID=" + Database.GetStringForDB(db_cardID));
            second_query.AddJoinTable(JoinType.InnerJoin, "renveto_logCard", field2, "renveto_card.ID=renveto_logCard.CardID");
            second_query.SetOrderOption("renveto_logCard.DateTimeOperate", OrderType.DESC);
            second_query.SetNoOfData(1);
            object[] data2 = Database.GetData_1_Row(second_query);
            string hex_data1 = (string)data1[12];
            string hex_data2 = (string)data2[12];
            if (hex_data1 == hex_data2)
            {
                string message = "Card details\r\n" + Print_RoomCard_Detail(card_data);
                return message;
            }
            else
            {
                return "ERROR : Card data not match : " + hex_str;
            }
        }

        /// <summary>
        /// Decodes only the first page through RoomCard.InitByRaw, so any passcode page in the list
        /// is ignored.
        /// </summary>
        private static string Print_RoomCard_Detail(List<byte[]> data)
        {
            RoomCard card = new RoomCard();
            card.InitByRaw(data[0]);
            string message = "Room : " + card.RoomNo + "\r\n"
                           + "Floor : " + card.Floor + "\r\n"
                           + "Building : " + card.Building + "\r\n"
                           + "Card Count : " + card.CardCount + "\r\n"
                           + "Check In : " + card.CheckIn_Time + "\r\n"
                           + "Check Out : " + card.CheckOut_Time;
            return message;
        }

        /// <summary>
        /// Returns CSV text: a header line, then one line per room whose RoomNo does not start with
        /// 'CO'. Building and floor come from GetFloorNoByRoomId, which costs one extra set of
        /// lookups per room.
        /// </summary>
        public static string GetAllRoomConfig()
        {
            string[] field = { "ID", "RoomNo", "RoomName" };
            QueryCommand config_query = new QueryCommand("room", field);
            config_query.SetCondition("roomno not like 'CO%'");
            List<object[]> rooms = Database.GetAllData(config_query);

            StringBuilder message = new StringBuilder();
            message.AppendLine(string.Format("RoomID,Room Name,Building,Floor", true));
            foreach (object[] room in rooms)
            {
                string roomid = "" + (int)room[0];
                string roomname = (string)room[2];
                string roomcardindex, floorNo, buildingNo;
                GetFloorNoByRoomId(roomid, out roomcardindex, out floorNo, out buildingNo);
                message.AppendLine(string.Format("{0},{1},{2},{3}", roomid, roomname, buildingNo, floorNo));
            }
            return message.ToString();
        }

        /// <summary>
        /// Looks up the room's roomcardindex and floorid, then the joined floor and building row,
        /// and returns their numbers as strings. All three outputs are empty when roomid isn't an
        /// integer or no room row exists, and CreateNewGuestCard tests for that through
        /// roomcardindex. Indices 2 and 5 of the joined row depend on the column order of
        /// renveto_floor followed by renveto_building as returned by GetFieldFromTable.
        /// </summary>
        private static void GetFloorNoByRoomId(string roomid, out string roomcardindex, out string floorNo, out string buildingNo)
        {
            int room_id;
            if (!int.TryParse(roomid, out room_id)) { roomcardindex = ""; floorNo = ""; buildingNo = ""; return; }

            string[] room_field = { "roomcardindex", "floorid" };   //use for reference value "room.roomcardindex"
            QueryCommand roomcfg_query = new QueryCommand("room", room_field);
            roomcfg_query.SetCondition("ID=" + room_id);
            object[] roomcfg = Database.GetData_1_Row(roomcfg_query);
            if (roomcfg == null) { roomcardindex = ""; floorNo = ""; buildingNo = ""; return; }

            roomcardindex = "" + (int)roomcfg[0];
            string floorid = "" + (int)roomcfg[1];
            string[] floor_field = Database.GetFieldFromTable("renveto_floor");
            string[] building_field = Database.GetFieldFromTable("renveto_building");
            QueryCommand floorcfg_query = new QueryCommand("renveto_floor", floor_field);
            floorcfg_query.AddJoinTable(JoinType.InnerJoin, "renveto_building", building_field, "renveto_floor.BuildingID = renveto_building.id");
            floorcfg_query.SetCondition("renveto_floor.ID =" + floorid);

            object[] floordata = Database.GetData_1_Row(floorcfg_query);
            floorNo = "" + (int)floordata[2];
            buildingNo = "" + (int)floordata[5];
        }

        /// <summary>
        /// Expects the keys CardCount, RoomID, checkintime and checkouttime in input; a missing key
        /// throws KeyNotFoundException.
        /// </summary>
        public static string CreateNewGuestCard(Dictionary<string, string> input)
        {
            DateTime now = DateTime.Now;
            Dictionary<string, object> data;
            string hexStr;
            int index = -1;

            string cardCount = input["CardCount"];
            string roomID = input["RoomID"];
            string roomcardindex, floorNo, buildingNo;            
            GetFloorNoByRoomId(roomID, out roomcardindex, out floorNo, out buildingNo);
            if (roomcardindex == "")
            {
                return ErrorMessage["09"];
            }

            string checkIn = input["checkintime"];
            string checkOut = input["checkouttime"];

            // Only the length is checked, matching the 19 characters of the format in error 08;
            // the text itself is stored and handed to RoomCard unparsed.
            if ((checkIn.Length != 19) || (checkOut.Length != 19))
            {
                return ErrorMessage["08"];
            }

            // The index is allocated before the card is written and is stored only in the database
            // record; -1 is reported as error 99.
            int cardIndex = GetNewGuestCardIndex();
            if (cardIndex == -1)
            {
                return ErrorMessage["99"];
            }

            // roomcardindex, not the database RoomID, goes onto the card as the room number, and
            // the reject ID passed here is the literal "0".
            bool result = write_room_card(roomcardindex, cardCount, floorNo, buildingNo, checkIn, checkOut, "0", out hexStr);

            if (result)
            {
                // Only when CardCount is "1" is the room row set to 'inused' with these times; any
                // other count leaves the room row untouched.
                if (cardCount == "1")     //update room status -- 20150102
                {
                    data = new Dictionary<string, object>();
                    data.Add("RoomStatus", "inused");
                    data.Add("CheckInTime", checkIn);
                    data.Add("CheckOutTime", checkOut);
                    Database.UpdateData("room", data, int.Parse(roomID));
                }
                data = new Dictionary<string, object>();
                data.Add("CardType", "Room");
                data.Add("CardIndex", cardIndex);
                data.Add("CreateDateTime", now);
                data.Add("CardCount", cardCount);
                data.Add("CardStatus", true);
                data.Add("RoomID", roomID);
                Database.InsertData("renveto_card", data);


                // The new row's ID is read back by matching CardIndex and the same 'now' timestamp
                // that was just inserted, so the log row can point to it through CardID; this
                // depends on that pair being unique.
                QueryCommand matcher_query = new QueryCommand("renveto_card", "ID");
                StringBuilder cond = new StringBuilder();
                cond.Append("CardIndex=" + cardIndex + " and ");
                cond.Append("CreateDateTime=" + Database.GetStringForDB(now));
                matcher_query.SetCondition(cond.ToString());
                matcher_query.SetNoOfData(1);
                index = (int)Database.GetData_1_Field(matcher_query);

                // The initial log row keeps the written hex in CardHexData, which detect_function
                // later compares against the card. It is marked Operate 'create', with the agent
                // name as operator and holder.
                data = new Dictionary<string, object>();
                data.Add("CardID", index);
                data.Add("DateTimeOperate", now);
                data.Add("UsernameOperate", GlobalData.AgentName);
                data.Add("HolderCard", GlobalData.AgentName);
                data.Add("StartDateTime", checkIn);
                data.Add("StopDateTime", checkOut);
                data.Add("CardHexData", hexStr);
                data.Add("Data1", "0");
                data.Add("Data2", "0");
                data.Add("Data3", "0");
                data.Add("Note", "");
                data.Add("Operate", "create");

                Database.InsertData("renveto_logCard", data);

                return "OK";
            }
            else
            {
                return ErrorMessage["06"];
            }
        }

        /// <summary>
        /// Opens the reader, builds a RoomCard from the string arguments and the first
        /// renveto_config row, and writes it to the start page. The data output receives the hex of
        /// exactly what is written and stays empty if the reader fails to open. Byte.Parse throws
        /// for floor, building or cardcount text that is not a number from 0 to 255.
        /// </summary>
        public static bool write_room_card(string roomid, string cardcount, string floor, string building, string chkin, string chkout, string rejectid, out string data)
        {
            data = "";

            MifareDev dev = new MifareDev();
            if (!dev.OpenDev()) { return false; }

            RoomCard room_data = new RoomCard();

            room_data.RoomNo = roomid;
            room_data.Floor = Byte.Parse(floor);
            room_data.Building = Byte.Parse(building);
            room_data.CheckIn_Time = chkin;
            room_data.CheckOut_Time = chkout;
            room_data.CardCount = Byte.Parse(cardcount);

            string[] func_field = { "ID", "FunctionPart1", "RoomOption" };
            QueryCommand func_query = new QueryCommand("renveto_config", func_field);
            func_query.SetNoOfData(1);
            object[] func_data = Database.GetData_1_Row(func_query);
            // Bit 1 of FunctionPart1 enables force-deadbolt and bit 0 of RoomOption disables the
            // session check. For example, FunctionPart1 = 6 (binary 110) gives 6 & 2 = 2, so
            // forceDeadbolt is true. Convert.ToByte throws OverflowException for stored values
            // above 255.
            bool forceDeadbolt = (Convert.ToByte((int)func_data[1]) & (1 << 1)) > 0;
            int disableSession = Convert.ToByte((int)func_data[2]) & (1);

            if (forceDeadbolt)
                room_data.SetForceDeadbolt();

            if (disableSession != 0)
                    room_data.Set_DisableSessionCheck();

            data = Utility.ByteArrayToHexString(room_data.HexValue());
            // These four pages are initialised and keyed with KeyA, but their return codes are
            // ignored; only the start page decides success.
            dev.InitialPage(GlobalData.fake_write_page_02);
            dev.InitialPage(GlobalData.fake_write_page_03);
            dev.InitialPage(GlobalData.fake_write_page_04);
            dev.InitialPage(GlobalData.fake_write_page_15);
            dev.SetKeyA(GlobalData.fake_write_page_02, Utility.HexStringToByteArray(GlobalData.KeyA));
            dev.SetKeyA(GlobalData.fake_write_page_03, Utility.HexStringToByteArray(GlobalData.KeyA));
            dev.SetKeyA(GlobalData.fake_write_page_04, Utility.HexStringToByteArray(GlobalData.KeyA));
            dev.SetKeyA(GlobalData.fake_write_page_15, Utility.HexStringToByteArray(GlobalData.KeyA));
            // The non-short-circuit | runs all three calls even if one fails, and any non-zero
            // code in the result makes the write count as failed. The device is closed on both
            // paths.
            if ((dev.InitialPage(GlobalData.start_write_page) |
                 dev.SetKeyA(GlobalData.start_write_page, Utility.HexStringToByteArray(GlobalData.KeyA)) |
                 dev.WritePageBlock(GlobalData.start_write_page, 0, room_data.HexValue())) != 0)
            {
                dev.CloseDev();
                return false;
            }

            dev.CloseDev();
            return true;
        }

        /// <summary>
        /// Collects the room's active Room cards joined with all their log rows, newest first, then
        /// keeps the first row seen for each card ID, which is that card's latest log entry. For
        /// example, rows for IDs 7, 7, 9 in that order keep the first 7 and the 9. Returns false
        /// with an empty list when room_data_id isn't an integer or nothing is active.
        /// </summary>
        private static bool CheckRoomHaveCard(string room_data_id, out List<object[]> card_data)
        {
            card_data = null;
            int room_id;
            if (!int.TryParse(room_data_id, out room_id)) { card_data = new List<object[]>(); return false; }
            string[] card_field = Database.GetFieldFromTable("renveto_card");
            string[] log_field = Database.GetFieldFromTable("renveto_logCard");

            QueryCommand room_query = new QueryCommand("renveto_card", card_field);
            room_query.AddJoinTable(JoinType.InnerJoin, "renveto_logCard", log_field, "renveto_card.ID=renveto_logCard.CardID");
            StringBuilder cond = new StringBuilder();
            cond.Append("renveto_card.CardType='Room'");
            cond.Append(" and renveto_card.CardStatus=" + Database.GetStringForDB(true));
            cond.Append(" and renveto_card.RoomID=" + room_id);
            room_query.SetCondition(cond.ToString());
            room_query.SetOrderOption("renveto_logCard.DateTimeOperate", OrderType.DESC);

            List<object[]> data = Database.GetAllData(room_query);
            List<int> selected_cardID = new List<int>();
            card_data = new List<object[]>();
            foreach (object[] d in data)
            {
                int c_id = (int)d[0];
                if (!selected_cardID.Contains(c_id))
                {
                    card_data.Add(d);
                    selected_cardID.Add(c_id);
                }
            }

            return (card_data.Count > 0);            
        }

        /// <summary>
        /// roomid goes into the condition without an integer check; checkout_roomcard reaches this
        /// only after CheckRoomHaveCard has parsed it successfully.
        /// </summary>
        private static void clear_room_status(string roomid)
        {
            Dictionary<string, object> field = new Dictionary<string, object>();
            field.Add("RoomStatus", "idle");
            field.Add("CheckInTime", null);
            field.Add("CheckOutTime", null);
            Database.UpdateData("room", field, "ID=" + roomid);
        }

        /// <summary>
        /// Picks the lowest unused log ID by walking the existing IDs in ascending order until one
        /// breaks the 1, 2, 3… run. IDs 1, 2, 4 give 3, IDs 1, 2, 3 give 4, and an empty table
        /// gives 1.
        /// </summary>
        private static void insert_chkin_log(string roomid)
        {
            int log_id = 1;

            QueryCommand first_query = new QueryCommand("chkin_log", "ID");
            first_query.SetOrderOption("ID", OrderType.ASC);
            List<object[]> exist_log = Database.GetAllData(first_query);
            for (int i = 0; i < exist_log.Count; i++)
            {
                if (log_id != (int)exist_log[i][0])
                { break; }
                log_id++;
            }

            string roomcardindex, floorno, buildingno;
            GetFloorNoByRoomId(roomid, out roomcardindex, out floorno, out buildingno);

            //get data       
            string[] field = { "CheckInTime", "CheckOutTime", "RoomNo", "RoomGroup" };
            QueryCommand second_query = new QueryCommand("room", field);
            second_query.SetCondition("ID="+roomid);
            second_query.SetNoOfData(1);
            object[] data = Database.GetData_1_Row(second_query);

            Dictionary<string, object> log = new Dictionary<string,object>();
            log.Add("ID", log_id);
            log.Add("CheckInDateTime", (DateTime)data[0]);
            log.Add("CheckOutDateTime", (DateTime)data[1]);
            log.Add("RoomNo", data[2]);
            log.Add("FloorNo", floorno);
            log.Add("BuildingNo", buildingno);
            log.Add("CustomerName", "3rdParty Software");
            log.Add("Price", 0);
            log.Add("RoomGroupNo", data[3]);
            log.Add("InvoiceID", "");
            log.Add("ReceiptID", "");
            log.Add("CheckOutBy", "");
            
            Database.InsertData("chkin_log", log);
        }

        /// <summary>
        /// Needs at least one row, since card_data[0] is read unconditionally; checkout_roomcard
        /// calls it only after CheckRoomHaveCard found cards. All listed cards are set inactive in
        /// one UPDATE whose condition ORs their IDs. Each card also gets a copied log row marked
        /// 'clear' with the same timestamp, inserted under the 17 column names below.
        /// </summary>
        private static void clear_issued_card_status(List<object[]> card_data)
        {
            DateTime now = DateTime.Now;
            StringBuilder cond = new StringBuilder();
            cond.Append("ID="+Database.GetStringForDB(card_data[0][0]));

            List<object[]> ref_data = new List<object[]>();
            ref_data.Add(update_logcard(card_data[0], now));
            for (int i = 1; i < card_data.Count; i++)
            {
                cond.Append(" or ID="+Database.GetStringForDB(card_data[i][0]));
                ref_data.Add(update_logcard(card_data[i], now));
            }

            Database.UpdateData("renveto_card", "CardStatus", false, cond.ToString());
            string[] field = {"CardID", "DateTimeOperate", "UsernameOperate", "Operate", "HolderCard", "StartDateTime" , "StopDateTime",
                             "RejectID", "CardHexData", "Data1", "Data2", "Data3", "Data4", "Data5", "Data6", "Data7", "Note"};

            Database.InsertData("renveto_logCard", field, ref_data);
        }

        /// <summary>
        /// Copies the 17 log columns that follow the card columns in a CheckRoomHaveCard row. This
        /// assumes renveto_card contributes exactly 8 leading columns and that the log columns
        /// match the order of the field list in clear_issued_card_status. Slot 1 (DateTimeOperate)
        /// and slot 3 (Operate) are then overwritten.
        /// </summary>
        private static object[] update_logcard(object[] old_log, DateTime dt)
        {
            object[] newlog = new object[17];
            for (int i = 0; i < newlog.Length; i++)
            {
                newlog[i] = old_log[i + 8];
            }
            newlog[1] = dt;
            newlog[3] = "clear";

            return newlog;
        }

        /// <summary>
        /// Each negative code and its unsigned-byte form map to the same message, since -1 held in
        /// a byte reads as 255, -2 as 254 and so on. Any other non-zero code goes to error 98 with
        /// the number appended; for example, 7 gives 'ERROR : Unknown Error : 7'.
        /// </summary>
        private static string ErrorToString(int x)
        {
            switch (x)
            {
                case 0:
                   return "OK";
                case -1:
                case 255:
                    return ErrorMessage["01"];
                case -2:
                case 254:
                    return ErrorMessage["04"];
                case -3:
                case 253:
                    return ErrorMessage["05"];
                case -4:
                case 252:
                    return ErrorMessage["06"];
                default:
                    return ErrorMessage["98"] + x;
            }
        }

        /// <summary>
        /// Builds the text compared with CardHexData. Types 0x04 to 0x06, 0x0E and 0x0F join every
        /// page's hex with single spaces, type 0x0C joins the first two pages, and all other types
        /// use only the first page.
        /// </summary>
        private static string GetHexString(List<byte[]> card_data)
        {
            byte[] r1 = card_data[0];
            byte bCardType = (byte)(r1[0] & ConstData.CardTypeMask);
            switch (bCardType)
            {
                case 0x4:
                case 0x5:
                case 0x6:
                case 0x0E:
                case 0x0F: {
                            StringBuilder hex_data = new StringBuilder();
                            hex_data.Append(Utility.ByteArrayToHexString(r1));
                            for (int i = 1; i < card_data.Count; i++)
                            {
                                hex_data.Append(" " + Utility.ByteArrayToHexString(card_data[i]));
                            }
                            return hex_data.ToString();
                        }
                case 0x0C: {
                            StringBuilder hex_data = new StringBuilder();
                            hex_data.Append(Utility.ByteArrayToHexString(r1));
                            hex_data.Append(" " + Utility.ByteArrayToHexString(card_data[1]));
                            return hex_data.ToString();
                        }
                default: { return Utility.ByteArrayToHexString(r1); }
            }
        }

        /// <summary>
        /// Only the start page's FreePage result decides the outcome. When it fails, the other
        /// pages are left untouched and error 06 is returned; otherwise they are freed and their
        /// codes are ignored.
        /// </summary>
        public static string ClearCard()
        {
            MifareDev dev = new MifareDev();
            if (!dev.OpenDev()) { return ErrorMessage["00"]; }

            if (dev.FreePage(GlobalData.start_write_page) != 0)
            {
                dev.CloseDev();
                return ErrorMessage["06"];
            }

            dev.FreePage(GlobalData.fake_write_page_02);
            dev.FreePage(GlobalData.fake_write_page_03);
            dev.FreePage(GlobalData.fake_write_page_04);
            dev.FreePage(GlobalData.fake_write_page_15);
            dev.CloseDev();
            return "OK";
        }

        /// <summary>
        /// Maps card-type indices to the names used in renveto_card.CardType conditions;
        /// GetCardIndexFromName is its inverse, and unknown input gives "" here and -1 there.
        /// </summary>
        public static string GetCardNameFromIndex(int index)
        {
            switch (index)
            {
                case 0: return "Room";
                case 1: return "System";
                case 2: return "SetClock";
                case 3: return "SetGroup";
                case 4: return "SetTimePattern";
                case 5: return "SetService";
                case 6: return "SetZone";
                case 7: return "Record";
                case 8: return "Terminate";
                case 9: return "Master";
                case 10: return "Emergency";
                case 11: return "Group";
                case 12: return "Floor";
                case 13: return "Building";
                case 14: return "Service";
                case 15: return "Zone";
                case 16: return "AC_SetCredit";
                case 100: return "AC_SetFloor";
                case 101: return "AC_SetBuilding";
                default: return "";
            }
        }

        public static int GetCardIndexFromName(string card_name)
        {
            switch (card_name)
            {
                case "Room": return 0;
                case "System": return 1;
                case "SetClock": return 2;
                case "SetGroup": return 3;
                case "SetTimePattern": return 4;
                case "SetService": return 5;
                case "SetZone": return 6;
                case "Record": return 7;
                case "Terminate": return 8;
                case "Master": return 9;
                case "Emergency": return 10;
                case "Group": return 11;
                case "Floor": return 12;
                case "Building": return 13;
                case "Service": return 14;
                case "Zone": return 15;
                case "AC_SetCredit": return 16;
                case "AC_SetFloor": return 100;
                case "AC_SetBuilding": return 101;
                default: return -1;
            }
        }

        
        /// <summary>
        /// System and guest cards draw from separate index ranges chosen by CardType; this one
        /// covers every type except Room, AC_SetFloor and AC_SetBuilding, up to 65535. It first
        /// tries one past the highest index ever used. Only when that index has reached the ceiling
        /// does it fall back to the lowest index not held by an active card.
        /// </summary>
        public static int GetNewSystemCardIndex()
        {
            StringBuilder cond = new StringBuilder();
            cond.Append("CardType not in  ('Room', 'AC_SetFloor', 'AC_SetBuilding')");

            int result = CheckFirstRound(cond.ToString(), ConstData.max_sys_cardID);
            if (result != -1) { return result; }

            QueryCommand q = new QueryCommand("renveto_card", "CardIndex");
            cond.Append(" and CardStatus=" + Database.GetStringForDB(true));
            q.SetCondition(cond.ToString());
            q.SetOrderOption("CardIndex", OrderType.ASC);
            return GetNewIndex(Database.GetAllData(q), ConstData.max_sys_cardID);
        }

        /// <summary>
        /// Same scheme as GetNewSystemCardIndex, for Room, AC_SetFloor and AC_SetBuilding cards,
        /// with int.MaxValue as the ceiling; CreateNewGuestCard reports a -1 result as error 99.
        /// </summary>
        public static int GetNewGuestCardIndex()
        {
            StringBuilder cond = new StringBuilder();
            cond.Append("CardType in ('Room', 'AC_SetFloor', 'AC_SetBuilding')");

            int result = CheckFirstRound(cond.ToString(), ConstData.max_rm_cardID);
            if (result != -1) { return result; }


            QueryCommand q = new QueryCommand("renveto_card", "CardIndex");
            cond.Append(" and CardStatus=" + Database.GetStringForDB(true));
            q.SetCondition(cond.ToString());
            q.SetOrderOption("CardIndex", OrderType.ASC);
            return GetNewIndex(Database.GetAllData(q), ConstData.max_rm_cardID);
        }

        /// <summary>
        /// Looks at the highest CardIndex among matching cards, active or not. No rows gives 1, a
        /// highest of 41 gives 42, and a highest equal to max_val gives -1 so the caller searches
        /// for gaps.
        /// </summary>
        private static int CheckFirstRound(string cond, int max_val)
        {
            QueryCommand q = new QueryCommand("renveto_card", "CardIndex");
            q.SetOrderOption("CardIndex", OrderType.DESC);
            q.SetCondition(cond);
            q.SetNoOfData(1);
            object result = Database.GetData_1_Field(q);
            if (result == null) { return 1; }
            if ((int)result == max_val) { return -1; }
            return (int)result + 1;
        }

        /// <summary>
        /// Expects the indices of active cards and returns the smallest value from 1 to max_val not
        /// among them. For example, active 1, 2, 4 gives 3, and a null or empty list gives 1.
        /// </summary>
        private static int GetNewIndex(List<object[]> data, int max_val)
        {
            if (data == null || data.Count == 0)
            {
                return 1;
            }
            List<int> all_id = new List<int>();
            foreach (object[] d in data)
            {
                all_id.Add((int)d[0]);
            }
            for (int i = 1; i <= max_val; i++)
            {
                if (!all_id.Contains(i)) { return i; }
            }
            return -1;
        }

        /// <summary>
        /// Keyed by two-character codes, and every lookup in this class uses a key present here.
        /// Code 98's text ends with ': ' so that ErrorToString can append the numeric code.
        /// </summary>
        public static Dictionary<string, string> ErrorMessage = new Dictionary<string, string>()
        {
            { "00", "ERROR : Mifare Reader not found" },
            { "01", "ERROR : Card not found" },
            { "02", "ERROR : Empty card" },
            { "03", "ERROR : Card not issue by this system" },
            { "04", "ERROR : KeyA incorrect" },
            { "05", "ERROR : Cannot Read Card" },
            { "06", "ERROR : Cannot Write Card" },
            { "07", "ERROR : Not support this card type" },
            { "08", "ERROR : Datetime incorrect format, should be like 2016-06-30 10:30:00" },
            { "09", "ERROR : Not room in database" },
            { "98", "ERROR : Unknown Error : " },
            { "99", "ERROR : Operation not allow" }
        };
    }
}
