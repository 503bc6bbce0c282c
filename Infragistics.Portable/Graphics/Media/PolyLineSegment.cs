using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class PolyLineSegment
	/// </summary>
	public class PolyLineSegment : PathSegment
	{
		/// <summary>
		/// The points
		/// </summary>
		[DontObfuscate]
		private PointCollection _points;
		/// <summary>
		/// Initializes a new instance of the <see cref="PolyLineSegment"/> class.
		/// </summary>
		public PolyLineSegment()
		{
			// Starts with an empty point list; the setter can replace it with null.
			this.Points = new PointCollection();
		}

		/// <summary>
		/// Gets or sets the points.
		/// </summary>
		/// <value>The points.</value>
		[InlineProperty]
		public PointCollection Points { get { return _points; } set { _points = value; } }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override PathSegmentType Type
		{
			get { return PathSegmentType.PolyLine; }
		}
	}
}
