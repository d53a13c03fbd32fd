namespace PES2010Lib
{
    public class Boots10
    {
        //Boots record of the database (dt04 entry 9) - 76 bytes (Editeur's Lire_Boots_DB)
        //ID (16 bits) at 0 as in Boots14. Boots14's name at 148 lies past 76 bytes, so the name takes 64 bytes at 4,
        //where Balls14 has its name, and the five boot values (no Boots14 field) follow it, one byte each.
        public byte[] BootsData = new byte[] { };

        public int ID
        {
            get { return Record10.GetWord(BootsData, 0); }
            set { Record10.SetWord(BootsData, 0, value); }
        }
        public string BootsName
        {
            get { return Record10.GetText(BootsData, 4, 64); }
            set { Record10.SetText(BootsData, 4, 64, value); }
        }
        public int Shot_Power
        {
            get { return (BootsData[68]); }
            set { BootsData[68] = checked((byte)(value)); }
        }
        public int Shot_Accuracy
        {
            get { return (BootsData[69]); }
            set { BootsData[69] = checked((byte)(value)); }
        }
        public int Acceleration
        {
            get { return (BootsData[70]); }
            set { BootsData[70] = checked((byte)(value)); }
        }
        public int Top_Speed
        {
            get { return (BootsData[71]); }
            set { BootsData[71] = checked((byte)(value)); }
        }
        public int Swerve
        {
            get { return (BootsData[72]); }
            set { BootsData[72] = checked((byte)(value)); }
        }
    }
}
