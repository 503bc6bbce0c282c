namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a native method for java script - use the for methods
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Method)]
	public sealed class NativeMethodAttribute : Attribute
	{
		/// <summary>
		/// Stores the native method name as given. The class is sealed and method-only.
		/// </summary>
		public NativeMethodAttribute(string name)
		{
			NativeMethod = name;
		}

		public string NativeMethod { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a native method for java script - use the for methods
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Method)]
	public sealed class JAVANativeMethodAttribute : Attribute
	{
		/// <summary>
		/// Java variant. It stores the name as given and is method-only.
		/// </summary>
		public JAVANativeMethodAttribute(string name)
		{
			NativeMethod = name;
		}

		public string NativeMethod { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a native method for java script - use the for methods
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Method)]
	public sealed class JSNativeMethodAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant. It stores the name as given and is method-only.
		/// </summary>
		public JSNativeMethodAttribute(string name)
		{
			NativeMethod = name;
		}

		public string NativeMethod { get; set; }
	}

	[AttributeUsage(AttributeTargets.Method)]
	public sealed class OBJCNativeMethodAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant. It stores the name as given and is method-only.
		/// </summary>
		public OBJCNativeMethodAttribute(string name)
		{
			NativeMethod = name;
		}

		public string NativeMethod { get; set; }
	}
}
