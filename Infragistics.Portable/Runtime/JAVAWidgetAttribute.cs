namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - multiple instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class WidgetAttribute : Attribute
	{
		/// <summary>
		/// Without an argument, Name is null. Readers must handle a nameless widget.
		/// </summary>
		public WidgetAttribute()
		{ 
			this.Name = null;
		}

		/// <summary>
		/// Stores the name as given. AllowMultiple is false, so a class carries at most one of
		/// these.
		/// </summary>
		public WidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - multiple instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JAVAWidgetAttribute : Attribute
	{
		/// <summary>
		/// Java variant. The parameterless form leaves Name null.
		/// </summary>
		public JAVAWidgetAttribute()
		{
			this.Name = null;
		}

		public JAVAWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - multiple instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JSWidgetAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant. The parameterless form leaves Name null.
		/// </summary>
		public JSWidgetAttribute()
		{
			this.Name = null;
		}

		public JSWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	[AttributeUsage(AttributeTargets.Class)]
	public class OBJCWidgetAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant. The parameterless form leaves Name null.
		/// </summary>
		public OBJCWidgetAttribute()
		{
			this.Name = null;
		}

		public OBJCWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - single instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class MainWidgetAttribute : Attribute
	{
		/// <summary>
		/// Same shape as Widget: Name is null unless it is passed in.
		/// </summary>
		public MainWidgetAttribute()
		{
			this.Name = null;
		}

		public MainWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - single instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JAVAMainWidgetAttribute : Attribute
	{
		/// <summary>
		/// Java variant. Name is null by default.
		/// </summary>
		public JAVAMainWidgetAttribute()
		{
			this.Name = null;
		}

		public JAVAMainWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - single instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class OBJCMainWidgetAttribute : Attribute
	{
		/// <summary>
		/// Objective-C variant. Name is null by default.
		/// </summary>
		public OBJCMainWidgetAttribute()
		{
			this.Name = null;
		}

		public OBJCMainWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}

	/// <summary>
	/// Use this attribute to produce a js widget, you can do multiple widget per type - single instantiation is supported on a per class basis
	/// The attribute takes in a name for the instantiator \ markup etc.
	/// would always be good to have a JAVAClientName and JSClientName attribute for any property that uses this.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JSMainWidgetAttribute : Attribute
	{
		/// <summary>
		/// JavaScript variant. Name is null by default.
		/// </summary>
		public JSMainWidgetAttribute()
		{
			this.Name = null;
		}

		public JSMainWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; set; }
	}
}
