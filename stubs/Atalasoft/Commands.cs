// Stand-in for the third-party imaging SDK (namespaces Atalasoft.*), which no registry serves.
// Image commands: each returns a new image in the source's pixel format, mapping every target
// pixel back to its nearest source pixel, so values such as a mask level stay exact.
using System;
using System.Drawing;

namespace Atalasoft.Imaging.ImageProcessing
{
    public abstract class ImageCommand
    {
        public abstract AtalaImage ApplyToImage(AtalaImage image);

        /// <summary>Builds a width x height image of the source's format; source(x, y) gives the
        /// source pixel of each target pixel, and the background colour shows where it falls outside.</summary>
        internal delegate void SourcePixel(int x, int y, out int sourceX, out int sourceY);

        internal static AtalaImage Map(AtalaImage image, int width, int height, Color background, SourcePixel source)
        {
            AtalaImage result = AtalaImage.CreateLike(image, width, height);
            byte[] from = image.GetBytes();
            byte[] to = new byte[result.RowStride * height];
            byte[] back = result.PixelBytes(background);
            int size = back.Length;
            for (int y = 0; y < height; y++)
                for (int x = 0; x < width; x++)
                {
                    int target = y * result.RowStride + x * size;
                    source(x, y, out int sx, out int sy);
                    if (sx >= 0 && sy >= 0 && sx < image.Width && sy < image.Height)
                        Buffer.BlockCopy(from, sy * image.RowStride + sx * size, to, target, size);
                    else
                        Buffer.BlockCopy(back, 0, to, target, size);
                }
            result.SetBytes(to);
            return result;
        }
    }
}

namespace Atalasoft.Imaging.ImageProcessing.Transforms
{
    /// <summary>Rotates by any angle in degrees, positive clockwise on screen. The result is the
    /// bounding box of the turned image; uncovered corners take the background colour.</summary>
    public class RotateCommand : ImageCommand
    {
        public double Angle { get; set; }
        public Color BackgroundColor { get; set; } = Color.Black;

        public override AtalaImage ApplyToImage(AtalaImage image)
        {
            double radians = Angle * Math.PI / 180.0;
            double cos = Snap(Math.Cos(radians)), sin = Snap(Math.Sin(radians));
            int width = (int)Math.Ceiling(Math.Abs(image.Width * cos) + Math.Abs(image.Height * sin) - 1e-6);
            int height = (int)Math.Ceiling(Math.Abs(image.Width * sin) + Math.Abs(image.Height * cos) - 1e-6);
            double cx = image.Width / 2.0, cy = image.Height / 2.0, ncx = width / 2.0, ncy = height / 2.0;
            return Map(image, width, height, BackgroundColor, (int x, int y, out int sx, out int sy) =>
            {
                double dx = x + 0.5 - ncx, dy = y + 0.5 - ncy;
                sx = (int)Math.Floor(cos * dx + sin * dy + cx);
                sy = (int)Math.Floor(-sin * dx + cos * dy + cy);
            });
        }

        // Quarter turns map pixel centres exactly onto pixel centres.
        private static double Snap(double value) => Math.Abs(value) < 1e-9 ? 0 : Math.Abs(Math.Abs(value) - 1) < 1e-9 ? Math.Sign(value) : value;
    }

    public enum OffsetTransformMode
    {
        /// <summary>The content moves by Offset inside an image of the same size.</summary>
        OffsetOnly
    }

    public class OffsetTransform : ImageCommand
    {
        public Point Offset { get; set; }
        public OffsetTransformMode OffsetMode { get; set; }
        public Color BackColor { get; set; } = Color.Black;

        public override AtalaImage ApplyToImage(AtalaImage image)
        {
            Point offset = Offset;
            return Map(image, image.Width, image.Height, BackColor, (int x, int y, out int sx, out int sy) =>
            {
                sx = x - offset.X;
                sy = y - offset.Y;
            });
        }
    }
}
