namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to completely remove it from the generated output
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class IgnoreAttribute : Attribute
	{
		/// <summary>
		/// A marker with no state, valid on any target. Its presence alone carries the meaning.
		/// </summary>
		public IgnoreAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to completely remove it from the generated output
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JAVAIgnoreAttribute : Attribute
	{
		/// <summary>
		/// Java-only counterpart of Ignore.
		/// </summary>
		public JAVAIgnoreAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to completely remove it from the generated output
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class OBJCIgnoreAttribute : Attribute
	{
		/// <summary>
		/// Objective-C-only counterpart of Ignore.
		/// </summary>
		public OBJCIgnoreAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to completely remove it from the generated output
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JSIgnoreAttribute : Attribute
	{
		/// <summary>
		/// JavaScript-only counterpart of Ignore.
		/// </summary>
		public JSIgnoreAttribute()
		{
		}
	}
}
