// Stands in for Xceed's licence engine (Xceed.Utils.Licensing and Xceed.FileSystem.Licenser), which
// checks keys against the vendor's licence server. No such server is here: every key is refused
// with System.ComponentModel.LicenseException, and no licence ever comes into being.
using System;
using System.ComponentModel;
using System.Linq;

namespace Xceed.Utils.Licensing
{
  public enum LicenseProduct
  {
    XceedZipNET,
    XceedFtpNET,
    XceedZipNETSfx
  }

  public abstract class XceedLicense
  {
    public class VersionNumber
    {
      public VersionNumber( int major, int minor )
      {
        Major = major;
        Minor = minor;
      }

      public VersionNumber( string version ) : this( new Version( version ).Major, new Version( version ).Minor ) { }

      public int Major { get; }
      public int Minor { get; }
      public override string ToString() => Major + "." + Minor;
    }

    public class ProductVersion
    {
      public ProductVersion( LicenseProduct product, VersionNumber lowest, VersionNumber highest )
      {
        Product = product;
        Lowest = lowest;
        Highest = highest;
      }

      public LicenseProduct Product { get; }
      public VersionNumber Lowest { get; }
      public VersionNumber Highest { get; }
      public override string ToString() => Product + " " + Lowest + "-" + Highest;
    }

    protected abstract ProductVersion[] AllowedVersions { get; }
    protected abstract Type LicenseeType { get; }

    public string LicenseKey { get; private set; }
    public LicenseProduct Product { get; private set; }
    public int VersionMajor { get; private set; }
    public int VersionMinor { get; private set; }
    public bool IsTrial { get; private set; }

    /// <summary>Would have the key checked by the licence server; there is none, so it refuses.</summary>
    public void Initialize( string licenseKey, Type licenserType )
    {
      throw Refusal( licenserType ?? LicenseeType, "a key for " + string.Join( ", ", AllowedVersions.Select( v => v.ToString() ) ) );
    }

    internal static LicenseException Refusal( Type type, string what ) =>
      new LicenseException( type, null, "No licence server can be reached to check " + what + ": the licence is refused." );
  }
}

namespace Xceed.FileSystem
{
  public static class Licenser
  {
    public static string LicenseKey
    {
      set { throw Xceed.Utils.Licensing.XceedLicense.Refusal( typeof( Licenser ), "the Xceed.FileSystem key" ); }
    }
  }
}
