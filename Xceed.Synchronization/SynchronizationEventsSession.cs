/*
 * Holds all mutable state of one synchronization run and raises its events to a
 * SynchronizationEvents object. The constructor builds one instance of each event-argument type on
 * this session, and these instances are reused for every raise. A caller first fills the relevant
 * fields through a Set...Args method, then calls the matching On... method, and after it returns
 * reads back whatever the handler changed, such as MasterIndex or Cancel. Several argument types
 * share fields such as MasterIndex, Cancel, Files and Actions, so each Set call overwrites what an
 * earlier one left there. Byte and item progression is counted both for the current file set and
 * for the whole run.
 */
using System;
using System.IO;
using System.Xml;
using System.Collections;
using System.Reflection;

using Xceed.FileSystem;

namespace Xceed.Synchronization
{
  public class SynchronizationEventsSession
  {
    #region Constructors

    /// <summary>
    /// The events object is dereferenced by every On... method without a null check, so it must be
    /// supplied.
    /// </summary>
    public SynchronizationEventsSession( SynchronizationEvents events, object synchronizationEventsUserData, FileSystemEvents fileSystemEvents, object fileSystemEventsUserData, object sender )
    {
      this.SenderInternal = sender;
      
      this.EventsInternal = events;
      this.UserData = synchronizationEventsUserData;
      this.FileSystemEvents = fileSystemEvents;
      this.FileSystemEventsUserData = fileSystemEventsUserData;

      // -1 is the "no master" value that every MasterFile-style property maps to null.
      this.OriginalMasterIndex = -1;
      this.MasterIndex = -1;

      this.Name = string.Empty;
      // DateTime.MaxValue stands in until a metadata load or save sets a real date.
      this.LastSynchronizationDate = DateTime.MaxValue;

      this.ComponentAccessesMetaDataFileData = true;

      // progressions and processed contents
      this.FilesBytes = new ProgressionInfo();
      this.AllFilesBytes  = new ProgressionInfo();
      this.FilesItems = new ProgressionInfo();
      this.AllFilesItems = new ProgressionInfo();

      // Starts at None; nothing in this class changes it later.
      this.SynchronizationResult = SynchronizationResult.None;
      
      // Built last; each argument constructor only keeps the reference to this session, so later
      // field changes show through them.
      this.MetaDataLoadArgs = new SynchronizationMetaDataLoadEventArgs( this );
      this.MetaDataSaveArgs = new SynchronizationMetaDataEventArgs( this );
      this.CompareFileDataArgs = new SynchronizationCompareFileDataEventArgs( this );
      this.ConflictArgs = new SynchronizationConflictEventArgs( this );
      this.GetFileFromFolderArgs = new GetSynchronizationFileFromFolderEventArgs( this );
      this.AnalysisArgs = new SynchronizationAnalysisEventArgs( this );
      this.FolderSynchronizationProgressionArgs = new FolderSynchronizationProgressionEventArgs( this );
      this.ProgressionArgs = new SynchronizationProgressionEventArgs( this );
      this.FolderAnalysisEventArgs = new SynchronizationFolderAnalysisEventArgs( this );
    }

    #endregion

    #region Event invocation methods

    /// <summary>
    /// Each On... method raises only when the events object reports a subscriber, so with none the
    /// fields stay exactly as the Set call left them.
    /// </summary>
    public void OnLoadingMetaData()
    {
      if( this.EventsInternal.WantsLoadingMetaData )
        this.EventsInternal.OnLoadingMetaData( this.SenderInternal, this.MetaDataLoadArgs );
    }

    public void OnMetaDataLoaded()
    {
      if( this.EventsInternal.WantsMetaDataLoaded )
        this.EventsInternal.OnMetaDataLoaded( this.SenderInternal, this.MetaDataLoadArgs );
    }

    /// <summary>
    /// Save events use MetaDataSaveArgs while load events use MetaDataLoadArgs, but both read the
    /// same session fields.
    /// </summary>
    public void OnSavingMetaData()
    {
      if( this.EventsInternal.WantsSavingMetaData )
        this.EventsInternal.OnSavingMetaData( this.SenderInternal, this.MetaDataSaveArgs );
    }

    public void OnMetaDataSaved()
    {
      if( this.EventsInternal.WantsMetaDataSaved )
        this.EventsInternal.OnMetaDataSaved( this.SenderInternal, this.MetaDataSaveArgs );
    }

    public void OnCompareFileData()
    {
      if( this.EventsInternal.WantsCompareFileData )
        this.EventsInternal.OnCompareFileData( this.SenderInternal, this.CompareFileDataArgs );
    }

    /// <summary>
    /// Returns the master chosen by the handler, or the suggested one from SetConflictArgs when
    /// nobody handles the event.
    /// </summary>
    public int OnConflict()
    {
      if( this.EventsInternal.WantsConflict )
        this.EventsInternal.OnConflict( this.SenderInternal, this.ConflictArgs );

      // master index may no longer be a valid value
      if( this.ConflictArgs.ChosenMasterFileIndex >= this.Files.Length )
        this.ConflictArgs.ChosenMasterFileIndex = -1;

      // Only indexes at or past Files.Length are reset; for example, with 3 files a handler
      // choosing 3 yields -1, while a negative value such as -5 is returned unchanged.
      return this.ConflictArgs.ChosenMasterFileIndex;
    }

    public void OnGettingSynchronizationFileFromFolder()
    {
      if( this.EventsInternal.WantsGetSynchronizationFileFromFolder )
        this.EventsInternal.OnGettingSynchronizationFileFromFolder( this.SenderInternal, this.GetFileFromFolderArgs );
    }

    /// <summary>
    /// Returns the shared Cancel field, which is the value given to SetAnalysisArgs unless a
    /// handler changed it.
    /// </summary>
    public bool OnAnalysis()
    {
      if( EventsInternal.WantsAnalysis )
        EventsInternal.OnAnalysis( this.SenderInternal, this.AnalysisArgs );

      return this.AnalysisArgs.Cancel;
    }

    public void OnFolderSynchronizationProgression()
    {
      if( this.EventsInternal.WantsFolderSynchronizationProgression )
        this.EventsInternal.OnFolderSynchronizationProgression( this.SenderInternal, this.FolderSynchronizationProgressionArgs );
    }

    public void OnFolderOperationAnalysis()
    {
      if( EventsInternal.WantsFolderOperationAnalysis )
        EventsInternal.OnFolderOperationAnalysis( this.SenderInternal, this.FolderAnalysisEventArgs );
    }

    /// <summary>
    /// Always returns false; the exception argument is not inspected.
    /// </summary>
    public bool OnException( Exception except )
    {
      return false;
    }
    #endregion

    #region Progression methods

    /// <summary>
    /// Increments both the per-set and the whole-run totals, so both percentages rise together.
    /// </summary>
    public void AddFilesBytesToProcess( long increment )
    {
      this.FilesBytes.Total += increment;
      this.AllFilesBytes.Total += increment;
    }

    public void AddItemsToProcess( long increment )
    {
      this.FilesItems.Total += increment;
      this.AllFilesItems.Total += increment;
    }

    /// <summary>
    /// Adds the processed amounts and raises the progression event when bytes cross a threshold
    /// bucket, items grow, or the per-set bytes report 100 percent.
    /// </summary>
    public void OnProgression( long bytesProcessed, long itemsProcessed )
    {
      // Counters are only advanced when someone listens, so with no subscriber
      // FilesBytes.Processed stays at 0.
      if( !this.EventsInternal.WantsSynchronizationProgression )
        return;

      // Bucket size is threshold plus one, so a threshold of 0 gives a bucket of 1 byte and an
      // event on every byte increment.
      long byteModulo = (long)this.Options.ByteProgressionTriggerThreshold + 1;
      long oldFilesItemsProcessed = this.FilesItems.Processed;
      // Bucket before the update; with a threshold of 999, 1500 bytes are in bucket 1, adding 400
      // (1900) stays in bucket 1, and adding 200 more (2100) moves to bucket 2 and raises the
      // event.
      int oldSynchronizationPercent = ( int )( this.FilesBytes.Processed / byteModulo );
      this.FilesBytes.Processed += bytesProcessed;
      this.AllFilesBytes.Processed += bytesProcessed;
      this.FilesItems.Processed += itemsProcessed;
      this.AllFilesItems.Processed += itemsProcessed;

      // Any growth in processed items also raises the event, even when the bytes stay inside the
      // same bucket.
      if( this.FilesBytes.Processed / byteModulo > oldSynchronizationPercent
        || this.FilesItems.Processed > oldFilesItemsProcessed
        || this.FilesBytes.Percent == 100 )
      {
        try
        {
          this.EventsInternal.OnSynchronizationProgression( this.SenderInternal, this.ProgressionArgs );
        }
        catch( Exception internalException )
        {
          // Handler exceptions are wrapped so callers can tell them from failures of the
          // synchronization itself.
          throw new TargetInvocationException( internalException );
        }
      }
    }

    /// <summary>
    /// Reports the remaining bytes and items as one final step so the counters end at their totals.
    /// </summary>
    public void OnCompleted()
    {
      // Runs only while bytes remain; if every byte is counted but items remain, no final event is
      // raised.
      if( this.EventsInternal.WantsSynchronizationProgression
        && this.FilesBytes.Total - this.FilesBytes.Processed > 0 )
        this.OnProgression( this.FilesBytes.Total - this.FilesBytes.Processed, this.FilesItems.Total - this.FilesItems.Processed );
    }

    /// <summary>
    /// Takes the current set's processed bytes back out of the run-wide count, for example 400 of
    /// 1000 counted leaves 600.
    /// </summary>
    public void OnUndoBytesProcessed()
    {
      if( !this.EventsInternal.WantsSynchronizationProgression )
        return;

      // FilesBytes itself is not reset here.
      this.AllFilesBytes.Processed -= this.FilesBytes.Processed;
    }

    #endregion

    #region SynchronizationEvents property

    public SynchronizationEvents SynchronizationEvents
    {
      get { return this.EventsInternal; }
    }

    #endregion

    #region SetMetaDataSaveArgs and others events args specific infos

    /// <summary>
    /// Writes the same fields as SetMetaDataLoadArgs, so the two argument objects always see
    /// identical metadata values.
    /// </summary>
    public void SetMetaDataSaveArgs( FileSystemItem metaDataItem, AbstractFile metaDataFile, XmlReader metaDataXmlReader, XmlWriter metaDataXmlWriter, string synchronizationName, DateTime lastSynchronizationDate, bool componentAccessesMetaDataFileData )
    {
      this.MetaDataItem = metaDataItem;
      this.MetaDataFile = metaDataFile;
      this.MetaDataReader = metaDataXmlReader;
      this.MetaDataWriter = metaDataXmlWriter;
      this.Name = synchronizationName;
      this.LastSynchronizationDate = lastSynchronizationDate;
      this.ComponentAccessesMetaDataFileData = componentAccessesMetaDataFileData;
    }

    public void SetMetaDataLoadArgs( FileSystemItem metaDataItem, AbstractFile metaDataFile, XmlReader metaDataXmlReader, XmlWriter metaDataXmlWriter, string synchronizationName, DateTime lastSynchronizationDate, bool componentAccessesMetaDataFileData )
    {
      this.MetaDataItem = metaDataItem;
      this.MetaDataFile = metaDataFile;
      this.MetaDataReader = metaDataXmlReader;
      this.MetaDataWriter = metaDataXmlWriter;
      this.Name = synchronizationName;
      this.LastSynchronizationDate = lastSynchronizationDate;
      this.ComponentAccessesMetaDataFileData = componentAccessesMetaDataFileData;
    }

    /// <summary>
    /// Convenience overload: the equality flags and files go to CopyArray with copy set to false,
    /// and the files to compare with copy set to true.
    /// </summary>
    public void SetCompareFileDataArgs( bool componentComparesFiles,
      bool[] filesEqualToMaster, AbstractFile[] files,
      AbstractFile[] filesToCompare, int masterFileIndex )
    {
      this.SetCompareFileDataArgs( componentComparesFiles, filesEqualToMaster,
        false, files, false, filesToCompare, true, masterFileIndex );
    }

    /// <summary>
    /// The copy flags are passed to Synchronizer.CopyArray together with the current field value,
    /// and its result replaces the field.
    /// </summary>
    public void SetCompareFileDataArgs( bool componentComparesFiles,
      bool[] filesEqualToMaster, bool copyFilesEqualToMaster,
      AbstractFile[] files, bool copyFiles,
      object[] filesToCompare, bool copyFilesToCompare,
      int masterFileIndex )
    {
      // Only the copying path is accepted for the files to compare; false throws ArgumentException
      // before any field changes.
      if( !copyFilesToCompare )
        throw new ArgumentException( "copyFilesToCompare at false is not supported yet.", "copyFilesToCompare" );

      // Writes the shared Cancel field through the argument property.
      this.CompareFileDataArgs.ComponentComparesFiles = componentComparesFiles;

      //copy filesEqualToMaster
      this.FilesEqualToMaster = (bool[])Synchronizer.CopyArray( this.FilesEqualToMaster, filesEqualToMaster, copyFilesEqualToMaster );

      //copy files
      this.Files = (AbstractFile[])Synchronizer.CopyArray( this.Files, files, copyFiles );

      //copy filesToCompare
      this.FilesToCompare = (AbstractFile[])Synchronizer.CopyArray( this.FilesToCompare, filesToCompare, typeof( AbstractFile ) );

      // Set last, after Files is assigned, and shared with every other argument type.
      this.MasterIndex = masterFileIndex;
    }

    /// <summary>
    /// Overload passing false for all three copy flags.
    /// </summary>
    public void SetConflictArgs( AbstractFile[] files, SynchronizationConflictReason[] conflictReasons,
      SynchronizationAction[] actions, int originalMasterFileIndex, int suggestedMasterFileIndex,
      bool cancel )
    {
      this.SetConflictArgs( files, false, conflictReasons, false, actions, false,
        originalMasterFileIndex, suggestedMasterFileIndex, cancel );
    }

    /// <summary>
    /// Fills the conflict state; the suggested master lands in MasterIndex, where the handler may
    /// change it through ChosenMasterFileIndex.
    /// </summary>
    public void SetConflictArgs( AbstractFile[] files, bool copyFiles, SynchronizationConflictReason[] conflictReasons,
      bool copyConflictReasons, SynchronizationAction[] actions, bool copyActions,
      int originalMasterFileIndex, int suggestedMasterFileIndex, bool cancel )
    {
      // copy files
      this.Files = (AbstractFile[])Synchronizer.CopyArray( this.Files, files, copyFiles );

      // copy conflictReasons
      this.ConflictReasons = (SynchronizationConflictReason[])Synchronizer.CopyArray( this.ConflictReasons, conflictReasons, copyConflictReasons );

      // copy actions
      this.Actions = ( SynchronizationAction[] )Synchronizer.CopyArray( this.Actions, actions, copyActions );

      // Kept apart from MasterIndex so the handler can still see the original master after
      // choosing another.
      this.OriginalMasterIndex = originalMasterFileIndex;
      this.MasterIndex = suggestedMasterFileIndex;
      // Also the flag read back by the analysis and compare argument types.
      this.Cancel = cancel;
    }

    public void SetGetFileFromFolderArgs( FileSystemItem[] items, int masterItemIndex,
      AbstractFolder folder, AbstractFile synchronizationFile )
    {
      this.SetGetFileFromFolderArgs( items, false, masterItemIndex, folder, synchronizationFile );
    }

    /// <summary>
    /// The results of CopyArray are cast to the field types, so a mismatched array type throws
    /// InvalidCastException at the cast.
    /// </summary>
    public void SetGetFileFromFolderArgs( FileSystemItem[] items, bool copyItems, int masterItemIndex,
      AbstractFolder folder, AbstractFile synchronizationFile )
    {
      // copy items
      this.Items = ( FileSystemItem[] )Synchronizer.CopyArray( this.Items, items, copyItems );

      // Overwrites any master index left by an earlier Set call.
      this.MasterIndex = masterItemIndex;
      this.Folder = folder;
      this.File = synchronizationFile;
    }

    /// <summary>
    /// Leaves Items and MasterIndex as an earlier call set them, changing only the folder and file.
    /// </summary>
    public void SetGetFileFromFolderArgs( AbstractFolder folder, AbstractFile synchronizationFile )
    {
      this.Folder = folder;
      this.File = synchronizationFile;
    }

    /// <summary>
    /// Overload passing false for all three copy flags.
    /// </summary>
    public void SetAnalysisArgs( AbstractFile[] files, int masterFileIndex,
      SynchronizationAction[] actions, SynchronizationConflictReason[] reasons, bool cancel )
    {
      this.SetAnalysisArgs( files, false, masterFileIndex, actions, false, reasons, false, cancel );
    }

    public void SetAnalysisArgs( AbstractFile[] files, bool copyFiles, int masterFileIndex,
      SynchronizationAction[] actions, bool copyActions, SynchronizationConflictReason[] reasons,
      bool copyReasons, bool cancel )
    {
      // copy files
      this.Files = (AbstractFile[])Synchronizer.CopyArray( this.Files, files, copyFiles );

      this.MasterIndex = masterFileIndex;

      // copy actions
      this.Actions = ( SynchronizationAction[] )Synchronizer.CopyArray( this.Actions, actions, copyActions );

      // copy reasons
      this.ConflictReasons = (SynchronizationConflictReason[])Synchronizer.CopyArray( this.ConflictReasons, reasons, copyReasons );

      // OnAnalysis returns this field after the handler runs.
      this.Cancel = cancel;
    }

    /// <summary>
    /// Splits its inputs: file, items, options, master, metadata item and cancel go to the session,
    /// while irrelevant indexes, filters and abort go to the folder-progression argument object
    /// itself.
    /// </summary>
    public void SetFolderProgressionArgs( AbstractFile currentFile, ArrayList items, SynchronizationOptions options, bool copyOptions, int masterItemIndex,
      FileSystemItem metaDataItem, ArrayList irrelevantItemIndexes, Filter[] filters, bool copyFilters, bool cancel, bool abort )
    {
      FolderSynchronizationProgressionEventArgs args = this.FolderSynchronizationProgressionArgs;

      this.File = currentFile;

      // copy items
      this.Items = ( FileSystemItem[] )Synchronizer.CopyArray( this.Items, items, typeof( FileSystemItem ) );

      // When copyOptions is true the options are cloned, so a null options then throws
      // NullReferenceException; otherwise the reference is shared.
      this.Options = copyOptions ? ( SynchronizationOptions )options.Clone() : options;

      // Shared MasterIndex, also read by the compare, conflict and analysis argument types.
      this.MasterIndex = masterItemIndex;

      this.MetaDataItem = metaDataItem;

      // copy irrelevantItemIndexes
      args.IrrelevantItemIndexes = ( int[] )Synchronizer.CopyArray( args.IrrelevantItemIndexes, irrelevantItemIndexes, typeof( int ) );

      // copy filters
      args.Filters = ( Filter[] )Synchronizer.CopyArray( args.Filters, filters, copyFilters );

      this.Cancel = cancel;
      // Abort lives on the argument object, so it does not affect the shared Cancel field.
      args.Abort = abort;
    }

    /// <summary>
    /// Overload passing false for both copy flags.
    /// </summary>
    public void SetFolderOperationAnalysisArgs( AbstractFolder[] folders, int masterFolderIndex, SynchronizationAction[] actions )
    {
      this.SetFolderOperationAnalysisArgs( folders, false, masterFolderIndex, actions, false );
    }

    public void SetFolderOperationAnalysisArgs( AbstractFolder[] folders, bool copyFolders, int masterFolderIndex, SynchronizationAction[] actions, bool copyActions )
    {
      // copy folders
      this.Folders = ( AbstractFolder[] )Synchronizer.CopyArray( this.Folders, folders, copyFolders );

      // Shared MasterIndex again: a later Set call for another event type overwrites it.
      this.MasterIndex = masterFolderIndex;

      // copy actions
      this.Actions = ( SynchronizationAction[] )Synchronizer.CopyArray( this.Actions, actions, copyActions );
    }

    #endregion

    #region Public member data (but SHOULD NOT USE THEM - public member data automatically available public properties)

    #region Global internal variables

    /// <summary>
    /// Public fields are the backing store behind every argument property; writing one directly
    /// changes what handlers see.
    /// </summary>
    public SynchronizationResult SynchronizationResult;
    public string Name;

    /// <summary>
    /// Along with the date and the XML reader and writer, filled by SetMetaDataSaveArgs and
    /// SetMetaDataLoadArgs.
    /// </summary>
    public FileSystemItem MetaDataItem;
    public AbstractFile MetaDataFile;
    public DateTime LastSynchronizationDate;
    public bool[] LastIdenticalFiles;
    public object LastSynchronizationChecksums;

    protected object SenderInternal;

    #endregion

    #region Variables

    /// <summary>
    /// Which of these arrays is meaningful depends on the Set call made last before the event.
    /// </summary>
    public FileSystemItem[] Items;
    public AbstractFile[] Files;
    public AbstractFile[] FilesToCompare;
    public bool[] FilesEqualToMaster;
    public int OriginalMasterIndex
; // The Master index read in XML of meta data.
    /// <summary>
    /// Read and written by the compare, conflict, analysis, folder-progression and folder-analysis
    /// argument types alike.
    /// </summary>
    public int MasterIndex
; // The suggested and then the chosen Master index.
    public SynchronizationConflictReason[] ConflictReasons;
    public SynchronizationAction[] Actions;
    public AbstractFolder Folder;
    public AbstractFile File;
    public bool ComponentAccessesMetaDataFileData;
    /// <summary>
    /// One flag for several purposes: ComponentComparesFiles and every Cancel property map here.
    /// </summary>
    public bool Cancel;

    protected SynchronizationEvents EventsInternal;

    public object UserData;

    public FileSystemEvents FileSystemEvents;
    public object FileSystemEventsUserData;

    public Hashtable[] ProcessedContent;

    public bool IsAFolderSynchronization;

    public XmlReader MetaDataReader;
    public XmlWriter MetaDataWriter;
    public SynchronizationOptions Options;

    /// <summary>
    /// The per-file-set counters; the All... counters below accumulate over the whole run.
    /// </summary>
    public ProgressionInfo FilesBytes;
    public ProgressionInfo AllFilesBytes;
    public ProgressionInfo FilesItems;
    public ProgressionInfo AllFilesItems;

    /// <summary>
    /// IsFirstSynchronization on every argument type is the inverse of this flag.
    /// </summary>
    public bool HasMetaData;

    public AbstractFolder[] Folders;

    public bool EmptyFolder;

    #endregion

    #region Event arguments

    public SynchronizationMetaDataEventArgs MetaDataSaveArgs;
    public SynchronizationMetaDataLoadEventArgs MetaDataLoadArgs;
    public SynchronizationCompareFileDataEventArgs CompareFileDataArgs;
    public SynchronizationConflictEventArgs ConflictArgs;
    public GetSynchronizationFileFromFolderEventArgs GetFileFromFolderArgs;
    public SynchronizationAnalysisEventArgs AnalysisArgs;
    public FolderSynchronizationProgressionEventArgs FolderSynchronizationProgressionArgs;
    public SynchronizationProgressionEventArgs ProgressionArgs;
    public SynchronizationFolderAnalysisEventArgs FolderAnalysisEventArgs;

    #endregion Event arguments


    #endregion Variables
  }
}
