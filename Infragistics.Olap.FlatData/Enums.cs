using System;
using Infragistics.Olap.FlatData.Internal;
using Infragistics.Shared;

namespace Infragistics.Olap.FlatData
{
    #region OlapAxisElementType [Public]

    /// <summary>
    /// Describes an axis element (a measure or a hierarchy).
    /// </summary>
    public enum OlapAxisElementType
    {
        /// <summary>
        /// The axis element is empty.
        /// </summary>
        None,

        /// <summary>
        /// The axis element is a hierarchy.
        /// </summary>
        Hierarchy,

        /// <summary>
        /// The axis element is a measure.
        /// </summary>
        Measure
    }
    
    #endregion
    #region HierarchyDimensionGrouping [Public]

    /// <summary>
    /// Defines the way hierarchies are grouped when the dimensional mapping is being auto-generated.
    /// </summary>
    public enum HierarchyDimensionGrouping
    {
        /// <summary>
        /// Hierarchies are grouped in in a single, common <b>Dimensions</b> dimension.
        /// </summary>
        AllInOne = 0,

        /// <summary>
        /// Hierarchies are grouped in one separate dimension per hierarchy
        /// </summary>
        Separate = 1,

        /// <summary>
        /// Hierarchies are grouped by their category. A dimension per category.
        /// </summary>
        ByCategory = 2
    }

    #endregion
    #region LevelDescriptorType [Internal]

    /// <summary>
    /// Describes a level descriptor.
    /// </summary>
    internal enum LevelDescriptorType
    {
        /// <summary>
        /// The level descriptor is an All member.
        /// </summary>
        All,
        /// <summary>
        /// The level descriptor is a "normal" member.
        /// </summary>
        Normal
    }

    #endregion
    #region DateTimeLevelCreationFlags [Public]

    /// <summary>
    /// Defines which level descriptors will be created when using a DateTime hierarchy.
    /// </summary>
    [Flags]
    public enum DateTimeLevelCreationFlags
    {
        /// <summary>
        /// No level descriptors will be added.
        /// </summary>
        None = 0x0000,

        /// <summary>
        /// Year is used to categorize the hierarchy values.
        /// </summary>
        Year = 0x0001,

        /// <summary>
        /// Semester (half-anually) is used to categorize the hierarchy values.
        /// </summary>
        Semester = 0x0002,

        /// <summary>
        /// Quarter (every three months) is used to categorize the hierarchy values.
        /// </summary>
        Quarter = 0x0004,

        /// <summary>
        /// Month is used to categorize the hierarchy values.
        /// </summary>
        Month = 0x0008,

        /// <summary>
        /// Date is used to categorize the hierarchy values.
        /// </summary>
        Date = 0x0010
    }

    #endregion
    #region MeasureAggregation [Public]

    /// <summary>
    /// The different functions that can be used to aggregate a measure.
    /// </summary>
    public enum MeasureAggregation
    {
        /// <summary>
        /// The measure is not aggregated.
        /// </summary>
        None,

        /// <summary>
        /// Summs all of the measure values.
        /// </summary>
        Sum,

        /// <summary>
        /// Calculates the average of the aggregated measure values.
        /// </summary>
        Average,

        /// <summary>
        /// Finds the minimum value that the measure has.
        /// </summary>
        Min,
        
        /// <summary>
        /// Finds the maximum value that the measure has.
        /// </summary>
        Max,

        /// <summary>
        /// Counts the measure values.
        /// </summary>
        Count
    }

    #endregion
}
