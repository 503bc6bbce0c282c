namespace Infragistics.Portable.Runtime
{
	using System;
    using System.ComponentModel;

	/// <summary>
	/// Use this attribute to tell xam[platform] to use the specified name at the enum type
	/// </summary>
	[AttributeUsage(AttributeTargets.Enum | AttributeTargets.Property)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class XamiOSEnumNameAttribute : Attribute
	{
        /// <summary>
        /// Valid on enums and properties only. The name is stored as given.
        /// </summary>
        public XamiOSEnumNameAttribute(string value)
		{
			this.Value = value;
		}

		public string Value { get; set; }
	}
}
