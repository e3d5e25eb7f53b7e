using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;

namespace Zennodex.Extensions
{
    public static partial class EnumerableExtensions
    {
        public static Image ToImage(this IEnumerable<byte> source)
        {
            // GDI+ needs the stream to stay open for the lifetime of the image.
            MemoryStream stream = new MemoryStream(source.ToArray());
            // The stream is not disposed here; disposing it would break later saves or draws of
            // the returned image.
            return Image.FromStream(stream);
        }
    }
}
