/*
 * Reads a demo-center entry from an XML node into four string properties: ProductId, PlatformId,
 * DemoId and DemoVariant. LoadDemoCenderDemo creates an instance and runs the inherited LoadXml,
 * and this class overrides the DataNode hooks IsValidXml and LoadProperty to accept its own
 * element name and pick its own child values.
 */
using System.Xml;

namespace DevExpress.DemoData.DataClasses
{
    /// <summary>
    /// Demo Center demo class
    /// </summary>
    public sealed class DemoCenterDemo : DataNode 
    {
        /// <summary>
        /// Returns null rather than a partly filled object when LoadXml reports failure, so callers
        /// must check the result.
        /// </summary>
        public static DemoCenterDemo LoadDemoCenderDemo( XmlNode xml )
        {
            DemoCenterDemo node = new DemoCenterDemo( );
            if ( !node.LoadXml( xml ) )
                return null;
            return node;
        }

		protected override bool IsValidXml( XmlNode xml )
		{
			if ( base.IsValidXml( xml ) )
				return true;
			// A node passes if the base check accepts it or if its name is exactly DemoCenterDemo.
			return XmlData.GetName( xml ) == "DemoCenterDemo";
		}

		protected override void LoadProperty( XmlNode node )
		{
			// Base properties load first. Matching is exact and case-sensitive, and any other
			// child name leaves these four properties unchanged.
			base.LoadProperty( node );
			if ( XmlData.GetName( node ) == "ProductId" )
			{
				ProductId = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "PlatformId" )
			{
				PlatformId = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "DemoId" )
			{
				DemoId = XmlData.LoadString( node );
			}
			else if ( XmlData.GetName( node ) == "DemoVariant" )
			{
				DemoVariant = XmlData.LoadString( node );
			}
		}


        public DemoCenterDemo( )
        {
        }

        /// <summary>
        /// ProductId
        /// </summary>
        public string ProductId { get; set; }

        /// <summary>
        /// PlatformId
        /// </summary>
        public string PlatformId { get; set; }

        /// <summary>
        /// DemoId
        /// </summary>
        public string DemoId { get; set; }

        /// <summary>
        /// DemoVariantId
        /// </summary>
        public string DemoVariant { get; set; }

    }//endc DemoCenterDemo

}
