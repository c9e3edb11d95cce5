// SQL Server stand-in: reads the date texts HOTEL writes into its SQL (en-US month-first, th-TH day-first with
// Buddhist-era years, ISO) and stores every DATETIME in one sortable text form.
using System;
using System.Globalization;
using System.Text.RegularExpressions;

namespace SqlServerStandIn
{
    static class Dates
    {
        public const string Format = "yyyy-MM-dd HH:mm:ss.fff";
        public const string Now = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')";
        public const string Zero = "1900-01-01 00:00:00.000";
        static readonly Regex Iso = new Regex(@"^(\d{4})-(\d{1,2})-(\d{1,2})(?:(?:T|\s+)(.+))?$");
        static readonly Regex Compact = new Regex(@"^(\d{4})(\d{2})(\d{2})(?:\s+(.+))?$");
        static readonly Regex Numeric = new Regex(@"^(\d{1,4})([/.-])(\d{1,2})\2(\d{1,4})(?:\s+(.+))?$");
        static readonly Regex Time = new Regex(@"^(\d{1,2}):(\d{2})(?::(\d{2})(?:[.:](\d{1,7}))?)?\s*([AaPp][Mm])?$");

        public static string Text(DateTime d) => d.ToString(Format, CultureInfo.InvariantCulture);

        // dmy: the session's order for ambiguous day/month (SQL Server's us_english default is mdy).
        public static bool TryParse(string s, bool dmy, out DateTime d)
        {
            d = default;
            s = s.Replace('\u202F', ' ').Replace('\u00A0', ' ').Trim();
            int y, m, day; string time;
            var g = Iso.Match(s);
            if (!g.Success) g = Compact.Match(s);
            if (g.Success)
            {
                y = int.Parse(g.Groups[1].Value); m = int.Parse(g.Groups[2].Value); day = int.Parse(g.Groups[3].Value);
                time = g.Groups[4].Value;
            }
            else
            {
                g = Numeric.Match(s);
                if (!g.Success) return false;
                int a = int.Parse(g.Groups[1].Value), b = int.Parse(g.Groups[3].Value), c = int.Parse(g.Groups[4].Value);
                time = g.Groups[5].Value;
                if (g.Groups[1].Value.Length == 4) { y = a; m = b; day = c; }
                else
                {
                    y = c;
                    // A first number over 12 is read as the day even when the session is
                    // month-first, where SQL Server refuses such text as out of range.
                    bool dayFirst = y >= 2400 || a > 12 || (b <= 12 && dmy);
                    if (dayFirst) { day = a; m = b; } else { m = a; day = b; }
                }
            }
            if (y < 100) y += y < 50 ? 2000 : 1900;
            // SQL Server keeps such a year as written, so 2567 would stay 2567 there but becomes
            // 2024 here.
            if (y >= 2400) y -= 543; // Buddhist era (th-TH calendar)
            if (m < 1 || m > 12 || y < 1 || y > 9999 || day < 1 || day > DateTime.DaysInMonth(y, m)) return false;
            var t = TimeSpan.Zero;
            if (time.Length > 0)
            {
                var tm = Time.Match(time.Trim());
                if (!tm.Success) return false;
                int h = int.Parse(tm.Groups[1].Value), mi = int.Parse(tm.Groups[2].Value);
                int sec = tm.Groups[3].Success ? int.Parse(tm.Groups[3].Value) : 0;
                double frac = tm.Groups[4].Success ? double.Parse("0." + tm.Groups[4].Value, CultureInfo.InvariantCulture) : 0;
                if (tm.Groups[5].Success)
                {
                    bool pm = char.ToUpperInvariant(tm.Groups[5].Value[0]) == 'P';
                    if (h == 12) h = 0;
                    if (pm) h += 12;
                }
                if (h > 23 || mi > 59 || sec > 59) return false;
                // Fractions round to the whole millisecond here, unlike SQL Server DATETIME, which
                // rounds to steps of .000, .003 and .007 seconds.
                t = new TimeSpan(0, h, mi, sec, (int)Math.Round(frac * 1000));
            }
            d = new DateTime(y, m, day).Add(t);
            return true;
        }

        // Reads a stored value back; the stored form first, then anything the parser understands.
        public static bool TryRead(string s, out DateTime d)
        {
            if (DateTime.TryParseExact(s, new[] { Format, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd" },
                    CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return true;
            if (s.Trim().Length == 0) { d = new DateTime(1900, 1, 1); return true; }
            return TryParse(s, false, out d);
        }
    }
}
