using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;


namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Defines the Brush class 
	/// </summary>
	[DontObfuscate]
	public class Brush
	{
		/// <summary>
		/// True if this brush is instantiated from a type deriving from GradientBrush.
		/// </summary>
		public bool IsGradient = false;

		/// <summary>
		/// True if this brush is instantiated from a type deriving from RadialGradientBrush.
		/// </summary>
		public bool IsRadialGradient = false;

		/// <summary>
		/// True if this brush is instantiated from a type deriving from ImageBrush.
		/// </summary>
		public bool IsImageFill = false;

		/// <summary>
		/// The fill
		/// </summary>
		[DontObfuscate]
		private string _fill = null;

		/// <summary>
		/// The cached fill
		/// </summary>
		private string _cachedFill = null;

		/// <summary>
		/// The cached color
		/// </summary>
		private Color _cachedColor = null;

		/// <summary>
		/// Gets or sets the fill.
		/// </summary>
		/// <value>The fill.</value>
		[InlineProperty]
		public string Fill
		{
			get
			{
				return _fill;
			}
			set
			{
				_fill = value;
			}
		}

		/// <summary>
		/// Gets or sets the color.
		/// </summary>
		/// <value>The color.</value>
		public Color Color
		{
			get
			{
				// Also true while both Fill and the cache are null, so a fresh brush returns a
				// null Color.
				if (Fill == _cachedFill)
					return _cachedColor;

				Color color = new Color();
				// A null Fill yields a new default Color that is not cached.
				if (Fill != null)
				{
					color.ColorString = this.Fill;
					_cachedColor = color;
					_cachedFill = this.Fill;
				}
				return color;
			}
			set
			{
				// Setting a null Color throws here because its ColorString is read.
				_cachedColor = value;
				_cachedFill = _cachedColor.ColorString;
				this.Fill = _cachedFill;
			}
		}

		/// <summary>
		/// Indicates whether the current object is equal to another object of the same type.
		/// </summary>
		/// <param name="obj">An object to compare with this object.</param>
		/// <returns>true if the current object is equal to the other parameter; otherwise, false.</returns>
		public override bool Equals(object obj)
		{
			if (obj == null)
			{
				return false;
			}

			// Returns false when obj is not a Brush.
			Brush other = obj as Brush;
			if (other == null)
			{
				return false;
			}

			// Color is compared too, which parses Fill and fills the cache as a side effect.
			return string.Equals(this.Fill, other.Fill) &&
				object.Equals(this.Color, other.Color) &&
				object.Equals(this.CreatedFrom, other.CreatedFrom) &&
				this.IsGradient == other.IsGradient &&
				this.IsImageFill == other.IsImageFill &&
				this.IsRadialGradient == other.IsRadialGradient;
		}

		/// <summary>
		/// Gets or sets the created from.
		/// </summary>
		/// <value>The created from.</value>
		/// <remarks>
		/// Defines the type that this brush came from
		/// </remarks>
		public object CreatedFrom
		{
			get;
			set;
		}
	}
}
