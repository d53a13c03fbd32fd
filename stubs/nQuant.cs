// Stand-in for nQuant (nQuant.WuQuantizer): reduces an image to at most 256 colours, alpha included, and
// returns it as an 8-bit indexed bitmap. Colour boxes are split Wu's way: the box with the largest
// variance is cut where the summed variance of the two halves is smallest, on the best of the four
// channels; each palette entry is the mean of its box.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;

namespace nQuant
{
    public class WuQuantizer
    {
        private const int MaxColors = 256;

        public Bitmap QuantizeImage(Bitmap image)
        {
            int width = image.Width, height = image.Height;
            int[] pixels = ReadArgb(image);

            // Histogram of distinct colours; every fully transparent pixel counts as one colour.
            var counts = new Dictionary<int, int>();
            // Each exact ARGB value is counted here, whereas nQuant's Wu quantizer first bins
            // every channel into a coarser histogram before splitting.
            for (int i = 0; i < pixels.Length; i++)
            {
                if ((pixels[i] >> 24) == 0) pixels[i] = 0;
                int n;
                counts.TryGetValue(pixels[i], out n);
                counts[pixels[i]] = n + 1;
            }
            var colors = new int[counts.Count];
            var weights = new int[counts.Count];
            int k = 0;
            foreach (var pair in counts) { colors[k] = pair.Key; weights[k] = pair.Value; k++; }

            List<Box> boxes = Split(colors, weights);

            var palette = new Color[boxes.Count];
            var indexOf = new Dictionary<int, byte>(colors.Length);
            for (int b = 0; b < boxes.Count; b++)
            {
                Box box = boxes[b];
                palette[b] = box.Mean();
                for (int i = box.Start; i < box.End; i++) indexOf[colors[i]] = (byte)b;
            }

            var result = new Bitmap(width, height, PixelFormat.Format8bppIndexed);
            ColorPalette pal = result.Palette;
            for (int i = 0; i < pal.Entries.Length; i++)
                pal.Entries[i] = i < palette.Length ? palette[i] : Color.FromArgb(0, 0, 0, 0);
            result.Palette = pal;

            BitmapData bd = result.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed);
            try
            {
                var row = new byte[width];
                for (int y = 0; y < height; y++)
                {
                    for (int x = 0; x < width; x++) row[x] = indexOf[pixels[y * width + x]];
                    Marshal.Copy(row, 0, new IntPtr(bd.Scan0.ToInt64() + (long)y * bd.Stride), width);
                }
            }
            finally { result.UnlockBits(bd); }
            return result;
        }

        private static int[] ReadArgb(Bitmap image)
        {
            int width = image.Width, height = image.Height;
            var pixels = new int[width * height];
            Bitmap argb = image;
            // Any pixel format is first redrawn onto a 32-bit ARGB copy here, whereas nQuant's
            // QuantizeImage throws a QuantizerException when the image is not 32-bit ARGB.
            if (image.PixelFormat != PixelFormat.Format32bppArgb)
            {
                argb = new Bitmap(width, height, PixelFormat.Format32bppArgb);
                using (Graphics g = Graphics.FromImage(argb))
                    g.DrawImage(image, new Rectangle(0, 0, width, height), 0, 0, width, height, GraphicsUnit.Pixel);
            }
            BitmapData bd = argb.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb);
            try
            {
                for (int y = 0; y < height; y++)
                    Marshal.Copy(new IntPtr(bd.Scan0.ToInt64() + (long)y * bd.Stride), pixels, y * width, width);
            }
            finally { argb.UnlockBits(bd); }
            if (!ReferenceEquals(argb, image)) argb.Dispose();
            return pixels;
        }

        private static int Channel(int color, int c) { return (color >> (24 - 8 * c)) & 0xFF; } // 0 A, 1 R, 2 G, 3 B

        /// <summary>Colours [Start, End) of the shared arrays, with their weighted moments.</summary>
        private sealed class Box
        {
            public int Start, End;
            public double Weight, Variance;
            public readonly double[] Sum = new double[4];
            private double sumSq;

            public Box(int[] colors, int[] weights, int start, int end)
            {
                Start = start; End = end;
                for (int i = start; i < end; i++)
                {
                    double w = weights[i];
                    Weight += w;
                    for (int c = 0; c < 4; c++)
                    {
                        double v = Channel(colors[i], c);
                        Sum[c] += w * v;
                        sumSq += w * v * v;
                    }
                }
                Variance = sumSq;
                for (int c = 0; c < 4; c++) Variance -= Sum[c] * Sum[c] / Weight;
            }

            public Color Mean()
            {
                Func<int, int> m = c => (int)Math.Round(Sum[c] / Weight);
                return Color.FromArgb(m(0), m(1), m(2), m(3));
            }
        }

        private static List<Box> Split(int[] colors, int[] weights)
        {
            var boxes = new List<Box> { new Box(colors, weights, 0, colors.Length) };
            while (boxes.Count < MaxColors)
            {
                Box worst = null;
                foreach (Box b in boxes)
                    if (b.End - b.Start > 1 && b.Variance > 0 && (worst == null || b.Variance > worst.Variance)) worst = b;
                if (worst == null) break;

                int bestChannel = -1, bestCut = -1;
                double bestScore = double.NegativeInfinity;
                int n = worst.End - worst.Start;
                var keys = new int[n];
                var order = new int[n];
                var sum = new double[4];
                for (int c = 0; c < 4; c++)
                {
                    for (int i = 0; i < n; i++) { keys[i] = Channel(colors[worst.Start + i], c); order[i] = worst.Start + i; }
                    Array.Sort(keys, order);
                    // Keeping the halves' summed squared means largest is keeping their summed variance smallest.
                    double w1 = 0;
                    Array.Clear(sum, 0, 4);
                    for (int i = 0; i < n - 1; i++)
                    {
                        int col = colors[order[i]];
                        double w = weights[order[i]];
                        w1 += w;
                        for (int d = 0; d < 4; d++) sum[d] += w * Channel(col, d);
                        if (keys[i] == keys[i + 1]) continue;
                        double w2 = worst.Weight - w1, score = 0;
                        for (int d = 0; d < 4; d++)
                        {
                            double s2 = worst.Sum[d] - sum[d];
                            score += sum[d] * sum[d] / w1 + s2 * s2 / w2;
                        }
                        if (score > bestScore) { bestScore = score; bestChannel = c; bestCut = i + 1; }
                    }
                }
                if (bestChannel < 0) { worst.Variance = 0; continue; }

                // Reorder the box's colours along the chosen channel, then cut.
                for (int i = 0; i < n; i++) { keys[i] = Channel(colors[worst.Start + i], bestChannel); order[i] = i; }
                var cs = new int[n];
                var ws = new int[n];
                Array.Copy(colors, worst.Start, cs, 0, n);
                Array.Copy(weights, worst.Start, ws, 0, n);
                Array.Sort(keys, order);
                for (int i = 0; i < n; i++) { colors[worst.Start + i] = cs[order[i]]; weights[worst.Start + i] = ws[order[i]]; }

                boxes.Remove(worst);
                boxes.Add(new Box(colors, weights, worst.Start, worst.Start + bestCut));
                boxes.Add(new Box(colors, weights, worst.Start + bestCut, worst.End));
            }
            return boxes;
        }
    }
}
