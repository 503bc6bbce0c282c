using System;
using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class GeometryGroup
	/// </summary>
	public class GeometryGroup : Geometry
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="GeometryGroup"/> class.
		/// </summary>
		public GeometryGroup()
		{
			// Starts with an empty child list so items can be added without creating one.
			this.Children = new GeometryCollection();
		}

		/// <summary>
		/// Gets or sets the children.
		/// </summary>
		/// <value>The children.</value>
		public GeometryCollection Children { get; set; }

		/// <summary>
		/// Gets the type.
		/// </summary>
		/// <value>The type.</value>
		public override GeometryType Type
		{
			// The tag must match the concrete class for code that switches on Type.
			get { return GeometryType.Group; }
		}

		/// <summary>
		/// Gets or sets the fill rule.
		/// </summary>
		/// <value>The fill rule.</value>
		public FillRule FillRule { get; set; }
	}
}
