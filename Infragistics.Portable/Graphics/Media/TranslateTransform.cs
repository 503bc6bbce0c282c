using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class TranslateTransform
	/// </summary>
	public class TranslateTransform : Transform
	{
		/// <summary>
		/// Gets or sets x.
		/// </summary>
		/// <value>The x.</value>
		public double X { get; set; }
		/// <summary>
		/// Gets or sets y.
		/// </summary>
		/// <value>The y.</value>
		public double Y { get; set; }
	}
}
