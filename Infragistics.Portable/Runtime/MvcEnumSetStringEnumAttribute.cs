namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Replace an EnumSet with a string so it can be stored as a json string value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class MvcEnumSetStringEnumAttribute : Attribute
	{
		/// <summary>
		/// Property-only marker with no state.
		/// </summary>
		public MvcEnumSetStringEnumAttribute()
        {
        }
    }
}
