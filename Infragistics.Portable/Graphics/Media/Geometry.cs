using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Defines the Geometry class
	/// </summary>
	public abstract class Geometry
	{
		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public abstract GeometryType Type
		{
			// Lets callers branch on the concrete shape without type tests.
			get;
		}
	}
}
