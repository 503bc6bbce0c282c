// Stand-in for Infragistics.Win.UltraWinGrid: UltraCombo (a bound drop-down) over ComboBox and
// UltraGrid over DataGridView, with the rows, values and events the forms use.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public partial class UltraCombo : ComboBox
    {
        public event EventHandler ValueChanged;
        public object Value { get { return ComboValue.Get(this); } set { ComboValue.Set(this, value); } }

        /// <summary>The rows of the DataSource as the combo lists them.</summary>
        public ReadOnlyCollection<UltraGridRow> Rows
        {
            get { var l = new List<UltraGridRow>(); for (int i = 0; i < Items.Count; i++) l.Add(new UltraGridRow(Items[i], i)); return l.AsReadOnly(); }
        }
        public UltraGridRow SelectedRow { get { return SelectedIndex < 0 ? null : new UltraGridRow(SelectedItem, SelectedIndex); } }

        protected override void OnSelectedIndexChanged(EventArgs e) { base.OnSelectedIndexChanged(e); ValueChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (SelectedIndex < 0) ValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }

    /// <summary>One row of a bound list: its list object and its cells by column name.</summary>
    public partial class UltraGridRow
    {
        public UltraGridRow(object listObject, int index) { ListObject = listObject; Index = index; }
        public object ListObject { get; }
        public int Index { get; }
        public CellsCollection Cells { get { return new CellsCollection(ListObject); } }
    }

    public partial class CellsCollection
    {
        readonly object row;
        internal CellsCollection(object row) { this.row = row; }
        public UltraGridCell this[string key] { get { return new UltraGridCell(row, TypeDescriptor.GetProperties(row)[key] ?? throw new ArgumentException(key)); } }
    }

    public partial class UltraGridCell
    {
        readonly object row; readonly PropertyDescriptor column;
        internal UltraGridCell(object row, PropertyDescriptor column) { this.row = row; this.column = column; }
        public object Value { get { return column.GetValue(row); } set { column.SetValue(row, value); } }
    }

    public partial class UltraGrid : DataGridView
    {
        public DataGridViewRow ActiveRow { get { return CurrentRow; } }
    }
}
