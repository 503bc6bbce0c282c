using System.Linq;
using System.ComponentModel;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// Represents a collection of <see cref="MeasureDescriptor"/> objects.
    /// </summary>
    public class MeasureDescriptorsCollection : OlapElementDescriptorCollectionBase<MeasureDescriptor>
    {
        #region Fields [Private]

        private FlatDataSource dataSource;

        #endregion

        #region Constructors [Internal]

        internal MeasureDescriptorsCollection(FlatDataSource dataSource)
        {
            this.dataSource = dataSource;
        }

        #endregion

        #region Properties [Internal]

        /// <summary>
        /// Returns the FlatDataSource this collection belongs to.
        /// </summary>
        override protected internal FlatDataSource DataSource { get { return this.dataSource; } }

        #endregion

        #region Methods [Public]

        /// <summary>
        /// Adds a new measure to the collection.
        /// </summary>
        /// <param name="propertyDescriptor"></param>
        /// <returns></returns>
        public MeasureDescriptor Add(PropertyDescriptor propertyDescriptor)
        {
            MeasureDescriptor measure = new MeasureDescriptor(propertyDescriptor);
            this.Add(measure);

            return measure;
        }

        #endregion

        #region Methods [Internal]

        internal void Add(MeasureDescriptor measureDescriptor)
        {
            // The measure is keyed by its Name; the link back to this collection is set only after
            // AddItem succeeds.
            this.AddItem(measureDescriptor.Name, measureDescriptor);
            measureDescriptor.Collection = this;
        }

        #endregion

        #region Methods [Public]

        /// <summary>
        /// Removes the measure with the specified name from the collection.
        /// </summary>
        /// <param name="name"></param>
        public void Remove(string name)
        {
            var descriptor = this.RemoveItem(name);
            // Clearing the link makes DataSource null, so the removed measure then aggregates to
            // null.
            descriptor.Collection = null;
        }

        #endregion
    }
}
