/*
 * Loads System.Drawing images only from streams: the URI path is switched off and returns null,
 * while a stream is decoded with Image.FromStream.
 */
using System;
using System.Drawing;
using System.IO;
namespace DevExpress.DemoData.Helpers
{
    public class DrawingImageCreator : ObjectFromGeneralizedUriCreator<Image>
    {
        protected override bool CanCreateFromUri { get { return false; } }
        protected override bool CanCreateFromStream { get { return true; } }
        protected override Image CreateFromUri(Uri uri, object param)
        {
            return null;
        }
        protected override Image CreateFromStream(Stream stream, object param)
        {
            // A null stream yields null rather than reaching Image.FromStream.
            if (stream != null)
                return Image.FromStream(stream);
            return null;
        }
    }
}
