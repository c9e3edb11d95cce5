// The Thai national ID card in the reader, shared by the two card-reader stand-ins (Kernel.exe, ReadThaiIDCard.exe).
// The card is a text file (UTF-8) named by the environment variable THAIID_CARD, one chip record a line:
//   1 citizen id (13 digits)      2 Thai name: prefix#first#middle#last      3 English name, alike
//   4 birth date yyyyMMdd (Buddhist era)      5 sex: 1 male, 2 female      6 issuer
//   7 issue date      8 expiry date      9 address: house no#moo#trok#soi#road#tambon#amphoe#province
//  10 photo: the chip's JPEG in base64 (a card without it has no photo)
// No THAIID_CARD: no reader. No such file: no card. Either way the programs write nothing.
// They write into HOTEL's work folder (Module1's PathF: the temp folder's HOTEL).
using System;
using System.IO;
using System.Linq;

static class ThaiIdCard
{
    public static readonly string Out = Path.Combine(Path.GetTempPath(), "HOTEL");

    // The 16 fields in the order the callers read them: id, prefix, first name, last name, sex, birth date,
    // English name, issue date, expiry date, house no, moo, soi, road, tambon, amphoe, province.
    // Null when there is no reader or no card; photo is then null too.
    public static string[] Read(out byte[] photo)
    {
        photo = null;
        string path = Environment.GetEnvironmentVariable("THAIID_CARD");
        if (string.IsNullOrEmpty(path) || !File.Exists(path)) return null;
        string[] rec = File.ReadAllLines(path).Concat(Enumerable.Repeat("", 10)).ToArray();
        string[] th = (rec[1] + "###").Split('#'), addr = (rec[8] + "#######").Split('#');
        if (rec[9].Trim() != "") photo = Convert.FromBase64String(rec[9].Trim());
        Directory.CreateDirectory(Out);
        return new[] {
            rec[0], th[0], (th[1] + " " + th[2]).Trim(), th[3], rec[4].Trim() == "2" ? "หญิง" : "ชาย", rec[3],
            string.Join(" ", rec[2].Split('#').Where(s => s != "")), rec[6], rec[7],
            addr[0], addr[1], addr[3], addr[4], addr[5], addr[6], addr[7] };
    }
}
