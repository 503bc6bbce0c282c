namespace Infragistics.Portable.Runtime
{
	using System;


	/// <summary>
	/// Use this attribute to produce an inline for property - writes out C# directly:
	/// ({inlinePropertyName} is {item})
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class InlineItemAccessAttribute : Attribute
	{
		/// <summary>
		/// Class-only. The parameterless form carries no accessor text.
		/// </summary>
		public InlineItemAccessAttribute()
		{
		}

		/// <summary>
		/// The accessor text is not stored, so it cannot be read back from the attribute instance.
		/// </summary>
		public InlineItemAccessAttribute(String AccessorDeclarationSyntax)
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce an inline for property - writes out Java directly:
	/// ({inlinePropertyName} is {item})
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JAVAInlineItemAccessAttribute : Attribute
	{
		/// <summary>
		/// Java variant. It has the same two constructors and keeps no state.
		/// </summary>
		public JAVAInlineItemAccessAttribute()
		{
		}

		public JAVAInlineItemAccessAttribute(String AccessorDeclarationSyntax)
		{
		}
	}

	/// <summary>
	/// Use this attribute to produce an inline for property - writes out JS directly:
	/// ({inlinePropertyName} is {item})
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JSInlineItemAccessAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant. It keeps no state.
		/// </summary>
		public JSInlineItemAccessAttribute()
		{
		}

		public JSInlineItemAccessAttribute(String AccessorDeclarationSyntax)
		{
		}
	}

	/// <summary>
	/// Objective-C variant. It is class-only and keeps no state.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class OBJCInlineItemAccessAttribute : Attribute
	{
		public OBJCInlineItemAccessAttribute()
		{
		}

		public OBJCInlineItemAccessAttribute(String AccessorDeclarationSyntax)
		{
		}
	}
}
