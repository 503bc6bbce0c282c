namespace Infragistics.Portable
{
	/// <summary>
	/// A width and a height, as Rect's and ArcSegment's size.
	/// </summary>
	public class Size
	{
		public Size() { }

		public Size(double width, double height)
		{
			Width = width;
			Height = height;
		}

		public double Width { get; set; }
		public double Height { get; set; }
	}
}
