// Stands in for Xceed.FileSystem's DiskFile and DiskFolder: items on this machine's disk, paths
// written with '/' or '\'.
using System;
using System.IO;
using System.Linq;

namespace Xceed.FileSystem
{
  internal static class DiskPath
  {
    internal static string Separators( string path ) => path.Replace( '\\', '/' ).Replace( '/', Path.DirectorySeparatorChar );

    /// <summary>The full path, separators of this system, no trailing separator but on a root.</summary>
    internal static string Normalize( string path )
    {
      string full = Path.GetFullPath( Separators( path ) );
      return full.Length > Path.GetPathRoot( full ).Length ? full.TrimEnd( Path.DirectorySeparatorChar ) : full;
    }

    internal static string Combine( string folder, string name ) => Path.IsPathRooted( Separators( name ) ) ? name : Path.Combine( folder, Separators( name ) );

    internal static DiskFolder Parent( string path )
    {
      string parent = Path.GetDirectoryName( path );
      return parent == null ? null : new DiskFolder( parent );
    }
  }

  public class DiskFile : AbstractFile
  {
    private readonly string m_path;

    public DiskFile( string fullName )
    {
      m_path = DiskPath.Normalize( fullName );
    }

    private FileInfo Info => new FileInfo( m_path );

    public override bool IsSameAs( FileSystemItem target ) => target is DiskFile && target.FullName == m_path;
    protected override bool IsPathRooted( string path ) => Path.IsPathRooted( DiskPath.Separators( path ) );
    protected override bool DoExists => File.Exists( m_path );
    protected override string DoName { get => Path.GetFileName( m_path ); set => throw new NotSupportedException(); }
    protected override string DoFullName => m_path;
    protected override FileAttributes DoAttributes { get => Exists ? Info.Attributes : 0; set => Info.Attributes = value; }
    protected override DateTime DoCreationDateTime { get => Info.CreationTime; set => Info.CreationTime = value; }
    protected override DateTime DoLastWriteDateTime { get => Info.LastWriteTime; set => Info.LastWriteTime = value; }
    protected override DateTime DoLastAccessDateTime { get => Info.LastAccessTime; set => Info.LastAccessTime = value; }
    protected override AbstractFolder DoParentFolder => DiskPath.Parent( m_path );
    protected override AbstractFolder DoRootFolder => new DiskFolder( Path.GetPathRoot( m_path ) );
    protected override long DoSize => Exists ? Info.Length : 0;

    protected override void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem ) { }
    protected override void DoRefresh( FileSystemEventsSession session ) { }

    /// <summary>Makes an empty file, with the folders above it.</summary>
    protected override void DoCreate( FileSystemEventsSession session )
    {
      Directory.CreateDirectory( Path.GetDirectoryName( m_path ) );
      File.Create( m_path ).Dispose();
    }

    protected override void DoDelete( FileSystemEventsSession session ) => File.Delete( m_path );
    protected override Stream DoOpenRead( FileSystemEventsSession session, FileShare share ) => new FileStream( m_path, FileMode.Open, FileAccess.Read, share );
    protected override Stream DoOpenWrite( FileSystemEventsSession session, bool overwrite, FileShare share ) => new FileStream( m_path, overwrite ? FileMode.Create : FileMode.Append, FileAccess.Write, share );
  }

  public class DiskFolder : AbstractFolder
  {
    private readonly string m_path;

    public DiskFolder( string fullName )
    {
      m_path = DiskPath.Normalize( fullName );
    }

    private DirectoryInfo Info => new DirectoryInfo( m_path );

    public override bool IsSameAs( FileSystemItem target ) => target is DiskFolder && target.FullName == m_path;
    protected override bool IsPathRooted( string path ) => Path.IsPathRooted( DiskPath.Separators( path ) );
    protected override bool DoExists => Directory.Exists( m_path );
    protected override string DoName { get => Path.GetFileName( m_path ); set => throw new NotSupportedException(); }
    protected override string DoFullName => m_path;
    protected override FileAttributes DoAttributes { get => Exists ? Info.Attributes : 0; set => Info.Attributes = value; }
    protected override DateTime DoCreationDateTime { get => Info.CreationTime; set => Info.CreationTime = value; }
    protected override DateTime DoLastWriteDateTime { get => Info.LastWriteTime; set => Info.LastWriteTime = value; }
    protected override DateTime DoLastAccessDateTime { get => Info.LastAccessTime; set => Info.LastAccessTime = value; }
    protected override AbstractFolder DoParentFolder => DiskPath.Parent( m_path );
    protected override AbstractFolder DoRootFolder => new DiskFolder( Path.GetPathRoot( m_path ) );

    protected override void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem ) { }
    protected override void DoRefresh( FileSystemEventsSession session ) { }
    protected override void DoCreate( FileSystemEventsSession session ) => Directory.CreateDirectory( m_path );
    protected override void DoDelete( FileSystemEventsSession session ) => Directory.Delete( m_path, true );

    protected override FileSystemItem[] DoGetChildItems( FileSystemEventsSession session ) =>
      Directory.GetDirectories( m_path ).Select( path => (FileSystemItem)new DiskFolder( path ) )
        .Concat( Directory.GetFiles( m_path ).Select( path => new DiskFile( path ) ) ).ToArray();

    protected override AbstractFile DoGetFile( FileSystemEventsSession session, string fileName ) => new DiskFile( DiskPath.Combine( m_path, fileName ) );
    protected override AbstractFolder DoGetFolder( FileSystemEventsSession session, string folderName ) => new DiskFolder( DiskPath.Combine( m_path, folderName ) );
  }
}
