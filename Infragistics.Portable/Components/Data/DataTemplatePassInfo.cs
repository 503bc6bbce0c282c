using Infragistics.Portable.Components.UI;
using Infragistics.Portable.Graphics;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.Data
{
	/// <summary>
	/// Class passed to the passInfo parameter of DataTemplate.GetPasses
	/// </summary>
	[DontObfuscate, DontHide]
	public class DataTemplatePassInfo
	{
		/// <summary>
		/// The render context.
		/// </summary>
		[Weak, ClientName("renderContext")]
		public object RenderContext;

		/// <summary>
		/// The context.
		/// </summary>
		[Weak, ClientName("context")]
		public object Context;

		/// <summary>
		/// The top coordinates of the viewport to be rendered.
		/// </summary>
		[ClientName("viewportTop")]
		public double ViewportTop;

		/// <summary>
		/// The left coordinates of the viewport to be rendered.
		/// </summary>
		[ClientName("viewportLeft")]
		public double ViewportLeft;

		/// <summary>
		/// The viewport width.
		/// </summary>
		[ClientName("viewportWidth")]
		public double ViewportWidth;

		/// <summary>
		/// The height of the viewport.
		/// </summary>
		[ClientName("viewportHeight")]
		public double ViewportHeight;

		/// <summary>
		/// Set to true if the render operation is not real, but for hit testing
		/// </summary>
		[ClientName("isHitTestRender")]
		public bool IsHitTestRender;

		/// <summary>
		/// The id of the pass
		/// </summary>
		[ClientName("passID")]
		public string PassID;
	}
}
