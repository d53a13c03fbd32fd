/*
 * Maps a team's option-file formation record held in formationData onto named properties. These
 * are a 16-bit team ID; one-byte roles, coordinates, takers, attack joiners, game plans and a
 * strategy byte; and seven team-style sliders that scale stored 0-20 bytes to 0-100. Every
 * property reads and writes the array directly, and one-byte setters throw OverflowException
 * outside 0-255. Only offsets up to 0x1D4 are touched, so the rest of the 1896 bytes passes
 * through unchanged.
 */
namespace PES2010Lib
{
    /// <summary>
    /// Role and coordinate offsets match Formation10DB byte for byte, but from 0x5A on the layouts
    /// part. This class keeps strategy and sliders at 0x5A-0x61 and takers at 0x1C6, where
    /// Formation10DB keeps takers and game plans at 0x5A-0x64.
    /// </summary>
    public class Formation10_OF
    {
        //Formation of one team in the option file - 1896 bytes (0x768)
        //From the callers: team ID in the first 2 bytes (the team import keeps them). The rest is Formation14_OF's
        //first preset (PES2014Lib): roles at 0x02 and X, Y at 0x2E, 0x30 in 4-byte steps per player, strategy at
        //0x5A, team style from 0x5B (Player_Support, Support_Range, Position_Switch, Front_Line_Pressure as
        //Pressing, Defensive_Line, Defensive_Compactness as Compactness, Shifting_To_Attack as Attacking_Style),
        //takers and the three attack joiners from 0x1C6, and its four switches at 0x1D0-0x1D3 as game plans A, B,
        //X and Y.
        public byte[] formationData = new byte[] { };

        /// <summary>
        /// The team ID is the 16-bit word at bytes 0-1, read and written through Record10.GetWord
        /// and SetWord; the goalkeeper's role follows at 0x02.
        /// </summary>
        public int IDTeam
        {
            get { return Record10.GetWord(formationData, 0); }
            set { Record10.SetWord(formationData, 0, value); }
        }
        /// <summary>
        /// formationData starts empty, so all properties throw IndexOutOfRangeException until a
        /// record is assigned. An array shorter than 0x1D5 (469) bytes fails on DebordAC.
        /// </summary>
        public int PlayerPositionGK
        {
            get { return (formationData[0x2]); }
            set { formationData[0x2] = checked((byte)(value)); }
        }
        /// <summary>
        /// The role of player n sits at 0x02 + 4 × (n − 1): player 2 at 0x06, player 11 at 0x2A.
        /// </summary>
        public int PlayerPosition2
        {
            get { return (formationData[0x6]); }
            set { formationData[0x6] = checked((byte)(value)); }
        }
        public int PlayerPosition3
        {
            get { return (formationData[0xA]); }
            set { formationData[0xA] = checked((byte)(value)); }
        }
        public int PlayerPosition4
        {
            get { return (formationData[0xE]); }
            set { formationData[0xE] = checked((byte)(value)); }
        }
        public int PlayerPosition5
        {
            get { return (formationData[0x12]); }
            set { formationData[0x12] = checked((byte)(value)); }
        }
        public int PlayerPosition6
        {
            get { return (formationData[0x16]); }
            set { formationData[0x16] = checked((byte)(value)); }
        }
        public int PlayerPosition7
        {
            get { return (formationData[0x1A]); }
            set { formationData[0x1A] = checked((byte)(value)); }
        }
        public int PlayerPosition8
        {
            get { return (formationData[0x1E]); }
            set { formationData[0x1E] = checked((byte)(value)); }
        }
        public int PlayerPosition9
        {
            get { return (formationData[0x22]); }
            set { formationData[0x22] = checked((byte)(value)); }
        }
        public int PlayerPosition10
        {
            get { return (formationData[0x26]); }
            set { formationData[0x26] = checked((byte)(value)); }
        }
        public int PlayerPosition11
        {
            get { return (formationData[0x2A]); }
            set { formationData[0x2A] = checked((byte)(value)); }
        }
        /// <summary>
        /// X of player n sits at 0x2E + 4 × (n − 1) and Y two bytes later: player 2 at 0x32/0x34,
        /// player 11 at 0x56/0x58. The goalkeeper's 0x2E/0x30 pair has no property.
        /// </summary>
        public int PlayerPosition2X
        {
            get { return (formationData[0x32]); }
            set { formationData[0x32] = checked((byte)(value)); }
        }
        public int PlayerPosition2Y
        {
            get { return (formationData[0x34]); }
            set { formationData[0x34] = checked((byte)(value)); }
        }
        public int PlayerPosition3X
        {
            get { return (formationData[0x36]); }
            set { formationData[0x36] = checked((byte)(value)); }
        }
        public int PlayerPosition3Y
        {
            get { return (formationData[0x38]); }
            set { formationData[0x38] = checked((byte)(value)); }
        }
        public int PlayerPosition4X
        {
            get { return (formationData[0x3A]); }
            set { formationData[0x3A] = checked((byte)(value)); }
        }
        public int PlayerPosition4Y
        {
            get { return (formationData[0x3C]); }
            set { formationData[0x3C] = checked((byte)(value)); }
        }
        public int PlayerPosition5X
        {
            get { return (formationData[0x3E]); }
            set { formationData[0x3E] = checked((byte)(value)); }
        }
        public int PlayerPosition5Y
        {
            get { return (formationData[0x40]); }
            set { formationData[0x40] = checked((byte)(value)); }
        }
        public int PlayerPosition6X
        {
            get { return (formationData[0x42]); }
            set { formationData[0x42] = checked((byte)(value)); }
        }
        public int PlayerPosition6Y
        {
            get { return (formationData[0x44]); }
            set { formationData[0x44] = checked((byte)(value)); }
        }
        public int PlayerPosition7X
        {
            get { return (formationData[0x46]); }
            set { formationData[0x46] = checked((byte)(value)); }
        }
        public int PlayerPosition7Y
        {
            get { return (formationData[0x48]); }
            set { formationData[0x48] = checked((byte)(value)); }
        }
        public int PlayerPosition8X
        {
            get { return (formationData[0x4A]); }
            set { formationData[0x4A] = checked((byte)(value)); }
        }
        public int PlayerPosition8Y
        {
            get { return (formationData[0x4C]); }
            set { formationData[0x4C] = checked((byte)(value)); }
        }
        public int PlayerPosition9X
        {
            get { return (formationData[0x4E]); }
            set { formationData[0x4E] = checked((byte)(value)); }
        }
        public int PlayerPosition9Y
        {
            get { return (formationData[0x50]); }
            set { formationData[0x50] = checked((byte)(value)); }
        }
        public int PlayerPosition10X
        {
            get { return (formationData[0x52]); }
            set { formationData[0x52] = checked((byte)(value)); }
        }
        public int PlayerPosition10Y
        {
            get { return (formationData[0x54]); }
            set { formationData[0x54] = checked((byte)(value)); }
        }
        public int PlayerPosition11X
        {
            get { return (formationData[0x56]); }
            set { formationData[0x56] = checked((byte)(value)); }
        }
        public int PlayerPosition11Y
        {
            get { return (formationData[0x58]); }
            set { formationData[0x58] = checked((byte)(value)); }
        }
        /// <summary>
        /// Seven taker bytes at 0x1C6-0x1CC come first, then three attack joiners at 0x1CD-0x1CF
        /// and four game plans at 0x1D0-0x1D3, each a raw byte with no scaling.
        /// </summary>
        public int FKL
        {
            get { return (formationData[0x1C6]); }
            set { formationData[0x1C6] = checked((byte)(value)); }
        }
        public int FKS
        {
            get { return (formationData[0x1C7]); }
            set { formationData[0x1C7] = checked((byte)(value)); }
        }
        public int FK2
        {
            get { return (formationData[0x1C8]); }
            set { formationData[0x1C8] = checked((byte)(value)); }
        }
        public int CKL
        {
            get { return (formationData[0x1C9]); }
            set { formationData[0x1C9] = checked((byte)(value)); }
        }
        public int CKR
        {
            get { return (formationData[0x1CA]); }
            set { formationData[0x1CA] = checked((byte)(value)); }
        }
        public int Penalties
        {
            get { return (formationData[0x1CB]); }
            set { formationData[0x1CB] = checked((byte)(value)); }
        }
        /// <summary>
        /// Capitaine at 0x1CC closes the taker run; Formation10DB uses the same name at 0x60.
        /// </summary>
        public int Capitaine
        {
            get { return (formationData[0x1CC]); }
            set { formationData[0x1CC] = checked((byte)(value)); }
        }
        /// <summary>
        /// Formation10DB has no property for the attack joiners or for DebordAC.
        /// </summary>
        public int JoueurMontantAtt1
        {
            get { return (formationData[0x1CD]); }
            set { formationData[0x1CD] = checked((byte)(value)); }
        }
        public int JoueurMontantAtt2
        {
            get { return (formationData[0x1CE]); }
            set { formationData[0x1CE] = checked((byte)(value)); }
        }
        public int JoueurMontantAtt3
        {
            get { return (formationData[0x1CF]); }
            set { formationData[0x1CF] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuA
        {
            get { return (formationData[0x1D0]); }
            set { formationData[0x1D0] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuB
        {
            get { return (formationData[0x1D1]); }
            set { formationData[0x1D1] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuX
        {
            get { return (formationData[0x1D2]); }
            set { formationData[0x1D2] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuY
        {
            get { return (formationData[0x1D3]); }
            set { formationData[0x1D3] = checked((byte)(value)); }
        }
        //Centre-back overlap: no Formation14_OF field, the first byte after its switches
        public int DebordAC
        {
            get { return (formationData[0x1D4]); }
            set { formationData[0x1D4] = checked((byte)(value)); }
        }
        //Formation14_OF's Preset_Tactics_1_Strategy
        public int Defensive_Strategy
        {
            // The strategy byte sits at 0x5A, just after the last coordinate and before the
            // sliders, and is read and written raw with no scaling.
            get { return (formationData[0x5A]); }
            set { formationData[0x5A] = checked((byte)(value)); }
        }
        //The seven team-style sliders are kept as 0-20 and read as 0-100 in steps of 5 (the callers' tables hold
        //1-100 and the save divides by 5). Support_Range is stored reversed, 20 - value, as in Formation14_OF.
        public int Player_Support
        {
            // Integer division truncates: setting 63 stores 12 and reads back 60, and 100 stores
            // 20. Values up to 1279 fit, while 1280 gives 256 and throws. Values from −4 to −1
            // store 0 because division rounds toward zero; −5 and below throw. The other forward
            // sliders follow the same rule.
            get { return formationData[0x5B] * 5; }
            // The setter only checks that the result fits in a byte, not that it lies in 0-100:
            // setting 120 stores 24, outside 0-20.
            set { formationData[0x5B] = checked((byte)(value / 5)); }
        }
        /// <summary>
        /// Position_Switch follows Support_Range at 0x5D; the seven sliders run without gaps from
        /// 0x5B to 0x61.
        /// </summary>
        public int Position_Switch
        {
            get { return formationData[0x5D] * 5; }
            set { formationData[0x5D] = checked((byte)(value / 5)); }
        }
        public int Pressing
        {
            get { return formationData[0x5E] * 5; }
            set { formationData[0x5E] = checked((byte)(value / 5)); }
        }
        public int Defensive_Line
        {
            get { return formationData[0x5F] * 5; }
            set { formationData[0x5F] = checked((byte)(value / 5)); }
        }
        public int Compactness
        {
            get { return formationData[0x60] * 5; }
            set { formationData[0x60] = checked((byte)(value / 5)); }
        }
        public int Attacking_Style
        {
            // 0x61 is the last slider byte; Formation10DB uses that same offset for game plan A.
            get { return formationData[0x61] * 5; }
            set { formationData[0x61] = checked((byte)(value / 5)); }
        }
        /// <summary>
        /// Stored reversed: setting 100 stores 0, and setting 0 stores 20. Setting 30 stores 20 − 6
        /// = 14, which reads back as (20 − 14) × 5 = 30. Setting 105 or more gives a negative byte
        /// and throws, and a stored byte above 20 reads back negative, e.g. 25 gives −25.
        /// </summary>
        public int Support_Range
        {
            get { return (20 - formationData[0x5C]) * 5; }
            set { formationData[0x5C] = checked((byte)(20 - value / 5)); }
        }
    }
}
