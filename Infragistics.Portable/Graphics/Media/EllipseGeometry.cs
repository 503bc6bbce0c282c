using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class EllipseGeometry
	/// </summary>
	public class EllipseGeometry : Geometry
	{
		/// <summary>
		/// Gets or sets the center.
		/// </summary>
		/// <value>The center.</value>
		public Point Center { get; set; }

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
			// Center starts as null until assigned; the radii default to 0.
			get { return GeometryType.Ellipse; }
		}
	}
}
