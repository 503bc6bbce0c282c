namespace Infragistics.Portable.Runtime
{
	using System;
    using System.ComponentModel;

	/// <summary>
	/// Use this attribute to suppress the widget member.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class XamSuppressWidgetMemberAttribute : Attribute
	{
        /// <summary>
        /// EditorBrowsable Never hides this attribute from IntelliSense only. It stays usable.
        /// </summary>
        public XamSuppressWidgetMemberAttribute()
		{
		}
	}
}
