/*
 * Each panel creates a UIElementCollection it owns, so elements added to Children get the panel as
 * Parent.
 */
namespace Infragistics.Portable.Components.UI.Controls
{
    public class Panel : FrameworkElement
    {
        public Panel()
        {
            Initialize();
        }

        void Initialize()
        {
            this.Children = new UIElementCollection(this);
        }

        public UIElementCollection Children { get; set; }
    }
}
