/*
 * Stores property values per object in a dictionary keyed by each DependencyProperty's name, and
 * reads fall back to the property metadata's default when no entry exists. SetValue writes the
 * entry and, for properties with a callback, then reports the old and new values; ClearValue drops
 * the entry so reads revert to the default.
 */
namespace Infragistics.Portable.Components
{
    using Infragistics.Portable.Runtime;
    using System.Collections.Generic;

    public class DependencyObject
    {
        [DontObfuscate]
        Dictionary<object, object> localValues;

        Dictionary<object, object> bindings = null;

        public DependencyObject()
        {
            localValues = new Dictionary<object, object>();
            bindings = new Dictionary<object, object>();
        }
        public object GetValue(DependencyProperty dp)
        {
            if (localValues.ContainsKey(dp.Name))
            {
                return localValues[dp.Name];
            }
            return dp.PropertyMetadata.DefaultValue;
        }




        public void SetValue(DependencyProperty dp_, object value)
        {
            if (dp_.HasCallback)
            {
                object oldValue = null;
                if (localValues.ContainsKey(dp_.Name))
                    oldValue = localValues[dp_.Name];

                // A stored null and a missing entry are both reported to the callback as the
                // default value.
                if (oldValue == null)
                    oldValue = dp_.PropertyMetadata.DefaultValue;



                localValues[dp_._name] = value;
                // Runs after the store, so the callback sees the new value, and runs on every set,
                // even an unchanged one.
                dp_.PropertyMetadata.PropertyChangedCallback(this, new DependencyPropertyChangedEventArgs(dp_, value, oldValue));

              
                return;
            }

            localValues[dp_._name] = value;
        }

        public void ClearValue(DependencyProperty dp)
        {
            localValues.Remove(dp._name);
        }

        public object ReadLocalValue(DependencyProperty dp)
        {
            if (localValues.ContainsKey(dp._name))
                return localValues[dp.Name];

            return DependencyProperty.UnsetValue;
        }
    }
}
