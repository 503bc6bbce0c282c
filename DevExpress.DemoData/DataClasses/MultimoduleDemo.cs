using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml;
using System.Reflection;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData.DataClasses
{
    /// <summary>
    /// Class of Namespace
    /// </summary>
    public sealed class Namespace : XmlData 
    {
        /// <summary>
        /// Finds type by alias, name, and collection of namespaces and assemblies
        /// </summary>
        public static Type GetType(string type, IEnumerable<Namespace> namespaces, IEnumerable<Assembly> assemblies)
        {
            // The type string must have the form "prefix:TypeName"; with no colon there is no
            // alias to resolve, so null is returned.
            int colIndex = type.IndexOf(':');
            if (colIndex < 0)
                return null;

            // Only the first colon splits; for "cap:A:B" the alias is "cap" and the name "A:B".
            var namespaceAlias = type.Remove(colIndex);
            var typeName = type.Substring(colIndex + 1);

            Namespace ns = null;
            // The first namespace whose Prefix equals the alias wins; later duplicates with the
            // same prefix are never used.
            foreach (var n in namespaces)
            {
                if (n.Prefix == namespaceAlias)
                {
                    ns = n;
                    break;
                }
            }
            if (ns == null)
                return null;

            // Path may list several namespaces separated by commas; each is tried as
            // "namespace.TypeName" inside each assembly, assemblies outer, and the first hit is
            // returned.
            var rightns = ns.Path.Split(new char[] { ',' });
            foreach (var assem in assemblies)
            {
                foreach (var r in rightns)
                {
                    // Names are joined as given, so spaces after commas in Path end up in the type
                    // name and that lookup fails.
                    var ttype = assem.GetType(r + '.' + typeName);
                    if (ttype != null)
                        return ttype;
                }
            }
            return null;
        }

        /// <summary>
        /// Gets Static Memeber by path, collection of namespaces and assemblies
        /// </summary>
        /// <param name="path">path to search like 'Capability:Capabilities.Wpf</param>
        public static object GetStatic(string path, IEnumerable<Namespace> namespaces, IEnumerable<Assembly> assemblies)
        {
            // The text after the last dot is the field name and the rest is the type path;
            // "Capability:Capabilities.Wpf" gives type "Capability:Capabilities" and field "Wpf".
            var lastIndex = path.LastIndexOf('.');
            if (lastIndex < 0)
                return null;

            var lastPart = path.Substring(lastIndex + 1);
            var typePath = path.Remove(lastIndex);
            var type = GetType(typePath, namespaces, assemblies);
            if (type == null)
                return null;

            // Only public static fields are looked up; properties and instance members give null.
            var field = type.GetField(lastPart, BindingFlags.Public | BindingFlags.Static);
            if (field != null)
                return field.GetValue(null);
            return null;
        }

        /// <summary>
        /// Only Assembly gets a default; Prefix and Path stay null until loaded, and GetType splits
        /// Path, so a namespace without "Path" fails once its prefix matches.
        /// </summary>
        public Namespace( )
        {
            Assembly = string.Empty;
        }

        /// <summary>
        /// Prefix in xml placeholders
        /// </summary>
        public string Prefix { get; set; }
        /// <summary>
        /// Namespace (real)
        /// </summary>
        public string Path { get; set; }

        /// <summary>
        /// File name of assemlby, where namespace is described
        /// </summary>
        public string Assembly { get; set; }

        public static Namespace LoadNamespace( XmlNode xml )
        {
            Namespace node = new Namespace( );
            if ( !node.LoadXml( xml ) )
                return null;
            return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
              return true;
			return XmlData.GetName( xml ) == "Namespace";
		}

		protected override void LoadProperty( XmlNode node )
		{
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "Prefix" )
			{
				Prefix = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "Path" )
			{
				Path = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "Assembly" )
			{
				Assembly = XmlData.LoadString( node );
			}
		}
	}//endc Namespace

    /// <summary>
    /// Class of windows forms demo module
    /// </summary>
    public sealed class WinDemoModule : DataNode 
    {
        /// <summary>
        /// Both priorities default to Int32.MaxValue, so a module without an explicit priority has
        /// the largest possible value.
        /// </summary>
        public WinDemoModule( )
        {
			NewAndUpdatedPriority = Int32.MaxValue;
			HighlightedPriority = Int32.MaxValue;
        }
        /// <summary>
        /// Group wherein this module should be placed, in neutral language
        /// </summary>
        public string GroupNL { get; set; }

        /// <summary>
        /// Group wherein this module should be placed
        /// </summary>
        public LString Group { get; set; }

        /// <summary>
        /// Type of the form
        /// </summary>
        public string Type { get; set; }

        /// <summary>
        /// Name of the module
        /// </summary>
        public string Name { get; set; }
		/// <summary>
		/// Title of module, that depends from language
		/// </summary>
		public LString Title { get; set; }
		/// <summary>
		/// Neutral-language title read from "Title"; kept only to supply Name when no "Name"
		/// element is given.
		/// </summary>
		private string titleNL;

        /// <summary>
        /// Description of the module, that depends from language
        /// </summary>
        public LString Description { get; set; }

        /// <summary>
        /// Determines, should module app be manifested at New file
        /// </summary>
        public bool IsNew { get; set; }

        /// <summary>
        /// Determines, should module app be manifested at Details file
        /// </summary>
        public bool IsUpdated { get; set; }

		/// <summary>
		/// Determines priority by which new modules will be displayed on 'New & Updated' tile
		/// </summary>
		public int NewAndUpdatedPriority { get; set; }

		/// <summary>
		/// Determines, should module app be manifested at Highlight file
		/// </summary>
		public bool IsHighlighted { get; set; }

		/// <summary>
		/// Determines priority by which new modules will be displayed on 'What's New' tile
		/// </summary>
		public int HighlightedPriority { get; set; }

		public static WinDemoModule LoadWinDemoModule( XmlNode xml )
		{
			WinDemoModule node = new WinDemoModule( );
			if ( !node.LoadXml( xml ) )
				return null;
			return node;
		}

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "WinDemoModule";
		}

		protected override void LoadProperty( XmlNode node )
		{
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "Group" )
			{
                // The plain group text is stored as GroupNL and later passed to LoadLString for
                // the localized Group.
                GroupNL = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "Type" )
			{
				Type = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "Name" )
			{
				Name = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "Title" )
			{
				titleNL = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "IsNew" )
			{
				IsNew = XmlData.LoadBool( node );
			}
			else if ( XmlData.GetName( node ) == "IsUpdated" )
			{
				IsUpdated = XmlData.LoadBool( node );
			}
			else if ( XmlData.GetName( node ) == "NewAndUpdatedPriority" )
			{
				NewAndUpdatedPriority = XmlData.LoadInt( node );
			}
			else if ( XmlData.GetName( node ) == "IsHighlighted" )
			{
				IsHighlighted = XmlData.LoadBool( node );
			}
			else if ( XmlData.GetName( node ) == "HighlightedPriority" )
			{
				HighlightedPriority = XmlData.LoadInt( node );
			}
		}

		/// <summary>
		/// Runs after properties are read: a module without "Name" takes its neutral title as its
		/// name, and stays null if neither exists.
		/// </summary>
		protected override void LoadDefaults()
		{
			base.LoadDefaults();
			if (Name == null)
				Name = titleNL;
		}

		protected override void LoadLProperty( XmlNode node )
		{
			base.LoadLProperty( node );
            if (XmlData.GetName(node) == "Group")
            {
                // Group is localized against GroupNL, while Title and Description use Path.
                Group = LoadLString(node, GroupNL);
            }
            else if (XmlData.GetName(node) == "Title")
            {
                Title = LoadLString(node, Path);
            }
			else if ( XmlData.GetName( node ) == "Description" )
			{
				// The localized description is passed through LString.ConvertHTML before being
				// stored.
				Description = LString.ConvertHTML(LoadLString( node, Path ));
			}
		}
    }//endcWinDemoModule

    /// <summary>
    /// Namespaces and modules for windows forms demos
    /// </summary>
    public sealed class WinDemoSpecialData : DemoSpecialData
    {
        public WinDemoSpecialData( )
        {
            Namespaces = new List<Namespace>( );
            Modules = new List<WinDemoModule>( );
        }

        /// <summary>
        /// Collection of namespaces
        /// </summary>
        public List<Namespace> Namespaces { get; set; }

        /// <summary>
        /// Collection of demo modules
        /// </summary>
        public List<WinDemoModule> Modules { get; set; }

        /// <summary>
        /// The subnode is cast directly, so passing anything other than a WinDemoModule throws
        /// InvalidCastException.
        /// </summary>
        public override string GetSubnodePath(object subnode)
        {
            WinDemoModule node = (WinDemoModule)subnode;
            return node.Path;
        }

        public static WinDemoSpecialData LoadWinDemoSpecialData( XmlNode xml )
        {
            WinDemoSpecialData node = new WinDemoSpecialData( );
            if ( !node.LoadXml( xml ) )
                return null;
            return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "WinDemoSpecialData";
		}

		protected override void LoadProperty( XmlNode node )
		{
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "Namespaces" )
			{
				Namespaces = XmlData.LoadList<Namespace>( node, Namespace.LoadNamespace );
			}
			else if ( XmlData.GetName( node ) == "Modules" )
			{
				Modules = XmlData.LoadList<WinDemoModule>( node, WinDemoModule.LoadWinDemoModule );
			}
		}
	}//endc WinDemoSpecialData

    /// <summary>
    /// Class of demo module that was made with DevExpress Presentation Framework (WPF or Silverlight)
    /// </summary>
    public sealed class XpfDemoModule : DataNode 
    {
        private string titleNL;

        /// <summary>
        /// Defaults: visible and right-to-left on all platforms, not new, highlighted or updated
        /// anywhere, tile color "Auto", and all theme switches on.
        /// </summary>
        public XpfDemoModule( )
        {
            Visibility = XpfPlatformSupport.All;
            IsNew = XpfPlatformSupport.None;
            IsHighlighted = XpfPlatformSupport.None;
            IsUpdated = XpfPlatformSupport.None;
            SupportsRightToLeft = XpfPlatformSupport.All;
            Links = new List<DemoModuleLink>( );

            Group = LString.Empty;
            Title = LString.Empty;
            ShortDescription = LString.Empty;
            Description = LString.Empty;
            GroupNL = string.Empty;

            Color = "Auto";
            Tags = string.Empty;
			SupportTouchThemes = true;
			SupportDarkThemes = true;
			AllowSwitchingTheme = true;
        }

        /// <summary>
        /// Color of tile that represents the demo module on modules list, 
        /// should values be in format 'Auto' (leave the color of the first group preceding this module), 
        /// 'Transparent', or in html format like '#30000000'.
        /// </summary>
        public string Color { get; set; }
        /// <summary>
        /// Group wherein this module should be placed in neutral language
        /// </summary>
        public string GroupNL { get; set; }
        /// <summary>
        /// Group wherein this module should be placed
        /// </summary>
        public LString Group { get; set; }
        /// <summary>
        /// Type of the UserControl
        /// </summary>
        public string Type { get; set; }
        /// <summary>
        /// Wpf or Sl platform demo should run, will throw argumentexception if not
        /// </summary>
        public XpfPlatformSupport Visibility { get; set; }

        /// <summary>
        /// Determines, should module app be manifested at New file and which platforms will see it
        /// </summary>
        public XpfPlatformSupport IsNew { get; set; }
        /// <summary>
        /// Determines, should module app be manifested at Details file and which platforms will see it
        /// </summary>
        public XpfPlatformSupport IsHighlighted { get; set; }
        /// <summary>
        /// Determines, should module app be manifested at update file and which platforms will see it
        /// </summary>
        public XpfPlatformSupport IsUpdated { get; set; }
        /// <summary>
        /// Determines, should module adjust its flow direction
        /// </summary>
        public XpfPlatformSupport SupportsRightToLeft { get; set; }

        /// <summary>
        /// Name of the module
        /// </summary>
        public string Name { get; set; }
        /// <summary>
        /// Title of module, that depends from language
        /// </summary>
        public LString Title { get; set; }
        /// <summary>
        /// Short description of module, that depends from language
        /// </summary>
        public LString ShortDescription { get; set; }
        /// <summary>
        /// Description of the module, that depends from language
        /// </summary>
        public LString Description { get; set; }
        /// <summary>
        /// List of links for the module
        /// </summary>
        public List<DemoModuleLink> Links { get; set; }

        /// <summary>
        /// Tags divided by semicolons, that help to find modules
        /// </summary>
        public string Tags { get; set; }

        /// <summary>
        /// Specifies whether the current module should be shown for 'Touch' themes selector. 
        /// </summary>
		public bool SupportTouchThemes { get; set; }

        /// <summary>
        /// Specifies whether the current module should be shown for 'Dark' themes selector. 
        /// </summary>
		public bool SupportDarkThemes { get; set; }

        /// <summary>
        /// Specifies whether the current module should adjust itself when the theme is changed.
        /// </summary>
		public bool AllowSwitchingTheme { get; set; }

        public static XpfDemoModule LoadXpfDemoModule( XmlNode xml )
        {
            XpfDemoModule node = new XpfDemoModule( );
            if( !node.LoadXml(xml))
                return null;
            return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
                return true;
			return XmlData.GetName( xml ) == "XpfDemoModule";
		}

        /// <summary>
        /// Each recognised element overwrites its property; "Links" replaces the default empty
        /// list.
        /// </summary>
        protected override void LoadProperty(XmlNode node)
        {
            base.LoadProperty(node);
            if (XmlData.GetName(node) == "Type")
            {
                Type = XmlData.LoadString( node );
            }
            else if( XmlData.GetName(node) == "Visibility" )
            {
                Visibility = XmlData.LoadEnum<XpfPlatformSupport>( node );
            }
            else if( XmlData.GetName(node) == "IsNew" )
            {
                IsNew = XmlData.LoadEnum<XpfPlatformSupport>( node );
            }
            else if( XmlData.GetName(node) == "IsHighlighted" )
            {
                IsHighlighted = XmlData.LoadEnum<XpfPlatformSupport>( node );
            }
            else if( XmlData.GetName(node) == "IsUpdated" )
            {
                IsUpdated = XmlData.LoadEnum<XpfPlatformSupport>( node );
            }
            else if( XmlData.GetName(node) == "SupportsRightToLeft" )
            {
                SupportsRightToLeft = XmlData.LoadEnum<XpfPlatformSupport>( node );
            }
            else if( XmlData.GetName(node) == "Links" )
            {
                Links = XmlData.LoadList<DemoModuleLink>(node, DemoModuleLink.LoadDemoModuleLink);
            }
            else if( XmlData.GetName(node) == "Name" )
            {
                Name = XmlData.LoadString(node);
            }
            else if( XmlData.GetName(node) == "Title" )
            {
                titleNL = XmlData.LoadString( node );
            }
            else if( XmlData.GetName(node) == "Group" )
            {
                GroupNL = XmlData.LoadString( node );
            }
            else if( XmlData.GetName( node ) == "Color" )
            {
                Color = XmlData.LoadString( node );
            }
            else if( XmlData.GetName( node ) == "Tags" )
            {
                Tags = XmlData.LoadString( node );
            }
            else if( XmlData.GetName( node ) == "SupportTouchThemes" )
            {
				// Touch and dark theme support are written as platform words and reduced to a bool
				// for the current environment by LoadAllWpfSlNone.
				SupportTouchThemes = LoadAllWpfSlNone( node );
            }
            else if( XmlData.GetName( node ) == "SupportDarkThemes" )
			{
				SupportDarkThemes = LoadAllWpfSlNone( node );
            }
			else if ( XmlData.GetName( node ) == "AllowSwitchingTheme" )
			{
				AllowSwitchingTheme =  XmlData.LoadBool( node );
			}

        }

		/// <summary>
		/// Accepts "none", "all", "wpf" or "sl" in any case; "wpf" is true only outside Silverlight
		/// and "sl" only inside it; any other value throws ArgumentException carrying that value.
		/// </summary>
		private bool LoadAllWpfSlNone( XmlNode node )
		{
			string value = XmlData.LoadString( node );
			if ( value.ToLower() == "none" )
				return false;
			if ( value.ToLower() == "all" )
				return true;
			if ( value.ToLower() == "wpf")
				return !EnvironmentHelper.IsSL;
			if ( value.ToLower() == "sl" )
				return EnvironmentHelper.IsSL;

			throw new ArgumentException( value );
		}

		/// <summary>
		/// As in WinDemoModule, a missing Name falls back to the neutral title.
		/// </summary>
		protected override void LoadDefaults()
		{
			base.LoadDefaults();
			if( Name == null )
				Name = titleNL;
		}

        protected override void LoadLProperty( XmlNode node )
        {
            base.LoadLProperty(node);
            if (XmlData.GetName(node) == "Group")
            {
                Group = LoadLString(node, GroupNL);
            }
			else if ( XmlData.GetName( node ) == "Title" )
			{
				Title = LoadLString( node, Path );
			}
			else if ( XmlData.GetName( node ) == "ShortDescription" )
			{
				ShortDescription = LoadLString( node, Path );
			}
            else if ( XmlData.GetName( node ) == "Description" )
            {
                Description = LoadLString( node, Path );
            }
        }
    }//endc XpfDemoModule

    /// <summary>
    /// Class of DemoModule Link, punholders are delemited from title with '|', 
    /// example: "Vest.dll <Type:AssemblyTest.Documentation, AssemblyTest, Culture=neutral, PublicKeyToken=d52848c5fe316080>{0}</Type>". 
    /// If LinkType is DynamicLink, placehoder meaning will be different, example:  
    /// "homepage <Type:AssemblyTest.Code, AssemblyTest, Culture=neutral, PublicKeyToken=d52848c5fe316080>{0}</Type> 
    /// <DynamicLink>{0}.public|int i;public static int GetInt(){i++;return i;}|GetInt()</DynamicLink>". 
    /// Placeholders will contain DynamicProperty result.
    /// </summary>
    public sealed class DemoModuleLink : XmlData
    {
        /// <summary>
        /// Defaults to a documentation link visible on all platforms with an empty title.
        /// </summary>
        public DemoModuleLink( )
        {
            LinkType = LinkType.Documentation;
            Visibility = XpfPlatformSupport.All;
            Title = LString.Empty;
        }

        /// <summary>
        /// Wpf or Sl or wp platform demo should run, will throw argumentexception if not
        /// </summary>
        public XpfPlatformSupport Visibility { get; set; }

        /// <summary>
        /// Title of module, that depends from language
        /// </summary>
        public LString Title { get; set; }

        /// <summary>
        /// Description of link
        /// </summary>
        public string Link { get; set; }

        /// <summary>
        /// Type that implements the property
        /// </summary>
        public LinkType LinkType { get; set; }
		private string titleNL;

		public static DemoModuleLink LoadDemoModuleLink( XmlNode xml )
		{
			DemoModuleLink node = new DemoModuleLink( );
			if ( !node.LoadXml( xml ) )
				return null;
			return node;
		}

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "DemoModuleLink";
		}

		protected override void LoadProperty( XmlNode node )
		{
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "Visibility" )
			{
				Visibility = XmlData.LoadEnum<XpfPlatformSupport>( node );
			}
			else if ( XmlData.GetName( node ) == "Link" )
			{
				Link = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "LinkType" )
			{
				LinkType = XmlData.LoadEnum<LinkType>( node );
			}
			else if ( XmlData.GetName( node ) == "Title" )
			{
				titleNL = XmlData.LoadString( node );
			}
		}

		protected override void LoadLProperty( XmlNode node )
		{
			base.LoadLProperty( node );
			if ( XmlData.GetName( node ) == "Title" )
			{
				// Unlike module titles, the link title is localized against its own neutral text,
				// not against Path.
				Title = LoadLString( node, titleNL );
			}
		}
    }//endc DemoModuleLink

    /// <summary>
    /// Namespaces and modules for wpf and sl demos
    /// </summary>
    public sealed class XpfDemoSpecialData : DemoSpecialData
    {
        public XpfDemoSpecialData( )
        {
            Namespaces = new List<Namespace>( );
            Modules = new List<XpfDemoModule>( );
        }

        /// <summary>
        /// Collection of namespaces
        /// </summary>
        public List<Namespace> Namespaces { get; set; }

        /// <summary>
        /// Collection of demo modules
        /// </summary>
        public List<XpfDemoModule> Modules { get; set; }


        /// <summary>
        /// Casts directly to XpfDemoModule; any other subnode type throws InvalidCastException.
        /// </summary>
        public override string GetSubnodePath(object subnode)
        {
            XpfDemoModule node = (XpfDemoModule)subnode;
            return node.Path;
        }

        public static XpfDemoSpecialData LoadXpfDemoSpecialData( XmlNode xml )
        {
            XpfDemoSpecialData node = new XpfDemoSpecialData( );
            if ( !node.LoadXml( xml ) )
                return null;
            return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "XpfDemoSpecialData";
		}

		protected override void LoadProperty( XmlNode node )
		{
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "Namespaces" )
			{
				Namespaces = XmlData.LoadList<Namespace>( node, Namespace.LoadNamespace );
			}
			else if ( XmlData.GetName( node ) == "Modules" )
			{
				Modules = XmlData.LoadList<XpfDemoModule>( node, XpfDemoModule.LoadXpfDemoModule );
			}
		}
	}//endc XpfDemoSpecialData
}
