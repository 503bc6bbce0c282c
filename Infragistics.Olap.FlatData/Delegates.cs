using Infragistics.Olap.FlatData.Internal;

namespace Infragistics.Olap.FlatData
{
    #region InitializeOlapAxisElementDescriptorHandler

    /// <summary>
    /// Represents the method that handles events that occur when an <see cref="OlapAxisElementDescriptorBase"/> implementation (a hierarchy or measure descriptor) is initialized.
    /// </summary>
    public delegate void InitializeOlapAxisElementDescriptorHandler(object sender, InitializeOlapAxisElementDescriptorEventArgs e);

    #endregion
    #region InitializeHierarchyDescriptorHandler

    /// <summary>
    /// Represents the method that handles events that occur when a <see cref="HierarchyDescriptor"/> is initialized.
    /// </summary>
    public delegate void InitializeHierarchyDescriptorHandler(object sender, InitializeHierarchyDescriptorEventArgs e);

    #endregion
    #region InitializeMeasureDescriptorHandler

    /// <summary>
    /// Represents the method that handles events that occur when a <see cref="MeasureDescriptor"/> is initialized.
    /// </summary>
    public delegate void InitializeMeasureDescriptorHandler(object sender, InitializeMeasureDescriptorEventArgs e);

    #endregion
    #region AggregateMeasureHandler

    /// <summary>
    /// Represents the method that handles events that occur when the measures are being aggregated.
    /// </summary>
    public delegate void AggregateMeasureHandler(object sender, AggregateMeasureEventArgs e);

    #endregion
}
