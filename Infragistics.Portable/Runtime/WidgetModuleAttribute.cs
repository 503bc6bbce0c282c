namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to specify the widget module and indicate that young is a child of the specified module. 
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class WidgetModuleAttribute : Attribute
	{
		/// <summary>
		/// AllowMultiple is true, so one target may list several modules. Each instance holds one
		/// name.
		/// </summary>
		public WidgetModuleAttribute(string name)
		{ 
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to specify the widget module and indicate that young is a child of the specified module. 
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class JAVAWidgetModuleAttribute : Attribute
	{
		/// <summary>
		/// Java variant. It may be repeated.
		/// </summary>
		public JAVAWidgetModuleAttribute(string name)
		{ 
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to specify the widget module and indicate that young is a child of the specified module. 
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class JSWidgetModuleAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant. It may be repeated.
		/// </summary>
		public JSWidgetModuleAttribute(string name)
		{ 
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to specify the widget module and indicate that young is a child of the specified module. 
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class OBJCWidgetModuleAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant. It may be repeated.
		/// </summary>
		public OBJCWidgetModuleAttribute(string name)
		{ 
			this.Name = name;
		}

		public string Name { get; set; }
	}


	/// <summary>
	/// Use this attribute to specify the widget module and indicate that young is a child of the specified module. 
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class WidgetModuleParentAttribute : Attribute
	{
		/// <summary>
		/// May be repeated to name several parent modules.
		/// </summary>
		public WidgetModuleParentAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to specify the widget module and that  it should be ignored from the dependents. 
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class WidgetIgnoreDependsAttribute : Attribute
	{
		/// <summary>
		/// May be repeated. There is one name per instance.
		/// </summary>
		public WidgetIgnoreDependsAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to specify the widget module and that  it should be included in the dependents. 
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class WidgetIncludeDependsAttribute : Attribute
	{
		/// <summary>
		/// May be repeated. There is one name per instance.
		/// </summary>
		public WidgetIncludeDependsAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to specify the widget module and indicate that young is a child of the specified module. 
	/// </summary>
	[AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
	public class WidgetModuleExclusionParentAttribute : Attribute
	{
		/// <summary>
		/// May be repeated. There is one name per instance.
		/// </summary>
		public WidgetModuleExclusionParentAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}
}
