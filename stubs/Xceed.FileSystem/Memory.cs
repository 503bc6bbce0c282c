// Stands in for Xceed.FileSystem's MemoryFolder (and the MemoryFile it hands out): files and folders
// kept in this process's memory, one tree per root name, paths written with '/' or '\'.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace Xceed.FileSystem
{
  internal sealed class MemoryEntry
  {
    public bool IsFolder;
    public byte[] Data = new byte[ 0 ];
    public DateTime Created, Written, Accessed;
    public FileAttributes Attributes;
  }

  /// <summary>Every memory item of the process, keyed by "root:\path".</summary>
  internal static class MemoryStore
  {
    private static readonly Dictionary<string, MemoryEntry> Entries = new Dictionary<string, MemoryEntry>( StringComparer.OrdinalIgnoreCase );

    internal static string Normalize( string path ) => "\\" + string.Join( "\\", path.Split( '\\', '/' ).Where( part => part.Length > 0 ) );
    internal static string Combine( string folder, string name ) => Normalize( name.StartsWith( "\\" ) || name.StartsWith( "/" ) ? name : folder + "\\" + name );
    internal static string Parent( string path ) => path == "\\" ? null : Normalize( path.Substring( 0, path.LastIndexOf( '\\' ) ) );
    private static string Key( string root, string path ) => root + ":" + path;

    private static MemoryEntry NewEntry( bool folder ) => new MemoryEntry { IsFolder = folder, Created = DateTime.Now, Written = DateTime.Now, Accessed = DateTime.Now, Attributes = folder ? FileAttributes.Directory : FileAttributes.Normal };

    /// <summary>The item, or null when missing; a root folder always exists.</summary>
    internal static MemoryEntry Find( string root, string path )
    {
      lock( Entries )
      {
        if( !Entries.TryGetValue( Key( root, path ), out MemoryEntry entry ) && path == "\\" )
          Entries[ Key( root, path ) ] = entry = NewEntry( true );
        return entry;
      }
    }

    internal static MemoryEntry Need( string root, string path ) => Find( root, path ) ?? throw new FileNotFoundException( "No such memory item.", Key( root, path ) );

    /// <summary>Adds the item and the folders above it; a file made again is emptied.</summary>
    internal static MemoryEntry Create( string root, string path, bool folder )
    {
      if( path != "\\" )
        Create( root, Parent( path ), true );
      lock( Entries )
      {
        if( !Entries.TryGetValue( Key( root, path ), out MemoryEntry entry ) )
          Entries[ Key( root, path ) ] = entry = NewEntry( folder );
        else if( !folder )
        {
          entry.Data = new byte[ 0 ];
          entry.Written = DateTime.Now;
        }
        return entry;
      }
    }

    internal static void Delete( string root, string path )
    {
      string key = Key( root, path );
      lock( Entries )
        foreach( string other in Entries.Keys.Where( k => k.Equals( key, StringComparison.OrdinalIgnoreCase ) || k.StartsWith( key.TrimEnd( '\\' ) + "\\", StringComparison.OrdinalIgnoreCase ) ).ToList() )
          Entries.Remove( other );
    }

    internal static FileSystemItem[] Children( string root, string path )
    {
      string prefix = Key( root, path ).TrimEnd( '\\' ) + "\\";
      lock( Entries )
        return Entries.Where( e => e.Key.Length > prefix.Length && e.Key.StartsWith( prefix, StringComparison.OrdinalIgnoreCase ) && e.Key.IndexOf( '\\', prefix.Length ) < 0 )
          .Select( e => e.Value.IsFolder ? (FileSystemItem)new MemoryFolder( root, e.Key.Substring( root.Length + 1 ) ) : new MemoryFile( root, e.Key.Substring( root.Length + 1 ) ) ).ToArray();
    }
  }

  /// <summary>A stream whose bytes become the file's data when it is closed.</summary>
  internal sealed class MemoryWriteStream : MemoryStream
  {
    private readonly MemoryEntry m_entry;

    public MemoryWriteStream( MemoryEntry entry, bool overwrite )
    {
      m_entry = entry;
      if( !overwrite )
        Write( entry.Data, 0, entry.Data.Length );
    }

    protected override void Dispose( bool disposing )
    {
      if( disposing )
      {
        m_entry.Data = ToArray();
        m_entry.Written = DateTime.Now;
      }
      base.Dispose( disposing );
    }
  }

  public class MemoryFile : AbstractFile
  {
    private readonly string m_root, m_path;

    internal MemoryFile( string rootName, string path )
    {
      m_root = rootName;
      m_path = MemoryStore.Normalize( path );
    }

    private MemoryEntry Entry => MemoryStore.Find( m_root, m_path );
    private MemoryEntry Needed => MemoryStore.Need( m_root, m_path );

    public override bool IsSameAs( FileSystemItem target ) => target is MemoryFile file && file.m_root == m_root && string.Equals( file.m_path, m_path, StringComparison.OrdinalIgnoreCase );
    protected override bool IsPathRooted( string path ) => path.StartsWith( "\\" ) || path.StartsWith( "/" );
    protected override bool DoExists => Entry != null;
    protected override string DoName { get => m_path.Substring( m_path.LastIndexOf( '\\' ) + 1 ); set => throw new NotSupportedException(); }
    protected override string DoFullName => m_path;
    protected override FileAttributes DoAttributes { get => Entry?.Attributes ?? 0; set => Needed.Attributes = value; }
    protected override DateTime DoCreationDateTime { get => Entry?.Created ?? MissingTime; set => Needed.Created = value; }
    protected override DateTime DoLastWriteDateTime { get => Entry?.Written ?? MissingTime; set => Needed.Written = value; }
    protected override DateTime DoLastAccessDateTime { get => Entry?.Accessed ?? MissingTime; set => Needed.Accessed = value; }
    protected override AbstractFolder DoParentFolder => new MemoryFolder( m_root, MemoryStore.Parent( m_path ) );
    protected override AbstractFolder DoRootFolder => new MemoryFolder( m_root, "\\" );
    protected override long DoSize => Entry?.Data.Length ?? 0;

    protected override void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem ) { }
    protected override void DoRefresh( FileSystemEventsSession session ) { }
    protected override void DoCreate( FileSystemEventsSession session ) => MemoryStore.Create( m_root, m_path, false );
    protected override void DoDelete( FileSystemEventsSession session ) => MemoryStore.Delete( m_root, m_path );
    protected override Stream DoOpenRead( FileSystemEventsSession session, FileShare share ) => new MemoryStream( Needed.Data, false );
    protected override Stream DoOpenWrite( FileSystemEventsSession session, bool overwrite, FileShare share ) => new MemoryWriteStream( Needed, overwrite );
  }

  public class MemoryFolder : AbstractFolder
  {
    private readonly string m_root, m_path;

    public MemoryFolder( string rootName, string path )
    {
      m_root = rootName;
      m_path = MemoryStore.Normalize( path );
    }

    private MemoryEntry Entry => MemoryStore.Find( m_root, m_path );
    private MemoryEntry Needed => MemoryStore.Need( m_root, m_path );

    public override bool IsSameAs( FileSystemItem target ) => target is MemoryFolder folder && folder.m_root == m_root && string.Equals( folder.m_path, m_path, StringComparison.OrdinalIgnoreCase );
    protected override bool IsPathRooted( string path ) => path.StartsWith( "\\" ) || path.StartsWith( "/" );
    protected override bool DoExists => Entry != null;
    protected override string DoName { get => m_path.Substring( m_path.LastIndexOf( '\\' ) + 1 ); set => throw new NotSupportedException(); }
    protected override string DoFullName => m_path;
    protected override FileAttributes DoAttributes { get => Entry?.Attributes ?? 0; set => Needed.Attributes = value; }
    protected override DateTime DoCreationDateTime { get => Entry?.Created ?? MissingTime; set => Needed.Created = value; }
    protected override DateTime DoLastWriteDateTime { get => Entry?.Written ?? MissingTime; set => Needed.Written = value; }
    protected override DateTime DoLastAccessDateTime { get => Entry?.Accessed ?? MissingTime; set => Needed.Accessed = value; }
    protected override AbstractFolder DoParentFolder => m_path == "\\" ? null : new MemoryFolder( m_root, MemoryStore.Parent( m_path ) );
    protected override AbstractFolder DoRootFolder => new MemoryFolder( m_root, "\\" );

    protected override void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem ) { }
    protected override void DoRefresh( FileSystemEventsSession session ) { }
    protected override void DoCreate( FileSystemEventsSession session ) => MemoryStore.Create( m_root, m_path, true );
    protected override void DoDelete( FileSystemEventsSession session ) => MemoryStore.Delete( m_root, m_path );
    protected override FileSystemItem[] DoGetChildItems( FileSystemEventsSession session ) => MemoryStore.Children( m_root, m_path );
    protected override AbstractFile DoGetFile( FileSystemEventsSession session, string fileName ) => new MemoryFile( m_root, MemoryStore.Combine( m_path, fileName ) );
    protected override AbstractFolder DoGetFolder( FileSystemEventsSession session, string folderName ) => new MemoryFolder( m_root, MemoryStore.Combine( m_path, folderName ) );
  }
}
