using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class RectangleGeometry
	/// </summary>
	public class RectangleGeometry : Geometry
	{
		/// <summary>
		/// Gets or sets the rect.
		/// </summary>
		/// <value>The rect.</value>
		public Rect Rect { get; set; }

		/// <summary>
		/// Gets or sets the radius x.
		/// </summary>
		/// <value>The radius x.</value>
		public double RadiusX { get; set; }

		/// <summary>
		/// Gets or sets the radius y.
		/// </summary>
		/// <value>The radius y.</value>
		public double RadiusY { get; set; }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override GeometryType Type
		{
			// Rect starts as null until assigned; the radii default to 0.
			get { return GeometryType.Rectangle; }
		}
	}
}
