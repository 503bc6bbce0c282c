namespace Infragistics.Portable.Runtime
{
    using System;

    /// <summary>
    /// use this attribute to tell the Java translator to not write the hide function
    /// </summary>
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public class DontHideAttribute : Attribute
    {
        /// <summary>
        /// Accepts both classes and interfaces, unlike the Java-specific variant.
        /// </summary>
        public DontHideAttribute()
        {
        }
    }
}
