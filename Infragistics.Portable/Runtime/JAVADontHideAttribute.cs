namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// use this attribute to tell the Java translator to not write the hide function
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JAVADontHideAttribute : Attribute
	{
		/// <summary>
		/// Class-only. DontHideAttribute also accepts interfaces.
		/// </summary>
		public JAVADontHideAttribute()
		{
		}
	}
}
