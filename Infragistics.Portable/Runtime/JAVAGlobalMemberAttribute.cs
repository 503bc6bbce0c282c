namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a global member - {Namespace}.{classname}_{propertyname}
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class GlobalMemberAttribute : Attribute
	{
		/// <summary>
		/// A marker only. Any naming pattern is applied by whatever reads the attribute, not by
		/// this class.
		/// </summary>
		public GlobalMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a global member - {Namespace}_{classname}_{propertyname}
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JAVAGlobalMemberAttribute : Attribute
	{
		/// <summary>
		/// Java counterpart of GlobalMember. It has no state.
		/// </summary>
		public JAVAGlobalMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a native method for JS - use the for methods
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JSGlobalMemberAttribute : Attribute
	{
		/// <summary>
		/// A JavaScript marker with no state.
		/// </summary>
		public JSGlobalMemberAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a native method for OBJC - use the for methods
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class OBJCGlobalMemberAttribute : Attribute
	{
		/// <summary>
		/// An Objective-C marker with no state.
		/// </summary>
		public OBJCGlobalMemberAttribute()
		{
		}
	}
}
