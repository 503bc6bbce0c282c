namespace Xceed.Synchronization
{
  // Necessary to avoid conflict between our Licenser class
  // and .net licensing engine.
  using ManagedLicenser = System.ComponentModel.LicenseManager;
  using System;
  using System.Collections;
  using System.ComponentModel;
  using Xceed.Utils.Licensing;

  public class Licenser
  {

    public static string LicenseKey
    {
      get
      {
        return _licenseKey;
      }

      [RefreshProperties( RefreshProperties.All )]
      set
      {
        if( value == null )
          throw new ArgumentNullException( "LicenseKey" );

        // The license is built before the key is stored, so if building it throws, both this key
        // and the FileSystem key stay unchanged.
        CreateLicense( value );

        _licenseKey = value;

        Xceed.FileSystem.Licenser.LicenseKey = _licenseKey;
      }
    }

    // This method ensures that at least one valid license exist
    //  even if LicenseKey was not set explicitly.
    internal static void VerifyLicense()
    {
      // A default empty-key license is added only when none was registered, so a key set earlier
      // is kept.
      if( LicenseList.Count == 0 )
      {
        if( ManagedLicenser.UsageMode != LicenseUsageMode.Designtime )
          // We are not in DesignTime. LicenseKey was not set in an intialization component.
          CreateLicense( String.Empty );
      }
    }

    internal static bool IsTrial
    {
      get
      {
        // The result is trial only when every registered license is a trial; an empty list also
        // counts as trial.
        foreach( SynchronizationLicense licenseItem in LicenseList )
        {
          if( licenseItem.IsTrial == false )
            return false;
        }

        return true;
      }
    }

    static void CreateLicense( string licenseKey )
    {
      XceedLicense newLicense = SynchronizationLicense.CreateLicense( licenseKey, typeof( Licenser ) );

      lock( LicenseList.SyncRoot )
      {
        // Remove any license existing for the same product and versions
        foreach( SynchronizationLicense approvedLicense in LicenseList )
        {
          if( ( approvedLicense.Product == newLicense.Product ) &&
            ( approvedLicense.VersionMajor == newLicense.VersionMajor ) &&
            ( approvedLicense.VersionMinor == newLicense.VersionMinor ) )
          {
            LicenseList.Remove( approvedLicense );
            // Leaving the loop right after Remove keeps the enumeration from continuing over a
            // modified list, which would throw.
            break;
          }
        }

        // Add new license to the list
        LicenseList.Add( newLicense );
      }
    }

    /// <summary>
    /// Holds at most one license per product and major.minor version; changes lock its SyncRoot.
    /// </summary>
    private static ArrayList LicenseList = new ArrayList();
    private static string _licenseKey = string.Empty;
  }
}
