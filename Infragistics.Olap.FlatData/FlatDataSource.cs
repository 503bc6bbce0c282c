using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// Describes flat data items of one type as measures and hierarchies for an OLAP view.
    /// </summary>
    public class FlatDataSource
    {
        public FlatDataSource(Type itemType)
        {
            this.ItemType = itemType;
            this.Measures = new MeasureDescriptorsCollection(this);
            this.Hierarchies = new List<HierarchyDescriptor>();
            this.MeasureAggregator = new MeasureAggregator();
        }

        public Type ItemType { get; private set; }

        public MeasureDescriptorsCollection Measures { get; private set; }

        public List<HierarchyDescriptor> Hierarchies { get; private set; }

        /// <summary>
        /// Computes the measures' aggregated values.
        /// </summary>
        public MeasureAggregator MeasureAggregator { get; set; }

        /// <summary>
        /// Adds a hierarchy over the property and creates its levels.
        /// </summary>
        public HierarchyDescriptor AddHierarchy(PropertyDescriptor propertyDescriptor, LevelCreationParameters parameters = null)
        {
            HierarchyDescriptor hierarchy = new HierarchyDescriptor(propertyDescriptor);
            hierarchy.DataSource = this;
            hierarchy.CreateLevels(parameters ?? new LevelCreationParameters());
            this.Hierarchies.Add(hierarchy);
            return hierarchy;
        }

        public static bool IsNumericType(Type type)
        {
            return Internal.Utils.IsNumericType(type);
        }
    }
}
