// Replaces emtMFNet.RoomCard of the card reader vendor's library: the 16-byte room-card block.
// Layout: [0] card type 0 | bit5 disable session check | bit7 force deadbolt, [1-2] room number (big-endian),
// [3] floor, [4] building, [5] card count, [6-9] check-in, [10-13] check-out, [14-15] 0.
// Times are packed as year-2000:6 | month:4 | day:5 | hour:5 | minute:6 | second:6 bits.
using System;
using System.Globalization;

namespace emtMFNet
{
    public class RoomCard
    {
        const string TimeFormat = "yyyy-MM-dd HH:mm:ss";
        byte flags;

        public string RoomNo { get; set; }
        public byte Floor { get; set; }
        public byte Building { get; set; }
        public byte CardCount { get; set; }
        public string CheckIn_Time { get; set; }
        public string CheckOut_Time { get; set; }

        public void SetForceDeadbolt() { flags |= 0x80; }
        public void Set_DisableSessionCheck() { flags |= 0x20; }

        public byte[] HexValue()
        {
            byte[] b = new byte[16];
            ushort room = ushort.Parse(RoomNo, CultureInfo.InvariantCulture);
            b[0] = flags;
            b[1] = (byte)(room >> 8);
            b[2] = (byte)room;
            b[3] = Floor;
            b[4] = Building;
            b[5] = CardCount;
            PutTime(b, 6, CheckIn_Time);
            PutTime(b, 10, CheckOut_Time);
            return b;
        }

        public void InitByRaw(byte[] raw)
        {
            flags = (byte)(raw[0] & 0xA0);
            RoomNo = ((raw[1] << 8) | raw[2]).ToString(CultureInfo.InvariantCulture);
            Floor = raw[3];
            Building = raw[4];
            CardCount = raw[5];
            CheckIn_Time = GetTime(raw, 6);
            CheckOut_Time = GetTime(raw, 10);
        }

        static void PutTime(byte[] b, int at, string s)
        {
            DateTime t = DateTime.ParseExact(s, TimeFormat, CultureInfo.InvariantCulture);
            uint v = (uint)(t.Year - 2000) << 26 | (uint)t.Month << 22 | (uint)t.Day << 17
                   | (uint)t.Hour << 12 | (uint)t.Minute << 6 | (uint)t.Second;
            for (int i = 0; i < 4; i++) b[at + i] = (byte)(v >> (24 - 8 * i));
        }

        static string GetTime(byte[] b, int at)
        {
            uint v = (uint)(b[at] << 24 | b[at + 1] << 16 | b[at + 2] << 8 | b[at + 3]);
            return string.Format(CultureInfo.InvariantCulture, "{0:0000}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}",
                2000 + (v >> 26), (v >> 22) & 0xF, (v >> 17) & 0x1F, (v >> 12) & 0x1F, (v >> 6) & 0x3F, v & 0x3F);
        }
    }
}
