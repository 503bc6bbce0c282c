using System.Collections.Generic;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class TransformCollection
	/// </summary>
	[InlineItemAccess]
	public class TransformCollection : List<Transform>
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="TransformCollection"/> class.
		/// </summary>
		public TransformCollection()
		{
		}
	}
}
