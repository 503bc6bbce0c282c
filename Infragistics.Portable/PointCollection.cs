using System.Collections.Generic;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable
{
	/// <summary>
	/// Class PointCollection
	/// </summary>
	[InlineItemAccess]
	public class PointCollection : List<Point>
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="PointCollection"/> class.
		/// </summary>
		public PointCollection() { }

		/// <summary>
		/// Initializes a new instance of the <see cref="PointCollection"/> class.
		/// </summary>
		/// <param name="source_">The source_.</param>
		public PointCollection(List<Point> source_)
		{
			// Copies the items, not the list itself; a null source throws.
			this.InsertRange(0, source_);
		}
	}
}
