/*
 * Presents a list of files as one AbstractFile, so that a single open-for-write, create, delete or
 * property change is passed on to every member file. DoOpenWrite opens or creates each member and
 * gathers the resulting streams in a MirroredStreams bound to the Session field. The other write
 * operations forward the call or value the same way, walking the list from its last index to its
 * first and skipping entries of other types. Getters for name, size, attributes and dates return
 * fixed defaults instead of reading the members, and parent and root both resolve to one shared
 * DummyFolder that ignores every change.
 */
namespace Xceed.Synchronization
{
  using System;
  using System.Collections;
  using System.IO;
  using Xceed.FileSystem;


  internal class MirroredFiles : AbstractFile
  {
    /// <summary>
    /// Starts with an empty ArrayList so the loops below run zero times until members are added.
    /// </summary>
    public MirroredFiles()
    {
      this.Files = new ArrayList();
    }

    /// <summary>
    /// The array is kept as the IList itself, so later changes to the caller's array are seen here
    /// and Add is not available.
    /// </summary>
    public MirroredFiles( FileSystemItem[] files )
    {
      this.Files = files;
    }

    public MirroredFiles( IList files )
    {
      this.Files = files;
    }

    /// <summary>
    /// True as soon as any member that is a FileSystemItem exists; the scan runs from the last
    /// index and stops at the first hit, and an empty list gives false.
    /// </summary>
    protected override bool DoExists
    {
      get
      {
        for( int index = this.Files.Count - 1; index >= 0; index-- )
        {
          FileSystemItem file = this.Files[ index ] as FileSystemItem;
          if( file != null )
          {
            if( file.Exists == true )
              return true;
          }
        }

        return false;
      }
    }

    protected override void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem )
    {
      // do nothing
    }

    /// <summary>
    /// Events and user data come from the caller's session and go to each member call, while the
    /// MirroredStreams is built from the Session field. A member that exists is opened with the
    /// caller's overwrite flag; a missing one goes through CreateWrite, where that flag plays no
    /// part. Because of the reverse walk, Files = [a, b, c] yields streams in the order c, b, a.
    /// </summary>
    protected override Stream DoOpenWrite( FileSystemEventsSession session, bool overwrite, FileShare share )
    {
      FileSystemEvents globalEvents = session.Events;
      object globalUserData = session.UserData;
      MirroredStreams streams = new MirroredStreams( this.Session );

      // Must be done in reverse order because if we have to append the date to
      // the file later we must be able to find the sources before if they have
      // the same folder in the path. (in->for)
      for( int index = this.Files.Count - 1; index >= 0; index-- )
      {
        AbstractFile destFile = this.Files[ index ] as AbstractFile;
        if( destFile != null )
        {
          Stream destStream;
          if( destFile.Exists == true )
          {
            destStream = destFile.OpenWrite( globalEvents, globalUserData, overwrite, share );
          }
          else
          {
            destStream = destFile.CreateWrite( globalEvents, globalUserData, share );
          }

          streams.Streams.Add( destStream );
        }
      }

      return streams;
    }

    protected override Stream DoOpenRead( FileSystemEventsSession session, FileShare share )
    {
      return null;
    }

    protected override long DoSize
    {
      get
      {
        return 0;
      }
    }

    protected override void DoRefresh( FileSystemEventsSession session )
    {
      //do nothing
    }

    /// <summary>
    /// Calls Create on every AbstractFile member, last index first, passing on the session's events
    /// and user data.
    /// </summary>
    protected override void DoCreate( FileSystemEventsSession session )
    {
      FileSystemEvents globalEvents = session.Events;
      object globalUserData = session.UserData;
      // Must be done in reverse order because if we have to append the date to
      // the file later we must be able to find the sources before if they have
      // the same folder in the path. (in->for)
      for( int index = this.Files.Count - 1; index >= 0; index-- )
      {
        AbstractFile destFile = this.Files[ index ] as AbstractFile;
        if( destFile != null )
        {
          destFile.Create( globalEvents, globalUserData );
        }
      }
    }

    /// <summary>
    /// Calls Delete on every AbstractFile member, last index first, passing on the session's events
    /// and user data.
    /// </summary>
    protected override void DoDelete( FileSystemEventsSession session )
    {
      FileSystemEvents globalEvents = session.Events;
      object globalUserData = session.UserData;
      // Must be done in reverse order because if we have to append the date to
      // the file later we must be able to find the sources before if they have
      // the same folder in the path. (in->for)
      for( int index = this.Files.Count - 1; index >= 0; index-- )
      {
        AbstractFile destFile = this.Files[ index ] as AbstractFile;
        if( destFile != null )
        {
          destFile.Delete( globalEvents, globalUserData );
        }
      }
    }

    /// <summary>
    /// Always false, so this item never compares as equal to any other item, itself included.
    /// </summary>
    public override bool IsSameAs( FileSystemItem target )
    {
      return false;
    }

    protected override bool IsPathRooted( string path )
    {
      return false;
    }

    protected override string DoName
    {
      get
      {
        return null;
      }
      // The group has no name of its own, so renaming it is refused with an exception.
      set
      {
        throw new NotSupportedException();
      }
    }

    protected override string DoFullName
    {
      get
      {
        return null;
      }
    }

    /// <summary>
    /// Reading gives no attribute flags at all; writing copies the value onto each AbstractFile
    /// member.
    /// </summary>
    protected override FileAttributes DoAttributes
    {
      get
      {
        return (FileAttributes)0;
      }
      set
      {
        for( int index = this.Files.Count - 1; index >= 0; index-- )
        {
          AbstractFile file = this.Files[ index ] as AbstractFile;
          if( file != null )
            file.Attributes = value;
        }
      }
    }

    /// <summary>
    /// Reading gives the default DateTime, which equals DateTime.MinValue; writing copies the value
    /// onto each AbstractFile member.
    /// </summary>
    protected override DateTime DoCreationDateTime
    {
      get
      {
        return new DateTime();
      }
      set
      {
        for( int index = this.Files.Count - 1; index >= 0; index-- )
        {
          AbstractFile file = this.Files[ index ] as AbstractFile;
          if( file != null )
            file.CreationDateTime = value;
        }
      }
    }

    /// <summary>
    /// Same pattern as the creation date: default DateTime on read, value copied to every member on
    /// write.
    /// </summary>
    protected override DateTime DoLastWriteDateTime
    {
      get
      {
        return new DateTime();
      }
      set
      {
        for( int index = this.Files.Count - 1; index >= 0; index-- )
        {
          AbstractFile file = this.Files[ index ] as AbstractFile;
          if( file != null )
            file.LastWriteDateTime = value;
        }
      }
    }

    /// <summary>
    /// Same pattern again for the last access time.
    /// </summary>
    protected override DateTime DoLastAccessDateTime
    {
      get
      {
        return new DateTime();
      }
      set
      {
        for( int index = this.Files.Count - 1; index >= 0; index-- )
        {
          AbstractFile file = this.Files[ index ] as AbstractFile;
          if( file != null )
            file.LastAccessDateTime = value;
        }
      }
    }

    /// <summary>
    /// Parent and root are the same shared folder object.
    /// </summary>
    protected override AbstractFolder DoParentFolder
    {
      get
      {
        return FakeFolder;
      }
    }

    protected override AbstractFolder DoRootFolder
    {
      get
      {
        return FakeFolder;
      }
    }

    /// <summary>
    /// One static instance serves every MirroredFiles, so parent and root are the same object
    /// across all of them.
    /// </summary>
    private static DummyFolder FakeFolder = new DummyFolder();

    /// <summary>
    /// Folder that reports it exists, returns null for children, files, folders, names, parent and
    /// root, and silently ignores every change.
    /// </summary>
    private class DummyFolder : AbstractFolder
    {
      protected override FileSystemItem[] DoGetChildItems( FileSystemEventsSession session )
      {
        return null;
      }

      protected override AbstractFile DoGetFile( FileSystemEventsSession session, string fileName )
      {
        return null;
      }

      protected override AbstractFolder DoGetFolder( FileSystemEventsSession session, string folderName )
      {
        return null;
      }

      protected override bool DoExists
      {
        get
        {
          return true;
        }
      }

      protected override void DoApplyPropertiesFrom( FileSystemEventsSession session, FileSystemItem sourceItem )
      {
      }

      protected override void DoRefresh( FileSystemEventsSession session )
      {
      }
      protected override void DoCreate( FileSystemEventsSession session )
      {
      }
      protected override void DoDelete( FileSystemEventsSession session )
      {
      }

      public override bool IsSameAs( FileSystemItem target )
      {
        return false;
      }

      protected override bool IsPathRooted( string path )
      {
        return false;
      }

      protected override string DoName
      {
        get
        {
          return null;
        }
        set
        {
        }
      }

      protected override string DoFullName
      {
        get
        {
          return null;
        }
      }

      protected override FileAttributes DoAttributes
      {
        get
        {
          return (FileAttributes)0;
        }
        set
        {
        }
      }

      protected override DateTime DoCreationDateTime
      {
        get
        {
          return new DateTime();
        }
        set
        {
        }
      }

      protected override DateTime DoLastWriteDateTime
      {
        get
        {
          return new DateTime();
        }
        set
        {
        }
      }

      protected override DateTime DoLastAccessDateTime
      {
        get
        {
          return new DateTime();
        }
        set
        {
        }
      }

      protected override AbstractFolder DoParentFolder
      {
        get
        {
          return null;
        }
      }

      protected override AbstractFolder DoRootFolder
      {
        get
        {
          return null;
        }
      }
    }

    //===============
    //= Properties
    //===============

    // For each mirrored file, first file is the source, others are destinations

    public SynchronizationEventsSession Session;

    /// <summary>
    /// Set by each constructor; entries are read by index and cast to FileSystemItem or
    /// AbstractFile, so entries of any other type are passed over.
    /// </summary>
    public IList Files;

    public int Checksum; // Only used for SummaryFile
  }
}
