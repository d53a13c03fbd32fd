// Stand-in for FreeImage.NET (namespace FreeImageAPI): FreeImageBitmap, the FreeImage calls and FIBITMAP
// the program uses, handing the work to System.Drawing. BMP is read and written here so that 32-bit
// alpha and 8-bit palettes come through as FreeImage gives them; DDS, which System.Drawing can't read,
// throws NotSupportedException.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;

namespace FreeImageAPI
{
    public enum FREE_IMAGE_FORMAT { FIF_UNKNOWN, FIF_BMP, FIF_PNG, FIF_DDS }
    public enum FREE_IMAGE_LOAD_FLAGS { DEFAULT }
    public enum FREE_IMAGE_SAVE_FLAGS { DEFAULT, PNG_Z_DEFAULT_COMPRESSION }

    /// <summary>Handle to a loaded image; the default value is the null handle.</summary>
    public struct FIBITMAP
    {
        internal Bitmap Bitmap;
        internal FIBITMAP(Bitmap bitmap) { Bitmap = bitmap; }
        public bool IsNull { get { return Bitmap == null; } }
    }

    /// <summary>Palette of an indexed image: ToByteArray gives 4 bytes per entry, blue, green, red, 0.</summary>
    public class Palette
    {
        private readonly Color[] entries;
        internal Palette(Color[] entries) { this.entries = entries; }
        public int Length { get { return entries.Length; } }
        public byte[] ToByteArray()
        {
            var bytes = new byte[entries.Length * 4];
            for (int i = 0; i < entries.Length; i++)
            {
                bytes[i * 4] = entries[i].B;
                bytes[i * 4 + 1] = entries[i].G;
                bytes[i * 4 + 2] = entries[i].R;
            }
            return bytes;
        }
    }

    public static class FreeImage
    {
        /// <summary>Reads an image of the given format from the stream's position; the null handle if it can't.</summary>
        public static FIBITMAP LoadFromStream(Stream stream, FREE_IMAGE_LOAD_FLAGS flags, FREE_IMAGE_FORMAT format)
        {
            if (format == FREE_IMAGE_FORMAT.FIF_DDS) throw new NotSupportedException("DDS images are not supported.");
            byte[] data = Codec.ReadAll(stream);
            if (format != FREE_IMAGE_FORMAT.FIF_UNKNOWN && Codec.Detect(data) != format) return new FIBITMAP();
            try { return new FIBITMAP(Codec.Load(data)); }
            catch (ArgumentException) { return new FIBITMAP(); }
        }

        public static void Unload(FIBITMAP dib)
        {
            if (!dib.IsNull) dib.Bitmap.Dispose();
        }

        public static bool FlipVertical(FIBITMAP dib)
        {
            if (dib.IsNull) return false;
            Codec.FlipVertical(dib.Bitmap);
            return true;
        }

        public static FIBITMAP ConvertTo32Bits(FIBITMAP dib)
        {
            if (dib.IsNull) return new FIBITMAP();
            return new FIBITMAP(Codec.To32Bits(dib.Bitmap));
        }

        public static bool SaveToStream(FIBITMAP dib, Stream stream, FREE_IMAGE_FORMAT format, FREE_IMAGE_SAVE_FLAGS flags)
        {
            if (dib.IsNull) return false;
            Codec.Save(dib.Bitmap, stream, format);
            return true;
        }

        public static bool Save(FREE_IMAGE_FORMAT format, FIBITMAP dib, string filename, FREE_IMAGE_SAVE_FLAGS flags)
        {
            if (dib.IsNull) return false;
            using (var file = new FileStream(filename, FileMode.Create, FileAccess.Write))
                Codec.Save(dib.Bitmap, file, format);
            return true;
        }
    }

    public class FreeImageBitmap : IDisposable
    {
        private readonly Bitmap bitmap;
        private readonly FREE_IMAGE_FORMAT format;

        private FreeImageBitmap(byte[] data)
        {
            format = Codec.Detect(data);
            if (format == FREE_IMAGE_FORMAT.FIF_DDS) throw new NotSupportedException("DDS images are not supported.");
            bitmap = Codec.Load(data);
        }

        public static FreeImageBitmap FromFile(string filename) { return new FreeImageBitmap(File.ReadAllBytes(filename)); }
        public static FreeImageBitmap FromStream(Stream stream) { return new FreeImageBitmap(Codec.ReadAll(stream)); }

        public int Width { get { return bitmap.Width; } }
        public int Height { get { return bitmap.Height; } }
        /// <summary>Bits per pixel.</summary>
        public int ColorDepth { get { return Image.GetPixelFormatSize(bitmap.PixelFormat); } }
        /// <summary>Format of the file or stream the image came from.</summary>
        public FREE_IMAGE_FORMAT ImageFormat { get { return format; } }

        /// <summary>2^ColorDepth entries for an indexed image, none otherwise.</summary>
        public Palette Palette { get { return new Palette(Codec.PaletteOf(bitmap)); } }

        /// <summary>Alpha of each palette entry.</summary>
        public byte[] TransparencyTable
        {
            get
            {
                Color[] entries = Codec.PaletteOf(bitmap);
                var table = new byte[entries.Length];
                for (int i = 0; i < entries.Length; i++) table[i] = entries[i].A;
                return table;
            }
        }

        public void RotateFlip(RotateFlipType type)
        {
            if (type == RotateFlipType.RotateNoneFlipY) Codec.FlipVertical(bitmap);
            else bitmap.RotateFlip(type);
        }

        public void Save(Stream stream, FREE_IMAGE_FORMAT format, FREE_IMAGE_SAVE_FLAGS flags) { Codec.Save(bitmap, stream, format); }

        public void Dispose() { bitmap.Dispose(); }
    }

    internal static class Codec
    {
        internal static byte[] ReadAll(Stream stream)
        {
            using (var ms = new MemoryStream())
            {
                stream.CopyTo(ms);
                return ms.ToArray();
            }
        }

        internal static FREE_IMAGE_FORMAT Detect(byte[] d)
        {
            if (d.Length >= 8 && d[0] == 0x89 && d[1] == 'P' && d[2] == 'N' && d[3] == 'G') return FREE_IMAGE_FORMAT.FIF_PNG;
            if (d.Length >= 2 && d[0] == 'B' && d[1] == 'M') return FREE_IMAGE_FORMAT.FIF_BMP;
            if (d.Length >= 4 && d[0] == 'D' && d[1] == 'D' && d[2] == 'S' && d[3] == ' ') return FREE_IMAGE_FORMAT.FIF_DDS;
            return FREE_IMAGE_FORMAT.FIF_UNKNOWN;
        }

        /// <summary>Decodes the bytes into a Bitmap that needs no stream kept open.</summary>
        internal static Bitmap Load(byte[] data)
        {
            if (Detect(data) == FREE_IMAGE_FORMAT.FIF_BMP && data.Length >= 54 && BitConverter.ToUInt16(data, 28) == 32 && BitConverter.ToInt32(data, 30) == 0)
                return LoadBmp32(data);
            using (var ms = new MemoryStream(data))
            using (var img = new Bitmap(ms))
                return CopyOf(img);
        }

        /// <summary>32-bit BMP with its fourth byte kept as alpha.</summary>
        private static Bitmap LoadBmp32(byte[] data)
        {
            int offset = BitConverter.ToInt32(data, 10);
            int width = BitConverter.ToInt32(data, 18);
            int height = BitConverter.ToInt32(data, 22);
            bool bottomUp = height > 0;
            height = Math.Abs(height);
            if (width <= 0 || height == 0 || offset + (long)width * height * 4 > data.Length) throw new ArgumentException("Bad BMP data.");
            var bmp = new Bitmap(width, height, PixelFormat.Format32bppArgb);
            BitmapData bd = bmp.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb);
            try
            {
                for (int y = 0; y < height; y++)
                {
                    int src = offset + (bottomUp ? height - 1 - y : y) * width * 4;
                    Marshal.Copy(data, src, new IntPtr(bd.Scan0.ToInt64() + (long)y * bd.Stride), width * 4);
                }
            }
            finally { bmp.UnlockBits(bd); }
            return bmp;
        }

        /// <summary>Copy with the same pixel format and palette.</summary>
        private static Bitmap CopyOf(Bitmap img)
        {
            PixelFormat pf = img.PixelFormat;
            if ((pf & PixelFormat.Indexed) == 0 && pf != PixelFormat.Format24bppRgb && pf != PixelFormat.Format32bppRgb)
                pf = PixelFormat.Format32bppArgb;
            var copy = new Bitmap(img.Width, img.Height, pf);
            if ((pf & PixelFormat.Indexed) != 0) copy.Palette = img.Palette;
            var rect = new Rectangle(0, 0, img.Width, img.Height);
            BitmapData src = img.LockBits(rect, ImageLockMode.ReadOnly, pf);
            BitmapData dst = copy.LockBits(rect, ImageLockMode.WriteOnly, pf);
            try
            {
                int rowBytes = (img.Width * Image.GetPixelFormatSize(pf) + 7) / 8;
                var row = new byte[rowBytes];
                for (int y = 0; y < img.Height; y++)
                {
                    Marshal.Copy(new IntPtr(src.Scan0.ToInt64() + (long)y * src.Stride), row, 0, rowBytes);
                    Marshal.Copy(row, 0, new IntPtr(dst.Scan0.ToInt64() + (long)y * dst.Stride), rowBytes);
                }
            }
            finally
            {
                img.UnlockBits(src);
                copy.UnlockBits(dst);
            }
            return copy;
        }

        internal static Color[] PaletteOf(Bitmap bmp)
        {
            if ((bmp.PixelFormat & PixelFormat.Indexed) == 0) return new Color[0];
            int count = 1 << Image.GetPixelFormatSize(bmp.PixelFormat);
            Color[] have = bmp.Palette.Entries;
            var entries = new Color[count];
            for (int i = 0; i < count; i++) entries[i] = i < have.Length ? have[i] : Color.FromArgb(255, 0, 0, 0);
            return entries;
        }

        internal static void FlipVertical(Bitmap bmp)
        {
            var rect = new Rectangle(0, 0, bmp.Width, bmp.Height);
            BitmapData bd = bmp.LockBits(rect, ImageLockMode.ReadWrite, bmp.PixelFormat);
            try
            {
                int rowBytes = (bmp.Width * Image.GetPixelFormatSize(bmp.PixelFormat) + 7) / 8;
                var a = new byte[rowBytes];
                var b = new byte[rowBytes];
                for (int top = 0, bottom = bmp.Height - 1; top < bottom; top++, bottom--)
                {
                    var pt = new IntPtr(bd.Scan0.ToInt64() + (long)top * bd.Stride);
                    var pb = new IntPtr(bd.Scan0.ToInt64() + (long)bottom * bd.Stride);
                    Marshal.Copy(pt, a, 0, rowBytes);
                    Marshal.Copy(pb, b, 0, rowBytes);
                    Marshal.Copy(b, 0, pt, rowBytes);
                    Marshal.Copy(a, 0, pb, rowBytes);
                }
            }
            finally { bmp.UnlockBits(bd); }
        }

        internal static Bitmap To32Bits(Bitmap bmp)
        {
            var copy = new Bitmap(bmp.Width, bmp.Height, PixelFormat.Format32bppArgb);
            using (Graphics g = Graphics.FromImage(copy))
            {
                g.Clear(Color.Transparent);
                g.DrawImage(bmp, new Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, bmp.Width, bmp.Height, GraphicsUnit.Pixel);
            }
            return copy;
        }

        internal static void Save(Bitmap bmp, Stream stream, FREE_IMAGE_FORMAT format)
        {
            switch (format)
            {
                case FREE_IMAGE_FORMAT.FIF_PNG: bmp.Save(stream, ImageFormat.Png); break;
                case FREE_IMAGE_FORMAT.FIF_BMP: SaveBmp(bmp, stream); break;
                default: throw new NotSupportedException("Saving as " + format + " is not supported.");
            }
        }

        /// <summary>Bottom-up BMP: 8 bits with its palette for indexed images, 32 bits with alpha otherwise.</summary>
        private static void SaveBmp(Bitmap bmp, Stream stream)
        {
            bool indexed = bmp.PixelFormat == PixelFormat.Format8bppIndexed;
            PixelFormat pf = indexed ? PixelFormat.Format8bppIndexed : PixelFormat.Format32bppArgb;
            Bitmap source = indexed || bmp.PixelFormat == PixelFormat.Format32bppArgb ? bmp : To32Bits(bmp);
            int bpp = indexed ? 8 : 32;
            int rowBytes = (bmp.Width * bpp / 8 + 3) & ~3;
            Color[] palette = indexed ? PaletteOf(bmp) : new Color[0];
            int offset = 14 + 40 + palette.Length * 4;
            int imageSize = rowBytes * bmp.Height;
            var w = new BinaryWriter(stream);
            w.Write((byte)'B'); w.Write((byte)'M');
            w.Write(offset + imageSize); w.Write(0); w.Write(offset);
            w.Write(40); w.Write(bmp.Width); w.Write(bmp.Height); w.Write((short)1); w.Write((short)bpp);
            w.Write(0); w.Write(imageSize); w.Write(2835); w.Write(2835); w.Write(palette.Length); w.Write(0);
            foreach (Color c in palette) { w.Write(c.B); w.Write(c.G); w.Write(c.R); w.Write((byte)0); }
            BitmapData bd = source.LockBits(new Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadOnly, pf);
            try
            {
                var row = new byte[rowBytes];
                int dataBytes = bmp.Width * bpp / 8;
                for (int y = bmp.Height - 1; y >= 0; y--)
                {
                    Marshal.Copy(new IntPtr(bd.Scan0.ToInt64() + (long)y * bd.Stride), row, 0, dataBytes);
                    w.Write(row);
                }
            }
            finally { source.UnlockBits(bd); }
            w.Flush();
            if (!ReferenceEquals(source, bmp)) source.Dispose();
        }
    }
}
