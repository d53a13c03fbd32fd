/*
 * Reads and writes a team's shirt numbers as int properties over one byte array, NumberData, which
 * the caller fills before use. Property NPlN maps straight to byte N-1 with no offset added, so
 * the class does no copying or parsing of its own and every change goes into the caller's array in
 * place. Getters give 0 to 255, and setters turn away anything outside that range through a
 * checked cast.
 */
namespace PES2010Lib
{
    /// <summary>
    /// Holds no state beyond the array reference, so assigning another array to NumberData points
    /// every property at the new data at once.
    /// </summary>
    public class Numbers10
    {
        //Shirt numbers of one team - 32 bytes (0x20), one byte a player: NPl1 at 0 ... NPl32 at 31
        //They follow the 128 roster bytes of each 164-byte rosters/numbers record (Parametres_2010).
        public byte[] NumberData = new byte[] { };

        /// <summary>
        /// While NumberData is the default empty array, or shorter than the index a property uses,
        /// both getter and setter throw IndexOutOfRangeException; NPl1 needs one byte and NPl32
        /// needs all 32.
        /// </summary>
        public int NPl1
        {
            // A byte widens to int without sign, so a stored 0xFF reads as 255, never -1.
            get { return (NumberData[0]); }
            // checked makes the cast throw OverflowException instead of wrapping: 255 is stored as
            // given, while 256 or -1 throw before the assignment and leave the byte unchanged.
            set { NumberData[0] = checked((byte)(value)); }
        }
        public int NPl2
        {
            get { return (NumberData[1]); }
            set { NumberData[1] = checked((byte)(value)); }
        }
        public int NPl3
        {
            get { return (NumberData[2]); }
            set { NumberData[2] = checked((byte)(value)); }
        }
        public int NPl4
        {
            get { return (NumberData[3]); }
            set { NumberData[3] = checked((byte)(value)); }
        }
        public int NPl5
        {
            get { return (NumberData[4]); }
            set { NumberData[4] = checked((byte)(value)); }
        }
        public int NPl6
        {
            get { return (NumberData[5]); }
            set { NumberData[5] = checked((byte)(value)); }
        }
        public int NPl7
        {
            get { return (NumberData[6]); }
            set { NumberData[6] = checked((byte)(value)); }
        }
        public int NPl8
        {
            get { return (NumberData[7]); }
            set { NumberData[7] = checked((byte)(value)); }
        }
        public int NPl9
        {
            get { return (NumberData[8]); }
            set { NumberData[8] = checked((byte)(value)); }
        }
        /// <summary>
        /// Indices are zero-based, so the tenth player's number is byte 9; the same shift by one
        /// holds for every NPlN.
        /// </summary>
        public int NPl10
        {
            get { return (NumberData[9]); }
            set { NumberData[9] = checked((byte)(value)); }
        }
        public int NPl11
        {
            get { return (NumberData[10]); }
            set { NumberData[10] = checked((byte)(value)); }
        }
        public int NPl12
        {
            get { return (NumberData[11]); }
            set { NumberData[11] = checked((byte)(value)); }
        }
        public int NPl13
        {
            get { return (NumberData[12]); }
            set { NumberData[12] = checked((byte)(value)); }
        }
        public int NPl14
        {
            get { return (NumberData[13]); }
            set { NumberData[13] = checked((byte)(value)); }
        }
        public int NPl15
        {
            get { return (NumberData[14]); }
            set { NumberData[14] = checked((byte)(value)); }
        }
        public int NPl16
        {
            get { return (NumberData[15]); }
            set { NumberData[15] = checked((byte)(value)); }
        }
        public int NPl17
        {
            get { return (NumberData[16]); }
            set { NumberData[16] = checked((byte)(value)); }
        }
        public int NPl18
        {
            get { return (NumberData[17]); }
            set { NumberData[17] = checked((byte)(value)); }
        }
        public int NPl19
        {
            get { return (NumberData[18]); }
            set { NumberData[18] = checked((byte)(value)); }
        }
        public int NPl20
        {
            get { return (NumberData[19]); }
            set { NumberData[19] = checked((byte)(value)); }
        }
        public int NPl21
        {
            get { return (NumberData[20]); }
            set { NumberData[20] = checked((byte)(value)); }
        }
        public int NPl22
        {
            get { return (NumberData[21]); }
            set { NumberData[21] = checked((byte)(value)); }
        }
        public int NPl23
        {
            get { return (NumberData[22]); }
            set { NumberData[22] = checked((byte)(value)); }
        }
        public int NPl24
        {
            get { return (NumberData[23]); }
            set { NumberData[23] = checked((byte)(value)); }
        }
        public int NPl25
        {
            get { return (NumberData[24]); }
            set { NumberData[24] = checked((byte)(value)); }
        }
        public int NPl26
        {
            get { return (NumberData[25]); }
            set { NumberData[25] = checked((byte)(value)); }
        }
        public int NPl27
        {
            get { return (NumberData[26]); }
            set { NumberData[26] = checked((byte)(value)); }
        }
        public int NPl28
        {
            get { return (NumberData[27]); }
            set { NumberData[27] = checked((byte)(value)); }
        }
        public int NPl29
        {
            get { return (NumberData[28]); }
            set { NumberData[28] = checked((byte)(value)); }
        }
        public int NPl30
        {
            get { return (NumberData[29]); }
            set { NumberData[29] = checked((byte)(value)); }
        }
        public int NPl31
        {
            get { return (NumberData[30]); }
            set { NumberData[30] = checked((byte)(value)); }
        }
        /// <summary>
        /// The last slot, index 31, so an array given as NumberData must begin at the first number
        /// byte and hold at least 32 bytes for every property to work.
        /// </summary>
        public int NPl32
        {
            get { return (NumberData[31]); }
            // Each setter writes exactly one byte, so changing one player's number never disturbs
            // another slot.
            set { NumberData[31] = checked((byte)(value)); }
        }
    }
}
