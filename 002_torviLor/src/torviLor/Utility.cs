using System;
using System.Globalization;
using System.Text;

namespace torviLor
{
    public class Utility
    {
        /// <summary>
        /// Splits on the separator, keeping empty items and spaces.
        /// </summary>
        public static string[] SplitString(string s, string separator)
        {
            return s.Split(new string[] { separator }, StringSplitOptions.None);
        }

        public static bool StringToBool(string s)
        {
            bool b;
            return bool.TryParse(s.Trim(), out b) && b;
        }

        /// <summary>
        /// Format 2 (the one the program uses): yyyy-MM-dd HH:mm:ss, no fraction of a second.
        /// </summary>
        public static string DateTimeToString(DateTime dt, int format)
        {
            return dt.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// renveto_config.Password: "enc:" + EncDec text gives a text password (passtype 1); anything else is the
        /// 4 hex digits of KeyA themselves (passtype 0). null gives "".
        /// </summary>
        public static string DecryptPassword(string stored, out int passtype)
        {
            passtype = 0;
            if (stored == null) return "";
            if (!stored.StartsWith("enc:")) return stored;
            passtype = 1;
            return EncDec.Decrypt(stored.Substring(4), "CONFIG_KEY_PLACEHOLDER");
        }

        public static string ByteArrayToHexString(byte[] data)
        {
            if (data == null) return "";
            StringBuilder sb = new StringBuilder();
            foreach (byte b in data) sb.Append(b.ToString("X2"));
            return sb.ToString();
        }

        public static byte[] HexStringToByteArray(string hex)
        {
            byte[] data = new byte[hex.Length / 2];
            for (int i = 0; i < data.Length; i++) data[i] = Convert.ToByte(hex.Substring(2 * i, 2), 16);
            return data;
        }
    }
}
