using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class RotateTransform
	/// </summary>
	public class RotateTransform : Transform
	{
		/// <summary>
		/// Gets or sets the angle.
		/// </summary>
		/// <value>The angle.</value>
		public double Angle { get; set; }
		/// <summary>
		/// Gets or sets the center x.
		/// </summary>
		/// <value>The center x.</value>
		public double CenterX { get; set; }

		/// <summary>
		/// Gets or sets the center y.
		/// </summary>
		/// <value>The center y.</value>
		public double CenterY { get; set; }
	}
}
