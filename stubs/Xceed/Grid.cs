// Stand-in for Xceed Grid for .NET (Xceed.Grid): GridControl over DataGridView, whose current cell is
// framed by the overridable PaintFocusRectangle, and whose DataRowTemplate raises the row edit events.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Xceed.Grid
{
    public partial class VisualGridElement { }
    public partial class DataCell : VisualGridElement { }
    public partial class GroupByRow : VisualGridElement { }
    public partial class ColumnManagerRow : VisualGridElement { }
    public partial class SummaryRow : VisualGridElement { }
    public partial class InsertionRow : VisualGridElement { }

    /// <summary>Template of the grid's data rows: its edit events are raised for every row edited.</summary>
    public partial class DataRow : VisualGridElement
    {
        public event CancelEventHandler EditBeginning;
        public event System.EventHandler EditBegun;
        public event CancelEventHandler EditEnding;
        internal bool Begin()
        {
            var a = new CancelEventArgs();
            EditBeginning?.Invoke(this, a);
            if (!a.Cancel) EditBegun?.Invoke(this, System.EventArgs.Empty);
            return !a.Cancel;
        }
        internal bool End() { var a = new CancelEventArgs(); EditEnding?.Invoke(this, a); return !a.Cancel; }
    }

    public partial class GridControl : DataGridView
    {
        int editRow = -1;
        public DataRow DataRowTemplate { get; set; }

        // A row's edit begins with the first cell edited in it and ends when the row is left.
        protected override void OnCellBeginEdit(DataGridViewCellCancelEventArgs e)
        {
            base.OnCellBeginEdit(e);
            if (e.Cancel || e.RowIndex == editRow || DataRowTemplate == null) return;
            if (DataRowTemplate.Begin()) editRow = e.RowIndex; else e.Cancel = true;
        }
        protected override void OnRowValidating(DataGridViewCellCancelEventArgs e)
        {
            base.OnRowValidating(e);
            if (e.RowIndex == editRow && !EndRowEdit(true)) e.Cancel = true;
        }
        // Mono leaves RowValidating out when the current row changes in code; end the edit here then.
        protected override void OnCurrentCellChanged(System.EventArgs e)
        {
            base.OnCurrentCellChanged(e);
            if (editRow >= 0 && (CurrentCell == null || CurrentCell.RowIndex != editRow)) EndRowEdit(false);
        }
        bool EndRowEdit(bool cancellable)
        {
            if (DataRowTemplate != null && !DataRowTemplate.End() && cancellable) return false;
            editRow = -1;
            return true;
        }

        protected override void OnCellPainting(DataGridViewCellPaintingEventArgs e)
        {
            base.OnCellPainting(e);
            var c = CurrentCell;
            if (e.Handled || c == null || e.RowIndex != c.RowIndex || e.ColumnIndex != c.ColumnIndex) return;
            e.Paint(e.ClipBounds, e.PaintParts & ~DataGridViewPaintParts.Focus);
            bool sel = (e.State & DataGridViewElementStates.Selected) != 0;
            PaintFocusRectangle(new DataCell(), e.Graphics, e.CellBounds, sel ? e.CellStyle.SelectionBackColor : e.CellStyle.BackColor,
                sel ? e.CellStyle.SelectionForeColor : e.CellStyle.ForeColor, false);
            e.Handled = true;
        }

        protected virtual void PaintFocusRectangle(VisualGridElement gridElement, Graphics graphics, Rectangle displayRectangle, Color backColor, Color foreColor, bool printing)
        {
            ControlPaint.DrawFocusRectangle(graphics, displayRectangle, foreColor, backColor);
        }
    }
}
