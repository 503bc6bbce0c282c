using Infragistics.Portable.Components.UI;
using Infragistics.Portable.Graphics;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.Data
{
	/// <summary>
	/// Class passed to the renderInfo parameter of DataTemplate.GetPasses 
	/// </summary>
	[DontObfuscate, DontHide]
	public class DataTemplateRenderInfo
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
		/// The x position
		/// </summary>
		[ClientName("xPosition")]
		public double XPosition;

		/// <summary>
		/// The y- position
		/// </summary>
		[ClientName("yPosition")]
		public double YPosition;

		/// <summary>
		/// The available width
		/// </summary>
		[ClientName("availableWidth")]
		public double AvailableWidth;

		/// <summary>
		/// The available height
		/// </summary>
		[ClientName("availableHeight")]
		public double AvailableHeight;

		/// <summary>
		/// The real data for the rendering
		/// </summary>
		[ClientName("data")]
		public object Data;

		/// <summary>
		/// Set to true if the render operation is not real, but for hit testing
		/// </summary>
		[ClientName("isHitTestRender")]
		public bool IsHitTestRender;

		/// <summary>
		/// Information about a specific pass
		/// </summary>
		[ClientName("passInfo")]
		public DataTemplatePassInfo PassInfo;

		/// <summary>
		/// If element partially rendered before the origin, this is the offset, by x axis
		/// </summary>
        [ClientName("renderOffsetX")]
		public double RenderOffsetX;

		/// <summary>
		/// If element partially rendered before the origin, this is the offset, by y axis
		/// </summary>
        [ClientName("renderOffsetY")]
		public double RenderOffsetY;
	}
}
