using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class PolyBezierSegment
	/// </summary>
	public class PolyBezierSegment : PathSegment
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="PolyBezierSegment"/> class.
		/// </summary>
		public PolyBezierSegment()
		{
			// Starts with an empty point list; the setter can replace it with null.
			this.Points = new PointCollection();
		}

		/// <summary>
		/// Gets or sets the points.
		/// </summary>
		/// <value>The points.</value>
		public PointCollection Points { get; set; }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override PathSegmentType Type
		{
			get { return PathSegmentType.PolyBezier; }
		}
	}
}
