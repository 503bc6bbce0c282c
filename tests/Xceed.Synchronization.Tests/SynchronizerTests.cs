using System;
using System.Collections;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Reflection;
using Xceed.FileSystem;
using Xunit;

namespace Xceed.Synchronization.Tests
{
  public class SynchronizerTests : IDisposable
  {
    private readonly string m_dir = Path.Combine( "/tmp", "xsync-" + Guid.NewGuid().ToString( "N" ) );
    private readonly MemoryFolder m_metaData = new MemoryFolder( "tests-" + Guid.NewGuid().ToString( "N" ), "\\MetaData" );
    private Filter[] m_filters = new Filter[ 0 ];

    private class NoTmpFiles : Filter
    {
      public override bool IsItemMatching( FileSystemItem item ) => !item.Name.EndsWith( ".tmp" );
    }

    public void Dispose() => Directory.Delete( m_dir, true );

    private string Write( string relativePath, string text, DateTime written )
    {
      string path = Path.Combine( m_dir, relativePath );
      Directory.CreateDirectory( Path.GetDirectoryName( path ) );
      File.WriteAllText( path, text );
      File.SetLastWriteTime( path, written );
      return path;
    }

    /// <summary>
    /// What Synchronize runs once its licence check has passed: a session from the events, then
    /// the private DoSynchronize on work lists of the items.
    /// </summary>
    private SynchronizationResult Run( SynchronizationOptions options, int masterIndex, params FileSystemItem[] items )
    {
      SynchronizationEventsSession session = SynchronizationEvents.Empty.CreateSession( FileSystemEvents.Empty, null, null, null );
      Type workList = typeof( Synchronizer ).GetNestedType( "WorkArrayList", BindingFlags.NonPublic );
      MethodInfo doSynchronize = typeof( Synchronizer ).GetMethod( "DoSynchronize", BindingFlags.NonPublic | BindingFlags.Static );
      var result = (SynchronizationResult)doSynchronize.Invoke( null, new object[] {
        session, options, masterIndex, m_metaData, Activator.CreateInstance( workList, (ICollection)items ), Activator.CreateInstance( workList, 1 ), m_filters } );
      session.OnCompleted();
      return result;
    }

    private static string[] Tree( string root ) =>
      Directory.GetFiles( root, "*", SearchOption.AllDirectories ).Select( f => f.Substring( root.Length ) + "=" + File.ReadAllText( f ) ).OrderBy( s => s ).ToArray();

    [Fact]
    public void SynchronizeRefusesWithoutALicence()
    {
      string a = Write( "a/x.txt", "new", DateTime.Now ), b = Path.Combine( m_dir, "b" );

      Assert.Throws<LicenseException>( () => Synchronizer.Synchronize( new Filter[ 0 ], new DiskFolder( Path.GetDirectoryName( a ) ), new DiskFolder( b ) ) );
      Assert.Throws<LicenseException>( () => Synchronizer.EasySynchronize( new DiskFile( a ), new DiskFile( b + "/x.txt" ) ) );
      Assert.Throws<LicenseException>( () => Licenser.LicenseKey = "SYN51-0000-0000-0000" );
      Assert.Equal( string.Empty, Licenser.LicenseKey );
      Assert.False( Directory.Exists( b ) );
    }

    [Fact]
    public void OnePassMakesTwoFoldersTheSame()
    {
      DateTime old = new DateTime( 2020, 1, 1, 10, 0, 0 ), changed = old.AddDays( 1 );
      Write( "a/same.txt", "same", old );
      Write( "b/same.txt", "same", old );
      Write( "a/changed.txt", "edited in a", changed );
      Write( "b/changed.txt", "first", old );
      Write( "a/sub/new.txt", "new in a", changed );
      Write( "b/deleted.txt", "deleted in a", old );
      var options = new SynchronizationOptions { AllowDeletions = true };

      // Paths in either separator style.
      SynchronizationResult result = Run( options, 0, new DiskFolder( m_dir + "/a" ), new DiskFolder( m_dir.Replace( '/', '\\' ) + "\\b\\" ) );

      Assert.Equal( Tree( m_dir + "/a" ), Tree( m_dir + "/b" ) );
      Assert.Equal( changed, File.GetLastWriteTime( m_dir + "/b/changed.txt" ) );
      Assert.Equal( SynchronizationResult.FolderSynchronization | SynchronizationResult.ItemsSynchronized | SynchronizationResult.SomeItemsDeleted,
        result & ( SynchronizationResult.FolderSynchronization | SynchronizationResult.ItemsSynchronized | SynchronizationResult.SomeItemsDeleted | SynchronizationResult.Canceled ) );
    }

    [Fact]
    public void ConflictsSinceTheLastSynchronizationFollowTheOptions()
    {
      DateTime start = DateTime.Now.AddHours( -2 );
      var a = new DiskFile( Write( "a/x.txt", "one", start ) );
      var b = new DiskFile( Write( "b/x.txt", "one", start ) );
      var manual = new SynchronizationOptions();
      Assert.True( Run( manual, -1, a, b ).HasFlag( SynchronizationResult.AllFilesEqual ) );

      // Only one copy changed since the date kept in the metadata: no conflict, it wins.
      Write( "a/x.txt", "two", DateTime.Now.AddHours( 1 ) );
      SynchronizationResult result = Run( manual, -1, a, b );
      Assert.True( result.HasFlag( SynchronizationResult.MetadataLoaded ) && !result.HasFlag( SynchronizationResult.ConflictsDetected ) );
      Assert.Equal( "two", File.ReadAllText( b.FullName ) );

      // Both changed: without automatic resolution no master is chosen and nothing is written.
      Write( "a/x.txt", "three", DateTime.Now.AddHours( 2 ) );
      Write( "b/x.txt", "four", DateTime.Now.AddHours( 3 ) );
      result = Run( manual, -1, a, b );
      Assert.Equal( SynchronizationResult.ConflictsDetected | SynchronizationResult.NoMasterItemChosen, result & ( SynchronizationResult.ConflictsDetected | SynchronizationResult.NoMasterItemChosen ) );
      Assert.Equal( "three", File.ReadAllText( a.FullName ) );

      // With it, the latest copy is the master.
      result = Run( new SynchronizationOptions { AutoConflictResolution = true }, -1, a, b );
      Assert.True( result.HasFlag( SynchronizationResult.ConflictsDetected ) && result.HasFlag( SynchronizationResult.ItemsSynchronized ) );
      Assert.Equal( "four", File.ReadAllText( a.FullName ) );

      // A filtered item before the chosen master leaves the master the same file.
      m_filters = new Filter[] { new NoTmpFiles() };
      var skipped = new DiskFile( Write( "a/x.tmp", "skipped", DateTime.Now ) );
      Write( "a/x.txt", "five", DateTime.Now.AddHours( 4 ) );
      Run( manual, 1, skipped, a, b );
      Assert.Equal( "five", File.ReadAllText( b.FullName ) );
    }

    [Fact]
    public void MirroredFilesWritesEveryCopy()
    {
      DateTime written = new DateTime( 2021, 5, 6, 7, 8, 9 );
      string data = new string( 'x', 200000 );
      var source = new DiskFile( Write( "src.bin", data, written ) );
      Write( "c1.bin", data + "longer old content", DateTime.Now );
      var memory = new MemoryFolder( "mirror-" + Guid.NewGuid().ToString( "N" ), "/copies" ).GetFile( FileSystemEvents.Empty, null, "c3.bin" );
      var mirrored = new MirroredFiles { Session = SynchronizationEvents.Empty.CreateSession( FileSystemEvents.Empty, null, null, null ) };
      mirrored.Files.Add( new DiskFile( m_dir + "/c1.bin" ) );
      mirrored.Files.Add( new DiskFile( m_dir + "\\missing\\c2.bin" ) );
      mirrored.Files.Add( memory );

      source.CopyTo( FileSystemEvents.Empty, null, mirrored, true );

      Assert.Equal( data, File.ReadAllText( m_dir + "/c1.bin" ) );
      Assert.Equal( data, File.ReadAllText( m_dir + "/missing/c2.bin" ) );
      Assert.Equal( data, new StreamReader( ( (AbstractFile)memory ).OpenRead( FileShare.Read ) ).ReadToEnd() );
      foreach( FileSystemItem copy in mirrored.Files )
        Assert.Equal( written, copy.LastWriteDateTime );
    }
  }
}
