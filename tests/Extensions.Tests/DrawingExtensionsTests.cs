/*
 * Tests the image byte conversions and the circle and triangle drawing helpers on a 40 by 40 white
 * bitmap, reading single pixels back to see what was painted. The drawing tests give each overload
 * its own 20-pixel quadrant, so one canvas checks outline and fill for both integer and float
 * coordinates.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Linq;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class DrawingExtensionsTests
    {
        /// <summary>
        /// The bitmap is cleared to white, so every pixel starts different from black.
        /// </summary>
        private static Bitmap Blank()
        {
            var bitmap = new Bitmap(40, 40);
            using (var graphics = Graphics.FromImage(bitmap))
                graphics.Clear(Color.White);
            return bitmap;
        }

        private static bool IsBlack(Bitmap bitmap, int x, int y)
        {
            // ARGB values are compared because Color equality also compares named-colour state,
            // and a pixel read back never equals the named Color.Black.
            return bitmap.GetPixel(x, y).ToArgb() == Color.Black.ToArgb();
        }

        [Fact]
        public void ToBytesAndToImageRoundTrip()
        {
            using (var bitmap = Blank())
            using (var png = bitmap.ToBytes(ImageFormat.Png).ToImage())
            {
                Assert.Equal(ImageFormat.Png, png.RawFormat);
                // The parameterless ToBytes is expected to keep the image's own format, so the
                // data starts with the PNG signature. Asking for Bmp gives the "BM" header.
                Assert.Equal(new byte[] { 0x89, (byte)'P', (byte)'N', (byte)'G' }, png.ToBytes().Take(4));
                Assert.Equal(new[] { (byte)'B', (byte)'M' }, png.ToBytes(ImageFormat.Bmp).Take(2));
                // The codec overload takes an encoder and its parameters, here JPEG at quality 50.
                // The decoded result reports JPEG and keeps the original size.
                var jpegCodec = ImageCodecInfo.GetImageEncoders().First(c => c.FormatID == ImageFormat.Jpeg.Guid);
                var parameters = new EncoderParameters(1);
                parameters.Param[0] = new EncoderParameter(Encoder.Quality, 50L);
                using (var jpeg = png.ToBytes(jpegCodec, parameters).ToImage())
                {
                    Assert.Equal(ImageFormat.Jpeg, jpeg.RawFormat);
                    Assert.Equal(bitmap.Size, jpeg.Size);
                }
            }
        }

        [Fact]
        public void CirclesAreDrawnAroundTheCentreAndFilled()
        {
            using (var bitmap = Blank())
            using (var graphics = Graphics.FromImage(bitmap))
            {
                // Radius 5 about (10,10) puts the outline at (15,10) and (10,5), while the centre
                // and (17,10) stay white. The filled circles are black at their centres but not 7
                // pixels out.
                graphics.DrawCircle(Pens.Black, new Point(10, 10), 5);
                graphics.DrawCircle(Pens.Black, new PointF(30f, 10f), 5f);
                graphics.FillCircle(Brushes.Black, new Point(10, 30), 5);
                graphics.FillCircle(Brushes.Black, new PointF(30f, 30f), 5f);
                Assert.True(IsBlack(bitmap, 15, 10) && IsBlack(bitmap, 10, 5));
                Assert.False(IsBlack(bitmap, 10, 10) || IsBlack(bitmap, 17, 10));
                Assert.True(IsBlack(bitmap, 35, 10) && !IsBlack(bitmap, 30, 10));
                Assert.True(IsBlack(bitmap, 10, 30) && IsBlack(bitmap, 30, 30));
                Assert.False(IsBlack(bitmap, 17, 30) || IsBlack(bitmap, 37, 30));
            }
        }

        [Fact]
        public void TrianglesAreClosedAndFilled()
        {
            using (var bitmap = Blank())
            using (var graphics = Graphics.FromImage(bitmap))
            {
                // Each triangle has a right angle at its first vertex and 16-pixel legs, so
                // (10,10) lies on the hypotenuse where x plus y is 20. The point (6,6) inside an
                // outline stays white, while inside a filled triangle it is black.
                graphics.DrawTriangle(Pens.Black, new[] { new Point(2, 2), new Point(18, 2), new Point(2, 18) });
                graphics.DrawTriangle(Pens.Black, new[] { new PointF(22f, 2f), new PointF(38f, 2f), new PointF(22f, 18f) });
                graphics.FillTriangle(Brushes.Black, new[] { new Point(2, 22), new Point(18, 22), new Point(2, 38) });
                graphics.FillTriangle(Brushes.Black, new[] { new PointF(22f, 22f), new PointF(38f, 22f), new PointF(22f, 38f) });
                // The closing side runs from the last vertex back to the first.
                Assert.True(IsBlack(bitmap, 2, 10) && IsBlack(bitmap, 22, 10));
                Assert.True(IsBlack(bitmap, 10, 10) && IsBlack(bitmap, 30, 10));
                Assert.False(IsBlack(bitmap, 6, 6) || IsBlack(bitmap, 26, 6));
                Assert.True(IsBlack(bitmap, 6, 26) && IsBlack(bitmap, 26, 26));
                Assert.False(IsBlack(bitmap, 16, 36) || IsBlack(bitmap, 36, 36));
            }
        }

        [Fact]
        public void TrianglesNeedExactlyThreeVertices()
        {
            using (var bitmap = Blank())
            using (var graphics = Graphics.FromImage(bitmap))
            {
                // The Point overloads get two vertices and the PointF overloads get four. Each
                // must throw ArgumentException naming the vertices parameter.
                var two = new[] { Point.Empty, new Point(5, 5) };
                var four = new[] { PointF.Empty, new PointF(5, 5), new PointF(0, 5), new PointF(5, 0) };
                Assert.Throws<ArgumentException>("vertices", () => graphics.DrawTriangle(Pens.Black, two));
                Assert.Throws<ArgumentException>("vertices", () => graphics.DrawTriangle(Pens.Black, four));
                Assert.Throws<ArgumentException>("vertices", () => graphics.FillTriangle(Brushes.Black, two));
                Assert.Throws<ArgumentException>("vertices", () => graphics.FillTriangle(Brushes.Black, four));
            }
        }
    }
}
