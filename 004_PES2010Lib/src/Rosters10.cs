/*
 * Gives named access to 32 four-byte unsigned player slots held in one byte array, RosterData.
 * Property PlN reads or writes the bytes at offset (N - 1) * 4, so Pl10 sits at bytes 36 to 39 and
 * Pl32 at bytes 124 to 127. Getters and setters both go through BitConverter, so a value reads
 * back exactly as it was written, in the machine's byte order. Setters write straight into
 * whatever array the field currently references, so any other holder of that same array sees each
 * change at once. An array of at least 128 bytes must be assigned before every property can be
 * used.
 */
using System;

namespace PES2010Lib
{
    /// <summary>
    /// There is no constructor and no length check here; a RosterData that is too short surfaces
    /// only as an exception from BitConverter or Buffer.BlockCopy when a slot is touched.
    /// </summary>
    public class Rosters10
    {
        //Roster of one team - 128 bytes (0x80), 32 player IDs of 4 bytes: Pl1 at 0, Pl2 at 4 ... Pl32 at 124
        //It follows the 4-byte team ID of each 164-byte rosters/numbers record (Parametres_2010).
        public byte[] RosterData = new byte[] { };

        /// <summary>
        /// First slot, at offset 0; a 4-byte array is the least that lets Pl1 alone work.
        /// </summary>
        public uint Pl1
        {
            // With the initial empty array this read throws rather than returning 0.
            get { return BitConverter.ToUInt32(RosterData, 0); }
            // GetBytes yields exactly 4 bytes for a uint, so each setter changes only its own slot
            // and never its neighbours; on a little-endian machine, Pl1 = 0x01020304 stores 04 03
            // 02 01 at bytes 0 to 3.
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 0, 4); }
        }
        public uint Pl2
        {
            get { return BitConverter.ToUInt32(RosterData, 4); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 4, 4); }
        }
        public uint Pl3
        {
            get { return BitConverter.ToUInt32(RosterData, 8); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 8, 4); }
        }
        public uint Pl4
        {
            get { return BitConverter.ToUInt32(RosterData, 12); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 12, 4); }
        }
        public uint Pl5
        {
            get { return BitConverter.ToUInt32(RosterData, 16); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 16, 4); }
        }
        public uint Pl6
        {
            get { return BitConverter.ToUInt32(RosterData, 20); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 20, 4); }
        }
        public uint Pl7
        {
            get { return BitConverter.ToUInt32(RosterData, 24); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 24, 4); }
        }
        public uint Pl8
        {
            get { return BitConverter.ToUInt32(RosterData, 28); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 28, 4); }
        }
        public uint Pl9
        {
            get { return BitConverter.ToUInt32(RosterData, 32); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 32, 4); }
        }
        public uint Pl10
        {
            get { return BitConverter.ToUInt32(RosterData, 36); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 36, 4); }
        }
        public uint Pl11
        {
            get { return BitConverter.ToUInt32(RosterData, 40); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 40, 4); }
        }
        /// <summary>
        /// Offsets step by 4 per slot, so Pl12 sits at (12 - 1) * 4 = 44; if a slot's offset
        /// changes, its getter and setter must change together or reads and writes would use
        /// different bytes.
        /// </summary>
        public uint Pl12
        {
            get { return BitConverter.ToUInt32(RosterData, 44); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 44, 4); }
        }
        public uint Pl13
        {
            get { return BitConverter.ToUInt32(RosterData, 48); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 48, 4); }
        }
        public uint Pl14
        {
            get { return BitConverter.ToUInt32(RosterData, 52); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 52, 4); }
        }
        public uint Pl15
        {
            get { return BitConverter.ToUInt32(RosterData, 56); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 56, 4); }
        }
        public uint Pl16
        {
            get { return BitConverter.ToUInt32(RosterData, 60); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 60, 4); }
        }
        public uint Pl17
        {
            get { return BitConverter.ToUInt32(RosterData, 64); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 64, 4); }
        }
        public uint Pl18
        {
            get { return BitConverter.ToUInt32(RosterData, 68); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 68, 4); }
        }
        public uint Pl19
        {
            get { return BitConverter.ToUInt32(RosterData, 72); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 72, 4); }
        }
        public uint Pl20
        {
            get { return BitConverter.ToUInt32(RosterData, 76); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 76, 4); }
        }
        public uint Pl21
        {
            get { return BitConverter.ToUInt32(RosterData, 80); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 80, 4); }
        }
        public uint Pl22
        {
            get { return BitConverter.ToUInt32(RosterData, 84); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 84, 4); }
        }
        public uint Pl23
        {
            get { return BitConverter.ToUInt32(RosterData, 88); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 88, 4); }
        }
        public uint Pl24
        {
            get { return BitConverter.ToUInt32(RosterData, 92); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 92, 4); }
        }
        /// <summary>
        /// Pl25 at offset 96 needs an array of at least 100 bytes.
        /// </summary>
        public uint Pl25
        {
            get { return BitConverter.ToUInt32(RosterData, 96); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 96, 4); }
        }
        public uint Pl26
        {
            get { return BitConverter.ToUInt32(RosterData, 100); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 100, 4); }
        }
        public uint Pl27
        {
            get { return BitConverter.ToUInt32(RosterData, 104); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 104, 4); }
        }
        public uint Pl28
        {
            get { return BitConverter.ToUInt32(RosterData, 108); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 108, 4); }
        }
        public uint Pl29
        {
            get { return BitConverter.ToUInt32(RosterData, 112); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 112, 4); }
        }
        public uint Pl30
        {
            get { return BitConverter.ToUInt32(RosterData, 116); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 116, 4); }
        }
        public uint Pl31
        {
            get { return BitConverter.ToUInt32(RosterData, 120); }
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 120, 4); }
        }
        /// <summary>
        /// Last slot, at offset 124, ending exactly at byte 127, the end of the 128-byte roster.
        /// </summary>
        public uint Pl32
        {
            // If RosterData is shorter than 128 bytes this read throws, even when the earlier
            // slots still fit.
            get { return BitConverter.ToUInt32(RosterData, 124); }
            // Any uint is stored as given, 0 included; the class gives no value a special meaning.
            set { Buffer.BlockCopy(BitConverter.GetBytes(value), 0, RosterData, 124, 4); }
        }
    }
}
