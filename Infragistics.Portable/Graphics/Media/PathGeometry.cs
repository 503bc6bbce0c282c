using System;
using Infragistics.Portable.Runtime;
using System.IO;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class PathGeometry
	/// </summary>
	public class PathGeometry : Geometry
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="PathGeometry"/> class.
		/// </summary>
		public PathGeometry()
		{
			// Starts with an empty figure list; the setter can still replace it with null.
			this.Figures = new PathFigureCollection();
		}

		/// <summary>
		/// Gets or sets the figures.
		/// </summary>
		/// <value>The figures.</value>
		public PathFigureCollection Figures { get; set; }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override GeometryType Type
		{
			get { return GeometryType.Path; }
		}
	}
}
