using System.Collections.Generic;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class GeometryCollection
	/// </summary>
	[InlineItemAccess]
	public class GeometryCollection : List<Geometry>
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="GeometryCollection"/> class.
		/// </summary>
		public GeometryCollection()
		{
		}
	}
}
