using Infragistics.Portable.Runtime;
using Infragistics.Portable;

namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Class Transform
	/// </summary>
	public abstract class Transform : Components.DependencyObject
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="Transform"/> class.
		/// </summary>
		protected Transform()
		{ }
	}
}
