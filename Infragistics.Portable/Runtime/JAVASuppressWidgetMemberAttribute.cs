namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to suppress the widget member.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class SuppressWidgetMemberAttribute : Attribute
	{
		/// <summary>
		/// A marker with no state, valid on any target.
		/// </summary>
		public SuppressWidgetMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for java.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JAVASuppressWidgetMemberAttribute : Attribute
	{
		/// <summary>
		/// Java-only counterpart.
		/// </summary>
		public JAVASuppressWidgetMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for wf.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class WFSuppressWidgetMemberAttribute : Attribute
	{
		/// <summary>
		/// Counterpart for the WF target.
		/// </summary>
		public WFSuppressWidgetMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for objc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class OBJCSuppressWidgetMemberAttribute : Attribute
	{
		/// <summary>
		/// Objective-C-only counterpart.
		/// </summary>
		public OBJCSuppressWidgetMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for js.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JSSuppressWidgetMemberAttribute : Attribute
	{
		/// <summary>
		/// JavaScript-only counterpart.
		/// </summary>
		public JSSuppressWidgetMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class SuppressWidgetMemberCopyAttribute : Attribute
	{
		/// <summary>
		/// A marker separate from SuppressWidgetMember. Both may be placed on one target.
		/// </summary>
		public SuppressWidgetMemberCopyAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for java.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JAVASuppressWidgetMemberCopyAttribute : Attribute
	{
		/// <summary>
		/// Java-only counterpart of the copy marker.
		/// </summary>
		public JAVASuppressWidgetMemberCopyAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for objc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class OBJCSuppressWidgetMemberCopyAttribute : Attribute
	{
		/// <summary>
		/// Objective-C-only counterpart of the copy marker.
		/// </summary>
		public OBJCSuppressWidgetMemberCopyAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to suppress the widget member for js.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JSSuppressWidgetMemberCopyAttribute : Attribute
	{
		/// <summary>
		/// JavaScript-only counterpart of the copy marker.
		/// </summary>
		public JSSuppressWidgetMemberCopyAttribute()
		{
		}
	}
}
