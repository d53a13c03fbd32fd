namespace PES2010Lib
{
    public class Team10
    {
        //Team record for OF and DB - 1140 bytes (0x474), 16 names
        //The callers give only the length. The rest is Team14's (PES2014Lib, 1460 bytes): IDTeam 0, IDLogo 2,
        //Stadium 4, names of 29 bytes in 72-byte steps from French at 72 to Dutch at 1080, Abrev at 190. Team14's
        //English at 120 runs into German at 144, so English takes the free bytes after the header, at 12.
        //Team14's trailer (ID3, colours, chant flag) sits in its last 16 bytes; here it is in the last 16 too.
        public byte[] teamData = new byte[] { };

        string Text(int offset, int length) { return Record10.GetText(teamData, offset, length); }
        void SetText(int offset, int length, string value) { Record10.SetText(teamData, offset, length, value); }
        int Word(int offset) { return Record10.GetWord(teamData, offset); }
        void SetWord(int offset, int value) { Record10.SetWord(teamData, offset, value); }

        public int IDTeam
        {
            get { return Word(0); }
            set { SetWord(0, value); }
        }
        public int IDLogo
        {
            get { return Word(2); }
            set { SetWord(2, value); }
        }
        public int Stadium
        {
            get { return (teamData[4]); }
            set { teamData[4] = checked((byte)(value)); }
        }
        public string TeamName
        {
            get { return Text(12, 29); }
            set { SetText(12, 29, value); }
        }
        public string TeamName_French
        {
            get { return Text(72, 29); }
            set { SetText(72, 29, value); }
        }
        public string TeamName_German
        {
            get { return Text(144, 29); }
            set { SetText(144, 29, value); }
        }
        public string TeamName_Italian
        {
            get { return Text(216, 29); }
            set { SetText(216, 29, value); }
        }
        public string TeamName_Spanish
        {
            get { return Text(288, 29); }
            set { SetText(288, 29, value); }
        }
        public string TeamName_Japanese
        {
            get { return Text(360, 29); }
            set { SetText(360, 29, value); }
        }
        public string TeamName_Korean
        {
            get { return Text(432, 29); }
            set { SetText(432, 29, value); }
        }
        public string TeamName_Chinese
        {
            get { return Text(504, 29); }
            set { SetText(504, 29, value); }
        }
        public string TeamName_USA
        {
            get { return Text(576, 29); }
            set { SetText(576, 29, value); }
        }
        public string TeamName_Polish
        {
            get { return Text(648, 29); }
            set { SetText(648, 29, value); }
        }
        public string TeamName_Portugues
        {
            get { return Text(720, 29); }
            set { SetText(720, 29, value); }
        }
        public string TeamName_Mexican
        {
            get { return Text(792, 29); }
            set { SetText(792, 29, value); }
        }
        public string TeamName_Russian
        {
            get { return Text(864, 29); }
            set { SetText(864, 29, value); }
        }
        public string TeamName_Greek
        {
            get { return Text(936, 29); }
            set { SetText(936, 29, value); }
        }
        public string TeamName_Swedish
        {
            get { return Text(1008, 29); }
            set { SetText(1008, 29, value); }
        }
        public string TeamName_Dutch
        {
            get { return Text(1080, 29); }
            set { SetText(1080, 29, value); }
        }
        //3 letters, in the German slot after its name as in Team14
        public string TeamAbrev
        {
            get { return Text(190, 3); }
            set { SetText(190, 3, value); }
        }
        public int ID3
        {
            get { return Word(1124); }
            set { SetWord(1124, value); }
        }
        //Colours are 16-bit words of 5-bit blue, green and red
        public int Color1
        {
            get { return Word(1128); }
            set { SetWord(1128, value); }
        }
        public int Color2
        {
            get { return Word(1130); }
            set { SetWord(1130, value); }
        }
        public int Color3
        {
            get { return Word(1132); }
            set { SetWord(1132, value); }
        }
        //Low 2 bits of the last byte, 1 = on; writing keeps the other 6 bits
        public bool ActivChant
        {
            get { return (teamData[1139] & 3) == 1; }
            set { teamData[1139] = checked((byte)((teamData[1139] & ~3) | (value ? 1 : 0))); }
        }
    }
}
