// Stand-in for zlib.NET (namespace zlib): ZOutputStream and zlibConst. Given a level, the stream deflates
// what is written to it into zlib data (header and Adler-32 checksum); without one it inflates zlib data.
// The work is handed to DotNetZip's Ionic.Zlib.ZlibStream.
using System;
using System.IO;
using Ionic.Zlib;

namespace zlib
{
    public static class zlibConst
    {
        public const int Z_DEFAULT_COMPRESSION = -1;
        public const int Z_BEST_COMPRESSION = 9;
    }

    public class ZOutputStream : Stream
    {
        private readonly Stream output;
        private ZlibStream zlib;

        /// <summary>Inflates what is written into output.</summary>
        public ZOutputStream(Stream output)
        {
            this.output = output;
            zlib = new ZlibStream(output, CompressionMode.Decompress, true);
        }

        /// <summary>Deflates what is written into output at the given level (-1 default, 0 to 9).</summary>
        public ZOutputStream(Stream output, int level)
        {
            if (level < zlibConst.Z_DEFAULT_COMPRESSION || level > zlibConst.Z_BEST_COMPRESSION) throw new ArgumentOutOfRangeException("level");
            this.output = output;
            zlib = new ZlibStream(output, CompressionMode.Compress, level == zlibConst.Z_DEFAULT_COMPRESSION ? CompressionLevel.Default : (CompressionLevel)level, true);
        }

        public override void Write(byte[] buffer, int offset, int count)
        {
            if (zlib == null) throw new ObjectDisposedException("ZOutputStream");
            zlib.Write(buffer, offset, count);
        }

        /// <summary>Writes out the rest of the data and the trailer; output stays open.</summary>
        public void finish()
        {
            if (zlib == null) return;
            zlib.Close();
            zlib = null;
            output.Flush();
        }

        public override void Flush() { output.Flush(); }

        /// <summary>Finishes and closes output.</summary>
        public override void Close()
        {
            finish();
            output.Close();
            base.Close();
        }

        public override bool CanRead { get { return false; } }
        public override bool CanSeek { get { return false; } }
        public override bool CanWrite { get { return zlib != null; } }
        public override long Length { get { throw new NotSupportedException(); } }
        public override long Position { get { throw new NotSupportedException(); } set { throw new NotSupportedException(); } }
        public override int Read(byte[] buffer, int offset, int count) { throw new NotSupportedException(); }
        public override long Seek(long offset, SeekOrigin origin) { throw new NotSupportedException(); }
        public override void SetLength(long value) { throw new NotSupportedException(); }
    }
}
