namespace Infragistics.Portable.Runtime
{
	using System;
    using System.ComponentModel;

	/// <summary>
	/// Use this attribute to suppress the widget member for Windows Phone.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class XamWPSuppressWidgetMemberAttribute : Attribute
	{
        /// <summary>
        /// A marker hidden from the editor and valid on any target.
        /// </summary>
        public XamWPSuppressWidgetMemberAttribute()
		{
		}
	}
}
