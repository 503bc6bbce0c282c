using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class ScaleTransform
	/// </summary>
	public class ScaleTransform : Transform
	{
		/// <summary>
		/// Gets or sets the scale x.
		/// </summary>
		/// <value>The scale x.</value>
		public double ScaleX { get; set; }
		/// <summary>
		/// Gets or sets the scale y.
		/// </summary>
		/// <value>The scale y.</value>
		public double ScaleY { get; set; }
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
