// Stands for Kernel.exe, the Thai ID card reader's program that FrmCheckIn's ButtonX7 runs from the program
// folder: it reads the card in the reader (ThaiIdCard.cs) and writes Cardid.txt (its 16 fields, one a line)
// and the photo as Pic.jpg into HOTEL's work folder.
using System.IO;
using System.Text;

static class Program
{
    static void Main()
    {
        byte[] photo;
        string[] fields = ThaiIdCard.Read(out photo);
        if (fields == null) return;
        File.WriteAllText(Path.Combine(ThaiIdCard.Out, "Cardid.txt"), string.Join("\r\n", fields), Encoding.UTF8);
        if (photo != null) File.WriteAllBytes(Path.Combine(ThaiIdCard.Out, "Pic.jpg"), photo);
    }
}
