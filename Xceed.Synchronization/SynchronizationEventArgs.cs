/*
 * Event-argument classes that let event handlers read and change the state of a running
 * synchronization. Each class keeps no copy of that state: its properties read and write the
 * public fields of the SynchronizationEventsSession given to the constructor. Every argument
 * object built on the same session therefore sees the same values, so a change made through one
 * type (for example the master index or the cancel flag) is visible through every other. The
 * session fills its fields before raising an event, and reads them back after the handler returns.
 * The only state held by an argument object itself is in
 * FolderSynchronizationProgressionEventArgs.
 */
using System;

using Xceed.FileSystem;

namespace Xceed.Synchronization
{
  /// <summary>
  /// Base of every synchronization argument type; holds the session reference that all derived
  /// properties go through.
  /// </summary>
  public class SynchronizationEventArgs : EventArgs
  {
    #region Constructors

    /// <summary>
    /// Requires a non-null session, since every property dereferences it without further checks.
    /// </summary>
    public SynchronizationEventArgs( SynchronizationEventsSession session )
    {
      if( session == null )
        throw new ArgumentNullException( "session" );

      this.SessionInternal = session;
    }

    #endregion

    #region UserData property

    /// <summary>
    /// Reads and writes the session's UserData field, so a value set in one handler is seen by
    /// handlers of any event raised from the same session.
    /// </summary>
    public object UserData
    {
      get { return this.SessionInternal.UserData; }
      set { this.SessionInternal.UserData = value; }
    }
    #endregion

    #region IsPartOfAFolderSynchronization property

    public bool IsPartOfAFolderSynchronization
    {
      get { return this.SessionInternal.IsAFolderSynchronization; }
    }
    #endregion

    #region IsFirstSynchronization property

    /// <summary>
    /// True when the session has no metadata from an earlier run, the inverse of its HasMetaData
    /// flag.
    /// </summary>
    public bool IsFirstSynchronization
    {
      get { return !this.SessionInternal.HasMetaData; }
    }
    #endregion

    #region Options property

    /// <summary>
    /// Replacing the options here replaces them on the session, for every later event of that run.
    /// </summary>
    public SynchronizationOptions Options
    {
      get { return this.SessionInternal.Options; }
      set { this.SessionInternal.Options = value; }
    }
    #endregion

    #region Protected members

    /// <summary>
    /// Shared with derived classes; assigned once by the constructor.
    /// </summary>
    protected SynchronizationEventsSession SessionInternal;

    #endregion
  }

  /// <summary>
  /// Arguments for comparing file data, exposing the file set, the master index and per-file
  /// equality flags held on the session.
  /// </summary>
  public class SynchronizationCompareFileDataEventArgs : SynchronizationEventArgs
  {
    public SynchronizationCompareFileDataEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    /// <summary>
    /// Stored in the session's Cancel field, the same field read and written by the Cancel
    /// properties of the conflict, analysis, metadata-load and folder-progression argument types.
    /// </summary>
    public bool ComponentComparesFiles
    {
      get { return this.SessionInternal.Cancel; }
      set { this.SessionInternal.Cancel = value; }
    }

    public int MasterFileIndex
    {
      get { return this.SessionInternal.MasterIndex; }
    }

    public AbstractFile MasterFile
    {
      get
      {
        int masterFileIndex = this.MasterFileIndex;

        // A negative master index means there is no master, and the result is then null instead of
        // an indexing error.
        return masterFileIndex < 0 ? null : this.Files[ masterFileIndex ];
      }
    }

    public AbstractFile[] Files
    {
      get { return this.SessionInternal.Files; }
    }

    public AbstractFile[] FilesToCompare
    {
      get { return this.SessionInternal.FilesToCompare; }
    }

    /// <summary>
    /// The setter replaces the session's array reference, so the session reads back whatever array
    /// the handler assigns.
    /// </summary>
    public bool[] FilesEqualToMaster
    {
      get { return this.SessionInternal.FilesEqualToMaster; }
      set { this.SessionInternal.FilesEqualToMaster = value; }
    }
    
    public DateTime LastSynchronizationDate
    {
      get { return this.SessionInternal.LastSynchronizationDate; }
    }


    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
      set { this.SessionInternal.Name = value; }
    }
  }

  /// <summary>
  /// Conflict arguments: the handler can inspect the reasons and actions per file and pick a
  /// different master, or cancel.
  /// </summary>
  public class SynchronizationConflictEventArgs : SynchronizationEventArgs
  {
    public SynchronizationConflictEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    public AbstractFile[] Files
    {
      get { return this.SessionInternal.Files; }
    }

    /// <summary>
    /// True when at least one reason is nonzero; an empty array gives false, and ConflictReasons
    /// must not be null or the foreach throws.
    /// </summary>
    public bool HasConflicts
    {
      get
      {
        foreach( SynchronizationConflictReason conflict in this.ConflictReasons )
          if( conflict != 0 )
            return true;

        return false;
      }
    }

    public SynchronizationConflictReason[] ConflictReasons
    {
      get { return this.SessionInternal.ConflictReasons; }
    }

    public SynchronizationAction[] Actions
    {
      get { return this.SessionInternal.Actions; }
    }

    /// <summary>
    /// The master index from earlier metadata, separate from the chosen index, so a handler can
    /// compare the two.
    /// </summary>
    public int OriginalMasterFileIndex
    {
      get { return this.SessionInternal.OriginalMasterIndex; }
    }

    public AbstractFile OriginalMasterFile
    {
      get
      {
        int originalMasterFileIndex = this.OriginalMasterFileIndex;

        return originalMasterFileIndex < 0 ? null : this.Files[ originalMasterFileIndex ];
      }
    }

    /// <summary>
    /// Shares the session's MasterIndex with every other argument type; after the handler, the
    /// session resets an index at or past the end of Files to -1.
    /// </summary>
    public int ChosenMasterFileIndex
    {
      get { return this.SessionInternal.MasterIndex; }
      set { this.SessionInternal.MasterIndex = value; }
    }

    public AbstractFile ChosenMasterFile
    {
      get
      {
        int chosenMasterFileIndex = this.ChosenMasterFileIndex;

        return chosenMasterFileIndex < 0 ? null : this.Files[ chosenMasterFileIndex ];
      }

      set
      {
        // Array.LastIndexOf returns -1 for a file not in Files, which clears the master; if the
        // same reference appears twice, the later position wins.
        int newMasterFileIndex = Array.LastIndexOf( this.Files, value );

        this.ChosenMasterFileIndex = newMasterFileIndex;
      }
    }

    public DateTime LastSynchronizationDate
    {
      get { return this.SessionInternal.LastSynchronizationDate; }
    }

    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
      set { this.SessionInternal.Name = value; }
    }

    public bool Cancel
    {
      get { return this.SessionInternal.Cancel; }
      set { this.SessionInternal.Cancel = value; }
    }
  }

  /// <summary>
  /// Arguments for picking which file inside a folder takes part in synchronization.
  /// </summary>
  public class GetSynchronizationFileFromFolderEventArgs : SynchronizationEventArgs
  {
    public GetSynchronizationFileFromFolderEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    public FileSystemItem[] Items
    {
      get { return this.SessionInternal.Items; }
    }

    public int MasterItemIndex
    {
      get { return this.SessionInternal.MasterIndex; }
    }

    public FileSystemItem MasterItem
    {
      get
      {
        int masterItemIndex = this.MasterItemIndex;

        return masterItemIndex < 0 ? null : this.Items[ masterItemIndex ];
      }
    }

    public AbstractFolder Folder
    {
      get { return this.SessionInternal.Folder; }
    }

    /// <summary>
    /// Writes the session's File field, which is also what
    /// FolderSynchronizationProgressionEventArgs.CurrentFile reads.
    /// </summary>
    public AbstractFile SynchronizationFile
    {
      get { return this.SessionInternal.File; }
      set { this.SessionInternal.File = value; }
    }

    public DateTime LastSynchronizationDate
    {
      get { return this.SessionInternal.LastSynchronizationDate; }
    }

    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
      set { this.SessionInternal.Name = value; }
    }

  }

  /// <summary>
  /// Analysis arguments: the handler sees the planned actions and conflicts per file and may change
  /// the master or cancel.
  /// </summary>
  public class SynchronizationAnalysisEventArgs : SynchronizationEventArgs
  {
    public SynchronizationAnalysisEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    public AbstractFile[] Files
    {
      get { return this.SessionInternal.Files; }
    }

    /// <summary>
    /// Settable here, so an analysis handler can move the master before the session reads
    /// MasterIndex back.
    /// </summary>
    public int MasterFileIndex
    {
      get { return this.SessionInternal.MasterIndex; }
      set { this.SessionInternal.MasterIndex = value; }
    }

    public AbstractFile MasterFile
    {
      get
      {
        int masterFileIndex = this.MasterFileIndex;

        return masterFileIndex < 0 ? null : this.Files[ masterFileIndex ];
      }

      set
      {
        // Same lookup as the conflict setter: a file not found gives -1 (no master) and a repeated
        // reference resolves to its last position.
        int newMasterFileIndex = Array.LastIndexOf( this.Files, value );

        this.MasterFileIndex = newMasterFileIndex;
      }
    }

    /// <summary>
    /// Counts only positive action values; an empty array gives false.
    /// </summary>
    public bool PerformsActions
    {
      get
      {
        foreach( SynchronizationAction action in this.Actions )
          if( action > 0 )
            return true;

        return false;
      }
    }

    /// <summary>
    /// Unlike PerformsActions, negative action values also count, so only an all-zero (or empty)
    /// array gives false.
    /// </summary>
    public bool PerformsActionsOrSuspendedActions
    {
      get
      {
        foreach( SynchronizationAction action in this.Actions )
          if( action != 0 )
            return true;

        return false;
      }
    }

    public SynchronizationAction[] Actions
    {
      get { return this.SessionInternal.Actions; }
    }

    /// <summary>
    /// Same test as the conflict arguments: any nonzero reason is a conflict.
    /// </summary>
    public bool HasConflicts
    {
      get
      {
        foreach( SynchronizationConflictReason conflict in this.ConflictReasons )
          if( conflict != 0 )
            return true;

        return false;
      }
    }

    public SynchronizationConflictReason[] ConflictReasons
    {
      get { return this.SessionInternal.ConflictReasons; }
    }

    public DateTime LastSynchronizationDate
    {
      get { return this.SessionInternal.LastSynchronizationDate; }
    }

    /// <summary>
    /// Read-only here, unlike the metadata, compare and conflict argument types.
    /// </summary>
    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
    }

    /// <summary>
    /// On return, the session's OnAnalysis method hands this value back to its caller.
    /// </summary>
    public bool Cancel
    {
      get { return this.SessionInternal.Cancel; }
      set { this.SessionInternal.Cancel = value; }
    }
  }

  /// <summary>
  /// Metadata-save arguments; the load variant derives from it and adds Cancel.
  /// </summary>
  public class SynchronizationMetaDataEventArgs : SynchronizationEventArgs
  {
    public SynchronizationMetaDataEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    /// <summary>
    /// Along with the other metadata properties, backed by fields that SetMetaDataSaveArgs and
    /// SetMetaDataLoadArgs both write, so load and save handlers share one set of values.
    /// </summary>
    public FileSystemItem MetaDataItem
    {
      get { return this.SessionInternal.MetaDataItem; }
      set { this.SessionInternal.MetaDataItem = value; }
    }

    public AbstractFile MetaDataFile
    {
      get { return this.SessionInternal.MetaDataFile; }
      set { this.SessionInternal.MetaDataFile = value; }
    }

    /// <summary>
    /// The handler may supply its own reader or writer, and the session reads the field back after
    /// the event.
    /// </summary>
    public System.Xml.XmlReader MetaDataXmlReader
    {
      get { return this.SessionInternal.MetaDataReader; }
      set { this.SessionInternal.MetaDataReader = value; }
    }

    public System.Xml.XmlWriter MetaDataXmlWriter
    {
      get { return this.SessionInternal.MetaDataWriter; }
      set { this.SessionInternal.MetaDataWriter = value; }
    }

    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
      set { this.SessionInternal.Name = value; }
    }

    /// <summary>
    /// Writable only on metadata arguments; other argument types expose it read-only.
    /// </summary>
    public DateTime LastSynchronizationDate
    {
      get { return this.SessionInternal.LastSynchronizationDate; }
      set { this.SessionInternal.LastSynchronizationDate = value; }
    }

    private object LastSynchronizationChecksums
    {
      get { return this.SessionInternal.LastSynchronizationChecksums; }
      set { this.SessionInternal.LastSynchronizationChecksums = value; }
    }

    /// <summary>
    /// Starts as true in the session constructor.
    /// </summary>
    public bool ComponentAccessesMetaDataFileData
    {
      get { return this.SessionInternal.ComponentAccessesMetaDataFileData; }
      set { this.SessionInternal.ComponentAccessesMetaDataFileData = value; }
    }
  }

  /// <summary>
  /// Metadata-load arguments, adding a cancel flag on the shared session field.
  /// </summary>
  public class SynchronizationMetaDataLoadEventArgs : SynchronizationMetaDataEventArgs
  {
    public SynchronizationMetaDataLoadEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    public bool Cancel
    {
      get { return this.SessionInternal.Cancel; }
      set { this.SessionInternal.Cancel = value; }
    }
  }

  /// <summary>
  /// Arguments raised while a folder is synchronized; unlike the other types, Abort,
  /// IrrelevantItemIndexes and Filters live in this object and not in the session.
  /// </summary>
  public class FolderSynchronizationProgressionEventArgs : SynchronizationEventArgs
  {
    public FolderSynchronizationProgressionEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    public bool Cancel
    {
      get { return this.SessionInternal.Cancel; }
      set { this.SessionInternal.Cancel = value; }
    }

    /// <summary>
    /// Kept in this object, so it stays separate from the shared Cancel field.
    /// </summary>
    public bool Abort
    {
      get { return this.m_abort; }
      set { this.m_abort = value; }
    }

    public AbstractFile CurrentFile
    {
      get { return this.SessionInternal.File; }
    }

    public int MasterItemIndex
    {
      get { return this.SessionInternal.MasterIndex; }
      set { this.SessionInternal.MasterIndex = value; }
    }

    public FileSystemItem MetaDataItem
    {
      get { return this.SessionInternal.MetaDataItem; }
      set { this.SessionInternal.MetaDataItem = value; }
    }

    public FileSystemItem[] Items
    {
      get { return this.SessionInternal.Items; }
      set { this.SessionInternal.Items = value; }
    }

    /// <summary>
    /// Filled by SetFolderProgressionArgs from an ArrayList of indexes.
    /// </summary>
    public int[] IrrelevantItemIndexes
    {
      get { return this.m_irrelevantItemIndexes; }
      set { this.m_irrelevantItemIndexes = value; }
    }

    public Filter[] Filters
    {
      get { return this.m_filters; }
      set { this.m_filters = value; }
    }

    /// <summary>
    /// These three fields keep their values between raises, since the session reuses one instance
    /// of this class for the whole run.
    /// </summary>
    private bool m_abort;
    private int[] m_irrelevantItemIndexes;
    private Filter[] m_filters;
  }

  /// <summary>
  /// Progression arguments pointing at the session's byte counters for the current file set.
  /// </summary>
  public class SynchronizationProgressionEventArgs : SynchronizationEventArgs
  {
    public SynchronizationProgressionEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    /// <summary>
    /// Returns the live ProgressionInfo object, not a snapshot, so its values keep changing after
    /// the handler returns.
    /// </summary>
    public Xceed.FileSystem.ProgressionInfo ByteProgression
    {
      get { return this.SessionInternal.FilesBytes; }
    }

    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
    }
  }

  /// <summary>
  /// Arguments for the analysis of folder operations: the folders, their master and the planned
  /// actions.
  /// </summary>
  public class SynchronizationFolderAnalysisEventArgs : SynchronizationEventArgs
  {
    public SynchronizationFolderAnalysisEventArgs( SynchronizationEventsSession session )
      : base( session )
    {
    }

    public AbstractFolder[] Folders
    {
      get { return this.SessionInternal.Folders; }
    }

    /// <summary>
    /// Read-only here; set through SetFolderOperationAnalysisArgs before the event.
    /// </summary>
    public int MasterFolderIndex
    {
      get { return this.SessionInternal.MasterIndex; }
    }

    public AbstractFolder MasterFolder
    {
      get
      {
        int masterFolderIndex = this.MasterFolderIndex;

        return masterFolderIndex < 0 ? null : this.Folders[ masterFolderIndex ];
      }
    }

    public SynchronizationAction[] Actions
    {
      get { return this.SessionInternal.Actions; }
    }

    public string SynchronizationName
    {
      get { return this.SessionInternal.Name; }
    }
  }
}
