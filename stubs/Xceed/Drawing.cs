// Stand-in for Xceed.Drawing (Xceed Grid for .NET): the painting helper that CustomFocusGridControl calls.
using System.Drawing;

namespace Xceed.Drawing
{
    public static partial class PaintUtils
    {
        /// <summary>Draws the outline of rectangle in color.</summary>
        public static void PaintRectangle(Graphics graphics, Color color, Rectangle rectangle)
        {
            using (var pen = new Pen(color)) graphics.DrawRectangle(pen, rectangle);
        }
    }
}
