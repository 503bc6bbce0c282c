using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Defines the PathSegment class
	/// </summary>
	public abstract class PathSegment
	{
		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public abstract PathSegmentType Type
		{
			// Lets renderers branch on the segment kind without type tests.
			get;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="PathSegment"/> class.
		/// </summary>
		protected PathSegment()
		{
		}
	}
}
