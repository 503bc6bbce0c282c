// Stand-in for Infragistics.Win (Infragistics NetAdvantage for Windows Forms): the value-list items
// that option sets and combo editors show, and the collection helper the other stand-ins share.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public partial class ValueListItem
    {
        public ValueListItem() { }
        public ValueListItem(object dataValue, string displayText) { DataValue = dataValue; DisplayText = displayText; }
        public object DataValue { get; set; }
        public string DisplayText { get; set; }
        public override string ToString() { return DisplayText ?? Convert.ToString(DataValue); }
    }

    /// <summary>A list that tells its owner when it changes, so the owner can lay itself out again.</summary>
    public partial class OwnedCollection<T> : Collection<T>
    {
        internal Action Changed;
        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); Changed?.Invoke(); }
        protected override void SetItem(int index, T item) { base.SetItem(index, item); Changed?.Invoke(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); Changed?.Invoke(); }
        protected override void ClearItems() { base.ClearItems(); Changed?.Invoke(); }
    }

    public partial class ValueListItemsCollection : OwnedCollection<ValueListItem>
    {
        public ValueListItem Add(object dataValue, string displayText) { var i = new ValueListItem(dataValue, displayText); Add(i); return i; }
        public void AddRange(ValueListItem[] items) { foreach (var i in items) Add(i); }
    }

    /// <summary>Value of a combo: the data value (ValueListItem, or ValueMember of a bound row) of the item selected or whose text is shown (Mono's list drops the index when an item is picked by keys), else the typed text.</summary>
    internal static class ComboValue
    {
        static object Of(ComboBox c, object item)
        {
            var v = item as ValueListItem;
            if (v != null) return v.DataValue;
            var p = item == null || string.IsNullOrEmpty(c.ValueMember) ? null : TypeDescriptor.GetProperties(item)[c.ValueMember];
            return p == null ? item : p.GetValue(item);
        }
        internal static object Get(ComboBox c) { int i = c.SelectedIndex >= 0 || c.Text.Length == 0 ? c.SelectedIndex : c.FindStringExact(c.Text); return i >= 0 ? Of(c, c.Items[i]) : (c.Text.Length == 0 ? null : c.Text); }
        internal static void Set(ComboBox c, object value)
        {
            for (int i = 0; i < c.Items.Count; i++)
                if (Equals(Of(c, c.Items[i]), value)) { c.SelectedIndex = i; return; }
            c.SelectedIndex = -1;
            c.Text = Convert.ToString(value);
        }
    }
}
