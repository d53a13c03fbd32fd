// Stands in for the checksum library (namespace checksum) whose make_crc rebuilt the checksum of a
// PES 2010/2011 option file after Editeur saved it. Which bytes it sums and where it writes the
// result is not in the sources, so this plain stand-in leaves the file as written.
namespace checksum
{
    public static class Checksum
    {
        public static void make_crc(string path)
        {
        }
    }
}
