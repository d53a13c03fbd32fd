namespace PES2010Lib
{
    public class Balls10
    {
        //Ball record of the database (dt04 entry 1) - 72 bytes (0x48)
        //ID (16 bits) at 0 and name at 4 as in Balls14; its 100-byte name does not fit, so the name runs to the
        //end (68 bytes). Balls14 reads ID2 and ID3 at 0; here they take bytes 2 and 3 (Balls14's Order byte and
        //the next one).
        public byte[] BallsData = new byte[] { };

        public int ID
        {
            get { return Record10.GetWord(BallsData, 0); }
            set { Record10.SetWord(BallsData, 0, value); }
        }
        public int ID2
        {
            get { return (BallsData[2]); }
            set { BallsData[2] = checked((byte)(value)); }
        }
        public int ID3
        {
            get { return (BallsData[3]); }
            set { BallsData[3] = checked((byte)(value)); }
        }
        public string Name
        {
            get { return Record10.GetText(BallsData, 4, 68); }
            set { Record10.SetText(BallsData, 4, 68, value); }
        }
    }
}
