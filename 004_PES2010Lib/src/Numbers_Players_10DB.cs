namespace PES2010Lib
{
    public class Numbers_Players_10DB
    {
        //Player counts of the database (entry 6 of dt04): 16-bit values at 64, 80 and 96
        //The callers give no offsets; these are Numbers_Players_14DB's.
        public byte[] NbPlData = new byte[] { };

        public int Index_Fakes
        {
            get { return Record10.GetWord(NbPlData, 64); }
            set { Record10.SetWord(NbPlData, 64, value); }
        }
        public int Index_Extended
        {
            get { return Record10.GetWord(NbPlData, 80); }
            set { Record10.SetWord(NbPlData, 80, value); }
        }
        public int Max
        {
            get { return Record10.GetWord(NbPlData, 96); }
            set { Record10.SetWord(NbPlData, 96, value); }
        }
    }
}
