// Stands in for Xceed.FileSystem's base types (FileSystemItem, AbstractFile, AbstractFolder, events,
// progression and filters): only the members that Xceed.Synchronization (009) calls.
using System;
using System.Collections.Generic;
using System.IO;

namespace Xceed.FileSystem
{
  public class FileSystemEvents
  {
    public static FileSystemEvents Empty { get; } = new FileSystemEvents();
  }

  public class FileSystemEventsSession
  {
    public FileSystemEventsSession( FileSystemEvents events, object userData )
    {
      Events = events ?? FileSystemEvents.Empty;
      UserData = userData;
    }

    public FileSystemEvents Events { get; }
    public object UserData { get; }
  }

  public class ProgressionInfo
  {
    public long Processed { get; set; }
    public long Total { get; set; }
    public int Percent => Total <= 0 ? 0 : (int)Math.Min( 100, Processed * 100 / Total );
  }

  /// <summary>A test on an item; a caller subclasses it.</summary>
  public abstract class Filter
  {
    public abstract bool IsItemMatching( FileSystemItem item );

    public static bool IsItemMatchingAll( FileSystemItem item, object[] filters )
    {
      foreach( Filter filter in filters ?? new object[ 0 ] )
        if( !filter.IsItemMatching( item ) )
          return false;
      return true;
    }
  }

  public abstract class FileSystemItem
  {
    /// <summary>What a missing item reports as its times (FILETIME 0, as Windows does).</summary>
    public static readonly DateTime MissingTime = DateTime.FromFileTime( 0 );

    internal static FileSystemEventsSession Session( FileSystemEvents events, object userData ) => new FileSystemEventsSession( events, userData );

    public bool Exists => DoExists;
    public string Name => DoName;
    public string FullName => DoFullName;
    public AbstractFolder ParentFolder => DoParentFolder;
    public FileAttributes Attributes { get => DoAttributes; set => DoAttributes = value; }
    public DateTime CreationDateTime { get => DoCreationDateTime; set => DoCreationDateTime = value; }
    public DateTime LastWriteDateTime { get => DoLastWriteDateTime; set => DoLastWriteDateTime = value; }
    public DateTime LastAccessDateTime { get => DoLastAccessDateTime; set => DoLastAccessDateTime = value; }

    public void Refresh( FileSystemEvents events, object userData ) => DoRefresh( Session( events, userData ) );
    public void Create( FileSystemEvents events, object userData ) => DoCreate( Session( events, userData ) );
    public void Delete( FileSystemEvents events, object userData ) => DoDelete( Session( events, userData ) );

    /// <summary>
    /// Copies the dates and attributes through the target's setters (creation before last write,
    /// since a disk that keeps no creation time may take it as the write time), then lets the
    /// target take anything else from this item.
    /// </summary>
    public void ApplyPropertiesTo( FileSystemEvents events, object userData, FileSystemItem target )
    {
      target.CreationDateTime = CreationDateTime;
      target.LastAccessDateTime = LastAccessDateTime;
      target.LastWriteDateTime = LastWriteDateTime;
      target.Attributes = Attributes;
      target.DoApplyPropertiesFrom( Session( events, userData ), this );
    }

    public abstract bool IsSameAs( FileSystemItem target );
    protected abstract bool IsPathRooted( string path );
    protected abstract bool DoExists { get; }
    protected abstract string DoName { get; set; }
    protected abstract string DoFullName { get; }
    protected abstract FileAttributes DoAttributes { get; set; }
    protected abstract DateTime DoCreationDateTime { get; set; }
    protected abstract DateTime DoLastWriteDateTime { get; set; }
    protected abstract DateTime DoLastAccessDateTime { get; set; }
    protected abstract AbstractFolder DoParentFolder { get; }
    protected abstract AbstractFolder DoRootFolder { get; }
    protected abstract void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem );
    protected abstract void DoRefresh( FileSystemEventsSession session );
    protected abstract void DoCreate( FileSystemEventsSession session );
    protected abstract void DoDelete( FileSystemEventsSession session );
  }

  public abstract class AbstractFile : FileSystemItem
  {
    public long Size => DoSize;

    public Stream OpenRead( FileShare share ) => DoOpenRead( Session( null, null ), share );
    public Stream OpenRead( FileSystemEvents events, object userData, FileShare share ) => DoOpenRead( Session( events, userData ), share );

    /// <summary>overwrite true starts the file anew, false appends to it.</summary>
    public Stream OpenWrite( FileSystemEvents events, object userData, bool overwrite, FileShare share ) => DoOpenWrite( Session( events, userData ), overwrite, share );

    public Stream CreateWrite( FileSystemEvents events, object userData, FileShare share )
    {
      FileSystemEventsSession session = Session( events, userData );
      DoCreate( session );
      return DoOpenWrite( session, true, share );
    }

    /// <summary>Writes this file's data into destination, then gives it this file's dates and attributes.</summary>
    public void CopyTo( FileSystemEvents events, object userData, AbstractFile destination, bool replaceExisting )
    {
      bool exists = destination.Exists;
      if( exists && !replaceExisting )
        throw new IOException( "The destination file already exists." );

      using( Stream source = OpenRead( events, userData, FileShare.Read ) )
      using( Stream target = exists ? destination.OpenWrite( events, userData, true, FileShare.None ) : destination.CreateWrite( events, userData, FileShare.None ) )
        source.CopyTo( target );

      ApplyPropertiesTo( events, userData, destination );
    }

    protected abstract long DoSize { get; }
    protected abstract Stream DoOpenRead( FileSystemEventsSession session, FileShare share );
    protected abstract Stream DoOpenWrite( FileSystemEventsSession session, bool overwrite, FileShare share );
  }

  public abstract class AbstractFolder : FileSystemItem
  {
    public AbstractFile GetFile( FileSystemEvents events, object userData, string fileName ) => DoGetFile( Session( events, userData ), fileName );
    public AbstractFolder GetFolder( string folderName ) => DoGetFolder( Session( null, null ), folderName );

    public AbstractFolder[] GetFolders( FileSystemEvents events, object userData, bool recursive, params object[] filters ) => Collect<AbstractFolder>( Session( events, userData ), recursive, filters ).ToArray();
    public AbstractFile[] GetFiles( FileSystemEvents events, object userData, bool recursive, params object[] filters ) => Collect<AbstractFile>( Session( events, userData ), recursive, filters ).ToArray();

    /// <summary>The children of type T that pass every filter, with those of subfolders when recursive.</summary>
    private List<T> Collect<T>( FileSystemEventsSession session, bool recursive, object[] filters ) where T : FileSystemItem
    {
      List<T> found = new List<T>();
      if( !Exists )
        return found;

      foreach( FileSystemItem child in DoGetChildItems( session ) ?? new FileSystemItem[ 0 ] )
      {
        if( child is T item && Filter.IsItemMatchingAll( child, filters ) )
          found.Add( item );
        if( recursive && child is AbstractFolder folder )
          found.AddRange( folder.Collect<T>( session, true, filters ) );
      }
      return found;
    }

    protected abstract FileSystemItem[] DoGetChildItems( FileSystemEventsSession session );
    protected abstract AbstractFile DoGetFile( FileSystemEventsSession session, string fileName );
    protected abstract AbstractFolder DoGetFolder( FileSystemEventsSession session, string folderName );
  }
}
