/*
 * Defines the license type for this library, listing the products and version numbers a key is
 * accepted for and binding it to the Licenser type. Instances are made only through CreateLicense,
 * which gives null for a key that ends up empty after initialization.
 */
namespace Xceed.Synchronization
{
  using System;
  using Xceed.Utils.Licensing;

  internal class SynchronizationLicense : XceedLicense
  {
    /// <summary>
    /// Private so that CreateLicense is the sole way to get an instance.
    /// </summary>
    private SynchronizationLicense()
    {
    }

    /// <summary>
    /// Each of the three entries pairs a product with one version number parsed from BaseVersion
    /// and one fixed at 5.1; a new array is built on every read.
    /// </summary>
    protected override XceedLicense.ProductVersion[] AllowedVersions
    {
      get
      {
        XceedLicense.ProductVersion [] allowedVersions = new XceedLicense.ProductVersion[] {
          new XceedLicense.ProductVersion
           ( LicenseProduct.XceedZipNET,
              new XceedLicense.VersionNumber( _XceedVersionInfo.BaseVersion ),
              new XceedLicense.VersionNumber( 5, 1 ) ),
          new XceedLicense.ProductVersion
           ( LicenseProduct.XceedFtpNET,
              new XceedLicense.VersionNumber( _XceedVersionInfo.BaseVersion ),
              new XceedLicense.VersionNumber( 5, 1 ) ),
          new XceedLicense.ProductVersion
           ( LicenseProduct.XceedZipNETSfx,
              new XceedLicense.VersionNumber( _XceedVersionInfo.BaseVersion ),
              new XceedLicense.VersionNumber( 5, 1 ) )
          };

        return allowedVersions;
      }
    }

    protected override Type LicenseeType
    {
      get
      {
        return ( typeof( Licenser ) );
      }
    }

    /// <summary>
    /// Initializes a new instance with the key and licenser type, then returns null instead of the
    /// instance when its LicenseKey is null or has length zero.
    /// </summary>
    public static XceedLicense CreateLicense( string licenseKey, Type licenserType )
    {
      XceedLicense license = new SynchronizationLicense();

      license.Initialize( licenseKey, licenserType );

      if (license.LicenseKey == null || license.LicenseKey.Length == 0)
        return null;

      return license;
    }
  }
}
