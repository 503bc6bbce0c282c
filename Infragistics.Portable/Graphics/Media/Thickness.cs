namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// The widths of the four sides of a frame, as a control's Padding.
	/// </summary>
	public class Thickness
	{
		public Thickness() { }

		public Thickness(double left, double top, double right, double bottom)
		{
			Left = left;
			Top = top;
			Right = right;
			Bottom = bottom;
		}

		public double Left { get; set; }
		public double Top { get; set; }
		public double Right { get; set; }
		public double Bottom { get; set; }
	}
}
