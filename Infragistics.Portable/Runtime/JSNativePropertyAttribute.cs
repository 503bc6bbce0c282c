namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a native property for java script - use the for all methods on a class
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
	public sealed class NativePropertyAttribute : Attribute
	{
		/// <summary>
		/// Valid on properties and fields only. The class is sealed and has no state.
		/// </summary>
		public NativePropertyAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a native property for java script - use the for all methods on a class
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
	public sealed class JSNativePropertyAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant for properties and fields.
		/// </summary>
		public JSNativePropertyAttribute()
		{ 
		}
	}

	/// <summary>
	/// Use this attribute to produce a native property for java script - use the for all methods on a class
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
	public sealed class JAVANativePropertyAttribute : Attribute
	{
		/// <summary>
		/// Java variant for properties and fields.
		/// </summary>
		public JAVANativePropertyAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
	public sealed class OBJCNativePropertyAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant for properties and fields.
		/// </summary>
		public OBJCNativePropertyAttribute()
		{
		}
	}
}
