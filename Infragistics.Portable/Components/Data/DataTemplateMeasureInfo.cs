using Infragistics.Portable.Components.UI;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.Data
{
	/// <summary>
	/// Class passed to the measureInfo parameter of DataTemplate.GetPassInfo for the measure pass
	/// </summary>
	[DontHide, DontObfuscate]
	public class DataTemplateMeasureInfo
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
		/// The width for the measure operation
		/// </summary>
		[ClientName("width")]
		public double Width;

		/// <summary>
		/// The height for the measure operation
		/// </summary>
		[ClientName("height")]
		public double Height;

		/// <summary>
		/// Measure with constraints, when false measurement is dependent to the data and when true, measurement should be equal for all items
		/// </summary>
		[ClientName("isConstant")]
		public bool IsConstant;

		/// <summary>
		/// The data item for the measure operation
		/// </summary>
		[ClientName("data")]
		public object Data;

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
