/*
 * Exposes a 220-byte player record as typed properties that read and write bit fields in place
 * inside playerData, an array the caller supplies. Most properties go through a few private
 * helpers: Bits and SetBits for unsigned fields, Signed and SetSigned for two's complement
 * sliders, Flag and SetFlag for single bits, Name and SetName for coded lists, and Text and
 * SetText, which hand string fields to Record10. A field whose shift plus width passes 8 is
 * handled as a 16-bit word starting at its offset, so one field can straddle two bytes. Setters
 * change only their own bits; the exceptions are the beard pair, which shares one code, and
 * PlayedID, whose four bytes are also read by FirstID, FakeID and PlayedType.
 */
using System;

namespace PES2010Lib
{
    /// <summary>
    /// An instance holds only the array reference: two instances given the same array see each
    /// other's writes, and until a record is assigned, the empty default makes every property that
    /// indexes the array throw.
    /// </summary>
    public class Player10
    {
        //Player record for OF and DB - 220 bytes (0xDC)
        //From the 2010 callers: records of 220 bytes, and the player ID in bytes 0-3 (the importers keep a
        //target's first 4 bytes and copy the other 216). Nothing else of the 2010 layout can be read from them,
        //so the offsets and bits are those of Player144 (PES2014Lib, the 2012/13 record of 228 bytes) for the
        //fields it has, also under another name where noted; fields it lacks, or whose Player144 bits cross
        //another field or lie past byte 219, sit in bits left free. No two fields share a bit.
        //Values outside a field's range throw OverflowException, as the checked casts do.
        public byte[] playerData = new byte[] { };

        /// <summary>
        /// Registered keeps the index into this list in 4 bits: code 2 reads "CB", and codes 12 to
        /// 15, which have no entry, read as an empty string.
        /// </summary>
        static readonly string[] Registered_Names = { "GK", "SWP", "CB", "SB", "DMF", "WB", "CMF", "SMF", "AMF", "WF", "SS", "CF" };
        /// <summary>
        /// Three names in a 2-bit field, so code 3 is the only one that reads empty; Injury writes
        /// 0 for "C" and 2 for "A".
        /// </summary>
        static readonly string[] Injury_Names = { "C", "B", "A" };
        /// <summary>
        /// Indexed by FavouredSide's 2-bit code at 0x6D bits 5-6: "Both" is 2, and code 3 reads
        /// empty.
        /// </summary>
        static readonly string[] Side_Names = { "Right", "Left", "Both" };
        /// <summary>
        /// Two names fill the 1-bit StrongerFoot field exactly, so every stored code reads as
        /// "Right" or "Left".
        /// </summary>
        static readonly string[] Foot_Names = { "Right", "Left" };

        // A field whose bits run past bit 7 is read from the little-endian 16-bit word at the offset.
        int Bits(int offset, int shift, int width)
        {
            // Example: Hair_Color1_R passes 0xAE, 7, 6; 7 + 6 = 13 is past 8, so the word of 0xAE
            // and 0xAF is read and bits 7-12 cover bit 7 of 0xAE plus bits 0-4 of 0xAF. A field in
            // the last byte must therefore fit in 8 bits, or the word read runs past the array.
            int word = shift + width > 8 ? BitConverter.ToUInt16(playerData, offset) : playerData[offset];
            // The mask keeps width low bits after the shift: width 4 gives 0xF and width 11 gives
            // 0x7FF, so results run from 0 to 2^width - 1.
            return (word >> shift) & ((1 << width) - 1);
        }
        // Writes only the field's own bits; the other bits of the byte or word keep their values.
        void SetBits(int offset, int shift, int width, int value)
        {
            // The check comes before any write, so a rejected value leaves the record untouched;
            // width 3, for instance, accepts 0 to 7 and throws for 8 or -1.
            if (value < 0 || value >= 1 << width) throw new OverflowException();
            // For shift 4 and width 2 the mask is 0x30; clearing it and OR-ing in the shifted
            // value rewrites bits 4-5 only.
            int mask = ((1 << width) - 1) << shift;
            if (shift + width > 8)
            {
                // Both bytes are rebuilt from one 16-bit word, so the part of a straddling field
                // that spills into the second byte lands in its low bits, while the inverted mask
                // keeps the neighbouring fields in either byte.
                int word = (BitConverter.ToUInt16(playerData, offset) & ~mask) | (value << shift);
                // The value was range-checked and the fields here reach at most bit 12, so the
                // result fits 16 bits; GetBytes and ToUInt16 use the same platform byte order, so
                // the word goes back in the order it was read.
                Buffer.BlockCopy(BitConverter.GetBytes(checked((ushort)word)), 0, playerData, offset, 2);
            }
            else
                playerData[offset] = checked((byte)((playerData[offset] & ~mask) | (value << shift)));
        }
        // Face and body sliders are two's complement, so a 4-bit field holds -8 to 7.
        int Signed(int offset, int shift, int width)
        {
            // The raw bits come first and are then reinterpreted: for width 4, raw 12 is at least
            // 8, so it reads 12 - 16 = -4, while raw 7 stays 7.
            int v = Bits(offset, shift, width);
            return v >= 1 << (width - 1) ? v - (1 << width) : v;
        }
        void SetSigned(int offset, int shift, int width, int value)
        {
            // Width 4 allows -8 to 7; 8 or -9 throw before anything is written.
            if (value < -(1 << (width - 1)) || value >= 1 << (width - 1)) throw new OverflowException();
            // The mask turns a negative value into its two's complement bits, e.g. -4 & 0xF = 12,
            // which Signed turns back into -4.
            SetBits(offset, shift, width, value & ((1 << width) - 1));
        }
        /// <summary>
        /// A 1-bit unsigned read: a set bit gives true, a clear one false.
        /// </summary>
        bool Flag(int offset, int bit) { return Bits(offset, bit, 1) == 1; }
        /// <summary>
        /// Writes 1 or 0 into the single bit and keeps the other seven bits of the byte.
        /// </summary>
        void SetFlag(int offset, int bit, bool value) { SetBits(offset, bit, 1, value ? 1 : 0); }
        // A code past the end of the list reads as "". A text not in the list leaves the bits as they are,
        // as Player144's setters do.
        string Name(string[] names, int offset, int shift, int width)
        {
            // Example: Injury bits 6-7 of 0x21 holding 2 select "A".
            int v = Bits(offset, shift, width);
            return v < names.Length ? names[v] : "";
        }
        void SetName(string[] names, int offset, int shift, int width, string value)
        {
            // Array.IndexOf uses ordinary case-sensitive string equality, so "right", "cb" or null
            // are not found and nothing is written.
            int v = Array.IndexOf(names, value);
            // A found index always fits the field, since no list has more entries than its bit
            // width can hold: 12 in 4 bits, 3 in 2, 2 in 1.
            if (v >= 0) SetBits(offset, shift, width, v);
        }
        /// <summary>
        /// String fields are read and written by Record10 with the offset and byte length given
        /// here; the bit helpers play no part in them.
        /// </summary>
        string Text(int offset, int length) { return Record10.GetText(playerData, offset, length); }
        void SetText(int offset, int length, string value) { Record10.SetText(playerData, offset, length, value); }

        /// <summary>
        /// Bytes 0-1 of the four ID bytes as an unsigned 16-bit value; it changes whenever PlayedID
        /// is written.
        /// </summary>
        public int FirstID
        {
            get { return BitConverter.ToUInt16(playerData, 0x00); }
        }
        /// <summary>
        /// Bytes 2-3 of the same ID; on a little-endian platform FakeID * 65536 + FirstID equals
        /// PlayedID.
        /// </summary>
        public int FakeID
        {
            get { return BitConverter.ToUInt16(playerData, 0x02); }
        }
        // Player144's ID ranges.
        public string PlayedType
        {
            get
            {
                // The same four bytes as PlayedID, read signed: an ID with the top bit set is
                // negative, matches none of the ranges and falls through to "Added".
                int id = BitConverter.ToInt32(playerData, 0x00);
                if (id == 0) return "Dummy";
                // The checks run in ascending order of ID: 50000 misses the Default range and
                // lands on "ML Young", and 54200 falls in the Staff range between the two Extended
                // ones.
                if (id >= 1 && id <= 49999) return "Default";
                if (id >= 50000 && id <= 51484) return "ML Young";
                if (id >= 51485 && id <= 54195) return "Extended";
                if (id >= 54196 && id <= 54244) return "Staff";
                if (id >= 54245 && id <= 65587) return "Extended";
                if (id >= 65588 && id <= 1048575) return "Fake";
                if (id >= 1048576 && id <= 1048735) return "Edited";
                // Reached for 1048736 and above, and for negative values.
                return "Added";
            }
        }
        public string PlayerName
        {
            // The name takes 0x2E bytes from 0x2E and ends just before ShirtName at 0x5C.
            get { return Text(0x2E, 0x2E); }
            set { SetText(0x2E, 0x2E, value); }
        }
        // Padding spaces are stripped on read.
        public string ShirtName
        {
            // Trim(' ') removes spaces at both ends and no other characters; the setter passes the
            // value on to Record10 unchanged.
            get { return Text(0x5C, 0x10).Trim(' '); }
            set { SetText(0x5C, 0x10, value); }
        }
        // 0xD9 whole, the byte whose top bits mark a built hair (Player144's Edited_Mode3).
        public int B_217
        {
            // Read-only and unmasked, so HairMode's two bits come back together with the other
            // six, 0 to 255.
            get { return playerData[0xD9]; }
        }
        // As Player144: linked hair (0xA7 bit 6) is "Special", else 0xD9 bits 6-7 set is "Build".
        public string HairMode
        {
            get
            {
                // The linked-hair bit takes priority: with it set the mode reads "Special"
                // whatever 0xD9 holds.
                if (Flag(0xA7, 6)) return "Special";
                // Any nonzero two-bit value, 1 to 3, counts as "Build"; there is no setter.
                return Bits(0xD9, 6, 2) > 0 ? "Build" : "Default";
            }
        }
        // As Player144: 0xDA bit 7 is "Scan", 0xDA bit 5 "Special", 0xA7 bits 4-5 "Build". Writing clears
        // the three and sets the one named; any other text leaves "Default".
        public string FaceMode
        {
            get
            {
                // Checked in this order, so a record with both 0xDA bits 7 and 5 set reads "Scan".
                if (Flag(0xDA, 7)) return "Scan";
                if (Flag(0xDA, 5)) return "Special";
                return Bits(0xA7, 4, 2) > 0 ? "Build" : "Default";
            }
            set
            {
                // All three stores run for every value, so the mode written before is cleared and
                // the getter's order never hides the new one.
                SetFlag(0xDA, 7, value == "Scan");
                SetFlag(0xDA, 5, value == "Special");
                // "Build" is written as 1; the getter also treats 2 and 3 as "Build".
                SetBits(0xA7, 4, 2, value == "Build" ? 1 : 0);
            }
        }
        // 0xAC bits 0-6 hold one code for both, as in Player144: 0 is no beard, else type * 4 - (darkness - 1)
        // with darkness 1 to 4.
        public int Beard_Type
        {
            // Code 0 gives type 0, codes 1-4 give 1, 5-8 give 2, and so on: code 11 reads (11 + 3)
            // / 4 = 3 by integer division.
            get { return (Bits(0xAC, 0, 7) + 3) / 4; }
            // The current darkness is read before the write and kept; with no beard it reads 0 and
            // Math.Max lifts it to 1. Example: type 3 with darkness 2 stores 12 - 1 = 11. A
            // negative type, or 33 and above, leaves the 7-bit range and throws.
            set { SetBits(0xAC, 0, 7, value == 0 ? 0 : value * 4 - (Math.Max(Beard_Darkness, 1) - 1)); }
        }
        public int Beard_Darkness
        {
            // Inverts the code: 11 % 4 = 3 gives darkness 5 - 3 = 2, and 12 % 4 = 0 gives 1; code
            // 0 reads 0.
            get { int c = Bits(0xAC, 0, 7); return c == 0 ? 0 : c % 4 == 0 ? 1 : 5 - c % 4; }
            set
            {
                // Checked first, so 0 or 5 throw even when there is no beard.
                if (value < 1 || value > 4) throw new OverflowException();
                // The type is decoded from the current code and then recombined with the new
                // darkness.
                int t = Beard_Type;
                // With no beard the darkness is not stored, so setting it before Beard_Type has no
                // lasting effect, and Beard_Type then uses darkness 1.
                if (t > 0) SetBits(0xAC, 0, 7, t * 4 - (value - 1));
            }
        }
        public uint PlayedID
        {
            get { return BitConverter.ToUInt32(playerData, 0x00); }
            // Writes all four ID bytes at once, so FirstID, FakeID and PlayedType change with it;
            // BitConverter uses the platform byte order, as the getter does.
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, 0x00, 4); }
        }
        public uint CallName
        {
            // Bytes 4-7 as one unsigned 32-bit value, not split into fields.
            get { return BitConverter.ToUInt32(playerData, 0x04); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, playerData, 0x04, 4); }
        }
        public int Nationality
        {
            // Bytes 0x0A-0x0B; no property here reads or writes bytes 8 and 9.
            get { return BitConverter.ToUInt16(playerData, 0x0A); }
            set { Record10.SetWord(playerData, 0x0A, value); }
        }
        public int Height
        {
            // Stored as an offset from 132: a byte of 50 reads 182, so heights run from 132 to
            // 387.
            get { return Bits(0x0C, 0, 8) + 132; }
            // Below 132 the difference is negative and above 387 it exceeds 255; SetBits throws
            // either way.
            set { SetBits(0x0C, 0, 8, value - 132); }
        }
        public int Weight
        {
            // Byte plus 30, giving 30 to 285; a weight of 75 stores 45.
            get { return Bits(0x0D, 0, 8) + 30; }
            set { SetBits(0x0D, 0, 8, value - 30); }
        }
        public int GoalCelebration1
        {
            get { return Bits(0x0E, 0, 7); }
            set { SetBits(0x0E, 0, 7, value); }
        }
        public int GoalCelebration2
        {
            get { return Bits(0x0F, 0, 7); }
            set { SetBits(0x0F, 0, 7, value); }
        }
        public int Age
        {
            // Six bits, 0 to 63; bits 6-7 of 0x10 are kept as they are.
            get { return Bits(0x10, 0, 6); }
            set { SetBits(0x10, 0, 6, value); }
        }
        public bool CF
        {
            // The CF, SS and WF flags sit at bit 6 of 0x13, 0x17 and 0x1B, four bytes apart; the
            // other bits of those bytes are left untouched.
            get { return Flag(0x13, 6); }
            set { SetFlag(0x13, 6, value); }
        }
        public bool SS
        {
            get { return Flag(0x17, 6); }
            set { SetFlag(0x17, 6, value); }
        }
        // 0x1B, bit 6 (Player144's LWF)
        public bool WF
        {
            get { return Flag(0x1B, 6); }
            set { SetFlag(0x1B, 6, value); }
        }
        // 0x1F, bits 0-3 (Player144's Registered_Position)
        public string Registered
        {
            get { return Name(Registered_Names, 0x1F, 0, 4); }
            // A text outside Registered_Names, such as "LB", writes nothing and keeps the old
            // position.
            set { SetName(Registered_Names, 0x1F, 0, 4, value); }
        }
        public int FreeKickStyle
        {
            // Stored as style minus 1 in 4 bits, so styles 1 to 16; style 1 stores 0 and style 0
            // throws.
            get { return Bits(0x20, 0, 4) + 1; }
            set { SetBits(0x20, 0, 4, value - 1); }
        }
        public string Injury
        {
            // Bits 6-7 of 0x21; bits 0-5 are kept on write.
            get { return Name(Injury_Names, 0x21, 6, 2); }
            set { SetName(Injury_Names, 0x21, 6, 2, value); }
        }
        public int PenaltyKickStyle
        {
            // Bits 5-6 of 0x22, stored minus 1, so styles 1 to 4.
            get { return Bits(0x22, 5, 2) + 1; }
            set { SetBits(0x22, 5, 2, value - 1); }
        }
        // 0x23, bit 6 (no Player144 field: placed in bits the others leave free)
        public bool CWP
        {
            get { return Flag(0x23, 6); }
            set { SetFlag(0x23, 6, value); }
        }
        public bool AMF
        {
            // AMF and DMF share 0x25 at bits 4 and 6; writing one leaves the other's bit as it
            // was.
            get { return Flag(0x25, 4); }
            set { SetFlag(0x25, 4, value); }
        }
        public bool DMF
        {
            get { return Flag(0x25, 6); }
            set { SetFlag(0x25, 6, value); }
        }
        public bool CMF
        {
            get { return Flag(0x26, 1); }
            set { SetFlag(0x26, 1, value); }
        }
        // 0x26, bit 2 (Player144's LMF)
        public bool SMF
        {
            get { return Flag(0x26, 2); }
            set { SetFlag(0x26, 2, value); }
        }
        public bool CB
        {
            get { return Flag(0x26, 6); }
            set { SetFlag(0x26, 6, value); }
        }
        // 0x27, bit 1 (Player144's LB)
        public bool SB
        {
            get { return Flag(0x27, 1); }
            set { SetFlag(0x27, 1, value); }
        }
        // 0x27, bit 2 (Player144's RB)
        public bool WB
        {
            get { return Flag(0x27, 2); }
            set { SetFlag(0x27, 2, value); }
        }
        public bool GK
        {
            // Bit 4 of 0x27, which also holds SB, WB and DribblingStyle's bits 6-7.
            get { return Flag(0x27, 4); }
            set { SetFlag(0x27, 4, value); }
        }
        public int DribblingStyle
        {
            // The top two bits of 0x27, plus 1: a stored 3 reads 4.
            get { return Bits(0x27, 6, 2) + 1; }
            set { SetBits(0x27, 6, 2, value - 1); }
        }
        public int DropKickStyle
        {
            get { return Bits(0x28, 0, 2) + 1; }
            // Bits 0-1 of 0x28, plus 1, so 1 to 4.
            set { SetBits(0x28, 0, 2, value - 1); }
        }
        public string StrongerFoot
        {
            get { return Name(Foot_Names, 0x2A, 0, 1); }
            // Bit 0 of 0x2A: 0 is "Right" and 1 is "Left".
            set { SetName(Foot_Names, 0x2A, 0, 1, value); }
        }
        // 0x6C, bits 0-7 (Player144 reads it from 0x00, the ID)
        public int GrowthType
        {
            // A whole byte, 0 to 255, right after the shirt name's sixteen bytes.
            get { return Bits(0x6C, 0, 8); }
            set { SetBits(0x6C, 0, 8, value); }
        }
        // 0x6D, bits 0-2 (Player144 reads it from 0x00, the ID)
        public int Reputation
        {
            // 0x6D is split four ways: Reputation in bits 0-2, Attack_Level in 3-4, FavouredSide
            // in 5-6 and ActiveCallname in 7.
            get { return Bits(0x6D, 0, 3); }
            set { SetBits(0x6D, 0, 3, value); }
        }
        // 0x6D, bits 3-4 (no Player144 field: placed in bits the others leave free)
        public int Attack_Level
        {
            // 0 to 3, stored without offset.
            get { return Bits(0x6D, 3, 2); }
            set { SetBits(0x6D, 3, 2, value); }
        }
        // 0x6D, bits 5-6 (no Player144 field: placed in bits the others leave free)
        public string FavouredSide
        {
            get { return Name(Side_Names, 0x6D, 5, 2); }
            // "Both" writes code 2 into bits 5-6; any text not in Side_Names is ignored.
            set { SetName(Side_Names, 0x6D, 5, 2, value); }
        }
        // 0x6D, bit 7 (no Player144 field: placed in bits the others leave free)
        public bool ActiveCallname
        {
            get { return Flag(0x6D, 7); }
            set { SetFlag(0x6D, 7, value); }
        }
        // 0x6E, bits 0-3 (no Player144 field: placed in bits the others leave free)
        public int Spacing
        {
            // 0 to 15 in bits 0-3 of 0x6E; Activation and ActivationDefault take bits 4 and 5 of
            // the same byte.
            get { return Bits(0x6E, 0, 4); }
            set { SetBits(0x6E, 0, 4, value); }
        }
        // 0x6E, bit 4 (no Player144 field: placed in bits the others leave free)
        public bool Activation
        {
            get { return Flag(0x6E, 4); }
            set { SetFlag(0x6E, 4, value); }
        }
        // 0x6E, bit 5 (no Player144 field: placed in bits the others leave free)
        public bool ActivationDefault
        {
            get { return Flag(0x6E, 5); }
            set { SetFlag(0x6E, 5, value); }
        }
        // 0x7A, bits 0-6 (no Player144 field: placed in bits the others leave free)
        public int Attack
        {
            // Abilities run from 0x7A to 0x93, one per byte in bits 0-6, so 0 to 127; in several
            // of these bytes from 0x87 on, bit 7 holds a separate flag.
            get { return Bits(0x7A, 0, 7); }
            set { SetBits(0x7A, 0, 7, value); }
        }
        public int Defence
        {
            get { return Bits(0x7B, 0, 7); }
            set { SetBits(0x7B, 0, 7, value); }
        }
        public int BodyBalance
        {
            get { return Bits(0x7C, 0, 7); }
            set { SetBits(0x7C, 0, 7, value); }
        }
        public int Stamina
        {
            get { return Bits(0x7D, 0, 7); }
            set { SetBits(0x7D, 0, 7, value); }
        }
        public int TopSpeed
        {
            get { return Bits(0x7E, 0, 7); }
            set { SetBits(0x7E, 0, 7, value); }
        }
        // 0x7F, bits 0-6 (no Player144 field: placed in bits the others leave free)
        public int Acceleration
        {
            get { return Bits(0x7F, 0, 7); }
            set { SetBits(0x7F, 0, 7, value); }
        }
        public int Response
        {
            get { return Bits(0x80, 0, 7); }
            set { SetBits(0x80, 0, 7, value); }
        }
        public int Agility
        {
            get { return Bits(0x81, 0, 7); }
            set { SetBits(0x81, 0, 7, value); }
        }
        // 0x82, bits 0-6 (Player144's 0x14 lies in the position bytes; 0x82 is the gap in its stat run)
        public int DribbleAcc
        {
            get { return Bits(0x82, 0, 7); }
            set { SetBits(0x82, 0, 7, value); }
        }
        public int DribbleSpeed
        {
            get { return Bits(0x83, 0, 7); }
            set { SetBits(0x83, 0, 7, value); }
        }
        public int ShortPassAcc
        {
            get { return Bits(0x84, 0, 7); }
            set { SetBits(0x84, 0, 7, value); }
        }
        public int ShortPassSpeed
        {
            get { return Bits(0x85, 0, 7); }
            set { SetBits(0x85, 0, 7, value); }
        }
        public int LongPassAcc
        {
            get { return Bits(0x86, 0, 7); }
            set { SetBits(0x86, 0, 7, value); }
        }
        public int LongPassSpeed
        {
            get { return Bits(0x87, 0, 7); }
            // The 7-bit stat and the Centre flag share 0x87: SetBits masks 0x7F for one and 0x80
            // for the other, so writing either keeps the other.
            set { SetBits(0x87, 0, 7, value); }
        }
        public bool Centre
        {
            get { return Flag(0x87, 7); }
            set { SetFlag(0x87, 7, value); }
        }
        public int ShootAcc
        {
            get { return Bits(0x88, 0, 7); }
            set { SetBits(0x88, 0, 7, value); }
        }
        public bool Dribbling
        {
            get { return Flag(0x88, 7); }
            set { SetFlag(0x88, 7, value); }
        }
        public int ShootPower
        {
            get { return Bits(0x89, 0, 7); }
            set { SetBits(0x89, 0, 7, value); }
        }
        public bool TacticalDribbling
        {
            get { return Flag(0x89, 7); }
            set { SetFlag(0x89, 7, value); }
        }
        public int ShootTechnique
        {
            get { return Bits(0x8A, 0, 7); }
            set { SetBits(0x8A, 0, 7, value); }
        }
        public bool Positionning
        {
            get { return Flag(0x8A, 7); }
            set { SetFlag(0x8A, 7, value); }
        }
        public int FKAcc
        {
            get { return Bits(0x8B, 0, 7); }
            set { SetBits(0x8B, 0, 7, value); }
        }
        public int Swerve
        {
            get { return Bits(0x8C, 0, 7); }
            set { SetBits(0x8C, 0, 7, value); }
        }
        public bool Playmaking
        {
            get { return Flag(0x8C, 7); }
            set { SetFlag(0x8C, 7, value); }
        }
        public int Header
        {
            get { return Bits(0x8D, 0, 7); }
            set { SetBits(0x8D, 0, 7, value); }
        }
        public int Jump
        {
            get { return Bits(0x8E, 0, 7); }
            set { SetBits(0x8E, 0, 7, value); }
        }
        public bool Scoring
        {
            get { return Flag(0x8E, 7); }
            set { SetFlag(0x8E, 7, value); }
        }
        public int TeamWork
        {
            get { return Bits(0x8F, 0, 7); }
            set { SetBits(0x8F, 0, 7, value); }
        }
        public bool S21
        {
            get { return Flag(0x8F, 7); }
            set { SetFlag(0x8F, 7, value); }
        }
        // 0x90, bits 0-6 (no Player144 field: placed in bits the others leave free)
        public int Technique
        {
            get { return Bits(0x90, 0, 7); }
            set { SetBits(0x90, 0, 7, value); }
        }
        public bool PostPlayer
        {
            get { return Flag(0x90, 7); }
            set { SetFlag(0x90, 7, value); }
        }
        // 0x91, bits 0-6 (no Player144 field: placed in bits the others leave free)
        public int Aggression
        {
            get { return Bits(0x91, 0, 7); }
            set { SetBits(0x91, 0, 7, value); }
        }
        public bool DFPositionning
        {
            get { return Flag(0x91, 7); }
            set { SetFlag(0x91, 7, value); }
        }
        public int Mentality
        {
            get { return Bits(0x92, 0, 7); }
            set { SetBits(0x92, 0, 7, value); }
        }
        public bool ShootFromDistance
        {
            get { return Flag(0x92, 7); }
            set { SetFlag(0x92, 7, value); }
        }
        public int GKSkill
        {
            // GKSkill ends the byte-per-ability run at 0x93.
            get { return Bits(0x93, 0, 7); }
            set { SetBits(0x93, 0, 7, value); }
        }
        public bool Side
        {
            get { return Flag(0x93, 7); }
            set { SetFlag(0x93, 7, value); }
        }
        public int WeakFootFreq
        {
            // Bits 3-5 of 0x94, plus 1, so 1 to 8; bits 0-2 and 6-7 of 0x94 stay as they are.
            get { return Bits(0x94, 3, 3) + 1; }
            set { SetBits(0x94, 3, 3, value - 1); }
        }
        public int ConditionFitness
        {
            // 0x95 carries ConditionFitness in bits 0-2 and WeakFootAcc in bits 3-5, both 1 to 8.
            get { return Bits(0x95, 0, 3) + 1; }
            set { SetBits(0x95, 0, 3, value - 1); }
        }
        public int WeakFootAcc
        {
            get { return Bits(0x95, 3, 3) + 1; }
            set { SetBits(0x95, 3, 3, value - 1); }
        }
        // 0x96, bit 0 (Player144's S01)
        public bool Reaction
        {
            // The skill flags from 0x96 to 0xA2 are single bits, each written through SetFlag, so
            // the other flags in a byte survive.
            get { return Flag(0x96, 0); }
            set { SetFlag(0x96, 0, value); }
        }
        // 0x96, bit 1 (Player144's S02)
        public bool Passing
        {
            get { return Flag(0x96, 1); }
            set { SetFlag(0x96, 1, value); }
        }
        // 0x97, bit 7 (Player144's S04)
        public bool Penalties
        {
            get { return Flag(0x97, 7); }
            set { SetFlag(0x97, 7, value); }
        }
        // 0x98, bit 7 (Player144's S03)
        public bool Shot1on1
        {
            get { return Flag(0x98, 7); }
            set { SetFlag(0x98, 7, value); }
        }
        // 0x99, bit 0 (named after byte 153 = 0x99)
        public bool B153_01
        {
            get { return Flag(0x99, 0); }
            set { SetFlag(0x99, 0, value); }
        }
        // 0x99, bit 1 (named after byte 153 = 0x99)
        public bool B153_02
        {
            get { return Flag(0x99, 1); }
            set { SetFlag(0x99, 1, value); }
        }
        // 0x99, bit 2 (Player144's S14_Cruyff_Turn)
        public bool Cruyff_Turn
        {
            get { return Flag(0x99, 2); }
            set { SetFlag(0x99, 2, value); }
        }
        // 0x99, bit 3 (Player144's S17_FlipFlap)
        public bool FlipFlap
        {
            get { return Flag(0x99, 3); }
            set { SetFlag(0x99, 3, value); }
        }
        // 0x99, bit 6 (Player144's S10)
        public bool DFControl
        {
            get { return Flag(0x99, 6); }
            set { SetFlag(0x99, 6, value); }
        }
        public bool Special_Curling_Shot
        {
            get { return Flag(0x9B, 1); }
            // The bits 2 to 7 of 0x9B hold six more skill flags; bit 0 is not used by any
            // property.
            set { SetFlag(0x9B, 1, value); }
        }
        // 0x9B, bit 2 (Player144's S09)
        public bool Covering
        {
            get { return Flag(0x9B, 2); }
            set { SetFlag(0x9B, 2, value); }
        }
        // 0x9B, bit 3 (Player144's S15_Classical_Roulette)
        public bool Classical_Roulette
        {
            get { return Flag(0x9B, 3); }
            set { SetFlag(0x9B, 3, value); }
        }
        // 0x9B, bit 4 (Player144's S16_One_Footed_Roulette)
        public bool One_Footed_Roulette
        {
            get { return Flag(0x9B, 4); }
            set { SetFlag(0x9B, 4, value); }
        }
        // 0x9B, bit 5 (Player144's S18_CR7)
        public bool CR7
        {
            get { return Flag(0x9B, 5); }
            set { SetFlag(0x9B, 5, value); }
        }
        // 0x9B, bit 6 (Player144's S06 is Special_Curling_Shot's bit, 0x9B bit 1)
        public bool OutsideOfTheBoot
        {
            get { return Flag(0x9B, 6); }
            set { SetFlag(0x9B, 6, value); }
        }
        // 0x9B, bit 7 (Player144's S08)
        public bool SlidingTackle
        {
            get { return Flag(0x9B, 7); }
            set { SetFlag(0x9B, 7, value); }
        }
        // 0x9C, bit 0 (Player144's S12)
        public bool Stopper1on1
        {
            get { return Flag(0x9C, 0); }
            set { SetFlag(0x9C, 0, value); }
        }
        // 0x9C, bit 1 (Player144's S11)
        public bool PenaltyStopper
        {
            get { return Flag(0x9C, 1); }
            set { SetFlag(0x9C, 1, value); }
        }
        // 0x9C, bit 2 (Player144's S19_Special_Step_Over)
        public bool Special_Step_Over
        {
            get { return Flag(0x9C, 2); }
            set { SetFlag(0x9C, 2, value); }
        }
        // 0x9C, bit 3 (Player144's S20_Chip_Ball)
        public bool Chip_Ball
        {
            get { return Flag(0x9C, 3); }
            set { SetFlag(0x9C, 3, value); }
        }
        // 0x9D, bit 3 (Player144's S07)
        public bool Marking
        {
            get { return Flag(0x9D, 3); }
            set { SetFlag(0x9D, 3, value); }
        }
        // 0x9D, bit 4 (Player144's S13)
        public bool LongThrow
        {
            get { return Flag(0x9D, 4); }
            set { SetFlag(0x9D, 4, value); }
        }
        public bool P01
        {
            // The P flags run from P01 at 0x9D bit 7 to P16 at 0xA1 bit 1, mostly in order, and
            // P19 to P21 fill the top bits of 0x9E and 0x9F.
            get { return Flag(0x9D, 7); }
            set { SetFlag(0x9D, 7, value); }
        }
        public bool P02
        {
            get { return Flag(0x9E, 0); }
            set { SetFlag(0x9E, 0, value); }
        }
        public bool P03
        {
            get { return Flag(0x9E, 1); }
            set { SetFlag(0x9E, 1, value); }
        }
        public bool P04
        {
            get { return Flag(0x9E, 2); }
            set { SetFlag(0x9E, 2, value); }
        }
        public bool P05
        {
            get { return Flag(0x9E, 3); }
            set { SetFlag(0x9E, 3, value); }
        }
        public bool P06
        {
            get { return Flag(0x9E, 4); }
            set { SetFlag(0x9E, 4, value); }
        }
        public bool P07
        {
            get { return Flag(0x9E, 5); }
            set { SetFlag(0x9E, 5, value); }
        }
        public bool P08
        {
            get { return Flag(0x9E, 6); }
            set { SetFlag(0x9E, 6, value); }
        }
        // 0x9E, bit 7 (no Player144 field: placed in bits the others leave free)
        public bool P19
        {
            get { return Flag(0x9E, 7); }
            set { SetFlag(0x9E, 7, value); }
        }
        public bool P09
        {
            get { return Flag(0x9F, 0); }
            set { SetFlag(0x9F, 0, value); }
        }
        public bool P10
        {
            get { return Flag(0x9F, 1); }
            set { SetFlag(0x9F, 1, value); }
        }
        public bool P11
        {
            get { return Flag(0x9F, 2); }
            set { SetFlag(0x9F, 2, value); }
        }
        public bool P12
        {
            get { return Flag(0x9F, 3); }
            set { SetFlag(0x9F, 3, value); }
        }
        public bool P13
        {
            get { return Flag(0x9F, 4); }
            set { SetFlag(0x9F, 4, value); }
        }
        public bool P14
        {
            get { return Flag(0x9F, 5); }
            set { SetFlag(0x9F, 5, value); }
        }
        // 0x9F, bit 6 (no Player144 field: placed in bits the others leave free)
        public bool P20
        {
            get { return Flag(0x9F, 6); }
            set { SetFlag(0x9F, 6, value); }
        }
        // 0x9F, bit 7 (no Player144 field: placed in bits the others leave free)
        public bool P21
        {
            get { return Flag(0x9F, 7); }
            set { SetFlag(0x9F, 7, value); }
        }
        public bool P15
        {
            get { return Flag(0xA1, 0); }
            set { SetFlag(0xA1, 0, value); }
        }
        public bool P16
        {
            get { return Flag(0xA1, 1); }
            set { SetFlag(0xA1, 1, value); }
        }
        // 0xA1, bit 2 (Player144 puts P17 on PostPlayer's bit, 0x90 bit 7)
        public bool P17
        {
            get { return Flag(0xA1, 2); }
            set { SetFlag(0xA1, 2, value); }
        }
        // 0xA1, bit 3 (Player144 puts P18 on DFPositionning's bit, 0x91 bit 7)
        public bool P18
        {
            get { return Flag(0xA1, 3); }
            set { SetFlag(0xA1, 3, value); }
        }
        // 0xA2, bit 0 (Player144's S05)
        public bool OneTouchPass
        {
            get { return Flag(0xA2, 0); }
            set { SetFlag(0xA2, 0, value); }
        }
        public int EyesColor1
        {
            // One bit, bit 5 of 0xA4, plus 1: colour 1 or 2, while 3 would store 2 and throws.
            get { return Bits(0xA4, 5, 1) + 1; }
            set { SetBits(0xA4, 5, 1, value - 1); }
        }
        public bool Untucked_shirt
        {
            get { return Flag(0xA5, 7); }
            set { SetFlag(0xA5, 7, value); }
        }
        public int EyesColor2
        {
            // Bits 0-3 of 0xA6, plus 1, so 1 to 16; Head_Width takes the upper four bits.
            get { return Bits(0xA6, 0, 4) + 1; }
            set { SetBits(0xA6, 0, 4, value - 1); }
        }
        public int Head_Width
        {
            // Bits 4-7 of 0xA6 as -8 to 7; a raw 0xF reads -1.
            get { return Signed(0xA6, 4, 4); }
            set { SetSigned(0xA6, 4, 4, value); }
        }
        public bool HasLinkedHair
        {
            // The same bit HairMode checks first, so setting it makes HairMode read "Special".
            get { return Flag(0xA7, 6); }
            set { SetFlag(0xA7, 6, value); }
        }
        public int HairSlot
        {
            // Eleven bits across 0xA8 and 0xA9, 0 to 2047: on a little-endian platform slot 1500
            // puts 0xDC in 0xA8 and 5 in the low three bits of 0xA9.
            get { return Bits(0xA8, 0, 11); }
            set { SetBits(0xA8, 0, 11, value); }
        }
        public int FaceSlot
        {
            // Also 11 bits, from 0xAA into bits 0-2 of 0xAB; bit 3 of 0xAB is unused and bits 4-7
            // belong to Profile_Jawbone_Shape.
            get { return Bits(0xAA, 0, 11); }
            set { SetBits(0xAA, 0, 11, value); }
        }
        // 0xAB, bits 4-7 (Player144's Jaw_Width_Width)
        public int Profile_Jawbone_Shape
        {
            get { return Signed(0xAB, 4, 4); }
            set { SetSigned(0xAB, 4, 4, value); }
        }
        public bool Gloves
        {
            // Bit 7 of 0xAC, above the 7-bit beard code, which the beard setters rewrite without
            // touching it.
            get { return Flag(0xAC, 7); }
            set { SetFlag(0xAC, 7, value); }
        }
        public int Face_Position
        {
            // 0xAD packs Face_Position in bits 0-3, UndershortsColour in 4-6 and the first bit of
            // Brows_Height in 7.
            get { return Signed(0xAD, 0, 4); }
            set { SetSigned(0xAD, 0, 4, value); }
        }
        public int UndershortsColour
        {
            get { return Bits(0xAD, 4, 3); }
            set { SetBits(0xAD, 4, 3, value); }
        }
        public int Brows_Height
        {
            // Shift 7 plus width 4 passes 8, so the word at 0xAD is used: bit 7 of 0xAD and bits
            // 0-2 of 0xAE form the slider.
            get { return Signed(0xAD, 7, 4); }
            set { SetSigned(0xAD, 7, 4, value); }
        }
        // 0xAE, bits 3-6 (Player144's Brow_Lenght)
        public int Eyebrow_Lenght
        {
            get { return Signed(0xAE, 3, 4); }
            set { SetSigned(0xAE, 3, 4, value); }
        }
        public int Hair_Color1_R
        {
            // Bits 7-12 of the word at 0xAE: one bit from 0xAE and five from 0xAF, 0 to 63.
            get { return Bits(0xAE, 7, 6); }
            set { SetBits(0xAE, 7, 6, value); }
        }
        public bool Undershorts
        {
            // Bit 5 of 0xAF, just above Hair_Color1_R's five bits there; UniformSleeves takes bits
            // 6-7.
            get { return Flag(0xAF, 5); }
            set { SetFlag(0xAF, 5, value); }
        }
        public int UniformSleeves
        {
            // 0 to 3, no offset.
            get { return Bits(0xAF, 6, 2); }
            set { SetBits(0xAF, 6, 2, value); }
        }
        public int Brows_Angle
        {
            get { return Signed(0xB0, 0, 4); }
            set { SetSigned(0xB0, 0, 4, value); }
        }
        public int Eyebrow_Spacing
        {
            get { return Signed(0xB0, 4, 4); }
            set { SetSigned(0xB0, 4, 4, value); }
        }
        public int WristbandRightColour
        {
            // Bits 0-2 of 0xB1; bit 7 starts Eye_Position_Height, which runs on into bits 0-2 of
            // 0xB2.
            get { return Bits(0xB1, 0, 3); }
            set { SetBits(0xB1, 0, 3, value); }
        }
        // 0xB1, bits 3-6 (Player144's Brows_Depth_Forehead)
        public int Brows_Depth_Between
        {
            get { return Signed(0xB1, 3, 4); }
            set { SetSigned(0xB1, 3, 4, value); }
        }
        public int Eye_Position_Height
        {
            get { return Signed(0xB1, 7, 4); }
            set { SetSigned(0xB1, 7, 4, value); }
        }
        public int Hair_Color2_G
        {
            // Bits 3-8 of the word at 0xB2: five bits of 0xB2 and bit 0 of 0xB3.
            get { return Bits(0xB2, 3, 6); }
            set { SetBits(0xB2, 3, 6, value); }
        }
        // 0xB3, bits 1-4 (Player144's Eye_Position_Distance)
        public int Eye_Position_Gap_Between_Eyes
        {
            get { return Signed(0xB3, 1, 4); }
            set { SetSigned(0xB3, 1, 4, value); }
        }
        public int Eyes_Depth
        {
            get { return Signed(0xB4, 0, 4); }
            set { SetSigned(0xB4, 0, 4, value); }
        }
        public int Hair_Color3_B
        {
            get { return Bits(0xB4, 4, 6); }
            // Bits 4-9 at 0xB4: the upper four of 0xB4 and the lower two of 0xB5, so
            // Eye_Size_Lenght starts at bit 2 of 0xB5.
            set { SetBits(0xB4, 4, 6, value); }
        }
        // 0xB5, bits 2-5 (Player144's Eye_Size_Upper)
        public int Eye_Size_Lenght
        {
            get { return Signed(0xB5, 2, 4); }
            set { SetSigned(0xB5, 2, 4, value); }
        }
        // 0xB5, bits 6-9 (Player144's Eye_Width)
        public int Eyes_Size_Width
        {
            // Bits 6-9 reach into bits 0-1 of 0xB6, leaving bits 2-7 of 0xB6 to Beard_Color1_R.
            get { return Signed(0xB5, 6, 4); }
            set { SetSigned(0xB5, 6, 4, value); }
        }
        public int Beard_Color1_R
        {
            get { return Bits(0xB6, 2, 6); }
            set { SetBits(0xB6, 2, 6, value); }
        }
        // 0xB7, bits 0-3 (Player144's Inner_Eye_Corner)
        public int Eyes_Angle
        {
            get { return Signed(0xB7, 0, 4); }
            set { SetSigned(0xB7, 0, 4, value); }
        }
        // 0xB7, bits 4-7 (Player144's Eye_Shape)
        public int Eyelid_Shape
        {
            get { return Signed(0xB7, 4, 4); }
            set { SetSigned(0xB7, 4, 4, value); }
        }
        public int Beard_Color2_G
        {
            get { return Bits(0xB8, 0, 6); }
            set { SetBits(0xB8, 0, 6, value); }
        }
        public int Eyes_Pupil_Size
        {
            get { return Signed(0xB9, 2, 4); }
            set { SetSigned(0xB9, 2, 4, value); }
        }
        public int Beard_Color3_B
        {
            // Bit 7 of 0xB9 and bits 0-4 of 0xBA; Nose_Lenght then takes 0xBA bits 5-7 plus 0xBB
            // bit 0, Nose_Width 0xBB bits 1-4 and SkinColor bits 5-7, and writing any one keeps
            // the others.
            get { return Bits(0xB9, 7, 6); }
            set { SetBits(0xB9, 7, 6, value); }
        }
        // 0xBA, bits 5-8 (Player144's Nasal_Bridge_Width_Lenght)
        public int Nose_Lenght
        {
            get { return Signed(0xBA, 5, 4); }
            set { SetSigned(0xBA, 5, 4, value); }
        }
        // 0xBB, bits 1-4 (Player144's Nasal_Bridge_Width_Width)
        public int Nose_Width
        {
            get { return Signed(0xBB, 1, 4); }
            set { SetSigned(0xBB, 1, 4, value); }
        }
        public int SkinColor
        {
            // Plus 1 over three bits: skin colours 1 to 8.
            get { return Bits(0xBB, 5, 3) + 1; }
            set { SetBits(0xBB, 5, 3, value - 1); }
        }
        public int Accessory_Hair_Color1_R
        {
            get { return Bits(0xBC, 0, 6); }
            set { SetBits(0xBC, 0, 6, value); }
        }
        public int Nose_Depth_Size2
        {
            // Bits 6-9 from 0xBC: its top two bits and the bottom two of 0xBD.
            get { return Signed(0xBC, 6, 4); }
            set { SetSigned(0xBC, 6, 4, value); }
        }
        public int Accessory_Hair_Color2_G
        {
            // Bits 4-9 from 0xBD: the upper four of 0xBD and the lower two of 0xBE;
            // Nose_Depth_Size1 uses 0xBE bits 4-7, so bits 2-3 of 0xBE stay free.
            get { return Bits(0xBD, 4, 6); }
            set { SetBits(0xBD, 4, 6, value); }
        }
        public int Nose_Depth_Size1
        {
            get { return Signed(0xBE, 4, 4); }
            set { SetSigned(0xBE, 4, 4, value); }
        }
        // 0xBF, bits 0-3 (Player144's Nasal_Bridge)
        public int Nose_Base_Width
        {
            get { return Signed(0xBF, 0, 4); }
            set { SetSigned(0xBF, 0, 4, value); }
        }
        // 0xBF, bits 4-7 (Player144's Cheek_Size)
        public int Profile_Cheek_Shape
        {
            get { return Signed(0xBF, 4, 4); }
            set { SetSigned(0xBF, 4, 4, value); }
        }
        public int Accessory_Hair_Color3_B
        {
            get { return Bits(0xC0, 0, 6); }
            set { SetBits(0xC0, 0, 6, value); }
        }
        public int Cheekbone_Size
        {
            get { return Signed(0xC0, 6, 4); }
            // Bits 6-7 of 0xC0 and bits 0-1 of 0xC1.
            set { SetSigned(0xC0, 6, 4, value); }
        }
        public int WristbandLeftColour
        {
            // Bits 2-4 of 0xC1, 0 to 7; Nostril_Size continues from bit 5 into bit 0 of 0xC2.
            get { return Bits(0xC1, 2, 3); }
            set { SetBits(0xC1, 2, 3, value); }
        }
        public int Nostril_Size
        {
            get { return Signed(0xC1, 5, 4); }
            set { SetSigned(0xC1, 5, 4, value); }
        }
        // 0xC2, bits 1-3 (no Player144 field: placed in bits the others leave free)
        public int FriendshipBraceletRightColour
        {
            get { return Bits(0xC2, 1, 3); }
            set { SetBits(0xC2, 1, 3, value); }
        }
        public int Nostril_Shape_Angle
        {
            get { return Signed(0xC2, 4, 4); }
            set { SetSigned(0xC2, 4, 4, value); }
        }
        public int Nostril_Shape_Thickness
        {
            get { return Signed(0xC3, 0, 4); }
            set { SetSigned(0xC3, 0, 4, value); }
        }
        public int Mouth_Width
        {
            get { return Signed(0xC3, 4, 4); }
            set { SetSigned(0xC3, 4, 4, value); }
        }
        public bool WristbandRight
        {
            // Bit 0 of 0xC4, under two signed sliders: Mouth_Position in bits 1-4 and Mouth_Depth
            // in bits 5-8, which ends at bit 0 of 0xC5.
            get { return Flag(0xC4, 0); }
            set { SetFlag(0xC4, 0, value); }
        }
        public int Mouth_Position
        {
            get { return Signed(0xC4, 1, 4); }
            set { SetSigned(0xC4, 1, 4, value); }
        }
        public int Mouth_Depth
        {
            get { return Signed(0xC4, 5, 4); }
            set { SetSigned(0xC4, 5, 4, value); }
        }
        public int Mouth_Upper_Lip_Thickness
        {
            get { return Signed(0xC5, 1, 4); }
            set { SetSigned(0xC5, 1, 4, value); }
        }
        public bool WristbandLeft
        {
            // Bit 5 of 0xC5, between Mouth_Upper_Lip_Thickness in bits 1-4 and
            // Mouth_Lower_Lip_Thickness in bits 6-9.
            get { return Flag(0xC5, 5); }
            set { SetFlag(0xC5, 5, value); }
        }
        public int Mouth_Lower_Lip_Thickness
        {
            get { return Signed(0xC5, 6, 4); }
            set { SetSigned(0xC5, 6, 4, value); }
        }
        public int Mouth_Depth_Lip_Protusion
        {
            get { return Signed(0xC6, 2, 4); }
            set { SetSigned(0xC6, 2, 4, value); }
        }
        // 0xC6, bits 6-9 (Player144's Mouth_Shape)
        public int Mouth_Corner_Position
        {
            get { return Signed(0xC6, 6, 4); }
            set { SetSigned(0xC6, 6, 4, value); }
        }
        // 0xC7, bit 2 (no Player144 field: placed in bits the others leave free)
        public bool FriendshipBraceletRight
        {
            get { return Flag(0xC7, 2); }
            set { SetFlag(0xC7, 2, value); }
        }
        public int Mouth_Upper_Lip_Shape
        {
            get { return Signed(0xC7, 3, 4); }
            set { SetSigned(0xC7, 3, 4, value); }
        }
        public bool Tight_Kit
        {
            // Bit 7 of 0xC7, after Mouth_Upper_Lip_Shape's bits 3-6.
            get { return Flag(0xC7, 7); }
            set { SetFlag(0xC7, 7, value); }
        }
        public int Mouth_Lower_Lip_Shape
        {
            get { return Signed(0xC8, 0, 4); }
            set { SetSigned(0xC8, 0, 4, value); }
        }
        public int Jaw_Lenght
        {
            get { return Signed(0xC8, 4, 4); }
            set { SetSigned(0xC8, 4, 4, value); }
        }
        // 0xC9, bit 0 (no Player144 field: placed in bits the others leave free)
        public bool FriendshipBraceletLeft
        {
            get { return Flag(0xC9, 0); }
            set { SetFlag(0xC9, 0, value); }
        }
        public int Jaw_Width
        {
            // Bits 1-4 of 0xC9, between the bracelet flag at bit 0 and its colour at bits 5-7.
            get { return Signed(0xC9, 1, 4); }
            set { SetSigned(0xC9, 1, 4, value); }
        }
        // 0xC9, bits 5-7 (no Player144 field: placed in bits the others leave free)
        public int FriendshipBraceletLeftColour
        {
            get { return Bits(0xC9, 5, 3); }
            set { SetBits(0xC9, 5, 3, value); }
        }
        public int Jaw_Depth
        {
            get { return Signed(0xCA, 0, 4); }
            set { SetSigned(0xCA, 0, 4, value); }
        }
        // 0xCA, bits 4-7 (Player144's SkinType)
        public int SkinTexture
        {
            // Plus 1: a stored 0 reads texture 1, so values run from 1 to 16.
            get { return Bits(0xCA, 4, 4) + 1; }
            set { SetBits(0xCA, 4, 4, value - 1); }
        }
        public int Eyes
        {
            get { return Bits(0xCB, 0, 4) + 1; }
            set { SetBits(0xCB, 0, 4, value - 1); }
        }
        public bool Tape
        {
            // Bit 1 of 0xCC; Wrinkles uses bits 3-5 and Ears_Size_Width bits 6-9, which run into
            // bits 0-1 of 0xCD below Boot's bits 2-7.
            get { return Flag(0xCC, 1); }
            set { SetFlag(0xCC, 1, value); }
        }
        public int Wrinkles
        {
            get { return Bits(0xCC, 3, 3) + 1; }
            set { SetBits(0xCC, 3, 3, value - 1); }
        }
        public int Ears_Size_Width
        {
            get { return Signed(0xCC, 6, 4); }
            set { SetSigned(0xCC, 6, 4, value); }
        }
        public int Boot
        {
            // Six bits, 0 to 63, no offset.
            get { return Bits(0xCD, 2, 6); }
            set { SetBits(0xCD, 2, 6, value); }
        }
        public int Mouth_Type
        {
            // Bits 1-3 of 0xCE plus 1: mouth types 1 to 8.
            get { return Bits(0xCE, 1, 3) + 1; }
            set { SetBits(0xCE, 1, 3, value - 1); }
        }
        public int Neck_Size
        {
            get { return Signed(0xCE, 4, 4); }
            set { SetSigned(0xCE, 4, 4, value); }
        }
        /// <summary>
        /// From 0xCF to 0xD4 the body and head sliders come two to a byte, low nibble then high
        /// nibble, each -8 to 7.
        /// </summary>
        public int Neck_Lenght
        {
            get { return Signed(0xCF, 0, 4); }
            set { SetSigned(0xCF, 0, 4, value); }
        }
        public int Chest_Measurement
        {
            get { return Signed(0xCF, 4, 4); }
            set { SetSigned(0xCF, 4, 4, value); }
        }
        public int Arm_Size
        {
            get { return Signed(0xD0, 0, 4); }
            set { SetSigned(0xD0, 0, 4, value); }
        }
        public int Waist_Size
        {
            get { return Signed(0xD0, 4, 4); }
            set { SetSigned(0xD0, 4, 4, value); }
        }
        public int Thigh_Size
        {
            get { return Signed(0xD1, 0, 4); }
            set { SetSigned(0xD1, 0, 4, value); }
        }
        public int Calf_Size
        {
            get { return Signed(0xD1, 4, 4); }
            set { SetSigned(0xD1, 4, 4, value); }
        }
        public int Leg_Lenght
        {
            get { return Signed(0xD2, 0, 4); }
            set { SetSigned(0xD2, 0, 4, value); }
        }
        public int Shoulder_Height
        {
            get { return Signed(0xD2, 4, 4); }
            set { SetSigned(0xD2, 4, 4, value); }
        }
        public int Shoulder_Width
        {
            get { return Signed(0xD3, 0, 4); }
            set { SetSigned(0xD3, 0, 4, value); }
        }
        public int Head_Lenght
        {
            get { return Signed(0xD3, 4, 4); }
            set { SetSigned(0xD3, 4, 4, value); }
        }
        public int Head_Depth
        {
            get { return Signed(0xD4, 0, 4); }
            set { SetSigned(0xD4, 0, 4, value); }
        }
        public int Ears_Size_Lenght
        {
            get { return Signed(0xD4, 4, 4); }
            set { SetSigned(0xD4, 4, 4, value); }
        }
        // 0xD5, bits 0-3 (Player144's Eye_Corner)
        public int Eye_Corner_Height
        {
            get { return Signed(0xD5, 0, 4); }
            set { SetSigned(0xD5, 0, 4, value); }
        }
        public int UniformSocks
        {
            // One bit, 0 or 1, at bit 4 of 0xD5; bit 5 is unused and Ears_Shape_Horizontal begins
            // at bit 6.
            get { return Bits(0xD5, 4, 1); }
            set { SetBits(0xD5, 4, 1, value); }
        }
        // 0xD5, bits 6-9 (Player144's Ear_Shape)
        public int Ears_Shape_Horizontal
        {
            // Bits 6-9: the top two of 0xD5 and the bottom two of 0xD6, below Face_Size's bits
            // 2-5.
            get { return Signed(0xD5, 6, 4); }
            set { SetSigned(0xD5, 6, 4, value); }
        }
        public int Face_Size
        {
            get { return Signed(0xD6, 2, 4); }
            set { SetSigned(0xD6, 2, 4, value); }
        }
        // 0xD6, bits 6-9 (Player144's Eyes_Pupil_Position_Vert)
        public int Eyes_Pupil_Height
        {
            // Ends at bit 1 of 0xD7; no property here touches the rest of 0xD7.
            get { return Signed(0xD6, 6, 4); }
            set { SetSigned(0xD6, 6, 4, value); }
        }
        // 0xD8, bits 0-3 (Player144's Eyebrow_Type at 0xDD is past the 220 bytes)
        public int Brows
        {
            // The low nibble of 0xD8 plus 1, 1 to 16; Bottom_Eyelid takes the high nibble with the
            // same offset.
            get { return Bits(0xD8, 0, 4) + 1; }
            set { SetBits(0xD8, 0, 4, value - 1); }
        }
        // 0xD8, bits 4-7 (Player144's 0xDE is past the 220 bytes)
        public int Bottom_Eyelid
        {
            get { return Bits(0xD8, 4, 4) + 1; }
            set { SetBits(0xD8, 4, 4, value - 1); }
        }
        public bool HasLinkedFace
        {
            // Bit 6 of 0xDA, between the two face bits FaceMode uses; FaceMode's setter does not
            // change it.
            get { return Flag(0xDA, 6); }
            set { SetFlag(0xDA, 6, value); }
        }
        // 0xDB, bits 0-3 (Player144's 0xBD bits 2-5 cross Accessory_Hair_Color2_G)
        public int Nose_Angle
        {
            // 0xDB is the last byte of the 220; both its nibbles are signed sliders read as single
            // bytes, so no read goes past the record.
            get { return Signed(0xDB, 0, 4); }
            set { SetSigned(0xDB, 0, 4, value); }
        }
        // 0xDB, bits 4-7 (no Player144 field: placed in bits the others leave free)
        public int Ears_Shape_Vertical
        {
            // -8 to 7 like the other sliders; writing it keeps Nose_Angle's low nibble.
            get { return Signed(0xDB, 4, 4); }
            set { SetSigned(0xDB, 4, 4, value); }
        }
    }
}
