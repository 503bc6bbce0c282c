using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class TransformGroup
	/// </summary>
	public class TransformGroup : Transform
	{
		/// <summary>
		/// Gets or sets the children.
		/// </summary>
		/// <value>The children.</value>
		public TransformCollection Children { get; set; }
		/// <summary>
		/// Initializes a new instance of the <see cref="TransformGroup"/> class.
		/// </summary>
		public TransformGroup()
		{
			// Starts with an empty child list; the setter can replace it with null.
			this.Children = new TransformCollection();
		}
	}
}
