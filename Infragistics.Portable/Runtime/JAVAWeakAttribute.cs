namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a weak reference - only used in java for interfaces (which don't is  WeakReference<> is not language level support like we output for the rest)
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class WeakAttribute : Attribute
	{
		/// <summary>
		/// A marker with no state, valid on any target.
		/// </summary>
		public WeakAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a weak reference - only used in java for interfaces (which don't is  WeakReference<> is not language level support like we output for the rest)
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JAVAWeakAttribute : Attribute
	{
		/// <summary>
		/// Java variant of Weak.
		/// </summary>
		public JAVAWeakAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce a weak reference - only used in java for interfaces (which don't is  WeakReference<> is not language level support like we output for the rest)
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class JSWeakAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant of Weak.
		/// </summary>
		public JSWeakAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.All)]
	public class OBJCWeakAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant of Weak.
		/// </summary>
		public OBJCWeakAttribute()
		{
		}
	}
}
