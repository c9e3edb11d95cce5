// Replaces emtMFNet.MifareDev of the card reader vendor's library: a plain stand-in for the MIFARE reader.
// The card on the reader is a 1024-byte MIFARE 1K image (16 sectors of 4 blocks of 16 bytes, block 3 the trailer
// whose first 6 bytes are KeyA) in the file named by the environment variable EMTMF_CARD.
// No EMTMF_CARD: no reader. No such file: no card. A sector whose KeyA is all zero is blank.
using System;
using System.IO;

namespace emtMFNet
{
    public class MifareDev
    {
        public enum Keys { Key_A, Key_B }

        const int CardNotFound = -1, KeyAIncorrect = -2, CannotWrite = -4;
        string path;

        public bool OpenDev()
        {
            path = Environment.GetEnvironmentVariable("EMTMF_CARD");
            return !string.IsNullOrEmpty(path);
        }

        public void CloseDev() { }

        // A shorter file (an empty one too) is read as a card of zeros beyond its end.
        byte[] Load()
        {
            if (!File.Exists(path)) return null;
            byte[] card = File.ReadAllBytes(path);
            Array.Resize(ref card, 1024);
            return card;
        }

        static int At(int page, int block) { return page * 64 + block * 16; }

        static bool IsBlank(byte[] card, int page)
        {
            for (int i = 0; i < 6; i++) if (card[At(page, 3) + i] != 0) return false;
            return true;
        }

        // The reader keeps the site key itself, so any sector keyed by the system can be read.
        public byte[] ReadPageBlock(int page, int block, out int status)
        {
            byte[] card = Load();
            if (card == null) { status = CardNotFound; return null; }
            if (IsBlank(card, page)) { status = KeyAIncorrect; return null; }
            byte[] data = new byte[16];
            Array.Copy(card, At(page, block), data, 0, 16);
            status = 0;
            return data;
        }

        public int AuthenCardWithKey(Keys key, int page, byte[] key6)
        {
            byte[] card = Load();
            if (card == null) return CardNotFound;
            for (int i = 0; i < 6; i++) if (card[At(page, 3) + i] != key6[i]) return KeyAIncorrect;
            return 0;
        }

        // Clears the data blocks of a sector.
        public int InitialPage(int page)
        {
            return Change(page, card => Array.Clear(card, At(page, 0), 48));
        }

        public int SetKeyA(int page, byte[] key6)
        {
            if (key6 == null || key6.Length != 6) return CannotWrite;
            return Change(page, card => Array.Copy(key6, 0, card, At(page, 3), 6));
        }

        public int WritePageBlock(int page, int block, byte[] data16)
        {
            if (block > 2 || data16 == null || data16.Length != 16) return CannotWrite;
            return Change(page, card => Array.Copy(data16, 0, card, At(page, block), 16));
        }

        // Makes a sector blank again: data blocks and KeyA cleared.
        public int FreePage(int page)
        {
            return Change(page, card => Array.Clear(card, At(page, 0), 54));
        }

        int Change(int page, Action<byte[]> edit)
        {
            byte[] card = Load();
            if (card == null) return CardNotFound;
            if (page < 0 || page > 15) return CannotWrite;
            edit(card);
            File.WriteAllBytes(path, card);
            return 0;
        }
    }
}
