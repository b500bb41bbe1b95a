// Stand-in for the third-party imaging SDK (namespaces Atalasoft.*), which no registry serves.
// AtalaImage keeps its pixels in one unmanaged buffer (ImageData, RowStride, ColorDepth) that a
// camera grab may fill in place; bitmaps go in and out through System.Drawing, and so do the codecs.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using GdiPixelFormat = System.Drawing.Imaging.PixelFormat;

namespace Atalasoft.Imaging
{
    public enum PixelFormat
    {
        Pixel24bppBgr
    }

    public class ImageEventArgs : EventArgs
    {
        public ImageEventArgs(AtalaImage image) { Image = image; }
        public AtalaImage Image { get; }
    }

    public class ProgressEventArgs : EventArgs
    {
        public ProgressEventArgs(int percent) { Percent = percent; }
        public int Percent { get; }
    }

    public delegate void ProgressEventHandler(object sender, ProgressEventArgs e);

    public class AtalaImage : IDisposable
    {
        private IntPtr mData;
        private GdiPixelFormat mFormat;
        private Color[] mPalette;

        public AtalaImage(int width, int height, PixelFormat pixelFormat) : this(width, height, pixelFormat, Color.Black) { }

        public AtalaImage(int width, int height, PixelFormat pixelFormat, Color fill)
        {
            Allocate(width, height, GdiPixelFormat.Format24bppRgb, null);
            using (Bitmap b = new Bitmap(width, height, GdiPixelFormat.Format24bppRgb))
            {
                // A 24-bit image has no alpha: the fill colour is laid over black.
                using (Graphics g = Graphics.FromImage(b)) g.Clear(Color.FromArgb(fill.R * fill.A / 255, fill.G * fill.A / 255, fill.B * fill.A / 255));
                CopyFrom(b);
            }
        }

        public AtalaImage(string fileName)
        {
            // Read through a managed stream, so the path is resolved like any other file path.
            using (MemoryStream stream = new MemoryStream(File.ReadAllBytes(fileName)))
            using (Bitmap b = new Bitmap(stream)) Load(b);
        }

        private AtalaImage() { }

        public static AtalaImage FromBitmap(Bitmap bitmap)
        {
            AtalaImage image = new AtalaImage();
            image.Load(bitmap);
            return image;
        }

        public int Width { get; private set; }
        public int Height { get; private set; }
        public Size Size => new Size(Width, Height);
        public IntPtr ImageData => mData;
        public int RowStride { get; private set; }
        public int ColorDepth => Image.GetPixelFormatSize(mFormat);
        internal Color[] Palette => mPalette;

        /// <summary>A new bitmap holding a copy of the pixels.</summary>
        public Bitmap GetBitmap()
        {
            Bitmap b = new Bitmap(Width, Height, mFormat);
            if (mPalette != null)
            {
                ColorPalette p = b.Palette;
                for (int i = 0; i < mPalette.Length && i < p.Entries.Length; i++) p.Entries[i] = mPalette[i];
                b.Palette = p;
            }
            BitmapData d = b.LockBits(new Rectangle(0, 0, Width, Height), ImageLockMode.WriteOnly, mFormat);
            try { CopyRows(mData, RowStride, d.Scan0, d.Stride); }
            finally { b.UnlockBits(d); }
            return b;
        }

        public AtalaImage Clone()
        {
            AtalaImage c = new AtalaImage();
            c.Allocate(Width, Height, mFormat, mPalette);
            CopyRows(mData, RowStride, c.mData, c.RowStride);
            return c;
        }

        public void Save(string fileName, Codec.ImageType imageType, ProgressEventHandler progress)
        {
            ImageFormat format = imageType == Codec.ImageType.Jpeg ? ImageFormat.Jpeg : ImageFormat.Bmp;
            using (Bitmap b = GetBitmap())
            using (FileStream stream = File.Create(fileName)) b.Save(stream, format);
            progress?.Invoke(this, new ProgressEventArgs(100));
        }

        /// <summary>Replaces the pixels with those of a bitmap of the same size (used by Burn).</summary>
        internal void CopyFrom(Bitmap bitmap)
        {
            BitmapData d = bitmap.LockBits(new Rectangle(0, 0, Width, Height), ImageLockMode.ReadOnly, mFormat);
            try { CopyRows(d.Scan0, d.Stride, mData, RowStride); }
            finally { bitmap.UnlockBits(d); }
        }

        internal byte[] GetBytes()
        {
            byte[] bytes = new byte[RowStride * Height];
            Marshal.Copy(mData, bytes, 0, bytes.Length);
            return bytes;
        }

        internal void SetBytes(byte[] bytes) { Marshal.Copy(bytes, 0, mData, bytes.Length); }

        /// <summary>The bytes of one pixel of the given colour in this image's format (for indexed
        /// images, the index of the nearest palette entry).</summary>
        internal byte[] PixelBytes(Color color)
        {
            if (mPalette == null)
                return ColorDepth == 24 ? new[] { color.B, color.G, color.R } : new[] { color.B, color.G, color.R, color.A };
            int best = 0, bestDistance = int.MaxValue;
            for (int i = 0; i < mPalette.Length; i++)
            {
                Color p = mPalette[i];
                int distance = (p.R - color.R) * (p.R - color.R) + (p.G - color.G) * (p.G - color.G) + (p.B - color.B) * (p.B - color.B);
                if (distance < bestDistance) { best = i; bestDistance = distance; }
            }
            return new[] { (byte)best };
        }

        /// <summary>A blank image of the same format and palette.</summary>
        internal static AtalaImage CreateLike(AtalaImage model, int width, int height)
        {
            AtalaImage image = new AtalaImage();
            image.Allocate(width, height, model.mFormat, model.mPalette);
            return image;
        }

        /// <summary>
        /// This stub turns every format other than 8-bit indexed, 24-bit RGB and 32-bit RGB into
        /// 32-bit ARGB, so a 1-bit image comes back at 32 bits per pixel, whereas the imaging SDK
        /// keeps bitonal images at one bit per pixel.
        /// </summary>
        private void Load(Bitmap bitmap)
        {
            GdiPixelFormat f = bitmap.PixelFormat;
            if (f != GdiPixelFormat.Format8bppIndexed && f != GdiPixelFormat.Format24bppRgb && f != GdiPixelFormat.Format32bppRgb)
                f = GdiPixelFormat.Format32bppArgb;
            Allocate(bitmap.Width, bitmap.Height, f, f == GdiPixelFormat.Format8bppIndexed ? bitmap.Palette.Entries : null);
            CopyFrom(bitmap);
        }

        private void Allocate(int width, int height, GdiPixelFormat format, Color[] palette)
        {
            Width = width;
            Height = height;
            mFormat = format;
            mPalette = palette == null ? null : (Color[])palette.Clone();
            RowStride = (width * Image.GetPixelFormatSize(format) + 31) / 32 * 4;
            long bytes = (long)RowStride * height;
            mData = Marshal.AllocHGlobal(new IntPtr(Math.Max(bytes, 1)));
            if (bytes > 0) GC.AddMemoryPressure(bytes);
        }

        private unsafe void CopyRows(IntPtr source, int sourceStride, IntPtr target, int targetStride)
        {
            int rowBytes = Math.Min(RowStride, Math.Min(Math.Abs(sourceStride), Math.Abs(targetStride)));
            for (int y = 0; y < Height; y++)
                Buffer.MemoryCopy((byte*)source + (long)y * sourceStride, (byte*)target + (long)y * targetStride, rowBytes, rowBytes);
        }

        public void Dispose()
        {
            Free();
            GC.SuppressFinalize(this);
        }

        ~AtalaImage()
        {
            Free();
        }

        private void Free()
        {
            if (mData == IntPtr.Zero) return;
            Marshal.FreeHGlobal(mData);
            mData = IntPtr.Zero;
            long bytes = (long)RowStride * Height;
            if (bytes > 0) GC.RemoveMemoryPressure(bytes);
        }
    }
}

namespace Atalasoft.Imaging.Codec
{
    public enum ImageType
    {
        Bmp,
        Jpeg
    }
}
