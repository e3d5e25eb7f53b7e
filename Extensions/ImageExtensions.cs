/*
 * Turns a System.Drawing Image into a byte array by saving it to an in-memory stream, in its own
 * format, a chosen ImageFormat, or a specific encoder with parameters.
 */
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace Zennodex.Extensions
{
    public static class ImageExtensions
    {
        public static byte[] ToBytes(this Image source)
        {
            // RawFormat is the format the image reports for itself.
            return ToBytes(source, source.RawFormat);
        }

        public static byte[] ToBytes(this Image source, ImageFormat format)
        {
            using (MemoryStream stream = new MemoryStream())
            {
                source.Save(stream, format);
                // ToArray copies the written bytes before the stream is disposed.
                return stream.ToArray();
            }
        }

        public static byte[] ToBytes(this Image source, ImageCodecInfo encoder, EncoderParameters encoderParams)
        {
            using (MemoryStream stream = new MemoryStream())
            {
                source.Save(stream, encoder, encoderParams);
                return stream.ToArray();
            }
        }
    }
}
