namespace Infragistics.Portable.Graphics.Media
{
	public enum SweepDirection
	{
		Counterclockwise,
		Clockwise
	}

	/// <summary>
	/// The kind of a PathSegment, one value per segment class.
	/// </summary>
	public enum PathSegmentType
	{
		Line,
		Bezier,
		PolyLine,
		PolyBezier,
		Arc
	}

	/// <summary>
	/// The kind of a Geometry, one value per geometry class.
	/// </summary>
	public enum GeometryType
	{
		Group,
		Line,
		Rectangle,
		Ellipse,
		Path
	}

	public enum FillRule
	{
		EvenOdd,
		Nonzero
	}
}
