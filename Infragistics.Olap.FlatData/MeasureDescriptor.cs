using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Collections;
using System.ComponentModel;

using Infragistics.Olap.Core;
using Infragistics.Olap.FlatData.Internal;
using Infragistics.Shared;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// Represents an OLAP measure.
    /// </summary>
    public class MeasureDescriptor : OlapAxisElementDescriptorBase
    {
        #region Fields [Private]

        private string displayFormat = null;
        private MeasureAggregation aggregation = MeasureAggregation.Sum;

        #endregion

        #region Constructors [Public]

        /// <summary>
        /// Creates a new measure descriptor based on the specified PropertyDescriptor.
        /// </summary>
        /// <param name="propertyDescriptor"></param>
        public MeasureDescriptor(PropertyDescriptor propertyDescriptor)
            : base(propertyDescriptor)
        {
        }

        #endregion

        #region Properties [Internal]

        /// <summary>
        /// Gets or sets the measures collection this measure descriptor belongs to.
        /// </summary>
        internal MeasureDescriptorsCollection Collection
        { get; set; }

        /// <summary>
        /// Returns the DataSource this descriptor belongs to.
        /// </summary>
        internal FlatDataSource DataSource
        {
            get
            {
                if (null == this.Collection)
                    return null;
                return this.Collection.DataSource;
            }
        }
        #endregion

        #region Properties [Public]

        /// <summary>
        /// Gets or sets the mathematical function used when aggregating the measure values.
        /// </summary>
        public MeasureAggregation Aggregation
        {
            get
            {
                // Non-numeric measures always report None here, whatever value is stored.
                if (IsNumeric)
                    return this.aggregation;

                return MeasureAggregation.None;
            }
            set
            {
                // Only None may be set on a non-numeric measure; any other value throws before the
                // field changes.
                if (!IsNumeric && value != MeasureAggregation.None)
                    throw new Exception(SR.GetString("MeasureDescriptor_Exception_InvalidAggregation", value.ToString()));

                this.aggregation = value;
            }
        }

        /// <summary>
        /// Gets or sets the format used to display the measure's value. 
        /// </summary>
        public string DisplayFormat
        {
            get
            {
                // A null or empty format falls back to a type default, so setting an empty string
                // restores the default.
                if (string.IsNullOrEmpty(this.displayFormat))
                    return this.DefaultDisplayFormat;

                return this.displayFormat;
            }
            set
            {
                this.displayFormat = value;
            }
        }

        /// <summary>
        /// Gets the default display string that is used when no display format is set.
        /// </summary>
        protected string DefaultDisplayFormat
        {
            get
            {
                Type type = DataType;

                // Integers give "d", decimal gives "c", double and float give "f"; non-numeric
                // types give an empty string.
                return Utils.GetDefaultNumericFormat(type);
            }
        }

        /// <summary>
        /// Gets a boolean value indicating whether this measure is numeric or not.
        /// </summary>
        public bool IsNumeric
        {
            get
            {
                return FlatDataSource.IsNumericType(DataType);
            }
        }

        #endregion

        #region Methods [Internal]

        internal MeasureMetadata CreateMetadata()
        {
            var result = new MeasureMetadata();
            result.MeasureName = this.Name;
            // Without a caption the measure name is shown instead.
            result.MeasureCaption = this.HasCaption ? this.Caption : this.Name;
            // The aggregator is marked custom because all aggregation goes through
            // InternalAggregator.
            result.AggregatorType = Infragistics.Olap.Core.Data.AggregatorType.Custom;
            result.DisplayFormat = this.DisplayFormat;
            result.Aggregator = this.InternalAggregator;

            return result;
        }

        private object InternalAggregator(IEnumerable items, CellMetadata cellData)
        {
            FlatDataSource dataSource = this.DataSource;
            // A measure that has been removed from its collection aggregates to null instead of
            // throwing.
            if (null == dataSource)
                return null;

            MeasureAggregator aggregator = dataSource.MeasureAggregator;

            // The Aggregation property is read on every call, so a change after metadata is
            // created still takes effect.
            return aggregator.Aggregate(dataSource, this, items, cellData, this.Aggregation);
        }

        #endregion
    }
}
