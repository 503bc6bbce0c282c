using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class GradientStop
	/// </summary>
	[DontObfuscate]
	public class GradientStop
	{
		/// <summary>
		/// The offset
		/// </summary>
		public double Offset;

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
		/// Initializes a new instance of the <see cref="GradientStop"/> class.
		/// </summary>
		public GradientStop()
		{
			// Offset defaults to 0, the start of the gradient.
			Offset = 0;
		}

		/// <summary>
		/// Creates deep copy of the gradient stop
		/// </summary>
		/// <returns>Clone of GradientStop</returns>
		public GradientStop Clone()
		{
			GradientStop dup = new GradientStop();
			dup.Offset = this.Offset;
			// Only Offset and Fill are copied; the cached Color is rebuilt on first access.
			dup.Fill = this.Fill;
			return dup;
		}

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
				// Also matches while Fill and the cache are both null, returning a null Color.
				if (Fill == _cachedFill)
					return _cachedColor;

				Color color = new Color();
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
				// A null value throws when its ColorString is read.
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
			// Throws for any non-null object that is not a GradientStop.
			GradientStop other = (GradientStop)obj;
			return this.Offset == other.Offset &&
				object.Equals(this.Color, other.Color) &&
				string.Equals(this.Fill, other.Fill);
		}
	}
}
