// Stand-in for PesEmblem (PesEmblem.Grafika.Emblem): turns an emblem record of the option file (Bytes)
// into a Bitmap. The records are 0xC000 bytes in a game texture format that can't be derived from the
// program, so only records that hold an image System.Drawing reads (PNG, BMP, ...) are decoded; any
// other record gives a blank (transparent) 128 x 128 bitmap.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace PesEmblem.Grafika
{
    public class Emblem
    {
        private const int BlankSize = 128;
        private byte[] bytes;
        private Bitmap bitmap;

        public byte[] Bytes
        {
            get { return bytes; }
            set { bytes = value; bitmap = null; }
        }

        public Bitmap Bitmap
        {
            get
            {
                if (bitmap == null) bitmap = Decode(bytes);
                return bitmap;
            }
        }

        private static Bitmap Decode(byte[] data)
        {
            if (data != null && data.Length > 0)
            {
                try
                {
                    using (var ms = new MemoryStream(data))
                    using (var img = Image.FromStream(ms))
                        return new Bitmap(img);
                }
                catch (ArgumentException) { }
            }
            return new Bitmap(BlankSize, BlankSize, PixelFormat.Format32bppArgb);
        }
    }
}
