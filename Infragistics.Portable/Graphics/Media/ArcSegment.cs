using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class ArcSegment
	/// </summary>
	public class ArcSegment : PathSegment
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="ArcSegment"/> class.
		/// </summary>
		public ArcSegment()
		{
			// Defaults to the small arc swept counterclockwise; Point and Size stay null until
			// set.
			this.IsLargeArc = false;
			this.SweepDirection = SweepDirection.Counterclockwise;
		}

		/// <summary>
		/// Gets or sets the point.
		/// </summary>
		/// <value>The point.</value>
		public Point Point { get; set; }
		/// <summary>
		/// Gets or sets a value indicating whether this instance is large arc.
		/// </summary>
		/// <value><c>true</c> if this instance is large arc; otherwise, <c>false</c>.</value>
		public bool IsLargeArc { get; set; }

		/// <summary>
		/// Gets or sets the sweep direction.
		/// </summary>
		/// <value>The sweep direction.</value>
		public SweepDirection SweepDirection { get; set; }
		/// <summary>
		/// Gets or sets the size.
		/// </summary>
		/// <value>The size.</value>
		public Size Size { get; set; }

		/// <summary>
		/// Gets or sets the rotation angle.
		/// </summary>
		/// <value>The rotation angle.</value>
		public double RotationAngle { get; set; }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override PathSegmentType Type
		{
			// The tag must match the concrete class for code that switches on Type.
			get { return PathSegmentType.Arc; }
		}
	}
}
