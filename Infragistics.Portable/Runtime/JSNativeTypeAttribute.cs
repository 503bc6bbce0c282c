namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a native type for java script - use the for all methods on a class
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public sealed class NativeTypeAttribute : Attribute
	{
		/// <summary>
		/// Class-only marker, sealed, with no state.
		/// </summary>
		public NativeTypeAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a native type for java script - use the for all methods on a class
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public sealed class JSNativeTypeAttribute : Attribute
	{
		/// <summary>
		/// JavaScript class-only variant.
		/// </summary>
		public JSNativeTypeAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a native type for java script - use the for all methods on a class
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public sealed class JAVANativeTypeAttribute : Attribute
	{
		/// <summary>
		/// Java class-only variant.
		/// </summary>
		public JAVANativeTypeAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.Class)]
	public sealed class OBJCNativeTypeAttribute : Attribute
	{
		/// <summary>
		/// Objective-C class-only variant.
		/// </summary>
		public OBJCNativeTypeAttribute()
		{
		}
	}
}
