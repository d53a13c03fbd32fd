/*
 * Exposes single bytes at fixed offsets of raw byte buffers as integers or as hexadecimal text. A
 * caller must assign a long enough array first, since the empty defaults make every accessor throw
 * IndexOutOfRangeException.
 */
using Microsoft.VisualBasic;

namespace PES2010Lib
{
    public class Other10_OF
    {
        //Other number for OF - 3 bytes - 00 10AA 00
        //2 - chant length;
        public byte[] OtherData = new byte[] { };

        public int Chant
        {
            get { return (OtherData[2]); }
            // The checked cast throws OverflowException for values outside 0 to 255, such as 256,
            // instead of wrapping.
            set { OtherData[2] = checked((byte)(value)); }
        }
        public string HexChant
        {
            // Conversion.Hex gives uppercase text without padding, so 10 becomes "A".
            get { return Conversion.Hex(OtherData[2]); }
            // Parses base-16 text, so "A" and "0A" both give 10.
            set { OtherData[2] = System.Convert.ToByte(value, 16); }
        }
    }

    public class Other10_DB
    {
        //Other number for DB - 2 bytes -  10RS
        //0 - chant length
        public byte[] OtherData = new byte[] { };

        public int Chant
        {
            get { return (OtherData[0]); }
            set { OtherData[0] = checked((byte)(value)); }
        }
        public string HexChant
        {
            get { return Conversion.Hex(OtherData[0]); }
            set { OtherData[0] = System.Convert.ToByte(value, 16); }
        }
    }
    

    public class Flag10
    {
        public byte[] FlagData = new byte[] { };
        public int Flag
        {
            // Flag sits at offset 10, so FlagData needs at least 11 bytes.
            get { return (FlagData[10]); }
            set { FlagData[10] = checked((byte)(value)); }
        }
        public int SlotFlag
        {
            get { return (FlagData[0]); }
            set { FlagData[0] = checked((byte)(value)); }
        }
    }
}
