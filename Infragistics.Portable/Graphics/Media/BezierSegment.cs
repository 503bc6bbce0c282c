using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class BezierSegment
	/// </summary>
	public class BezierSegment : PathSegment
	{
		/// <summary>
		/// The point1
		/// </summary>
		Point _point1;
		/// <summary>
		/// The point2
		/// </summary>
		Point _point2;
		/// <summary>
		/// The point3
		/// </summary>
		Point _point3;

		/// <summary>
		/// Gets or sets the point1.
		/// </summary>
		/// <value>The point1.</value>
		public Point Point1 { get { return _point1; } set { _point1 = value; } }

		/// <summary>
		/// Gets or sets the point2.
		/// </summary>
		/// <value>The point2.</value>
		public Point Point2 { get { return _point2; } set { _point2 = value; } }


		/// <summary>
		/// Gets or sets the point3.
		/// </summary>
		/// <value>The point3.</value>
		public Point Point3 { get { return _point3; } set { _point3 = value; } }

		/// <summary>
		/// Initializes a new instance of the <see cref="BezierSegment"/> class.
		/// </summary>
		public BezierSegment() { }

		/// <summary>
		/// Initializes a new instance of the <see cref="BezierSegment"/> class.
		/// </summary>
		/// <param name="cp1">The point 1.</param>
		/// <param name="cp2">The point 2.</param>
		/// <param name="p">The p.</param>
		public BezierSegment(Point cp1, Point cp2, Point p)
		{
			// The first two points are the control points and the third is the end point.
			this.Point1 = cp1;
			this.Point2 = cp2;
			this.Point3 = p;
		}

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override PathSegmentType Type
		{
			// The tag must match the concrete class for code that switches on Type.
			get { return PathSegmentType.Bezier; }
		}
	}
}
