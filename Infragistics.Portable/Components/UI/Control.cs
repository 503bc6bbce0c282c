using System;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.UI
{
	/// <summary>
	/// Content alignment and padding default to their type's zero value until set.
	/// </summary>
	public class Control : FrameworkElement
	{
		public Control( )
		{
		}

		public Type DefaultStyleKey { get; set; }

        public Infragistics.Portable.Graphics.Media.Thickness Padding 
        { 
            get; 
            set; 
        }

		/// <summary>
		/// An empty hook for subclasses.
		/// </summary>
		public virtual void OnApplyTemplate( )
		{
		}

        /// <summary>
        /// Gets or sets the HorizontalContentAlignment property.
        /// </summary>
        public HorizontalAlignment HorizontalContentAlignment
        {
            get;
            set;
        }

        /// <summary>
        /// Gets or sets the VerticalContentAlignment property.
        /// </summary>
        public VerticalAlignment VerticalContentAlignment
        {
            get;
            set;
        }
    }
}
