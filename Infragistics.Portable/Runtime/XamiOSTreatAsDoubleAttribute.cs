/*
 * A data-free marker attribute allowed on any target and hidden from editor code completion.
 */
namespace Infragistics.Portable.Runtime
{
	using System;
    using System.ComponentModel;

	[AttributeUsage(AttributeTargets.All)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class XamiOSTreatAsDoubleAttribute : Attribute
	{
        public XamiOSTreatAsDoubleAttribute()
		{
		}
	}
}
