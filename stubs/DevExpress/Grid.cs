// Stand-in for DevExpress.XtraGrid (GridControl, its GridView, columns, filters, row access, the footer's sums and the
// cell custom-draw types that cl_border_cell_Grid names): a DataGridView bound through the view's
// BindingSource, written from the callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.Utils.Drawing;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.Drawing;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid
{
    internal static class DataHelper
    {
        /// <summary>The list a data source shows; a DataTable gets a DataView of its own so that a view's filter stays its own.</summary>
        public static object List(object ds, string member)
        {
            if (ds is DataTable t) return new DataView(t, t.DefaultView.RowFilter, t.DefaultView.Sort, DataViewRowState.CurrentRows);
            return ds == null ? null : ListBindingHelper.GetList(ds, member ?? "");
        }
    }

    /// <summary>DataGridView showing the rows of its MainView.</summary>
    public partial class GridControl : DataGridView
    {
        public const int InvalidRowHandle = int.MinValue;
        BaseView _view; object _ds; string _dm;
        public GridControl()
        {
            AutoGenerateColumns = false; AllowUserToAddRows = false; AllowUserToDeleteRows = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect; MultiSelect = false;
            BackgroundColor = SystemColors.Window; RowHeadersWidth = 24;
            ViewCollection = new List<BaseView>();
        }
        public List<BaseView> ViewCollection { get; }
        public BaseView MainView
        {
            get { if (_view == null) MainView = new GridView(); return _view; }
            set
            {
                _view = value; if (value == null) return;
                if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                value.Attach(this);
                if (value is ColumnView cv) { cv.SetSource(_ds, _dm); base.DataSource = cv.Source; }
            }
        }
        public new object DataSource { get => _ds; set { _ds = value; (MainView as ColumnView)?.SetSource(value, _dm); } }
        public new string DataMember { get => _dm; set { _dm = value; if (_ds != null) DataSource = _ds; } }
        internal GridEditorContainerHelper EditorHelper { get; } = new GridEditorContainerHelper();
        GridView GV => _view as GridView;
        internal BaseView View => _view;

        // The view's footer (OptionsView.ShowFooter): a strip under the grid, in the grid's parent, drawn again with the grid.
        GridFooter _footer;
        internal void ShowFooter(bool on)
        {
            if (on == (_footer != null) || Parent == null) return;
            if (!on) { if (Dock == DockStyle.None) Height += _footer.Height; _footer.Dispose(); _footer = null; return; }
            _footer = new GridFooter(this);
            if (Dock == DockStyle.None)
            {
                Height -= _footer.Height; _footer.Bounds = new Rectangle(Left, Bottom, Width, _footer.Height);
                _footer.Anchor = Anchor & (AnchorStyles.Left | AnchorStyles.Right) | ((Anchor & AnchorStyles.Bottom) != 0 ? AnchorStyles.Bottom : AnchorStyles.Top);
            }
            else _footer.Dock = DockStyle.Bottom;
            Parent.Controls.Add(_footer); Parent.Controls.SetChildIndex(_footer, Parent.Controls.GetChildIndex(this) + 1);
        }
        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); _footer?.Invalidate(); }

        protected override void OnCellPainting(DataGridViewCellPaintingEventArgs e)
        {
            base.OnCellPainting(e);
            if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && GV != null && !e.Handled) e.Handled = GV.DrawCell(e);
        }
        protected override void OnCellValueChanged(DataGridViewCellEventArgs e)
        {
            base.OnCellValueChanged(e);
            if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && GV != null) GV.RaiseCellValueChanged(e.RowIndex, GV.Columns[Columns[e.ColumnIndex].DataPropertyName], this[e.ColumnIndex, e.RowIndex].Value);
        }
        /// <summary>Raised first for each key the grid gets; a handler that sets Handled stops the grid's own handling.</summary>
        public event KeyEventHandler ProcessGridKey;
        KeyEventArgs _last;
        bool GridKey(KeyEventArgs e) { if (e != _last) { _last = e; ProcessGridKey?.Invoke(this, e); } return e.Handled; }
        // Mono's CancelEdit (Escape in a cell) drops the cell's text box while it has the focus, so that the next keys reach
        // no control: the grid takes the focus back.
        protected override bool ProcessDataGridViewKey(KeyEventArgs e)
        {
            if (GridKey(e)) return true;
            bool done = base.ProcessDataGridViewKey(e);
            if (done && !IsCurrentCellInEditMode && !Focused) Focus();
            return done;
        }
        // A message box that a view's handler shows keeps the focus as it closes (Mono with no window manager), so that no
        // further key reaches the form: the grid takes the focus back unless the handler opened a form.
        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (GridKey(e)) return;
            base.OnKeyDown(e);
            int forms = Application.OpenForms.Count;
            _view?.RaiseKey(e);
            if (!IsDisposed && !Focused && Application.OpenForms.Count == forms) Focus();
        }
        // Mono adds a bound row as soon as its new row is entered, and moves off that row while it removes it, which cancels
        // the add and runs a second one: a blank row is added and the next new row is left unbound, its cells refused. Instead
        // the row is added to the list as the new row's first cell is edited (Mono puts it above the new row and moves onto it).
        // Entering the new row moves the list's position past its end, which Mono keeps within the list by moving the current
        // cell back onto the last row: it goes back to the new row.
        protected override void OnUserAddedRow(DataGridViewRowEventArgs e)
        {
            if (base.DataSource == null) base.OnUserAddedRow(e);
            else if (CurrentCellAddress.Y != NewRowIndex) CurrentCell = this[Math.Max(CurrentCellAddress.X, 0), NewRowIndex];
        }
        protected override void OnCellBeginEdit(DataGridViewCellCancelEventArgs e)
        {
            base.OnCellBeginEdit(e);
            if (e.Cancel || base.DataSource == null || e.RowIndex != NewRowIndex) return;
            e.Cancel = true;
            var rows = (CurrencyManager)BindingContext[base.DataSource, base.DataMember];
            rows.AddNew();
            rows.Position = rows.Count - 1;
            BeginEdit(true);
        }
        protected override void OnDoubleClick(EventArgs e) { base.OnDoubleClick(e); _view?.RaiseDoubleClick(e); }
        protected override void OnClick(EventArgs e) { base.OnClick(e); _view?.RaiseClick(e); }
    }

    /// <summary>Under each column of the grid whose SummaryItem sums, the sum of the rows that the view shows.</summary>
    internal sealed class GridFooter : Control
    {
        readonly GridControl _grid;
        public GridFooter(GridControl grid) { _grid = grid; DoubleBuffered = true; Height = grid.RowTemplate.Height + 4; Font = new Font(grid.Font, FontStyle.Bold); }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var view = _grid.View as ColumnView;
            foreach (DataGridViewColumn d in _grid.Columns)
            {
                var c = view?.Columns[d.DataPropertyName];
                if (c == null || c.SummaryItem.SummaryType != DevExpress.Data.SummaryItemType.Sum || !d.Displayed) continue;
                var r = _grid.GetColumnDisplayRectangle(d.Index, false);
                TextRenderer.DrawText(e.Graphics, string.Format("{0:#,##0.##}", c.SummaryItem.SummaryValue), Font, new Rectangle(r.X, 0, r.Width - 2, Height), ForeColor, TextFormatFlags.Right | TextFormatFlags.VerticalCenter);
            }
        }
    }

    /// <summary>A column's summary in the view's footer.</summary>
    public partial class GridColumnSummaryItem
    {
        readonly GridColumn _column; DevExpress.Data.SummaryItemType _type;
        internal GridColumnSummaryItem(GridColumn column) { _column = column; }
        public DevExpress.Data.SummaryItemType SummaryType { get => _type; set { _type = value; _column.View?.GridControl?.Invalidate(); } }
        /// <summary>The sum of the column over the rows that the view shows (its filter), computed columns by their values.</summary>
        public object SummaryValue => _column.View == null ? 0m : Enumerable.Range(0, _column.View.RowCount).Select(h => _column.View.GetRowCellValue(h, _column.FieldName)).Where(v => v != null && !(v is DBNull)).Sum(v => Convert.ToDecimal(v));
    }

    /// <summary>Draws a cell's text for the custom-draw code of cl_border_cell_Grid.</summary>
    public partial class GridEditorContainerHelper
    {
        public void DrawCellEdit(GridViewDrawArgs args, RepositoryItem editor, BaseEditViewInfo info, AppearanceObject appearance, Point location)
        {
            var r = info.Bounds; r.Width -= location.X - r.X; r.Height -= location.Y - r.Y; r.Location = location;
            using (var b = new SolidBrush(appearance.ForeColor))
                args.Cache.Graphics.DrawString(info.DisplayText, appearance.Font ?? Control.DefaultFont, b, r, new StringFormat { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter });
        }
    }
}

namespace DevExpress.Data
{
    public enum SummaryItemType { None, Sum }
}

namespace DevExpress.XtraGrid.Columns
{
    public partial class ColumnFilterInfo
    {
        public ColumnFilterInfo() { }
        public ColumnFilterInfo(string filterString) { FilterString = filterString; }
        public ColumnFilterInfo(string filterString, string displayText) { FilterString = filterString; DisplayText = displayText; }
        public string FilterString { get; } = "";
        public string DisplayText { get; } = "";
    }

    public partial class GridColumn : Component
    {
        string _field = "", _caption; bool _visible = true; int _index = -1, _width = 75; ColumnFilterInfo _filter = new ColumnFilterInfo();
        internal ColumnView View;
        void Changed() => View?.Layout();
        public string Name { get; set; }
        public string FieldName { get => _field; set { _field = value ?? ""; Changed(); } }
        public string Caption { get => _caption ?? _field; set { _caption = value; Changed(); } }
        public bool Visible { get => _visible; set { _visible = value; Changed(); } }
        public int VisibleIndex { get => _visible ? _index : -1; set { _index = value; _visible = value >= 0; Changed(); } }
        public int Width { get => _width; set { _width = value; Changed(); } }
        public ColumnFilterInfo FilterInfo { get => _filter; set { _filter = value ?? new ColumnFilterInfo(); View?.ApplyFilter(); } }
        public GridColumnSummaryItem SummaryItem => _summary ?? (_summary = new GridColumnSummaryItem(this));
        GridColumnSummaryItem _summary;
    }

    public partial class GridColumnCollection : System.Collections.ObjectModel.Collection<GridColumn>
    {
        readonly ColumnView _view;
        internal GridColumnCollection(ColumnView view) { _view = view; }
        public GridColumn this[string fieldName] => this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));
        public GridColumn ColumnByFieldName(string fieldName) => this[fieldName];
        public GridColumn AddField(string fieldName) { var c = new GridColumn { FieldName = fieldName, VisibleIndex = Count }; Add(c); return c; }
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) Add(c); }
        protected override void InsertItem(int index, GridColumn item) { item.View = _view; base.InsertItem(index, item); _view.Layout(); }
        protected override void RemoveItem(int index) { this[index].View = null; base.RemoveItem(index); _view.Layout(); }
        protected override void ClearItems() { foreach (var c in this) c.View = null; base.ClearItems(); _view.Layout(); }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView : Component, ISupportInitialize
    {
        public string Name { get; set; }
        public GridControl GridControl { get; set; }
        public event KeyEventHandler KeyDown;
        public event EventHandler DoubleClick, Click;
        internal virtual void Attach(GridControl grid) => GridControl = grid;
        internal void RaiseKey(KeyEventArgs e) => KeyDown?.Invoke(this, e);
        internal void RaiseDoubleClick(EventArgs e) => DoubleClick?.Invoke(this, e);
        internal void RaiseClick(EventArgs e) => Click?.Invoke(this, e);
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle) { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; }
        public int FocusedRowHandle { get; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);

    public class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object Value { get; }
    }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);

    public class RowCellCustomDrawEventArgs : EventArgs
    {
        internal RowCellCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, int rowHandle, GridColumn column, object value, string text, GridCellInfo cell)
        { Cache = cache; Bounds = bounds; Appearance = appearance; RowHandle = rowHandle; Column = column; CellValue = value; DisplayText = text; Cell = cell; }
        public GraphicsCache Cache { get; }
        public Graphics Graphics => Cache.Graphics;
        public Rectangle Bounds { get; }
        public AppearanceObject Appearance { get; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object CellValue { get; }
        public string DisplayText { get; set; }
        public object Cell { get; }
        public bool Handled { get; set; }
    }
    public delegate void RowCellCustomDrawEventHandler(object sender, RowCellCustomDrawEventArgs e);

    /// <summary>The filter of a view: the AND of its columns' FilterInfo.</summary>
    public partial class ViewFilter
    {
        readonly ColumnView _view;
        internal ViewFilter(ColumnView view) { _view = view; }
        public void Clear() { foreach (var c in _view.Columns) c.FilterInfo = null; }
    }

    /// <summary>A view's rows. Mono's DataView raises ItemAdded again as a new row is committed, which would show the row twice: an
    /// ItemAdded that adds no row is dropped.</summary>
    internal sealed class ViewSource : BindingSource
    {
        int _count;
        protected override void OnListChanged(ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemAdded && Count == _count) return;
            _count = Count;
            base.OnListChanged(e);
        }
    }

    /// <summary>Rows of the data source (row handle = position in the filtered, sorted list) and the columns shown.</summary>
    public partial class ColumnView : BaseView
    {
        internal readonly BindingSource Source = new ViewSource();
        string _baseFilter; int _prev = GridControl.InvalidRowHandle;
        public ColumnView()
        {
            Columns = new GridColumnCollection(this); ActiveFilter = new ViewFilter(this);
            Source.PositionChanged += (s, e) => { int now = FocusedRowHandle; if (now == _prev) return; var p = _prev; _prev = now; FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(p, now)); };
        }
        public GridColumnCollection Columns { get; }
        public ViewFilter ActiveFilter { get; }
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event CellValueChangedEventHandler CellValueChanged;

        internal void SetSource(object ds, string member)
        {
            var list = DataHelper.List(ds, member);
            _baseFilter = (list as DataView)?.RowFilter;
            // Mono's grid keeps its current row through the rebinding and refuses one past the new list's end: the focus goes to the first row.
            if (list is IList l && Source.Position >= l.Count) Source.Position = 0;
            Source.DataSource = list;
            if (Columns.Count == 0 && list != null)
                foreach (PropertyDescriptor p in Source.GetItemProperties(null)) Columns.Add(new GridColumn { FieldName = p.Name, VisibleIndex = Columns.Count });
            ApplyFilter(); Layout();
        }
        internal void ApplyFilter()
        {
            if (!(Source.List is IBindingListView l) || !l.SupportsFiltering) return;
            var parts = new[] { _baseFilter }.Concat(Columns.Select(c => c.FilterInfo.FilterString)).Where(f => !string.IsNullOrEmpty(f));
            Source.Filter = string.Join(" AND ", parts.Select(f => "(" + f + ")"));
        }
        internal virtual void Layout() { }

        PropertyDescriptor Prop(string field) => Source.GetItemProperties(null).Find(field ?? "", true);
        public int RowCount => Source.Count;
        public int DataRowCount => Source.Count;
        public int FocusedRowHandle
        {
            get => Source.Count == 0 || Source.Position < 0 ? GridControl.InvalidRowHandle : Source.Position;
            set { if (value >= 0 && value < Source.Count) Source.Position = value; }
        }
        public object GetRowCellValue(int rowHandle, string fieldName) { var i = Item(rowHandle); return i == null ? null : Prop(fieldName)?.GetValue(i); }
        public object GetRowCellValue(int rowHandle, GridColumn column) => GetRowCellValue(rowHandle, column?.FieldName);
        public string GetRowCellDisplayText(int rowHandle, string fieldName) => EditValues.Show(GetRowCellValue(rowHandle, fieldName));
        public string GetRowCellDisplayText(int rowHandle, GridColumn column) => GetRowCellDisplayText(rowHandle, column?.FieldName);
        public object GetFocusedRowCellValue(string fieldName) => GetRowCellValue(FocusedRowHandle, fieldName);
        public object GetFocusedRowCellValue(GridColumn column) => GetRowCellValue(FocusedRowHandle, column);
        public object GetFocusedRow() => Item(FocusedRowHandle);
        public void MoveFirst() => FocusedRowHandle = 0;
        internal object Item(int rowHandle) => rowHandle >= 0 && rowHandle < Source.Count ? Source[rowHandle] : null;
        public DataRow GetDataRow(int rowHandle) => (Item(rowHandle) as DataRowView)?.Row;
        public DataRow GetFocusedDataRow() => GetDataRow(FocusedRowHandle);
        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var i = Item(rowHandle); var p = i == null ? null : Prop(fieldName);
            if (p == null) return;
            p.SetValue(i, value == null && i is DataRowView ? DBNull.Value : value);
            RaiseCellValueChanged(rowHandle, Columns[fieldName], value);
            Source.ResetItem(rowHandle);
        }
        public void SetRowCellValue(int rowHandle, GridColumn column, object value) => SetRowCellValue(rowHandle, column.FieldName, value);
        internal void RaiseCellValueChanged(int rowHandle, GridColumn column, object value) => CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value));
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsView
    {
        internal GridView View; bool _auto = true, _footer;
        public bool ColumnAutoWidth { get => _auto; set { _auto = value; View.Layout(); } }
        public bool ShowFooter { get => _footer; set { _footer = value; View.GridControl?.ShowFooter(value); } }
    }
    public partial class GridOptionsSelection { internal GridView View; bool _multi; public bool MultiSelect { get => _multi; set { _multi = value; View.Layout(); } } }
    public partial class GridOptionsBehavior { internal GridView View; bool _ed = true; public bool Editable { get => _ed; set { _ed = value; View.Layout(); } } }

    public partial class GridView : ColumnView
    {
        public GridView() { OptionsView = new GridOptionsView { View = this }; OptionsBehavior = new GridOptionsBehavior { View = this }; OptionsSelection = new GridOptionsSelection { View = this }; }
        public GridView(GridControl grid) : this() { GridControl = grid; }
        public GridOptionsView OptionsView { get; }
        public GridOptionsBehavior OptionsBehavior { get; }
        public GridOptionsSelection OptionsSelection { get; }
        public event RowCellCustomDrawEventHandler CustomDrawCell;

        /// <summary>Rebuilds the grid's columns from the visible GridColumns, in VisibleIndex order.</summary>
        internal override void Layout()
        {
            var g = GridControl; if (g == null || g.View != this) return;
            var props = Source.GetItemProperties(null);
            g.Columns.Clear();
            foreach (var c in Columns.Where(c => c.VisibleIndex >= 0).OrderBy(c => c.VisibleIndex))
            {
                var t = props.Find(c.FieldName, true)?.PropertyType;
                DataGridViewColumn d = t == typeof(bool) ? new DataGridViewCheckBoxColumn() : (DataGridViewColumn)new DataGridViewTextBoxColumn();
                d.DataPropertyName = c.FieldName; d.Name = c.FieldName; d.HeaderText = c.Caption; d.Width = c.Width;
                g.Columns.Add(d);
            }
            g.ReadOnly = !OptionsBehavior.Editable; g.MultiSelect = OptionsSelection.MultiSelect;
            g.AutoSizeColumnsMode = OptionsView.ColumnAutoWidth ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
        }
        // Selected rows: the grid's when the view is shown, else the view's own; without MultiSelect the focused row.
        readonly HashSet<int> _sel = new HashSet<int>();
        GridControl G => GridControl?.View == this ? GridControl : null;
        public bool IsRowSelected(int rowHandle) => OptionsSelection.MultiSelect ? (G != null ? rowHandle >= 0 && rowHandle < G.Rows.Count && G.Rows[rowHandle].Selected : _sel.Contains(rowHandle)) : rowHandle == FocusedRowHandle;
        public void SelectAll() { if (!OptionsSelection.MultiSelect) return; if (G != null) G.SelectAll(); else for (int i = 0; i < RowCount; i++) _sel.Add(i); }
        public void ClearSelection() { G?.ClearSelection(); _sel.Clear(); }
        public int[] GetSelectedRows() => Enumerable.Range(0, RowCount).Where(IsRowSelected).ToArray();
        public void DeleteSelectedRows()
        {
            foreach (var h in GetSelectedRows().Reverse())
                if (Item(h) is DataRowView r) r.Delete(); else Source.RemoveAt(h);
            _sel.Clear();
        }
        public void BestFitColumns() { var g = GridControl; if (g == null) return; g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None; g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells); }
        // The stand-in shows no group rows, so every row is already shown.
        public void ExpandAllGroups() { }
        public object GetViewInfo() => new GridViewInfo(this);

        internal bool DrawCell(DataGridViewCellPaintingEventArgs e)
        {
            if (CustomDrawCell == null) return false;
            var col = Columns[GridControl.Columns[e.ColumnIndex].DataPropertyName];
            var st = e.CellStyle;
            bool sel = (e.State & DataGridViewElementStates.Selected) != 0;
            var app = new AppearanceObject { BackColor = sel ? st.SelectionBackColor : st.BackColor, ForeColor = sel ? st.SelectionForeColor : st.ForeColor, Font = st.Font };
            var text = EditValues.Show(e.Value);
            var cell = new GridCellInfo { Editor = new RepositoryItemTextEdit(), CellValueRect = Rectangle.Inflate(e.CellBounds, -2, -1), ViewInfo = new BaseEditViewInfo { Bounds = e.CellBounds, DisplayText = text } };
            var a = new RowCellCustomDrawEventArgs(new GraphicsCache(e.Graphics), e.CellBounds, app, e.RowIndex, col, e.Value, text, cell);
            CustomDrawCell(this, a);
            return a.Handled;
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public partial class GridViewInfo { public GridViewInfo(GridView view) { View = view; } public GridView View { get; } }
    public partial class GridCellInfo
    {
        public RepositoryItem Editor { get; set; }
        public BaseEditViewInfo ViewInfo { get; set; }
        public Rectangle CellValueRect { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.Drawing
{
    public partial class GridViewDrawArgs
    {
        public GridViewDrawArgs(GraphicsCache cache, GridViewInfo viewInfo, Rectangle bounds) { Cache = cache; ViewInfo = viewInfo; Bounds = bounds; }
        public GraphicsCache Cache { get; }
        public GridViewInfo ViewInfo { get; }
        public Rectangle Bounds { get; }
    }
}

namespace DevExpress.XtraEditors.ViewInfo
{
    public partial class BaseEditViewInfo { public Rectangle Bounds { get; set; } public string DisplayText { get; set; } }
}

namespace DevExpress.Utils
{
    public partial class AppearanceObject
    {
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public Font Font { get; set; }
        public void FillRectangle(GraphicsCache cache, Rectangle r) { using (var b = new SolidBrush(BackColor)) cache.Graphics.FillRectangle(b, r); }
    }
}

namespace DevExpress.Utils.Drawing
{
    public partial class GraphicsCache { public GraphicsCache(Graphics g) { Graphics = g; } public Graphics Graphics { get; } }
}
