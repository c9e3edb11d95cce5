// Stands for ReadThaiIDCard.exe, the Thai ID card reader's program that FrmCheckIn_EditOnly's ButtonX7 runs
// from the program folder: it reads the card in the reader (stubs/Kernel/ThaiIdCard.cs) and writes IDCard.txt
// (its 16 fields, '|'-separated) and the photo as Pic.bmp into HOTEL's work folder.
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Text;

static class Program
{
    static void Main()
    {
        byte[] photo;
        string[] fields = ThaiIdCard.Read(out photo);
        if (fields == null) return;
        File.WriteAllText(Path.Combine(ThaiIdCard.Out, "IDCard.txt"), string.Join("|", fields), Encoding.UTF8);
        if (photo != null)
            using (Image jpg = Image.FromStream(new MemoryStream(photo)))
                jpg.Save(Path.Combine(ThaiIdCard.Out, "Pic.bmp"), ImageFormat.Bmp);
    }
}
