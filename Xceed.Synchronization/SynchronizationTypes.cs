using System;
using System.Collections;
using Xceed.FileSystem;

namespace Xceed.Synchronization
{
  /// <summary>What a synchronization did, as flags.</summary>
  [Flags]
  public enum SynchronizationResult
  {
    None = 0,
    NoActionTaken = 0x1,
    ItemsSynchronized = 0x2,
    AllFilesEqual = 0x4,
    SomeItemsDeleted = 0x8,
    SomeActionsSuspended = 0x10,
    SomeItemsFiltered = 0x20,
    ConflictsDetected = 0x40,
    NoMasterItemChosen = 0x80,
    MasterItemNotFound = 0x100,
    IrrelevantItemNotFound = 0x200,
    FileSynchronization = 0x400,
    FolderSynchronization = 0x800,
    Canceled = 0x1000,
    Preview = 0x2000,
    MetadataLoaded = 0x4000
  }

  /// <summary>What is done to one item; a negative action is suspended (not allowed by the options).</summary>
  public enum SynchronizationAction
  {
    None = 0,
    Process = 1,
    CreateOrOverwriteWithMaster = 2,
    OverwriteAttributesOnly = 3,
    Delete = 4,
    SuspendedCreateOrOverwrite = -CreateOrOverwriteWithMaster,
    SuspendedDelete = -Delete
  }

  [Flags]
  public enum SynchronizationConflictReason
  {
    NoConflict = 0,
    ModifiedAfterLastSynchronization = 0x1,
    MoreRecentThanMaster = 0x2,
    SameDateAsMasterDifferentData = 0x4
  }

  public delegate void CompareFileDataEventHandler( object sender, SynchronizationCompareFileDataEventArgs e );
  public delegate void ConflictEventHandler( object sender, SynchronizationConflictEventArgs e );
  public delegate void GetSynchronizationFileFromFolderEventHandler( object sender, GetSynchronizationFileFromFolderEventArgs e );
  public delegate void AnalysisEventHandler( object sender, SynchronizationAnalysisEventArgs e );
  public delegate void MetaDataLoadEventHandler( object sender, SynchronizationMetaDataLoadEventArgs e );
  public delegate void MetaDataEventHandler( object sender, SynchronizationMetaDataEventArgs e );
  public delegate void FolderOperationAnalysisEventHandler( object sender, SynchronizationFolderAnalysisEventArgs e );
  public delegate void FolderSynchronizationProgressionEventHandler( object sender, FolderSynchronizationProgressionEventArgs e );
  public delegate void SynchronizationProgressionEventHandler( object sender, SynchronizationProgressionEventArgs e );

  // Parameters that EasySynchronize recognizes in its parameter list.

  /// <summary>User data for both the file-system and the synchronization events.</summary>
  public class UserDataParameter
  {
    public UserDataParameter( object userData )
    {
      this.UserData = userData;
    }

    public object UserData;
  }

  public class FileSystemEventsUserDataParameter : UserDataParameter
  {
    public FileSystemEventsUserDataParameter( object userData ) : base( userData ) { }
  }

  public class SynchronizationEventsUserDataParameter : UserDataParameter
  {
    public SynchronizationEventsUserDataParameter( object userData ) : base( userData ) { }
  }

  public class MetadataItemParameter
  {
    public MetadataItemParameter( FileSystemItem item )
    {
      this.Item = item;
    }

    public FileSystemItem Item;
  }

  /// <summary>The master given by its index in the item list, or as an item (Index -1).</summary>
  public class MasterItemParameter
  {
    public MasterItemParameter( int index )
    {
      this.Index = index;
    }

    public MasterItemParameter( FileSystemItem item )
    {
      this.Index = -1;
      this.Item = item;
    }

    public int Index;
    public FileSystemItem Item;
  }

  /// <summary>Items that may never be the master, by index or as items (Indexes null).</summary>
  public class IrrelevantItemsParameter
  {
    public IrrelevantItemsParameter( params int[] indexes )
    {
      this.Indexes = indexes;
    }

    public IrrelevantItemsParameter( params FileSystemItem[] items )
    {
      this.Items = items;
    }

    public int[] Indexes;
    public FileSystemItem[] Items;
  }

  /// <summary>Commands in the parameter list, recognized by reference.</summary>
  public sealed class SynchronizeCommandParameter
  {
    private SynchronizeCommandParameter() { }

    public static readonly SynchronizeCommandParameter ResetItemList = new SynchronizeCommandParameter();
    public static readonly SynchronizeCommandParameter ResetFilterList = new SynchronizeCommandParameter();
    public static readonly SynchronizeCommandParameter ResetIrrelevantItemIndexList = new SynchronizeCommandParameter();
    public static readonly SynchronizeCommandParameter ResetParameters = new SynchronizeCommandParameter();
  }

  /// <summary>Orders boxed ints from the smallest up.</summary>
  internal class AscendingIntComparer : IComparer
  {
    public int Compare( object x, object y )
    {
      return ( (int)x ).CompareTo( (int)y );
    }
  }
}
