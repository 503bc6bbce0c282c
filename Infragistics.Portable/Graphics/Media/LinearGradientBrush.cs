using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class LinearGradientBrush
	/// </summary>
	[DontObfuscate]
	public class LinearGradientBrush : Brush
	{
		/// <summary>
		/// Defines whether the gradient direction is specified by StaticResource otherwise the direction should be 45 degrees from left top to right bottom
		/// </summary>
		public bool UseCustomDirection;

		/// <summary>
		/// The start x
		/// </summary>
		public double StartX;

		/// <summary>
		/// The start y
		/// </summary>
		public double StartY;

		/// <summary>
		/// The end x
		/// </summary>
		public double EndX;

		/// <summary>
		/// The end y
		/// </summary>
		public double EndY;

		/// <summary>
		/// Defines whether the start and end values specifiy the gradient as a direction or the actual start and end points in the local coordinate system (i.e. bounds)
		/// </summary>
		public bool IsAbsolute;

		/// <summary>
		/// The gradient stops
		/// </summary>
		public GradientStop[] GradientStops;

		/// <summary>
		/// Initializes a new instance of the <see cref="LinearGradientBrush"/> class.
		/// </summary>
		public LinearGradientBrush()
		{
			//initialize defaults
			UseCustomDirection = false;
			// Default direction runs from (0,0) to (0,1), a vertical gradient in relative units.
			StartX = 0;
			StartY = 0;
			EndX = 0;
			EndY = 1;
			IsAbsolute = false;
			// Starts with an empty array so Equals can read Length without a null check.
			GradientStops = new GradientStop[0];
			this.IsGradient = true;
		}

		/// <summary>
		/// Creates deep copy of the linear gradient brush
		/// </summary>
		/// <returns>Clone of LinearGradientBrush</returns>
		public LinearGradientBrush Clone()
		{
			// Fill, Color, CreatedFrom and the IsImageFill flag are not copied, so the clone keeps
			// only geometry and stops.
			LinearGradientBrush dup = new LinearGradientBrush();
			dup.StartX = this.StartX;
			dup.StartY = this.StartY;
			dup.EndX = this.EndX;
			dup.EndY = this.EndY;
			dup.UseCustomDirection = this.UseCustomDirection;
			dup.IsAbsolute = this.IsAbsolute;
			// A null stop array leaves the clone with the constructor's empty array rather than
			// null.
			if (this.GradientStops != null)
			{
				dup.GradientStops = new GradientStop[this.GradientStops.Length];
				for (int j = 0; j < this.GradientStops.Length; j++)
				{
					// Each stop is cloned, so editing the copy's stops does not affect this brush.
					dup.GradientStops[j] = GradientStops[j].Clone();
				}
			}
			return dup;
		}

		/// <summary>
		/// Indicates whether the current object is equal to another object of the same type.
		/// </summary>
		/// <param name="obj">An object to compare with this object.</param>
		/// <returns>true if the current object is equal to the other parameter; otherwise, false.</returns>
		public override bool Equals(object obj)
		{
			if (!(obj is LinearGradientBrush))
			{
				return false;
			}
			// Null and any object that is not a LinearGradientBrush were rejected above.
			LinearGradientBrush other = (LinearGradientBrush)obj;
			bool areEqual = base.Equals(obj) &&
				this.StartX == other.StartX &&
				this.StartY == other.StartY &&
				this.EndX == other.EndX &&
				this.EndY == other.EndY &&
				this.IsAbsolute == other.IsAbsolute &&
				this.UseCustomDirection == other.UseCustomDirection;
			if (!areEqual)
				return false;
			// Throws if either brush had GradientStops set to null.
			if (this.GradientStops.Length != other.GradientStops.Length)
			{
				return false;
			}
			for (int i = 0, count = this.GradientStops.Length; i < count; i++)
			{
				// Stops are compared by position, so the same stops in another order are unequal.
				if (!this.GradientStops[i].Equals(other.GradientStops[i]))
					return false;
			}
			return true;
		}
	}
}
