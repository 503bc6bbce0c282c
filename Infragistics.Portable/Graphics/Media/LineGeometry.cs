using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class LineGeometry
	/// </summary>
	public class LineGeometry : Geometry
	{
		/// <summary>
		/// Gets or sets the start point.
		/// </summary>
		/// <value>The start point.</value>
		public Point StartPoint { get; set; }
		/// <summary>
		/// Gets or sets the end point.
		/// </summary>
		/// <value>The end point.</value>
		public Point EndPoint { get; set; }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override GeometryType Type
		{
			// Both points start as null until set, since Point is a reference type.
			get { return GeometryType.Line; }
		}
	}
}
