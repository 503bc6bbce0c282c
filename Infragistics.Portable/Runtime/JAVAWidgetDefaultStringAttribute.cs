namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class WidgetDefaultStringAttribute : Attribute
	{
		/// <summary>
		/// Stores the default text as given, including null. It is property-only.
		/// </summary>
		public WidgetDefaultStringAttribute(string value)
		{
			this.Value = value;
		}

		public string Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class JAVAWidgetDefaultStringAttribute : Attribute
	{
		/// <summary>
		/// Java variant of the string default.
		/// </summary>
		public JAVAWidgetDefaultStringAttribute(string value)
		{
			this.Value = value;
		}

		public string Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class OBJCWidgetDefaultStringAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant of the string default.
		/// </summary>
		public OBJCWidgetDefaultStringAttribute(string value)
		{
			this.Value = value;
		}

		public string Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
    public class JSWidgetDefaultStringAttribute : Attribute
	{
        /// <summary>
        /// JavaScript variant of the string default.
        /// </summary>
        public JSWidgetDefaultStringAttribute(string value)
		{
			this.Value = value;
		}

		public string Value { get; set; }
	}


	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class WidgetDefaultNumberAttribute : Attribute
	{
		/// <summary>
		/// Numbers are held as double, so integer defaults pass through a double conversion.
		/// </summary>
		public WidgetDefaultNumberAttribute(double value)
		{
			this.Value = value;
		}

		public double Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class JAVAWidgetDefaultNumberAttribute : Attribute
	{
		/// <summary>
		/// Java variant of the number default.
		/// </summary>
		public JAVAWidgetDefaultNumberAttribute(double value)
		{
			this.Value = value;
		}

		public double Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class OBJCWidgetDefaultNumberAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant of the number default.
		/// </summary>
		public OBJCWidgetDefaultNumberAttribute(double value)
		{
			this.Value = value;
		}

		public double Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
    public class JSWidgetDefaultNumberAttribute : Attribute
	{
        /// <summary>
        /// JavaScript variant of the number default.
        /// </summary>
        public JSWidgetDefaultNumberAttribute(double value)
		{
			this.Value = value;
		}

		public double Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class WidgetDefaultBooleanAttribute : Attribute
	{
		/// <summary>
		/// Property-only boolean default.
		/// </summary>
		public WidgetDefaultBooleanAttribute(bool value)
		{
			this.Value = value;
		}

		public bool Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class JAVAWidgetDefaultBooleanAttribute : Attribute
	{
		/// <summary>
		/// Java variant of the boolean default.
		/// </summary>
		public JAVAWidgetDefaultBooleanAttribute(bool value)
		{
			this.Value = value;
		}

		public bool Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
	public class OBJCWidgetDefaultBooleanAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant of the boolean default.
		/// </summary>
		public OBJCWidgetDefaultBooleanAttribute(bool value)
		{
			this.Value = value;
		}

		public bool Value { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget constructor's public property default value.
	/// </summary>
	[AttributeUsage(AttributeTargets.Property)]
    public class JSWidgetDefaultBooleanAttribute : Attribute
	{
        /// <summary>
        /// JavaScript variant of the boolean default.
        /// </summary>
        public JSWidgetDefaultBooleanAttribute(bool value)
		{
			this.Value = value;
		}

		public bool Value { get; set; }
	}
}
