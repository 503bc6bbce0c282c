/*
 * Base element holding size, canvas position, visibility, opacity, name, data context and style as
 * settable values. The constructor starts Width and Height at NaN, opacity at 1, z-index at 0 and
 * visibility at Visible. Setting Opacity invokes an overridable hook after storing the value.
 */
using System;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.UI
{
    public class FrameworkElement : UIElement
    {
        [DontObfuscate]
        Visibility _visibility;
        [DontObfuscate]
        double _opacity = 1;

        public FrameworkElement()
        {
            this.Opacity = 1;
            this.CanvasZIndex = 0;
            this.Visibility = Visibility.Visible;
            this.Width = Double.NaN;
            this.Height = Double.NaN;
        }

        [DontObfuscate]
        public string Name { get; set; }
        public double ActualWidth { get; set; }
        public double ActualHeight { get; set; }


        [InlineProperty]
        public Visibility Visibility
        {
            get
            {
                return _visibility;
            }
            set
            {
                _visibility = value;
            }
        }

        [DontObfuscate]
        public double Width 
        {
            get;
            set;
        }
        [DontObfuscate]
        public double Height
        {
            get;
            set;
        }

        public double CanvasTop { get; set; }
        public double CanvasLeft { get; set; }
        public int CanvasZIndex { get; set; }
        /// <summary>
        /// Kept in step by UIElementCollection: set to the owning panel on add, null on removal or
        /// clear.
        /// </summary>
        public FrameworkElement Parent { get; set; }

        [DontObfuscate]
        public object DataContext { get; set; }

        [InlineProperty]
        public double Opacity
        {
            get
            {
                return _opacity;
            }
            set
            {
                // Calls the hook on every set, even when the value is unchanged.
                _opacity = value;
                this.OnOpacityChanged();
            }
        }

        /// <summary>
        /// Empty here; subclasses override it.
        /// </summary>
        protected virtual void OnOpacityChanged()
        {       
        }

        public Style Style { get; set; }
    }
}
