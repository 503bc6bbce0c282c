using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Portable.Graphics.Media;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable
{
	/// <summary>
	/// Point
	/// </summary>
	[DontObfuscate]
	public class Point
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="Point"/> class.
		/// </summary>
		public Point()
		{
			_x = 0;
			_y = 0;
		}


		/// <summary>
		/// The x
		/// </summary>
		[DontObfuscate]
		private double _x;
		/// <summary>
		/// The y
		/// </summary>
		[DontObfuscate]
		private double _y;

		/// <summary>
		/// Gets or sets the x.
		/// </summary>
		/// <value>The x.</value>
		[InlineProperty]
		public double X { get { return _x; } set { _x = value; } }

		/// <summary>
		/// Gets or sets the y.
		/// </summary>
		/// <value>The y.</value>
		[InlineProperty]
		public double Y { get { return _y; } set { _y = value; } }

		/// <summary>
		/// Initializes a new instance of the <see cref="Point"/> class.
		/// </summary>
		/// <param name="x">The x.</param>
		/// <param name="y">The y.</param>
		public Point(double x, double y)
		{
			_x = x;
			_y = y;
		}


		/// <summary>
		/// Performs an implicit conversion from <see cref="Point"/> to <see cref="System.Drawing.PointF"/>.
		/// </summary>
		/// <param name="value">The value.</param>
		/// <returns>The result of the conversion.</returns>
		public static implicit operator PointF(Point value)
		{
			// Narrows to float, so large or very precise values lose precision.
			return new PointF((float)value.X, (float)value.Y);
		}

		/// <summary>
		/// Performs an implicit conversion from <see cref="System.Drawing.PointF"/> to <see cref="Point"/>.
		/// </summary>
		/// <param name="value">The value.</param>
		/// <returns>The result of the conversion.</returns>
		public static implicit operator Point(PointF value)
		{
			return new Point(value.X, value.Y);
		}

		/// <summary>
		/// Determines whether the specified <see cref="System.Object" />, is equal to this instance.
		/// </summary>
		/// <param name="obj">The <see cref="System.Object" /> to compare with this instance.</param>
		/// <returns><c>true</c> if the specified <see cref="System.Object" /> is equal to this instance; otherwise, <c>false</c>.</returns>
		public override bool Equals(object obj)
		{
			// A null argument goes to object.Equals, which returns false.
			if (obj == null)
			{
				return base.Equals(obj);
			}
			// Any non-null object that is not a Point is not equal; GetHashCode is overridden to
			// match.
			Point other = obj as Point;
			if (other == null)
			{
				return false;
			}
			return other.X == this.X && other.Y == this.Y;
		}

		/// <summary>
		/// Returns a hash code for this instance, consistent with <see cref="Equals(object)"/>.
		/// </summary>
		/// <returns>A hash code for this instance.</returns>
		public override int GetHashCode()
		{
			return (_x == 0 ? 0.0 : _x).GetHashCode() ^ (_y == 0 ? 0.0 : _y).GetHashCode();
		}
	}
}
