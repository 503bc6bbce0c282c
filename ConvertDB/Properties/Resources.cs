using System;
using System.Drawing;

namespace VietFontConverter.Properties
{
    /// <summary>
    /// frmMain's toolbar and menu images. The original pictures are not part of the sources; each
    /// is a blank placeholder of the same use.
    /// </summary>
    internal static class Resources
    {
        static Bitmap Blank(int w, int h)
        {
            return new Bitmap(w, h);
        }

        internal static Bitmap play { get { return Blank(16, 16); } }
        internal static Bitmap pause { get { return Blank(16, 16); } }
        internal static Bitmap stop2 { get { return Blank(16, 16); } }
        internal static Bitmap connectDb1 { get { return Blank(16, 16); } }
        internal static Bitmap _261 { get { return Blank(16, 16); } }
        internal static Bitmap DELETE { get { return Blank(16, 16); } }
        internal static Bitmap DELETE1 { get { return Blank(16, 16); } }
        internal static Bitmap About { get { return Blank(16, 16); } }
        internal static Bitmap Help { get { return Blank(16, 16); } }
        internal static Bitmap web { get { return Blank(16, 16); } }
        internal static Bitmap De7177 { get { return Blank(1, 1); } }
    }
}
