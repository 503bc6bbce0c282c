using System.Collections.Generic;
using System.IO;
using System.Xml;
using DevExpress.DemoData.Helpers;

namespace DevExpress.DemoData.DataClasses
{
    /// <summary>
    /// Class of one demo module's variation
    /// </summary>
    public sealed class DemoVariant : DataNode
    {
        /// <summary>
        /// Strings and lists start empty, not null, so a variant whose XML leaves out an element
        /// still holds usable values.
        /// </summary>
        public DemoVariant( )
        {
            LaunchPath = string.Empty;
            OnlineLink = string.Empty;
			RequiredSoftware = new List<string>( );

            Title = LString.Empty;
            TitleNL = string.Empty;
        }

        /// <summary>
        /// Title of the demo in different languages
        /// </summary>
		public LString Title { get; set; }
        /// <summary>
        /// Title of the demo in neutral language
        /// </summary>
        public string TitleNL { get; set; }

        /// <summary>
        /// Full path to instance of demo
        /// </summary>
		public string LaunchPath { get; set; }
        /// <summary>
        /// Url, on which our demo is placed
        /// </summary>
		public string OnlineLink { get; set; }
        /// <summary>
        /// List of software names, required to run demo
        /// </summary>
		public List<string> RequiredSoftware { get; set; }

        /// <summary>
        /// Returns null when the node is not accepted by LoadXml, so callers and list loaders must
        /// allow null results.
        /// </summary>
        public static DemoVariant LoadDemoVariant( XmlNode xml )
        {
            DemoVariant node = new DemoVariant( );
            if( !node.LoadXml( xml ) )
                return null;
            return node;
        }

        /// <summary>
        /// A node counts as valid if any base class accepts it or its own element name is
        /// "DemoVariant"; every subclass in this file repeats this chain.
        /// </summary>
        protected override bool IsValidXml( XmlNode xml )
        {
 			if ( base.IsValidXml( xml ) )
               return true;
			return XmlData.GetName( xml ) == "DemoVariant";
		}

        /// <summary>
        /// The base is called first so shared elements are read; each element name here is then
        /// matched once, and unknown names are ignored.
        /// </summary>
        protected override void LoadProperty( XmlNode node )
        {
            base.LoadProperty( node );
            if ( XmlData.GetName( node ) == "LaunchPath" )
            {
                LaunchPath = XmlData.LoadString( node );
            }
            else if ( XmlData.GetName( node ) == "OnlineLink" )
            {
                OnlineLink = XmlData.LoadString( node );
            }
            else if ( XmlData.GetName( node ) == "RequiredSoftware" )
            {
                RequiredSoftware = XmlData.LoadList<string>( node, XmlData.LoadString );
            }
            else if ( XmlData.GetName( node ) == "Title" )
            {
                // The plain "Title" text is kept as the neutral-language title; the localized
                // Title is filled separately in LoadLProperty.
                TitleNL = XmlData.LoadString( node );
            }
        }

        protected override void LoadLProperty( XmlNode node )
        {
            base.LoadLProperty( node );
            if( XmlData.GetName( node ) == "Title" )
            {
                // The localized title is loaded against Path, not against TitleNL.
                Title = LoadLString( node, Path );
            }
        }
    }//endc DemoVariant

    /// <summary>
    /// Demo that can be launched in several ways
    /// </summary>
    public abstract class MultiVariantDemo : Demo
    {
        /// <summary>
        /// Variants starts as an empty list so a demo with no "Variants" element can still be
        /// enumerated.
        /// </summary>
        public MultiVariantDemo( )
        {
            Variants = new List<DemoVariant>( );
        }

        /// <summary>
        /// List of demo variants
        /// </summary>
        public List<DemoVariant> Variants { get; set; }

        protected override bool IsValidXml( XmlNode xml )
        {
			if ( base.IsValidXml( xml ) )
               return true;
			return XmlData.GetName( xml ) == "MultiVariantDemo";
		}

		protected override void LoadProperty( XmlNode node )
		{
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "Variants" )
			{
				// A "Variants" element replaces the whole list instead of adding to it.
				Variants = XmlData.LoadList<DemoVariant>( node, DemoVariant.LoadDemoVariant );
			}
		}
	}//endc MultiVariantDemo

    /// <summary>
    /// Describes demo that was made on WinForms
    /// </summary>
	public sealed class WinDemo : SimpleDemo
	{
        /// <summary>
        /// Returns null if the XML node is not a recognised WinDemo or base node.
        /// </summary>
        public static WinDemo LoadWinDemo(XmlNode xml) 
        {
            WinDemo node = new WinDemo();
			if ( !node.LoadXml( xml ) )
				return null;
			return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "WinDemo";
		}

	}//endc WinDemo

	/// <summary>
    /// Describes demo that was made on ASP.NET
	/// </summary>
	public sealed class AspDemo : SimpleDemo
	{
		public static AspDemo LoadAspDemo( XmlNode xml )
		{
			AspDemo node = new AspDemo( );
			if ( !node.LoadXml( xml ) )
				return null;
			return node;
		}

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "AspDemo";
		}

    }//endc AspDemo

    /// <summary>
    /// Demo that was made in DevExpress Presentation format
    /// </summary>
    public sealed class XpfDemo : SimpleDemo
    {
        public XpfDemo( )
        {
            // WindowCaption starts as LString.Empty so it is never null when the XML has no
            // "WindowCaption".
            WindowCaption = LString.Empty;
        }

        /// <summary>
        /// Window caption of the demo, that was made in WPF or Silverlight
        /// </summary>
        public LString WindowCaption { get; set; }

        public static XpfDemo LoadXpfDemo( XmlNode xml )
        {
            XpfDemo node = new XpfDemo( );
            if( !node.LoadXml( xml ) )
                return null;
            return node;
        }

        protected override bool IsValidXml( XmlNode xml )
        {
			if ( base.IsValidXml( xml ) )
               return true;
			return XmlData.GetName( xml ) == "XpfDemo";
		}

        protected override void LoadLProperty( XmlNode node )
        {
            base.LoadLProperty( node );
            if( XmlData.GetName( node ) == "WindowCaption" )
            {
                WindowCaption = LoadLString( node, Path );
            }
        }
    }//endc XpfDemo

    /// <summary>
    /// Demo that was made with XAF.NET
    /// </summary>
    public sealed class XafDemo : MultiVariantDemo
    {
		public static XafDemo LoadXafDemo( XmlNode xml )
		{
			XafDemo node = new XafDemo( );
			if ( !node.LoadXml( xml ) )
				return null;
			return node;
		}

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "XafDemo";
		}

	}//endc XafDemo

    /// <summary>
    /// Class of demo that was made in Windows Forms, but should be executed on Silverlight (by "OBA" technology)
    /// </summary>
    public sealed class SimpleSLDemo : SimpleDemo
    {
        public static SimpleSLDemo LoadSimpleSLDemo(XmlNode xml) 
        {
            SimpleSLDemo node = new SimpleSLDemo();
			if ( !node.LoadXml( xml ) )
				return null;
			return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			return XmlData.GetName( xml ) == "SimpleSLDemo";
		}

    }//SimpleSLDemo

    /// <summary>
    /// Class of demo that was made in Windows Forms, but should be executed as separate exe (by "OBA" technology)
    /// </summary>
    public sealed class SimpleWinDemo : SimpleDemo
    {
        public static SimpleWinDemo LoadSimpleWinDemo(XmlNode xml)
        {
            SimpleWinDemo node = new SimpleWinDemo();
            if (!node.LoadXml(xml))
                return null;
            return node;
        }

        protected override bool IsValidXml(XmlNode xml)
        {
            if (base.IsValidXml(xml))
                return true;
            return XmlData.GetName(xml) == "SimpleWinDemo";
        }

    }//SimpleWinDemo

    /// <summary>
    /// Class of demo that is exist in Tutorials exe
    /// </summary>
    public sealed class SimpleTutorialDemo : SimpleDemo 
    {
        /// <summary>
        /// Filter (regex) for TutorialNames, there {00} is number of tutorial
        /// </summary>
        public string Filter { get; set; }

        /// <summary>
        /// Returns null if LoadXml rejects the node; Filter stays null unless a "Filter" element is
        /// present.
        /// </summary>
        public static SimpleTutorialDemo LoadSimpleTutorialDemo(XmlNode xml)
        {
            SimpleTutorialDemo node = new SimpleTutorialDemo();
            if (!node.LoadXml(xml))
                return null;
            return node;
        } 

        protected override bool IsValidXml(XmlNode xml)
        {
            if (base.IsValidXml(xml))
                return true;
            return XmlData.GetName(xml) == "SimpleTutorialDemo";
        }

        protected override void LoadProperty(XmlNode node)
        {
            base.LoadProperty(node);
            if (XmlData.GetName(node) == "Filter")
            {
                Filter = XmlData.LoadString(node);
            }
        }

    }//endc SimpleTutorialDemo

}
