// Replaces emtMFNet.Crc32 of the card reader vendor's library: CRC-32 (IEEE 802.3) as a HashAlgorithm, big-endian result.
using System.Security.Cryptography;

namespace emtMFNet
{
    public class Crc32 : HashAlgorithm
    {
        static readonly uint[] table = MakeTable();
        uint crc;

        public Crc32() { HashSizeValue = 32; Initialize(); }

        static uint[] MakeTable()
        {
            uint[] t = new uint[256];
            for (uint i = 0; i < 256; i++)
            {
                uint c = i;
                for (int k = 0; k < 8; k++) c = (c & 1) != 0 ? 0xEDB88320 ^ (c >> 1) : c >> 1;
                t[i] = c;
            }
            return t;
        }

        public override void Initialize() { crc = 0xFFFFFFFF; }

        protected override void HashCore(byte[] array, int ibStart, int cbSize)
        {
            for (int i = ibStart; i < ibStart + cbSize; i++) crc = table[(crc ^ array[i]) & 0xFF] ^ (crc >> 8);
        }

        protected override byte[] HashFinal()
        {
            uint v = ~crc;
            return new byte[] { (byte)(v >> 24), (byte)(v >> 16), (byte)(v >> 8), (byte)v };
        }
    }
}
