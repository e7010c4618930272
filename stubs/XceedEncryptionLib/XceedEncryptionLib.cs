// Stand-in for the Xceed Encryption Library's type library (XceedEncryptionLib): the interfaces
// that the AxXceedEncryptionLib wrappers call, and XceedHashing with real HAVAL hashing for GetHash.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;

namespace XceedEncryptionLib
{
    public enum EXEFileProcessing { }

    public interface DXceedEncryption
    {
        object EncryptionMethod { get; set; }
        void AboutBox();
        bool License(string sLicense);
        void Reset();
        int ProcessFile(string sSourceFilename, int lSourceOffset, int lSourceSize, EXEFileProcessing eAction, bool bEndOfData, string sDestFilename, bool bAppend, ref object vaBytesRead);
        int WriteFile(ref object vaData, EXEFileProcessing eAction, bool bEndOfData, string sDestFilename, bool bAppend);
        object ReadFile(string sSourceFilename, int lSourceOffset, int lSourceSize, EXEFileProcessing eAction, bool bEndOfData, ref object vaBytesRead);
        bool Compare(ref object vaSource1, ref object vaSource2);
        object Decrypt(ref object vaEncrypted, bool bEndOfData);
        object Encrypt(ref object vaSource, bool bEndOfData);
    }

    public interface DXceedHashing
    {
        object HashingMethod { get; set; }
        void AboutBox();
        bool License(string sLicense);
        void Reset();
        int ReadFile(string sSourceFilename, int lSourceOffset, int lSourceSize, EXEFileProcessing eAction, bool bEndOfData);
        bool Compare(ref object vaSource1, ref object vaSource2);
        void Hash(ref object vaSource, bool bEndOfData);
    }

    public interface DXceedSigning
    {
        object SigningMethod { get; set; }
        void AboutBox();
        bool License(string sLicense);
        void Reset();
        int ReadFile(string sSourceFilename, int lSourceOffset, int lSourceSize, EXEFileProcessing eAction, bool bEndOfData);
        bool Compare(ref object vaSource1, ref object vaSource2);
        bool Verify(ref object vaSource, bool bEndOfData);
        void Sign(ref object vaSource, bool bEndOfData);
    }

    // HashingMethod is an object, as in 003's wrapper, so that VB sets HashSize and reads HashValue late-bound.
    public class XceedHashing
    {
        public object HashingMethod { get; set; }

        /// <summary>
        /// License gives false for every key in this stub, unlike the real component, which accepts
        /// a valid license key; hashing works here all the same.
        /// </summary>
        public bool License(string sLicense) => false;

        // A string is hashed as its own bytes: its UTF-16 code units, low byte first.
        public void Hash(ref object vaSource, bool bEndOfData) =>
            ((XceedHavalHashingMethod)HashingMethod).Add(Encoding.Unicode.GetBytes((string)vaSource), bEndOfData);
    }

    // HAVAL (Zheng, Pieprzyk, Seberry 1992) with 3 passes, 128 or 256 bits.
    public class XceedHavalHashingMethod
    {
        private int size = 256;
        private readonly List<byte> data = new List<byte>();
        public object HashValue { get; private set; }

        public int HashSize
        {
            get => size;
            set => size = value == 128 || value == 256 ? value : throw new ArgumentOutOfRangeException(nameof(HashSize));
        }

        // The fraction of pi in 32-bit words: the first 8 start the state, the next 64 are the
        // constants of passes 2 and 3.
        private static readonly uint[] Pi = Words("243F6A8885A308D313198A2E03707344A4093822299F31D0082EFA98EC4E6C89" +
            "452821E638D01377BE5466CF34E90C6CC0AC29B7C97C50DD3F84D5B5B54709179216D5D98979FB1BD1310BA698DFB5AC" +
            "2FFD72DBD01ADFB7B8E1AFED6A267E96BA7C9045F12C7F9924A19947B3916CF70801F2E2858EFC16636920D871574E69" +
            "A458FEA3F4933D7E0D95748F728EB658718BCD5882154AEE7B54A41DC25A59B59C30D5392AF26013C5D1B023286085F0" +
            "CA417918B8DB38EF8E79DCB0603A180E6C9E0E8BB01E8A3ED71577C1BD314B2778AF2FDA55605C60E65525F3AA55AB94" +
            "5748986263E8144055CA396A2AAB10B6B4CC5C341141E8CEA15486AF7C72E993B3EE1411636FBC2A2BA9C55D741831F6" +
            "CE5C3E169B87931EAFD6BA336C24CF5C");
        // Word order of passes 2 and 3 (pass 1 takes the words in order).
        private static readonly byte[] Order = {
            5, 14, 26, 18, 11, 28, 7, 16, 0, 23, 20, 22, 1, 10, 4, 8, 30, 3, 21, 9, 17, 24, 29, 6, 19, 12, 15, 13, 2, 25, 31, 27,
            19, 9, 4, 20, 28, 17, 8, 22, 29, 14, 25, 12, 24, 30, 16, 26, 31, 15, 7, 3, 1, 0, 18, 27, 13, 6, 21, 10, 23, 11, 5, 2 };
        // phi(3,p): the registers handed to F_p as its arguments x6 .. x0.
        private static readonly int[][] Phi = { new[] { 1, 0, 3, 5, 6, 2, 4 }, new[] { 4, 2, 1, 0, 5, 3, 6 }, new[] { 6, 1, 2, 3, 4, 5, 0 } };

        private static uint[] Words(string hex)
        {
            var w = new uint[hex.Length / 8];
            for (int i = 0; i < w.Length; i++) w[i] = uint.Parse(hex.Substring(i * 8, 8), NumberStyles.HexNumber);
            return w;
        }

        private static uint R(uint x, int n) => x >> n | x << 32 - n;

        private static uint F(int p, uint[] x) => p == 0 ? x[1] & (x[0] ^ x[4]) ^ x[2] & x[5] ^ x[3] & x[6] ^ x[0]
            : p == 1 ? x[2] & (x[1] & ~x[3] ^ x[4] & x[5] ^ x[6] ^ x[0]) ^ x[4] & (x[1] ^ x[5]) ^ x[3] & x[5] ^ x[0]
            : x[3] & (x[1] & x[2] ^ x[6] ^ x[0]) ^ x[1] & x[4] ^ x[2] & x[5] ^ x[0];

        internal void Add(byte[] bytes, bool end)
        {
            data.AddRange(bytes);
            if (!end) return;
            long bits = data.Count * 8L;
            data.Add(1);
            while (data.Count % 128 != 118) data.Add(0);
            data.Add((byte)(3 << 3 | 1));
            data.Add((byte)(size >> 2));
            data.AddRange(BitConverter.GetBytes(bits));
            var m = data.ToArray();
            data.Clear();
            var h = new uint[8];
            Array.Copy(Pi, h, 8);
            uint[] t = new uint[8], w = new uint[32], x = new uint[7];
            for (int b = 0; b < m.Length; b += 128)
            {
                Buffer.BlockCopy(m, b, w, 0, 128);
                Array.Copy(h, t, 8);
                for (int p = 0; p < 3; p++)
                    for (int s = 0; s < 32; s++)
                    {
                        for (int i = 0; i < 7; i++) x[6 - i] = t[(Phi[p][i] - s) & 7];
                        int k = (7 - s) & 7;
                        t[k] = R(F(p, x), 7) + R(t[k], 11) + (p == 0 ? w[s] : w[Order[p * 32 - 32 + s]] + Pi[p * 32 - 24 + s]);
                    }
                for (int i = 0; i < 8; i++) h[i] += t[i];
            }
            if (size == 128)
                for (int i = 0; i < 4; i++)
                {
                    uint v = 0;
                    for (int j = 0; j < 4; j++) v |= h[7 - j] & 0xFFu << 8 * ((i - j) & 3);
                    h[i] += R(v, 8 * (i + 1) & 31);
                }
            var d = new byte[size / 8];
            Buffer.BlockCopy(h, 0, d, 0, d.Length);
            HashValue = d;
        }
    }
}
