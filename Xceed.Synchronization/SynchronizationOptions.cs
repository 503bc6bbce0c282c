using System;
using System.Collections.Generic;

namespace Xceed.Synchronization
{
  /// <summary>Contains the options for a Synchronization.</summary>
  public class SynchronizationOptions : ICloneable
  {
    /// <summary>
    /// Indicates whether the synchronization operations
    /// will be previewed or not.
    /// </summary>
    public bool PreviewOnly;

    /// <summary>
    /// Indicates whether the file system will be refreshed
    /// after each operation.
    /// </summary>
    public bool PerformRefresh;

    /// <summary>
    /// Indicates whether deletion operations
    /// are allowed or not.
    /// </summary>
    public bool AllowDeletions;

    /// <summary>
    /// Indicates whether creation operations
    /// are allowed or not.
    /// </summary>
    public bool AllowCreations;

    /// <summary>
    /// Indicates that conflicts will be resolved
    /// automatically.
    /// </summary>
    public bool AutoConflictResolution;

    /// <summary>
    /// Indicates that file data will be compared
    /// to detect whether a file is different or not.
    /// When false the last modified date will be used
    /// to compare files instead.
    /// </summary>
    public bool CompareFileData;

    /// <summary>
    /// Indicates that the files from sub directory will
    /// also be synchronized.
    /// </summary>
    public bool RecurseIntoSubFolders;

    /// <summary>
    /// Gets or sets the number of bytes that must be
    /// processed before a progression event is triggered.
    /// </summary>
    public long ByteProgressionTriggerThreshold;

    /// <summary>
    /// Gets or sets a value indicating whether or not
    /// the progression will be tracked on a file basis
    /// or a whole system basis. This value is ignored
    /// for file transfert as it always track the overall
    /// progression.
    /// </summary>
    private bool TrackOverallProgression;

    public bool UseMetaData;

    public bool ProcessUnnecessaryFolders;

    public SynchronizationOptions()
    {
      this.PreviewOnly = false;
      this.PerformRefresh = true;
      this.AllowDeletions = false;
      this.AllowCreations = true;
      this.AutoConflictResolution = false;
      this.CompareFileData = true;
      this.RecurseIntoSubFolders = true;
      this.ProcessUnnecessaryFolders = true;

      // A progression event fires once about every 65535 bytes processed.
      this.ByteProgressionTriggerThreshold = 65535L;
      this.TrackOverallProgression = false;
      this.UseMetaData = true;
    }

    /// <summary>
    /// Copy constructor: all state comes from CopyTo, so a field left out there stays at the type
    /// default (false or 0) in the copy, not at the value set by the parameterless constructor. A
    /// null options throws NullReferenceException.
    /// </summary>
    public SynchronizationOptions( SynchronizationOptions options )
    {
      options.CopyTo( this );
    }

    #region ICloneable interface

    /// <summary>
    /// Returns a separate instance with the same field values, so later changes to either one do
    /// not affect the other.
    /// </summary>
    public object Clone()
    {
      return new SynchronizationOptions( this );
    }
    #endregion

    /// <summary>
    /// Copies every field, private ones included, onto the target; adding a field means adding it
    /// here, or Clone, the copy constructor and Reset will all drop it.
    /// </summary>
    public void CopyTo( SynchronizationOptions options )
    {
      options.PreviewOnly = this.PreviewOnly;
      options.PerformRefresh = this.PerformRefresh;
      options.AllowDeletions = this.AllowDeletions;
      options.AllowCreations = this.AllowCreations;
      options.AutoConflictResolution = this.AutoConflictResolution;
      options.CompareFileData = this.CompareFileData;
      options.RecurseIntoSubFolders = this.RecurseIntoSubFolders;
      options.ProcessUnnecessaryFolders = this.ProcessUnnecessaryFolders;
      options.ByteProgressionTriggerThreshold = this.ByteProgressionTriggerThreshold;
      options.TrackOverallProgression = this.TrackOverallProgression;
      options.UseMetaData = this.UseMetaData;
    }

    /// <summary>
    /// Restores the values held by Default, which are the constructor defaults unless Default was
    /// changed.
    /// </summary>
    public void Reset()
    {
      m_default.CopyTo( this );
    }

    public static SynchronizationOptions Default
    {
      get
      {
        return m_default;
      }
    }

    /// <summary>
    /// One shared instance built by the parameterless constructor; Reset and the Default property
    /// both read it. Its fields are public, so a change made through Default also changes what
    /// every later Reset restores.
    /// </summary>
    static SynchronizationOptions m_default = new SynchronizationOptions();
  }
}
