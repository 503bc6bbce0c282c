/*
 * Provides a write-only stream that copies each write to a list of underlying streams and reports
 * byte counts to a session, plus the dispatcher that raises synchronization events and a subclass
 * of it that does nothing. In SynchronizationEvents, each event has a Wants property that says
 * whether anything is subscribed, so callers can skip building arguments, and an On method that
 * rejects a null argument object before raising the event. CreateSession binds a new
 * SynchronizationEventsSession to the dispatcher. EmptySynchronizationEvents overrides every Wants
 * property to return false and every On method to do nothing, and the shared Empty instance is of
 * that type.
 */
using System;
using System.IO;
using System.Collections;

using Xceed.Utils.Files;
using Xceed.Utils.IO;
using Xceed.Utils.Math;
using Xceed.Utils.Stream;
using Xceed.Utils.Win32;
using Xceed.Utils.Xml;
using Xceed.FileSystem;


namespace Xceed.Synchronization
{
  #region MirroredStreams

  // The MirroredStreams class writes the same file content to several
  // streams at once.

  internal class MirroredStreams : Stream
  {

    #region Constructors

    /// <summary>
    /// The stream list starts empty; callers add Stream objects to Streams directly, and the
    /// session given here receives progress reports from Write.
    /// </summary>
    public MirroredStreams( SynchronizationEventsSession session )
    {
      this.Session = session;

      this.Streams = new ArrayList();
      this.MasterStreamIndex = -1;
      // Minus one marks seekability as not yet computed, so the first CanSeek query works it out
      // from the streams present at that moment.
      this.CanSeekInternal = -1;
      this.PreviousBytes = 0;
    }

    #endregion

    #region Protected fields

    /// <summary>
    /// Three states: -1 unknown, 0 not seekable, 1 seekable. Once set it is never reset, so streams
    /// added or removed after the first CanSeek query do not change the answer.
    /// </summary>
    protected int CanSeekInternal;

    #endregion

    #region Public Fields

    public int MasterStreamIndex;
    /// <summary>
    /// Every member casts entries to Stream, so an entry of any other type makes Flush, Seek, Write
    /// or Close throw an InvalidCastException.
    /// </summary>
    public ArrayList Streams;
    public SynchronizationEventsSession Session;

    /// <summary>
    /// Holds the count of the most recent write to one stream; it is reported to the session during
    /// the next stream write, not the one that set it.
    /// </summary>
    public int PreviousBytes;

    #endregion

    #region Stream Members

    #region Public Properties

    /// <summary>
    /// The stream is write-only, so Read always throws.
    /// </summary>
    public override bool CanRead
    {
      get
      {
        return false;
      }
    }

    /// <summary>
    /// True only when the list is non-empty and every stream can seek; the result is cached in
    /// CanSeekInternal on the first call.
    /// </summary>
    public override bool CanSeek
    {
      get
      {
        if( this.CanSeekInternal < 0 )
        {
          // With an empty list this is -1, which takes the else branch and caches "not seekable".
          int streamsCount = checked(this.Streams.Count - 1);
          if( streamsCount >= 0 )
          {
            for( ; streamsCount >= 0; --streamsCount )
            {
              Stream currentStream = (Stream) Streams[streamsCount];
              // For example, with three streams where index 1 cannot seek, the scan goes from
              // index 2 down, stops at 1 and caches 0.
              if( currentStream.CanSeek == false )
              {
                this.CanSeekInternal = 0;
                break;
              }
            }

            if( this.CanSeekInternal < 0 )
            {
              this.CanSeekInternal = 1;
            }
          }
          else
          {
            this.CanSeekInternal = 0;
          }
        }

        return (this.CanSeekInternal != 0);
      }
    }

    public override bool CanWrite
    {
      get
      {
        return true;
      }
    }

    /// <summary>
    /// Always 0, however many bytes have been written.
    /// </summary>
    public override long Length
    {
      get
      {
        return 0;
      }
    }

    /// <summary>
    /// The getter always reports 0; the setter only checks seekability and moves no underlying
    /// stream.
    /// </summary>
    public override long Position
    {
      get
      {
        return 0;
      }

      set
      {
        if(!this.CanSeek)
        {
          throw new NotSupportedException("This Stream does not support seeking.");
        }
      }
    }

    #endregion

    #region Public Methods

    /// <summary>
    /// Flushes from the last stream to the first.
    /// </summary>
    public override void Flush()
    {
      for( int i = checked(this.Streams.Count - 1); i >= 0; --i )
      {
        Stream currentStream = (Stream) this.Streams[ i ];

        currentStream.Flush();
      }
    }

    /// <summary>
    /// Applies the same offset and origin to every stream and returns the position reported by the
    /// last one visited, which is index 0; other streams may end at different positions.
    /// </summary>
    public override long Seek( long offset, SeekOrigin origin )
    {
      if( this.CanSeek == false )
      {
        throw new NotSupportedException("This Stream does not support seeking.");
      }

      int i;
      // Reached only when CanSeek was cached as true and the list was emptied afterwards.
      if( (i = checked(this.Streams.Count - 1)) < 0 )
      {
        throw new NotSupportedException("The stream list is empty.");
      }

      long newPosition = 0;

      for( ; i >= 0; --i )
      {
        Stream currentStream = (Stream) Streams[ i ];
        newPosition = currentStream.Seek( offset, origin );
      }

      return newPosition;
    }

    /// <summary>
    /// Only checks capabilities; no underlying stream's length is changed.
    /// </summary>
    public override void SetLength(long value)
    {
      if(this.CanSeek == false)
      {
        throw new NotSupportedException("This Stream does not support seeking.");
      }
 
      if(this.CanWrite == false)
      {
        throw new NotSupportedException("This Stream does not support writing.");
      }
    }

    /// <summary>
    /// CanRead is always false, so this always throws and the return is never reached.
    /// </summary>
    public override int Read(byte[] buffer, int offset, int count)
    {
      if(this.CanRead == false)
      {
        throw new NotSupportedException("This Stream does not support reading.");
      }

      return 0;
    }

    /// <summary>
    /// Writes the same buffer range to each stream, from the last index to the first.
    /// </summary>
    public override void Write(byte[] buffer, int offset, int count)
    {
      if(this.CanWrite == false)
      {
        throw new NotSupportedException("This Stream does not support writing.");
      }
      
      for( int i = checked(this.Streams.Count - 1); i >= 0; --i )
      {
        Stream currentStream = (Stream)this.Streams[i];
        currentStream.Write(buffer,offset,count);

        // Trace with two streams: the first Write of 100 reports nothing at index 1 and 100 at
        // index 0; a second Write of 50 then reports 100 at index 1 and 50 at index 0. The count
        // from the final stream write stays unreported until another Write.
        if( this.PreviousBytes > 0 )
        {
          this.Session.OnProgression( this.PreviousBytes, 0 );
        }

        this.PreviousBytes = count;
      }
    }

    /// <summary>
    /// Closes each underlying stream from last to first; the list itself keeps its entries.
    /// </summary>
    public override void Close()
    {
      {
        Stream currentStream;

        for( int i = checked(this.Streams.Count - 1); i >= 0; --i )
        {
          currentStream = (Stream) this.Streams[ i ];
          currentStream.Close();
        }
      }
    }

    #endregion

    #endregion
  }

  #endregion

  #region EmptySynchronizationEvents

  internal class EmptySynchronizationEvents : SynchronizationEvents
  {
    #region Virtual Properties

    protected internal override bool WantsLoadingMetaData
    {
      get { return false; }
    }

    protected internal override bool WantsMetaDataLoaded
    {
      get { return false; }
    }

    protected internal override bool WantsSavingMetaData
    {
      get { return false; }
    }

    protected internal override bool WantsMetaDataSaved
    {
      get { return false; }
    }

    protected internal override bool WantsCompareFileData
    {
      get { return false; }
    }

    protected internal override bool WantsConflict
    {
      get { return false; }
    }

    protected internal override bool WantsGetSynchronizationFileFromFolder
    {
      get { return false; }
    }

    protected internal override bool WantsAnalysis
    {
      get { return false; }
    }

    protected internal override bool WantsFolderOperationAnalysis
    {
      get { return false; }
    }

    protected internal override bool WantsFolderSynchronizationProgression
    {
      get { return false; }
    }

    protected internal override bool WantsSynchronizationProgression
    {
      get { return false; }
    }
    #endregion

    #region Virtual Methods

    protected internal override void OnLoadingMetaData(object sender, SynchronizationMetaDataLoadEventArgs e)
    {
    }

    protected internal override void OnMetaDataLoaded(object sender, SynchronizationMetaDataLoadEventArgs e)
    {
    }

    protected internal override void OnSavingMetaData(object sender, SynchronizationMetaDataEventArgs e)
    {
    }

    protected internal override void OnMetaDataSaved(object sender, SynchronizationMetaDataEventArgs e)
    {
    }

    protected internal override void OnCompareFileData(object sender, SynchronizationCompareFileDataEventArgs e)
    {
    }

    protected internal override void OnConflict(object sender, SynchronizationConflictEventArgs e)
    {
    }

    protected internal override void OnGettingSynchronizationFileFromFolder(object sender, GetSynchronizationFileFromFolderEventArgs e)
    {
    }

    protected internal override void OnAnalysis(object sender, SynchronizationAnalysisEventArgs e)
    {
    }

    protected internal override void OnFolderOperationAnalysis(object sender, SynchronizationFolderAnalysisEventArgs e)
    {
    }

    protected internal override void OnFolderSynchronizationProgression(object sender, FolderSynchronizationProgressionEventArgs e)
    {
    }

    protected internal override void OnSynchronizationProgression(object sender, SynchronizationProgressionEventArgs e)
    {
    }

    #endregion
  }

  #endregion

  #region SynchronizationEvents

  /// <summary>
  /// Each event follows the same pattern: a Wants property that is true while at least one handler
  /// is subscribed, and an On method that validates the argument object and then invokes the
  /// handlers in the sender's thread.
  /// </summary>
  public class SynchronizationEvents
  {
    public SynchronizationEvents()
    {
    }

    #region Properties
    
    /// <summary>
    /// Created once when the type is initialized; Empty returns this same object on every call, so
    /// it is shared by all users.
    /// </summary>
    static private EmptySynchronizationEvents m_empty = new EmptySynchronizationEvents();
    static public SynchronizationEvents Empty
    {
      get
      {
        return m_empty;
      }
    }
    #endregion

    #region Create SynchronizationEventsSession
    // Creates a new session.
    public virtual SynchronizationEventsSession CreateSession( Xceed.FileSystem.FileSystemEvents fileSystemEvents, object fileSystemEventsUserData, object sender, object synchronizationEventsUserData )
    {
      // The session receives this dispatcher and its user data first, then the file system events
      // and their user data, then the sender, an order that differs from the parameter list here.
      return new SynchronizationEventsSession( this, synchronizationEventsUserData, fileSystemEvents, fileSystemEventsUserData, sender );
    }

    #endregion

    #region Compare File

    /// <summary>
    /// Lets callers avoid building argument objects when nobody handles file data comparison.
    /// </summary>
    protected internal virtual bool WantsCompareFileData
    {
      get { return (this.CompareFileData != null); }
    }

    /// <summary>
    /// The argument check runs even when no handler is subscribed, so a null argument object throws
    /// regardless.
    /// </summary>
    protected internal virtual void OnCompareFileData(object sender, SynchronizationCompareFileDataEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.CompareFileData != null)
        this.CompareFileData(sender, e);
    }

    public event CompareFileDataEventHandler CompareFileData;

    #endregion

    #region Conflicts

    /// <summary>
    /// True while at least one Conflict handler is subscribed.
    /// </summary>
    protected internal virtual bool WantsConflict
    {
      get { return (this.Conflict != null); }
    }

    /// <summary>
    /// Handlers receive the same argument object, so any values they set on it are visible to the
    /// code that raised the event.
    /// </summary>
    protected internal virtual void OnConflict(object sender, SynchronizationConflictEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.Conflict != null)
        this.Conflict(sender, e);
    }

    public event ConflictEventHandler Conflict;

    #endregion

    #region GetSynchronizationFileFromFolder

    protected internal virtual bool WantsGetSynchronizationFileFromFolder
    {
      get { return (this.GettingSynchronizationFileFromFolder != null); }
    }

    /// <summary>
    /// Validates first, then invokes the GettingSynchronizationFileFromFolder handlers if any are
    /// subscribed.
    /// </summary>
    protected internal virtual void OnGettingSynchronizationFileFromFolder(object sender, GetSynchronizationFileFromFolderEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.GettingSynchronizationFileFromFolder != null)
        this.GettingSynchronizationFileFromFolder(sender, e);
    }

    public event GetSynchronizationFileFromFolderEventHandler GettingSynchronizationFileFromFolder;

    #endregion

    #region Analysis

    protected internal virtual bool WantsAnalysis
    {
      get { return (this.Analysis != null); }
    }

    /// <summary>
    /// Same validate-then-raise pattern as the other On methods, for Analysis handlers.
    /// </summary>
    protected internal virtual void OnAnalysis(object sender, SynchronizationAnalysisEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.Analysis != null)
        this.Analysis(sender, e);
    }

    public event AnalysisEventHandler Analysis;

    #endregion

    #region MetaDataLoading/MetaDataLoaded

    /// <summary>
    /// Loading and loaded are separate events that share one argument type; each has its own Wants
    /// property so a handler on one does not make the other look wanted.
    /// </summary>
    protected internal virtual bool WantsLoadingMetaData
    {
      get { return (this.LoadingMetaData != null); }
    }

    protected internal virtual bool WantsMetaDataLoaded
    {
      get { return (this.MetaDataLoaded != null); }
    }

    /// <summary>
    /// Raised before loading, while OnMetaDataLoaded raises the second event with the same argument
    /// type.
    /// </summary>
    protected internal virtual void OnLoadingMetaData(object sender, SynchronizationMetaDataLoadEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.LoadingMetaData != null)
        this.LoadingMetaData(sender, e);
    }

    public event MetaDataLoadEventHandler LoadingMetaData;

    protected internal virtual void OnMetaDataLoaded(object sender, SynchronizationMetaDataLoadEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.MetaDataLoaded != null)
        this.MetaDataLoaded(sender, e);
    }

    public event MetaDataLoadEventHandler MetaDataLoaded;

    #endregion

    #region MetaDataSaving/MetaDataSaved

    /// <summary>
    /// Saving and saved mirror the loading pair: separate events, separate Wants properties, one
    /// shared argument type.
    /// </summary>
    protected internal virtual bool WantsSavingMetaData
    {
      get { return (this.SavingMetaData != null); }
    }

    protected internal virtual bool WantsMetaDataSaved
    {
      get { return (this.MetaDataSaved != null); }
    }

    /// <summary>
    /// Validates the argument object, then calls SavingMetaData handlers if present.
    /// </summary>
    protected internal virtual void OnSavingMetaData(object sender, SynchronizationMetaDataEventArgs e)
    {
      this.ValidateParams(sender, e);

      if( this.SavingMetaData != null )
        this.SavingMetaData(sender, e);
    }

    public event MetaDataEventHandler SavingMetaData;

    /// <summary>
    /// Validates the argument object, then calls MetaDataSaved handlers if present.
    /// </summary>
    protected internal virtual void OnMetaDataSaved(object sender, SynchronizationMetaDataEventArgs e)
    {
      this.ValidateParams(sender, e);

      if( this.MetaDataSaved != null )
        this.MetaDataSaved(sender, e);
    }

    public event MetaDataEventHandler MetaDataSaved;

    #endregion

    #region Folder Operation Analysis (Move, Copy, Delete)

    protected internal virtual bool WantsFolderOperationAnalysis
    {
      get { return (this.FolderOperationAnalysis != null); }
    }

    /// <summary>
    /// Validates the argument object, then calls FolderOperationAnalysis handlers if present.
    /// </summary>
    protected internal virtual void OnFolderOperationAnalysis(object sender, SynchronizationFolderAnalysisEventArgs e)
    {
      this.ValidateParams(sender, e);

      if( this.FolderOperationAnalysis != null )
        this.FolderOperationAnalysis(sender, e);
    }

    public event FolderOperationAnalysisEventHandler FolderOperationAnalysis;

    #endregion

    #region Folder Synchronization Progression (Move, Copy, Delete)

    protected internal virtual bool WantsFolderSynchronizationProgression
    {
      get { return (this.FolderSynchronizationProgression != null); }
    }

    /// <summary>
    /// Validates the argument object, then calls FolderSynchronizationProgression handlers if
    /// present.
    /// </summary>
    protected internal virtual void OnFolderSynchronizationProgression(object sender, FolderSynchronizationProgressionEventArgs e)
    {
      this.ValidateParams(sender, e);

      if (this.FolderSynchronizationProgression != null)
        this.FolderSynchronizationProgression(sender, e);
    }

    public event FolderSynchronizationProgressionEventHandler FolderSynchronizationProgression;

    #endregion

    #region Synchronization Progression

    protected internal virtual bool WantsSynchronizationProgression
    {
      get { return (this.SynchronizationProgression != null); }
    }

    /// <summary>
    /// Validates the argument object, then calls SynchronizationProgression handlers if present.
    /// </summary>
    protected internal virtual void OnSynchronizationProgression(object sender, SynchronizationProgressionEventArgs e)
    {
      this.ValidateParams(sender, e);

      if( this.SynchronizationProgression != null )
        this.SynchronizationProgression(sender, e);
    }

    public event SynchronizationProgressionEventHandler SynchronizationProgression;

    #endregion

    #region General

    /// <summary>
    /// Shared by every On method in this class; only the argument object is checked, so a null
    /// sender is passed through to handlers unchanged.
    /// </summary>
    protected void ValidateParams(object sender, SynchronizationEventArgs e)
    {
      if (e == null)
        throw new System.ArgumentNullException("e", "Unable to raise an event with null argument object.");
    }

    #endregion
  }

  #endregion

}
