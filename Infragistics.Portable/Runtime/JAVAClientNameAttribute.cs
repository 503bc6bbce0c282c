namespace Infragistics.Portable.Runtime
{
	using System;

	/// <summary>
	/// The ClientNameAttribute provides mapping from a mvc client name to one Infragistics expects, have to provide mapping for all clients:
	/// [ClientName("mvc Client name")]
	/// </summary>
	///
	[AttributeUsage(AttributeTargets.All)]
	public class ClientNameAttribute : Attribute
	{
		/// <summary>
		/// The name is kept as given, with no check. Only one ClientName may be placed on a target,
		/// because AllowMultiple is left at its default of false.
		/// </summary>
		public ClientNameAttribute(String name)
		{
			this.ClientName = name; 
		}

		public String ClientName
		{
			get;
			set;
		}
	}

	/// <summary>
	/// The JAVAClientNameAttribute provides mapping from a mvc client name to one Infragistics expects, have to provide mapping for all clients:
	/// [JAVAClientName("mvc Client name")]
	/// </summary>
	///
	[AttributeUsage(AttributeTargets.All)]
	public class JAVAClientNameAttribute : Attribute
	{
		/// <summary>
		/// Stores the Java-side name as given. Like the other ClientName variants, it allows one
		/// instance per target.
		/// </summary>
		public JAVAClientNameAttribute(String name)
		{
			this.ClientName = name; 
		}

		public String ClientName
		{
			get;
			set;
		}
	}

	/// <summary>
	/// The OBJCClientNameAttribute provides mapping from a mvc client name to one Infragistics expects, have to provide mapping for all clients:
	/// [OBJCClientName("mvc Client name")]
	/// </summary>
	///
	[AttributeUsage(AttributeTargets.All)]
	public class OBJCClientNameAttribute : Attribute
	{
		/// <summary>
		/// Stores the Objective-C-side name as given. It allows one instance per target.
		/// </summary>
		public OBJCClientNameAttribute(String name)
		{
			this.ClientName = name; 
		}

		public String ClientName
		{
			get;
			set;
		}
	}

	/// <summary>
	/// The JSClientNameAttribute provides mapping from a mvc client name to one Infragistics expects, have to provide mapping for all clients:
	/// [JSClientName("mvc Client name")]
	/// </summary>
	///
	[AttributeUsage(AttributeTargets.All)]
	public class JSClientNameAttribute : Attribute
	{
		/// <summary>
		/// Stores the JavaScript-side name as given. It allows one instance per target.
		/// </summary>
		public JSClientNameAttribute(String name)
		{
			this.ClientName = name; 
		}

		public String ClientName
		{
			get;
			set;
		}
	}

	/// <summary>
	/// Carries a single script string for the target. It applies to any target, once per target.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class ClientScriptAttribute : Attribute
	{
		/// <summary>
		/// The parameter is called name, but its value is stored in ClientScript.
		/// </summary>
		public ClientScriptAttribute(String name)
		{
			this.ClientScript = name; 
		}

		public String ClientScript
		{
			get;
			set;
		}
	}

	/// <summary>
	/// Use this attribute to prevent obfuscation of certain elements.
	/// </summary>
	[AttributeUsage(AttributeTargets.All)]
	public class DontObfuscateAttribute : Attribute
	{
		public DontObfuscateAttribute( )
		{
		}
	}

	/// <summary>
	/// Restricted to members. Types use EmitIgnoreTypeAttribute instead, which accepts only
	/// classes.
	/// </summary>
	[AttributeUsage(AttributeTargets.Constructor | AttributeTargets.Method | AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Event)]
	public class EmitIgnoreAttribute : Attribute
	{
		public EmitIgnoreAttribute( )
		{
		}
	}

	/// <summary>
	/// Java member-level counterpart of EmitIgnore. It is valid on the same member kinds.
	/// </summary>
	[AttributeUsage(AttributeTargets.Constructor | AttributeTargets.Method | AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Event)]
	public class JAVAEmitIgnoreAttribute : Attribute
	{
		public JAVAEmitIgnoreAttribute( )
		{
		}
	}

	/// <summary>
	/// Objective-C member-level counterpart of EmitIgnore.
	/// </summary>
	[AttributeUsage(AttributeTargets.Constructor | AttributeTargets.Method | AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Event)]
	public class OBJCEmitIgnoreAttribute : Attribute
	{
		public OBJCEmitIgnoreAttribute( )
		{
		}
	}

	/// <summary>
	/// JavaScript member-level counterpart of EmitIgnore.
	/// </summary>
	[AttributeUsage(AttributeTargets.Constructor | AttributeTargets.Method | AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Event)]
	public class JSEmitIgnoreAttribute : Attribute
	{
		public JSEmitIgnoreAttribute( )
		{
		}
	}

	/// <summary>
	/// Class-only, so it cannot mark interfaces, structs or enums.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class EmitIgnoreTypeAttribute : Attribute
	{
		public EmitIgnoreTypeAttribute( )
		{
		}
	}

	/// <summary>
	/// Java class-level counterpart. It is class-only.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JAVAEmitIgnoreTypeAttribute : Attribute
	{
		public JAVAEmitIgnoreTypeAttribute( )
		{
		}
	}

	/// <summary>
	/// Objective-C class-level counterpart. It is class-only.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class OBJCEmitIgnoreTypeAttribute : Attribute
	{
		public OBJCEmitIgnoreTypeAttribute( )
		{
		}
	}

	/// <summary>
	/// JavaScript class-level counterpart. It is class-only.
	/// </summary>
	[AttributeUsage(AttributeTargets.Class)]
	public class JSEmitIgnoreTypeAttribute : Attribute
	{
		public JSEmitIgnoreTypeAttribute( )
		{
		}
	}

	/// <summary>
	/// Redefines ExtensionAttribute so we can run it against .NET 2.0
	/// </summary>
	public class ExtensionAttribute : Attribute
	{
		/// <summary>
		/// This class has no AttributeUsage, so it takes the defaults: any target, inherited, and
		/// one per target.
		/// </summary>
		public ExtensionAttribute()
			: base()
		{

		}
	}
}
