using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Defines the LineSegment class
	/// </summary>
	public class LineSegment : PathSegment
	{
		/// <summary>
		/// The point
		/// </summary>
		Point _point;

		/// <summary>
		/// Gets or sets the point.
		/// </summary>
		/// <value>The point.</value>
		public Point Point { get { return _point; } set { _point = value; } }

		/// <summary>
		/// Initializes a new instance of the <see cref="LineSegment"/> class.
		/// </summary>
		public LineSegment(Point point)
		{
			// Stores the given reference, so later changes to that Point move this segment.
			this.Point = point;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="LineSegment"/> class.
		/// </summary>
		public LineSegment(){}

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override PathSegmentType Type
		{
			// The tag must match the concrete class for code that switches on Type.
			get { return PathSegmentType.Line; }
		}
	}
}
