using System;

using System.Drawing;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable
{
	/// <summary>
	/// Class Rect
	/// </summary>
	[DontObfuscate]
	public class Rect
	{
		#region Fields

		/// <summary>
		/// The x
		/// </summary>
		private double _x;
		/// <summary>
		/// The y
		/// </summary>
		private double _y;
		/// <summary>
		/// The width
		/// </summary>
		private double _width;
		/// <summary>
		/// The height
		/// </summary>
		private double _height;
		/// <summary>
		/// The top
		/// </summary>
		private double _top;
		/// <summary>
		/// The left
		/// </summary>
		private double _left;
		/// <summary>
		/// The right
		/// </summary>
		private double _right;
		/// <summary>
		/// The bottom
		/// </summary>
		private double _bottom;


		#endregion //Fields

		#region Initializers

		/// <summary>
		/// Initializes a new instance of the <see cref="Rect"/> class.
		/// </summary>
		/// <param name="left">The left.</param>
		/// <param name="top">The top.</param>
		/// <param name="width">The width.</param>
		/// <param name="height">The height.</param>
		public Rect(double left, double top, double width, double height)
		{
			// Top and Left also set Y and X and recompute Bottom and Right from the current size,
			// so sizes are set after them.
			this.Top = top;
			this.Left = left;
			this.Width = width;
			this.Height = height;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="Rect"/> class.
		/// </summary>
		/// <param name="left">The left.</param>
		/// <param name="top">The top.</param>
		/// <param name="size">The size.</param>
		public Rect(double left, double top, Size size)
		{
			this.Top = top;
			this.Left = left;
			this.Width = size.Width;
			this.Height = size.Height;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="Rect"/> class.
		/// </summary>
		/// <param name="point1">The point1.</param>
		/// <param name="point2">The point2.</param>
		public Rect(Point point1, Point point2)
		{
			this.Top = Math.Min(point1.Y, point2.Y);
			this.Left = Math.Min(point1.X, point2.X);
			// Points may come in any order; (4,1) and (1,3) give left 1, top 1, width 3, height 2.
			this.Width = Math.Max(Math.Max(point1.X, point2.X) - this.Left, 0);
			this.Height = Math.Max(Math.Max(point1.Y, point2.Y) - this.Top, 0);
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="Rect"/> class.
		/// </summary>
		/// <param name="point1">The point1.</param>
		/// <param name="size">The size.</param>
		public Rect(Point point1, Size size)
		{
			this.Top = point1.Y;
			this.Left = point1.X;
			this.Width = size.Width;
			this.Height = size.Height;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="Rect"/> class.
		/// </summary>
		public Rect()
		{
			this.Top = 0;
			this.Left = 0;
			this.Width = 0;
			this.Height = 0;
		}

		#endregion //Initializers

		#region Properties

		#region Public Properties

		#region X

		/// <summary>
		/// Gets or sets the x.
		/// </summary>
		/// <value>The x.</value>
		public double X
		{
			get { return _x; }
			set
			{
				_x = value;
				// Keeps Left, X and Right in step; Right moves with X so Width is kept.
				_left = _x;
				_right = _left + _width;
			}
		}

		#endregion //X

		#region Y

		/// <summary>
		/// Gets or sets the y.
		/// </summary>
		/// <value>The y.</value>
		public double Y
		{
			get { return _y; }
			set
			{
				_y = value;
				_top = _y;
				_bottom = _top + _height;
			}
		}

		#endregion //Y

		#region Width

		/// <summary>
		/// Gets or sets the width.
		/// </summary>
		/// <value>The width.</value>
		public double Width
		{
			get { return _width; }
			set
			{
				// Changing Width keeps Left and moves Right, e.g. Left 2 with Width 5 gives Right
				// 7.
				_width = value;
				_right = _left + _width;
			}
		}

		#endregion //Width

		#region Height

		/// <summary>
		/// Gets or sets the height.
		/// </summary>
		/// <value>The height.</value>
		public double Height
		{
			get { return _height; }
			set
			{
				_height = value;
				_bottom = _top + _height;
			}
		}

		#endregion //Height

		#region Top

		/// <summary>
		/// Gets or sets the top.
		/// </summary>
		/// <value>The top.</value>
		public double Top
		{
			get { return _top; }
			set
			{
				_top = value;
				// Goes through Y, which sets _top again and recomputes Bottom.
				this.Y = _top;
			}
		}

		#endregion //Top

		#region Left

		/// <summary>
		/// Gets or sets the left.
		/// </summary>
		/// <value>The left.</value>
		public double Left
		{
			get { return _left; }
			set
			{
				_left = value;
				// Goes through X, which sets _left again and recomputes Right.
				this.X = _left;
			}
		}

		#endregion //Left

		#region Right

		/// <summary>
		/// Gets or sets the right.
		/// </summary>
		/// <value>The right.</value>
		public double Right
		{
			get { return _right; }
			set
			{
				// Changing Right keeps Left and resizes; Right below Left gives a negative width.
				_right = value;
				_width = _right - _left;
			}
		}

		#endregion //Right

		#region Bottom

		/// <summary>
		/// Gets or sets the bottom.
		/// </summary>
		/// <value>The bottom.</value>
		public double Bottom
		{
			get { return _bottom; }
			set
			{
				// Changing Bottom keeps Top and resizes; Bottom above Top gives a negative height.
				_bottom = value;
				_height = _bottom - _top;
			}
		}

		#endregion //Bottom
		#endregion //Public Properties

		#region Internal Properties

		#region IsEmpty

		/// <summary>
		/// Gets a value indicating whether this instance is empty.
		/// </summary>
		/// <value><c>true</c> if this instance is empty; otherwise, <c>false</c>.</value>
		public bool IsEmpty
		{
			get
			{
				// Only a negative width counts as empty; a negative height alone does not.
				return _width < 0;
			}
		}

		#endregion //IsEmpty

		#region Empty

		/// <summary>
		/// Gets rect.Empty.
		/// </summary>
		/// <value>rect.Empty.</value>
		public static Rect Empty
		{
			get
			{
				// Infinite position and negative-infinite size make IsEmpty true and act as the
				// identity for Union.
				return new Rect(
					Double.PositiveInfinity,
					Double.PositiveInfinity,
					Double.NegativeInfinity,
					Double.NegativeInfinity);
			}
		}
		#endregion //Empty

		#endregion //Internal Properties

		#endregion //Properties

		#region Methods

		#region Public Methods

		#region Equals(Rect value)

		/// <summary>
		/// Determines whether the specified <see cref="Rect"/> is equal to this instance.
		/// </summary>
		/// <param name="value">The value.</param>
		/// <returns><c>true</c> if the specified <see cref="Rect"/> is equal to this instance; otherwise, <c>false</c>.</returns>
		public bool Equals(Rect value)
		{
			if (value == null)
				return false;

			if (value.X == this.X &&
			   value.Y == this.Y &&
			   value.Width == this.Width &&
			   value.Height == this.Height)
				return true;

			return false;
		}

		#endregion //Equals(Rect value)

		#region Contains

		/// <summary>
		/// Determines whether the specified value contains internal.
		/// </summary>
		/// <param name="x">The x.</param>
		/// <param name="y">The y.</param>
		/// <returns><c>true</c> if the specified value contains internal; otherwise, <c>false</c>.</returns>
		private bool ContainsInternal(double x, double y)
		{
			// Edges are inclusive, so points on the right and bottom edges are inside.
			return ((x >= this._x)
					&& (x - this._width <= this._x)
					&& (y >= this._y)
					&& (y - this._height <= this._y));
		}

		/// <summary>
		/// Determines if the specified location is contained within the rectangular region defined by this <see cref="Rect" />. This method checks whether the x-coordinate of the location is contained between the <see cref="Rect.Left" /> and <see cref="Rect.Right" /> properties, and the y-coordinate of the location is contained between the <see cref="Rect.Top" /> and <see cref="Rect.Bottom" /> properties.
		/// </summary>
		/// <param name="x">The x.</param>
		/// <param name="y">The y.</param>
		/// <returns>This method returns true when the <see cref="Rect" /> instance has non-negative width and height property values, and the specified location is contained within the rectangle. Returns false otherwise.</returns>
		[ClientName("containsLocation")]
		public bool Contains(double x, double y)
		{
			return !this.IsEmpty && this.ContainsInternal(x, y);
		}

		/// <summary>
		/// Determines if the specified point is contained within the rectangular region defined by this <see cref="Rect" />. This method checks whether the x-coordinate of the specified point is contained between the <see cref="Rect.Left" /> and <see cref="Rect.Right" /> properties, and the y-coordinate of the specified point is contained between the <see cref="Rect.Top" /> and <see cref="Rect.Bottom" /> properties.
		/// </summary>
		/// <param name="point">The point.</param>
		/// <returns>This method returns true when the <see cref="Rect" /> instance has non-negative width and height, and the specified point is contained within the rectangle; it returns false otherwise.</returns>
		[ClientName("containsPoint")]
		public bool Contains(Point point)
		{
			return this.Contains(point.X, point.Y);
		}

		/// <summary>
		/// Determines if this rectangular region contains the specified <see cref="Rect" />.
		/// </summary>
		/// <param name="rect">The rect.</param>
		/// <returns>This method returns true if the given rect is contained within this <see cref="Rect" />; it returns false otherwise.</returns>
		[ClientName("containsRect")]
		public bool Contains(Rect rect)
		{
			if (this.IsEmpty || rect.IsEmpty)
				return false;

			// Compares edges by position plus size, so touching edges still count as contained.
			return _x <= rect._x &&
				_y <= rect._y &&
				((_x + _width) >= (rect._x + rect._width)) &&
				((_y + _height) >= (rect._y + rect._height));
		}
		#endregion //Contains

		#region IntersectsWith

		/// <summary>
		/// Determines whether the specified <see cref="Rect"/> intersects with this instance.
		/// </summary>
		/// <param name="rect">The rect.</param>
		/// <returns><c>true</c> if the specified <see cref="Rect"/> intersects with this instance; otherwise, <c>false</c>.</returns>
		public bool IntersectsWith(Rect rect)
		{
			// Touching edges count as intersecting; empty rects are not tested first.
			return !(rect.Left > this.Right) &&
				!(rect.Right < this.Left) &&
				!(rect.Top > this.Bottom) &&
				!(rect.Bottom < this.Top);
		}
		#endregion //IntersectsWith

		#region Intersect

		/// <summary>
		/// Makes this<see cref="Rect"/> an intersection of it and another rectangle.
		/// </summary>
		/// <param name="other"></param>
		public void Intersect(Rect other)
		{
			if (!IntersectsWith(other))
			{
				// no intersection, it is empty rect
				_top = Double.PositiveInfinity;
				_left = Double.PositiveInfinity;
				_width = Double.NegativeInfinity;
				_height = Double.NegativeInfinity;
				_x = _left;
				_y = _top;
				return;
			}

			// The no-overlap branch above returns, so only an overlap reaches the clamping below.
			double x = Math.Max(this.X, other.X);
			double y = Math.Max(this.Y, other.Y);

			double width = Math.Min(this.X + this.Width, other.X + other.Width) - x;
			double height = Math.Min(this.Y + this.Height, other.Y + other.Height) - y;

			if (width < 0)
			{
				width = 0;
			}
			if (height < 0)
			{
				height = 0;
			}

			_width = width;
			_height = height;
			_x = x;
			_y = y;

			_left = _x;
			_top = _y;
			_right = _left + _width;
			_bottom = _top + _height;
		}
		#endregion //Intersect

		#region Union

		/// <summary>
		/// Makes this <see cref="Rect"/> an union of it and another rectangle.
		/// <list type = "bullet" >
		/// <item>
		/// The union of a rectangle with an empty rectangle is the original rectangle.
		/// </item>
		/// <item>
		/// The union of a rectangle: with any NaN width or height value results in
		/// a rectangle with an infinite width or height.
		/// </item>
		/// </list>
		/// </summary>
		/// <param name="other"></param>
		public void Union(Rect other)
		{
			// An empty rect takes the other's values, even when the other is empty too.
			if (IsEmpty)
			{
				this._x = other.X;
				this._y = other.Y;
				this._width = other.Width;
				this._height = other.Height;
				this._left = this._x;
				this._top = this._y;
				this._right = this._left + this._width;
				this._bottom = this._top + this._height;
			}
			else if (!other.IsEmpty)
			{
				double left = Math.Min(this.X, other.X);
				double top = Math.Min(this.Y, other.Y);

				double width = this.Width;
				double height = this.Height;
				// Infinity is handled separately so an infinite width is not reduced by
				// subtracting an infinite left.
				if (other.Width == Double.PositiveInfinity ||
					this.Width == Double.PositiveInfinity)
				{
					width = Double.PositiveInfinity;
				}
				else
				{
					double maxRight = Math.Max(this.Right, other.Right);
					// For (0,0,2,2) and (5,5,1,1), Right is 6, so the width is 6 - 0 = 6.
					width = maxRight - left;
				}

				if (other.Height == Double.PositiveInfinity ||
					this.Height == Double.PositiveInfinity)
				{
					height = Double.PositiveInfinity;
				}
				else
				{
					double maxbottom = Math.Max(this.Bottom, other.Bottom);
					height = maxbottom - top;
				}
				this._x = left;
				this._y = top;
				this._width = width;
				this._height = height;
				this._left = this._x;
				this._top = this._y;
				this._right = this._left + this._width;
				this._bottom = this._top + this._height;
			}
		}

		#endregion //Union

		#endregion //Public Methods

		#endregion //Methods

		#region Casting Operators
		/// <summary>
		/// Performs an implicit conversion from <see cref="Rect"/> to <see cref="System.Drawing.RectangleF"/>.
		/// </summary>
		/// <param name="value">The value.</param>
		/// <returns>The result of the conversion.</returns>
		public static implicit operator RectangleF(Rect value)
		{
			// Narrows to float, so large coordinates lose precision.
			return new System.Drawing.RectangleF((float)value.Left, (float)value.Top, (float)value.Width, (float)value.Height);
		}

		/// <summary>
		/// Performs an implicit conversion from <see cref="System.Drawing.RectangleF"/> to <see cref="Rect"/>.
		/// </summary>
		/// <param name="value">The value.</param>
		/// <returns>The result of the conversion.</returns>
		public static implicit operator Rect(RectangleF value)
		{
			return new Rect(value.Left, value.Top, value.Width, value.Height);
		} 
		#endregion // Casting Operators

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
			// Returns false for any non-null object that is not a Rect.
			Rect other = obj as Rect;
			if (other == null)
			{
				return false;
			}
			return other.Left == this.Left &&
				other.Top == this.Top &&
				other.Width == this.Width &&
				other.Height == this.Height;
		}

		/// <summary>
		/// Returns a hash code for this instance, consistent with <see cref="Equals(object)"/>.
		/// </summary>
		/// <returns>A hash code for this instance.</returns>
		public override int GetHashCode()
		{
			return (Left == 0 ? 0.0 : Left).GetHashCode() ^ (Top == 0 ? 0.0 : Top).GetHashCode() ^ (Width == 0 ? 0.0 : Width).GetHashCode() ^ (Height == 0 ? 0.0 : Height).GetHashCode();
		}
	}
}
