using System;
using System.Text;

namespace PES2010Lib
{
    //Text and 16-bit fields shared by the 2010 record classes
    internal static class Record10
    {
        //UTF-8, cut at the first NUL
        internal static string GetText(byte[] data, int offset, int length)
        {
            return Encoding.UTF8.GetString(data, offset, length).Split('\0')[0];
        }
        //Clears the whole field, then stores as many whole characters as fit; the rest of the text is dropped
        internal static void SetText(byte[] data, int offset, int length, string value)
        {
            byte[] b = Encoding.UTF8.GetBytes(value);
            int n = Math.Min(b.Length, length);
            while (n < b.Length && (b[n] & 0xC0) == 0x80) n--;
            Array.Clear(data, offset, length);
            Buffer.BlockCopy(b, 0, data, offset, n);
        }
        internal static int GetWord(byte[] data, int offset)
        {
            return BitConverter.ToUInt16(data, offset);
        }
        internal static void SetWord(byte[] data, int offset, int value)
        {
            Buffer.BlockCopy(BitConverter.GetBytes(checked((ushort)value)), 0, data, offset, 2);
        }
    }
}
