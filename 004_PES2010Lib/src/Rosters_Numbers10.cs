namespace PES2010Lib
{
    public class Rosters_Numbers10
    {
        //Rosters/numbers record - 164 bytes (0xA4): team ID (4 bytes), 32 roster IDs, 32 shirt numbers
        //The team ID is read as 16 bits at 0, as Rosters_Numbers14 does.
        public byte[] Rosters_NumbersData = new byte[] { };

        public int IDTeam
        {
            get { return Record10.GetWord(Rosters_NumbersData, 0); }
            set { Record10.SetWord(Rosters_NumbersData, 0, value); }
        }
    }
}
