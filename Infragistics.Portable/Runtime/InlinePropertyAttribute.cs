namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce an inline for property - writes out as C# directly:
	/// ({item}->{inlinePropertyName})
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class InlinePropertyAttribute : Attribute
	{
		/// <summary>
		/// Property-only marker with no state.
		/// </summary>
		public InlinePropertyAttribute()
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce an inline for property - writes out as OBJC directly:
	/// ({item}->{inlinePropertyName})
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class OBJCInlinePropertyAttribute : Attribute
	{
		/// <summary>
		/// Objective-C property-only marker.
		/// </summary>
		public OBJCInlinePropertyAttribute()
		{
		}
	}

    /// <summary>
	/// Use this attribute to produce an inline for property - writes out as JS directly:
	/// ({item}->{inlinePropertyName})
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class JSInlinePropertyAttribute : Attribute
	{
		/// <summary>
		/// JavaScript property-only marker.
		/// </summary>
		public JSInlinePropertyAttribute()
		{
		}
	}

    /// <summary>
    /// Use this attribute to produce an inline for property - writes out as Java directly:
    /// ({item}->{inlinePropertyName})
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class JAVAInlinePropertyAttribute : Attribute
    {
        /// <summary>
        /// Java property-only marker.
        /// </summary>
        public JAVAInlinePropertyAttribute()
        {
        }
    }
}
