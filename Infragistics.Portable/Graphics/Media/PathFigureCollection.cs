using System.Collections.Generic;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class PathFigureCollection
	/// </summary>
	[InlineItemAccess]
	public class PathFigureCollection : List<PathFigure>
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="PathFigureCollection"/> class.
		/// </summary>
		public PathFigureCollection() { }
	}
}
