/*
 * Holds an untyped Source and a hit-test flag that starts false.
 */
namespace Infragistics.Portable.Components.UI.Controls
{
    public class Image : FrameworkElement
    {
        public object Source { get; set; }
        public bool IsHitTestVisible { get; set; }
    }
}
