/*
 * Exposes one team's kit record held in KitsData as properties for the four kits. These cover
 * location and activation bytes, 16-bit model and colour words through Record10, collar bytes, and
 * packed placement, name-shape and sleeve fields handled by Bits and SetBits. Whole-byte setters
 * throw OverflowException outside 0-255, and packed setters throw when the value exceeds the
 * field's width, so no write spills into a neighbouring field. KitsData starts empty and must hold
 * at least 322 bytes before GKAway's activation at 321 can be used.
 */
namespace PES2010Lib
{
    /// <summary>
    /// Within a block, offsets are block start + 0 for the model, + 2 collar, + 3 placement bits, +
    /// 4 shape and sleeve and + 6 colour. For the kits other than PL home, location is at + 28 and
    /// activation at + 29. For GK home's block at 4 that gives 4, 6, 7, 8, 10, 32 and 33. Byte + 5
    /// and bit 1 of the placement byte have no property.
    /// </summary>
    public class Kits10
    {
        //Kits of one team for OF and DB - 388 bytes (0x184): a 4-byte header and four kit blocks of 96 bytes
        //The callers give only the length. Header and block fields are Kits14's (PES2014Lib): PlHome location at 2
        //and its activation at 3; in a block, model (16 bits) at 0, collar at 2, flag (bit 0), back name (bits 2-3),
        //shorts number (bits 4-5) and front number (bits 6-7) places at 3, name shape (bits 0-3) and sleeve
        //(bits 4-7) at 4, shirt colour (16 bits) at 6. Blocks follow Kits14's order, GK home at 4, PL home at 100,
        //PL away at 196, then GK away at 292. Kits14 has no location or activation for the other three kits;
        //theirs sit at 28 and 29 in their own block, the first bytes after Kits14's 28-byte block.
        public byte[] KitsData = new byte[] { };

        /// <summary>
        /// Shifts the byte right and keeps the low width bits. With byte 0xB5 (1011 0101), the flag
        /// (shift 0, width 1) is 1, back name (2, 2) is 1, shorts number (4, 2) is 3 and front
        /// number (6, 2) is 2.
        /// </summary>
        int Bits(int offset, int shift, int width)
        {
            return (KitsData[offset] >> shift) & ((1 << width) - 1);
        }
        // Writes only the field's own bits; a value that does not fit throws OverflowException.
        void SetBits(int offset, int shift, int width, int value)
        {
            // The allowed range is 0 to 2^width − 1, so 0-3 for the 2-bit places and 0-15 for
            // shape and sleeve; writing 4 to a 2-bit field throws before the byte changes.
            if (value < 0 || value >= 1 << width) throw new System.OverflowException();
            // With shift 4 and width 2 the mask is 0x30, so the byte keeps its other six bits and
            // takes value << 4 in bits 4-5.
            int mask = ((1 << width) - 1) << shift;
            KitsData[offset] = checked((byte)((KitsData[offset] & ~mask) | (value << shift)));
        }

        public int GKHomeLocation
        {
            // GK home's location and activation sit at 32 and 33, 28 bytes into its block at 4,
            // not in the header like PL home's.
            get { return (KitsData[32]); }
            set { KitsData[32] = checked((byte)(value)); }
        }
        public int ActivGKHome
        {
            get { return (KitsData[33]); }
            set { KitsData[33] = checked((byte)(value)); }
        }
        public int GKHome3DModel
        {
            get { return Record10.GetWord(KitsData, 4); }
            set { Record10.SetWord(KitsData, 4, value); }
        }
        public int GKHomeCollar
        {
            get { return (KitsData[6]); }
            set { KitsData[6] = checked((byte)(value)); }
        }
        /// <summary>
        /// Only bit 0 counts for the flag, so a byte of 0xFE reads false; setting the flag leaves
        /// bits 1-7 unchanged.
        /// </summary>
        public bool GKHomeFlag
        {
            get { return Bits(7, 0, 1) == 1; }
            set { SetBits(7, 0, 1, value ? 1 : 0); }
        }
        public int GKHomeBackNameLoc
        {
            get { return Bits(7, 2, 2); }
            set { SetBits(7, 2, 2, value); }
        }
        public int GKHomeShortNumLoc
        {
            get { return Bits(7, 4, 2); }
            set { SetBits(7, 4, 2, value); }
        }
        public int GKHomeFrontNumLoc
        {
            get { return Bits(7, 6, 2); }
            set { SetBits(7, 6, 2, value); }
        }
        public int GKHomeNameShape
        {
            get { return Bits(8, 0, 4); }
            set { SetBits(8, 0, 4, value); }
        }
        public int GKHomeSleeve
        {
            get { return Bits(8, 4, 4); }
            set { SetBits(8, 4, 4, value); }
        }
        public int GKHomeColor
        {
            // The colour is the 16-bit word at block + 6, bytes 10 and 11 for GK home.
            get { return Record10.GetWord(KitsData, 10); }
            set { Record10.SetWord(KitsData, 10, value); }
        }
        public int PlHomeLocation
        {
            // PL home keeps its location and activation in the 4-byte header at 2 and 3, so bytes
            // 128 and 129 of its own block have no property.
            get { return (KitsData[2]); }
            set { KitsData[2] = checked((byte)(value)); }
        }
        public int ActivPlHome
        {
            get { return (KitsData[3]); }
            set { KitsData[3] = checked((byte)(value)); }
        }
        public int PlHome3DModel
        {
            get { return Record10.GetWord(KitsData, 100); }
            set { Record10.SetWord(KitsData, 100, value); }
        }
        public int PlHomeCollar
        {
            get { return (KitsData[102]); }
            set { KitsData[102] = checked((byte)(value)); }
        }
        public bool PlHomeFlag
        {
            get { return Bits(103, 0, 1) == 1; }
            set { SetBits(103, 0, 1, value ? 1 : 0); }
        }
        public int PlHomeBackNameLoc
        {
            get { return Bits(103, 2, 2); }
            set { SetBits(103, 2, 2, value); }
        }
        public int PlHomeShortNumLoc
        {
            get { return Bits(103, 4, 2); }
            set { SetBits(103, 4, 2, value); }
        }
        public int PlHomeFrontNumLoc
        {
            get { return Bits(103, 6, 2); }
            set { SetBits(103, 6, 2, value); }
        }
        public int PlHomeNameShape
        {
            get { return Bits(104, 0, 4); }
            set { SetBits(104, 0, 4, value); }
        }
        public int PlHomeSleeve
        {
            get { return Bits(104, 4, 4); }
            set { SetBits(104, 4, 4, value); }
        }
        public int PlHomeColor
        {
            get { return Record10.GetWord(KitsData, 106); }
            set { Record10.SetWord(KitsData, 106, value); }
        }
        public int PlAwayLocation
        {
            // PL away's block starts at 196, so its location is 196 + 28 = 224, declared here
            // before its model at 196.
            get { return (KitsData[224]); }
            set { KitsData[224] = checked((byte)(value)); }
        }
        public int ActivPlAway
        {
            get { return (KitsData[225]); }
            set { KitsData[225] = checked((byte)(value)); }
        }
        public int PlAway3DModel
        {
            get { return Record10.GetWord(KitsData, 196); }
            set { Record10.SetWord(KitsData, 196, value); }
        }
        public int PlAwayCollar
        {
            get { return (KitsData[198]); }
            set { KitsData[198] = checked((byte)(value)); }
        }
        public bool PlAwayFlag
        {
            get { return Bits(199, 0, 1) == 1; }
            set { SetBits(199, 0, 1, value ? 1 : 0); }
        }
        public int PlAwayBackNameLoc
        {
            get { return Bits(199, 2, 2); }
            set { SetBits(199, 2, 2, value); }
        }
        public int PlAwayShortNumLoc
        {
            get { return Bits(199, 4, 2); }
            set { SetBits(199, 4, 2, value); }
        }
        public int PlAwayFrontNumLoc
        {
            get { return Bits(199, 6, 2); }
            set { SetBits(199, 6, 2, value); }
        }
        public int PlAwayNameShape
        {
            get { return Bits(200, 0, 4); }
            set { SetBits(200, 0, 4, value); }
        }
        public int PlAwaySleeve
        {
            get { return Bits(200, 4, 4); }
            set { SetBits(200, 4, 4, value); }
        }
        public int PlAwayColor
        {
            get { return Record10.GetWord(KitsData, 202); }
            set { Record10.SetWord(KitsData, 202, value); }
        }
        public int GKAwayLocation
        {
            // GK away, the last block at 292, has its location at 292 + 28 = 320 and its
            // activation at 321, the highest offsets in the class.
            get { return (KitsData[320]); }
            set { KitsData[320] = checked((byte)(value)); }
        }
        public int ActivGKAway
        {
            get { return (KitsData[321]); }
            set { KitsData[321] = checked((byte)(value)); }
        }
        public int GKAway3DModel
        {
            get { return Record10.GetWord(KitsData, 292); }
            set { Record10.SetWord(KitsData, 292, value); }
        }
        public int GKAwayCollar
        {
            get { return (KitsData[294]); }
            set { KitsData[294] = checked((byte)(value)); }
        }
        public bool GKAwayFlag
        {
            get { return Bits(295, 0, 1) == 1; }
            set { SetBits(295, 0, 1, value ? 1 : 0); }
        }
        public int GKAwayBackNameLoc
        {
            get { return Bits(295, 2, 2); }
            set { SetBits(295, 2, 2, value); }
        }
        public int GKAwayShortNumLoc
        {
            get { return Bits(295, 4, 2); }
            set { SetBits(295, 4, 2, value); }
        }
        public int GKAwayFrontNumLoc
        {
            get { return Bits(295, 6, 2); }
            set { SetBits(295, 6, 2, value); }
        }
        public int GKAwayNameShape
        {
            get { return Bits(296, 0, 4); }
            set { SetBits(296, 0, 4, value); }
        }
        public int GKAwaySleeve
        {
            get { return Bits(296, 4, 4); }
            set { SetBits(296, 4, 4, value); }
        }
        public int GKAwayColor
        {
            get { return Record10.GetWord(KitsData, 298); }
            set { Record10.SetWord(KitsData, 298, value); }
        }
    }
}
