namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to keep the original name of a C#
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class KeepOriginalNameAttribute : Attribute
	{
		/// <summary>
		/// A marker with no state, valid on any target.
		/// </summary>
		public KeepOriginalNameAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to keep the original name of a C#
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JSKeepOriginalNameAttribute : Attribute
	{
		/// <summary>
		/// JavaScript counterpart of KeepOriginalName.
		/// </summary>
		public JSKeepOriginalNameAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to keep the original name of a C#
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JAVAKeepOriginalNameAttribute : Attribute
	{
		/// <summary>
		/// Java counterpart of KeepOriginalName.
		/// </summary>
		public JAVAKeepOriginalNameAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to keep the original name of a C#
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class OBJCKeepOriginalNameAttribute : Attribute
	{
		/// <summary>
		/// Objective-C counterpart of KeepOriginalName.
		/// </summary>
		public OBJCKeepOriginalNameAttribute()
		{
		}
	}
}
