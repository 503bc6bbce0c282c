using System;
using System.ComponentModel;
using Infragistics.Olap.FlatData.Internal;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// A named element of the OLAP model (a measure, a hierarchy or a level).
    /// </summary>
    public abstract class OlapElementDescriptorBase
    {
        protected OlapElementDescriptorBase(string name, string caption)
        {
            this.Name = name;
            this.Caption = caption;
        }

        public string Name { get; private set; }

        /// <summary>
        /// The friendly name; null until set.
        /// </summary>
        public string Caption { get; set; }

        public bool HasCaption { get { return !string.IsNullOrEmpty(this.Caption); } }
    }

    /// <summary>
    /// A measure or hierarchy: an element bound to a property of the data items.
    /// </summary>
    public abstract class OlapAxisElementDescriptorBase : OlapElementDescriptorBase
    {
        protected OlapAxisElementDescriptorBase(PropertyDescriptor propertyDescriptor)
            : base(propertyDescriptor.Name, null)
        {
            this.PropertyDescriptor = propertyDescriptor;
        }

        public PropertyDescriptor PropertyDescriptor { get; private set; }

        /// <summary>
        /// The type of the property's values.
        /// </summary>
        public Type DataType { get { return this.PropertyDescriptor.PropertyType; } }

        /// <summary>
        /// Reads the property of a data item; returns its text, and the value itself in value.
        /// </summary>
        internal string GetPropertyValue(object item, out object value)
        {
            return Utils.GetPropertyValue(this.PropertyDescriptor.ComponentType, item, this.PropertyDescriptor.Name, out value);
        }
    }
}
