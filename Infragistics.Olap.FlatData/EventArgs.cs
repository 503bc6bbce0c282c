using System;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// Carries the hierarchy or measure descriptor being initialized.
    /// </summary>
    public class InitializeOlapAxisElementDescriptorEventArgs : EventArgs
    {
        public InitializeOlapAxisElementDescriptorEventArgs(OlapAxisElementDescriptorBase descriptor)
        {
            this.Descriptor = descriptor;
        }

        public OlapAxisElementDescriptorBase Descriptor { get; private set; }
    }

    public class InitializeHierarchyDescriptorEventArgs : InitializeOlapAxisElementDescriptorEventArgs
    {
        public InitializeHierarchyDescriptorEventArgs(HierarchyDescriptor descriptor)
            : base(descriptor)
        {
        }
    }

    public class InitializeMeasureDescriptorEventArgs : InitializeOlapAxisElementDescriptorEventArgs
    {
        public InitializeMeasureDescriptorEventArgs(MeasureDescriptor descriptor)
            : base(descriptor)
        {
        }
    }

    /// <summary>
    /// Carries the measure being aggregated.
    /// </summary>
    public class AggregateMeasureEventArgs : EventArgs
    {
        public AggregateMeasureEventArgs(MeasureDescriptor measure)
        {
            this.Measure = measure;
        }

        public MeasureDescriptor Measure { get; private set; }
    }
}
