/*
 * Four marker attributes, one per variant, each allowed only on methods; they carry no data, so
 * their meaning lies with whatever tooling reads them.
 */
namespace Infragistics.Portable.Runtime
{
	using System;

	[AttributeUsage(AttributeTargets.Method)]
	public class LiteralStringAttribute : Attribute
	{
		public LiteralStringAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.Method)]
	public class JAVALiteralStringAttribute : Attribute
	{
		public JAVALiteralStringAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.Method)]
	public class JSLiteralStringAttribute : Attribute
	{
		public JSLiteralStringAttribute()
		{
		}
	}

	[AttributeUsage(AttributeTargets.Method)]
	public class OBJCLiteralStringAttribute : Attribute
	{
		public OBJCLiteralStringAttribute()
		{
		}
	}
}
