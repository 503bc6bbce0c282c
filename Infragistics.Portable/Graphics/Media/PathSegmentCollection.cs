using System.Collections.Generic;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class PathSegmentCollection
	/// </summary>
	[InlineItemAccess]
	public class PathSegmentCollection : List<PathSegment>
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="PathSegmentCollection"/> class.
		/// </summary>
		public PathSegmentCollection() { }
	}
}
