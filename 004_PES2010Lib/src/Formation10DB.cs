/*
 * Maps a team's database formation record, a byte array placed in formationData, onto named
 * one-byte properties. Each getter returns one byte as an int, and each setter writes one byte
 * with a checked cast, so values outside 0-255 throw OverflowException instead of wrapping. The
 * fields form three runs: eleven roles every 4 bytes from 0x02, ten X/Y pairs every 4 bytes from
 * 0x32, then seven taker bytes and four game-plan bytes packed from 0x5A to 0x64.
 */
namespace PES2010Lib
{
    /// <summary>
    /// Holds no state beyond formationData, so every read and write goes straight to the array the
    /// field holds, and two instances given the same array see each other's changes.
    /// </summary>
    public class Formation10DB
    {
        //Formation of one team in the database - 132 bytes (Editeur's Lire_Formation1_Data_DB)
        //Roles and X, Y as in Formation10_OF (Formation14_OF's first preset, up to 0x59). Formation14_OF's takers
        //at 0x1C6 lie past 132 bytes, so takers follow from 0x5A and the four game plans from 0x61.
        public byte[] formationData = new byte[] { };

        /// <summary>
        /// formationData starts empty, so every property throws IndexOutOfRangeException until a
        /// record is assigned. The highest offset used is 0x64, so an array shorter than 101 bytes
        /// fails on the last game plan.
        /// </summary>
        public int PlayerPositionGK
        {
            get { return (formationData[0x2]); }
            set { formationData[0x2] = checked((byte)(value)); }
        }
        /// <summary>
        /// The role of player n sits at 0x02 + 4 × (n − 1): player 2 at 0x06, player 11 at 0x02 +
        /// 40 = 0x2A. The three bytes after each role have no property here.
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
        /// player 11 at 0x56/0x58. The goalkeeper's pair, 0x2E and 0x30 by the same formula, has no
        /// property.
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
        /// <summary>
        /// 0x58 is the last coordinate byte; the takers begin right after it, where Formation10_OF
        /// keeps its strategy byte instead.
        /// </summary>
        public int PlayerPosition11Y
        {
            get { return (formationData[0x58]); }
            set { formationData[0x58] = checked((byte)(value)); }
        }
        /// <summary>
        /// From here this layout parts from Formation10_OF, and the same property names point at
        /// other offsets (FKL is 0x5A here, 0x1C6 there). Moving a formation between the two
        /// classes therefore has to go property by property, not by copying bytes.
        /// </summary>
        public int FKL
        {
            get { return (formationData[0x5A]); }
            set { formationData[0x5A] = checked((byte)(value)); }
        }
        /// <summary>
        /// FKS, FK2, CKL, CKR and Penalties occupy the consecutive bytes 0x5B-0x5F with no gaps,
        /// unlike the 4-byte strides above.
        /// </summary>
        public int FKS
        {
            get { return (formationData[0x5B]); }
            set { formationData[0x5B] = checked((byte)(value)); }
        }
        public int FK2
        {
            get { return (formationData[0x5C]); }
            set { formationData[0x5C] = checked((byte)(value)); }
        }
        public int CKL
        {
            get { return (formationData[0x5D]); }
            set { formationData[0x5D] = checked((byte)(value)); }
        }
        public int CKR
        {
            get { return (formationData[0x5E]); }
            set { formationData[0x5E] = checked((byte)(value)); }
        }
        public int Penalties
        {
            get { return (formationData[0x5F]); }
            set { formationData[0x5F] = checked((byte)(value)); }
        }
        /// <summary>
        /// Capitaine at 0x60 ends the seven taker bytes. The attack joiners that follow the captain
        /// in Formation10_OF have no property here, so the game plans start directly at 0x61.
        /// </summary>
        public int Capitaine
        {
            get { return (formationData[0x60]); }
            set { formationData[0x60] = checked((byte)(value)); }
        }
        /// <summary>
        /// The four game plans take one byte each, 0x61-0x64. Bytes 0x65 to the end of the 132-byte
        /// record have no property and keep whatever the array holds.
        /// </summary>
        public int ModifierPlanJeuA
        {
            get { return (formationData[0x61]); }
            set { formationData[0x61] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuB
        {
            get { return (formationData[0x62]); }
            set { formationData[0x62] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuX
        {
            get { return (formationData[0x63]); }
            set { formationData[0x63] = checked((byte)(value)); }
        }
        public int ModifierPlanJeuY
        {
            get { return (formationData[0x64]); }
            set { formationData[0x64] = checked((byte)(value)); }
        }
    }
}
