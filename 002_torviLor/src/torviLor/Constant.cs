/*
 * Holds process-wide settings and fixed limits used by the card functions. GlobalData is mutable
 * static state: culture, paths, UI flag, KeyA hex text, card page numbers and agent name.
 * ConstData carries version numbers, card-index ceilings and bit masks for the first byte of a
 * card page.
 */
using System.Globalization;

namespace torviLor
{
    public class GlobalData
    {
        public static CultureInfo cultureInf = new CultureInfo("en-US");
        public static string FolderPath = string.Empty;
        public static string DBPath = string.Empty;
        public static int IsEnglishUI = 1;
        /// <summary>
        /// Hex text that write_room_card converts and sets as KeyA on every page it writes; it is
        /// null until assigned, so it must hold a hex key before any card is written.
        /// </summary>
        public static string KeyA = null;
        public static int start_write_page = 1;
        public static int fake_write_page_02 = 2;
                public static int fake_write_page_03 = 3;
                public static int fake_write_page_04 = 4;
                public static int fake_write_page_15 = 15;
        public static string AgentName = "renveto interface";
    }

    public class ConstData
    {
        public const string INFPGMVersion = "1.0";
        public const int DataFileVersion = 4;

                public const int max_sys_cardID = 65535;
                public const int max_rm_cardID = int.MaxValue;

        /// <summary>
        /// Mask of CardType.
        /// 0x0000 0000 0001 1111 including all index of cardtype
        /// </summary>
        public const byte CardTypeMask = 0x1F;

        /// <summary>
        /// Mask get password flag (1 = password / 0 = nopassword)
        /// 0x0000 0000 0100 0000
        /// </summary>
        public const byte PasscodeMask = 0x40;
    }
}
