using System;

namespace PES2010Lib
{
    public class Stadium10DB
    {
        //Stadium record of the game executable - 236 bytes (Editeur's Save_Stadiums_DB)
        //The callers give only the length; the offsets are Stadium14DB's: Seats (4 bytes) at 12, Construction
        //(4 bytes) at 16, name of 99 bytes at 117.
        public byte[] StadiumDataDB = new byte[] { };

        public string StadiumName
        {
            get { return Record10.GetText(StadiumDataDB, 117, 99); }
            set { Record10.SetText(StadiumDataDB, 117, 99, value); }
        }
        public int Seats
        {
            get { return BitConverter.ToInt32(StadiumDataDB, 12); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, StadiumDataDB, 12, 4); }
        }
        public int Construction
        {
            get { return BitConverter.ToInt32(StadiumDataDB, 16); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, StadiumDataDB, 16, 4); }
        }
    }
}
