/*
 * Adds a plain settable render transform on top of DependencyObject.
 */
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.UI
{
    using Infragistics.Portable.Graphics.Media;

    public class UIElement : DependencyObject
    {
        public Transform RenderTransform
		{
			get;
			set;
		}
    }
}
