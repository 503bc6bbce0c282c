/*
 * A text element holding its string, a fill brush and a cached text width, which is reset whenever
 * the text changes.
 */
using Infragistics.Portable.Graphics.Media;

namespace Infragistics.Portable.Components.UI.Controls
{
    public class TextBlock : FrameworkElement
    {
        string _text;

        public string Text
        {
            get
            {
                return _text;
            }
            set
            {
                if (_text != value)
                {
                    _text = value;
                    // Reset to -1 only when the text actually changes; assigning the same string
                    // keeps the cache.
                    this.TextWidthCache = -1;
                }
            }
        }

        public Brush Fill { get; set; }

        public double TextWidthCache { get; set; }

    }
}
