// Stand-in for DevExpress.XtraEditors (XtraForm, buttons, labels, group/panel controls, text, check,
// combo, lookup, radio, progress, list and color editors, XtraMessageBox) and its Repository and
// Controls namespaces: thin subclasses of the Windows Forms controls, written from the callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraEditors
{
    internal static class EditValues
    {
        public static string Show(object v) =>
            v == null || v is DBNull ? "" : v is DateTime d && d.TimeOfDay == TimeSpan.Zero ? d.ToShortDateString() : Convert.ToString(v);
        public static bool Same(object a, object b) => Equals(a, b) || a != null && b != null && Convert.ToString(a) == Convert.ToString(b);
    }

    public partial class XtraForm : Form { }
    public partial class SimpleButton : Button { }
    public partial class DropDownButton : Button { }
    public partial class LabelControl : Label { public LabelControl() { AutoSize = true; } }
    public partial class GroupControl : GroupBox { }
    public partial class PanelControl : Panel { }

    public static partial class XtraMessageBox
    {
        public static DialogResult Show(string text, string caption) => MessageBox.Show(text, caption);
    }

    /// <summary>TextBox whose EditValue is the value set by code, or the typed text.</summary>
    public partial class TextEdit : TextBox
    {
        object _v; bool _setting; RepositoryItemTextEdit _p;
        public event EventHandler EditValueChanged;
        public RepositoryItemTextEdit Properties => _p ?? (_p = new RepositoryItemTextEdit(this));
        public object EditValue
        {
            get => _v;
            set
            {
                var old = _v; _v = value; _setting = true;
                try { Text = EditValues.Show(value); } finally { _setting = false; }
                if (!Equals(old, value)) EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (!_setting) { _v = Text; EditValueChanged?.Invoke(this, EventArgs.Empty); }
        }
    }

    public partial class MemoEdit : TextEdit { public MemoEdit() { Multiline = true; ScrollBars = ScrollBars.Vertical; } }

    public partial class CheckEdit : CheckBox
    {
        public event EventHandler EditValueChanged;
        public object EditValue { get => Checked; set => Checked = value != null && !(value is DBNull) && Convert.ToBoolean(value); }
        protected override void OnCheckedChanged(EventArgs e) { base.OnCheckedChanged(e); EditValueChanged?.Invoke(this, e); }
    }

    /// <summary>Shared part of the combo-like editors: EditValue follows the selection or the typed text.</summary>
    public abstract partial class ComboEditBase : ComboBox
    {
        protected object Value; protected bool Setting; bool _ro;
        public event EventHandler EditValueChanged;
        /// <summary>A read-only editor takes no input; code still sets its value.</summary>
        public bool ReadOnly { get => _ro; set { _ro = value; Enabled = !value; } }
        protected virtual object ItemValue() => SelectedItem;
        protected virtual int Find(object v) { for (int i = 0; i < Items.Count; i++) if (EditValues.Same(Items[i], v)) return i; return -1; }
        protected virtual void OnPicked() { }
        public object EditValue
        {
            get => Value;
            set
            {
                var old = Value; Value = value; Setting = true;
                try { int i = value == null ? -1 : Find(value); SelectedIndex = i; if (i < 0) Text = EditValues.Show(value); }
                finally { Setting = false; }
                OnPicked();
                if (!Equals(old, value)) EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        void Pick() { if (Setting) return; Value = SelectedIndex >= 0 ? ItemValue() : Text; OnPicked(); EditValueChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnSelectedIndexChanged(EventArgs e) { if (!Setting && SelectedIndex >= 0) Pick(); base.OnSelectedIndexChanged(e); }
        protected override void OnTextUpdate(EventArgs e) { base.OnTextUpdate(e); Pick(); }
    }

    public partial class ComboBoxEdit : ComboEditBase
    {
        RepositoryItemComboBox _p;
        public RepositoryItemComboBox Properties => _p ?? (_p = new RepositoryItemComboBox(this));
    }

    /// <summary>Combo over Properties.DataSource, showing DisplayMember; EditValue is the ValueMember of the chosen row.</summary>
    public abstract partial class LookUpEditBase : ComboEditBase
    {
        internal abstract RepositoryItemLookUpEditBase Props { get; }
        protected override object ItemValue() => string.IsNullOrEmpty(ValueMember) ? SelectedItem : SelectedValue;
        protected override int Find(object v)
        {
            if (DataSource == null) return base.Find(v);
            for (int i = 0; i < Items.Count; i++) if (EditValues.Same(FilterItemOnProperty(Items[i], ValueMember), v)) return i;
            return -1;
        }
        internal virtual object List(object ds) => XtraGrid.DataHelper.List(ds, null);
        internal void Bind()
        {
            var p = Props; var v = Value; Setting = true;
            try
            {
                DataSource = null;
                DisplayMember = p.DisplayMember ?? ""; ValueMember = p.ValueMember ?? "";
                DataSource = p.DataSource == null ? null : List(p.DataSource);
            }
            finally { Setting = false; }
            EditValue = v;
        }
    }

    public partial class LookUpEdit : LookUpEditBase
    {
        RepositoryItemLookUpEdit _p;
        public RepositoryItemLookUpEdit Properties => _p ?? (_p = new RepositoryItemLookUpEdit(this));
        internal override RepositoryItemLookUpEditBase Props => Properties;
    }

    public partial class GridLookUpEdit : LookUpEditBase
    {
        RepositoryItemGridLookUpEdit _p;
        public RepositoryItemGridLookUpEdit Properties => _p ?? (_p = new RepositoryItemGridLookUpEdit(this));
        internal override RepositoryItemLookUpEditBase Props => Properties;
        // The chosen row is the focused row of the popup view.
        protected override void OnPicked() { if (SelectedIndex >= 0) Properties.View.FocusedRowHandle = SelectedIndex; }
        // The popup rows are the view's rows, under the view's filter.
        internal override object List(object ds) { Properties.View.SetSource(ds, null); return Properties.View.Source.List; }
    }

    /// <summary>Panel of radio buttons made from Properties.Items; EditValue is the chosen item's Value.</summary>
    public partial class RadioGroup : Panel
    {
        RepositoryItemRadioGroup _p; int _sel = -1;
        public event EventHandler SelectedIndexChanged, EditValueChanged;
        public RepositoryItemRadioGroup Properties => _p ?? (_p = new RepositoryItemRadioGroup(this));
        public int SelectedIndex
        {
            get => _sel;
            set
            {
                if (value < -1 || value >= Properties.Items.Count || value == _sel) return;
                _sel = value;
                for (int i = 0; i < Controls.Count; i++) ((RadioButton)Controls[i]).Checked = i == value;
                SelectedIndexChanged?.Invoke(this, EventArgs.Empty); EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        public object EditValue
        {
            get => _sel < 0 ? null : Properties.Items[_sel].Value;
            set { int i = -1; for (int k = 0; k < Properties.Items.Count; k++) if (EditValues.Same(Properties.Items[k].Value, value)) { i = k; break; } SelectedIndex = i; }
        }
        internal void Rebuild()
        {
            SuspendLayout(); Controls.Clear();
            var items = Properties.Items;
            for (int i = 0; i < items.Count; i++)
            {
                int k = i; var b = new RadioButton { Text = items[i].Description, Checked = i == _sel, AutoCheck = false };
                b.Click += (s, e) => SelectedIndex = k;
                Controls.Add(b);
            }
            ResumeLayout(); OnLayout(new LayoutEventArgs(this, null));
        }
        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            int n = Controls.Count; if (n == 0) return;
            var r = ClientRectangle; bool row = r.Width > r.Height * 2;
            for (int i = 0; i < n; i++)
                Controls[i].Bounds = row ? new Rectangle(r.X + r.Width * i / n, r.Y, r.Width / n, r.Height)
                                         : new Rectangle(r.X + 2, r.Y + r.Height * i / n, r.Width - 4, Math.Max(r.Height / n, 1));
        }
    }

    public partial class ProgressBarControl : ProgressBar
    {
        RepositoryItemProgressBar _p;
        public event EventHandler EditValueChanged;
        public RepositoryItemProgressBar Properties => _p ?? (_p = new RepositoryItemProgressBar(this));
        public int Position
        {
            get => Value;
            set { int v = Math.Max(Minimum, Math.Min(Maximum, value)); if (v == Value) return; Value = v; EditValueChanged?.Invoke(this, EventArgs.Empty); }
        }
        public object EditValue { get => Position; set => Position = Convert.ToInt32(value); }
    }

    public partial class ListBoxControl : ListBox
    {
        public int ItemCount => Items.Count;
        public object GetItemValue(int index) => FilterItemOnProperty(Items[index], ValueMember);
    }

    /// <summary>Button showing a color; a click opens the color dialog. EditValue is the Color.</summary>
    public partial class ColorEdit : Button
    {
        public event EventHandler EditValueChanged;
        public Color Color { get => BackColor; set { if (value == BackColor) return; BackColor = value; EditValueChanged?.Invoke(this, EventArgs.Empty); } }
        public object EditValue { get => Color; set => Color = value is Color c ? c : Color.Empty; }
        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            using (var d = new ColorDialog { Color = Color }) if (d.ShowDialog(FindForm()) == DialogResult.OK) Color = d.Color;
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItem : Component
    {
        public string NullText { get; set; }
        public string NullValuePrompt { get; set; }
    }

    public partial class RepositoryItemTextEdit : RepositoryItem
    {
        internal Control Owner;
        public RepositoryItemTextEdit() { }
        internal RepositoryItemTextEdit(Control owner) { Owner = owner; }
    }

    public partial class RepositoryItemComboBox : RepositoryItemTextEdit
    {
        public RepositoryItemComboBox() { }
        internal RepositoryItemComboBox(ComboBox owner) : base(owner) { }
        ComboBoxItemCollection _items;
        public ComboBoxItemCollection Items => _items ?? (_items = new ComboBoxItemCollection(((ComboBox)Owner ?? (ComboBox)(Owner = new ComboBox())).Items));
    }

    public abstract partial class RepositoryItemLookUpEditBase : RepositoryItemTextEdit
    {
        object _ds; string _dm, _vm;
        protected RepositoryItemLookUpEditBase() { }
        internal RepositoryItemLookUpEditBase(LookUpEditBase owner) : base(owner) { }
        void Rebind() => (Owner as LookUpEditBase)?.Bind();
        public object DataSource { get => _ds; set { _ds = value; Rebind(); } }
        public string DisplayMember { get => _dm; set { _dm = value; Rebind(); } }
        public string ValueMember { get => _vm; set { _vm = value; Rebind(); } }
        public int GetDataSourceRowCount() => XtraGrid.DataHelper.List(_ds, null) is IList l ? l.Count : 0;
    }

    public partial class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public RepositoryItemLookUpEdit() { }
        internal RepositoryItemLookUpEdit(LookUpEditBase owner) : base(owner) { }
    }

    public partial class RepositoryItemGridLookUpEdit : RepositoryItemLookUpEditBase
    {
        GridView _view = new GridView();
        public RepositoryItemGridLookUpEdit() { }
        internal RepositoryItemGridLookUpEdit(LookUpEditBase owner) : base(owner) { }
        public GridView View { get => _view; set { _view = value ?? new GridView(); if (DataSource != null) (Owner as LookUpEditBase)?.Bind(); } }
    }

    public partial class RepositoryItemRadioGroup : RepositoryItem
    {
        public RadioGroupItemCollection Items { get; }
        public RepositoryItemRadioGroup() { Items = new RadioGroupItemCollection(null); }
        internal RepositoryItemRadioGroup(RadioGroup owner) { Items = new RadioGroupItemCollection(owner); }
    }

    public partial class RepositoryItemProgressBar : RepositoryItem
    {
        readonly ProgressBar _o;
        public RepositoryItemProgressBar() : this(new ProgressBar()) { }
        internal RepositoryItemProgressBar(ProgressBar owner) { _o = owner; }
        public int Maximum { get => _o.Maximum; set => _o.Maximum = value; }
        public int Minimum { get => _o.Minimum; set => _o.Minimum = value; }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public partial class RadioGroupItem
    {
        public RadioGroupItem() { }
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public object Value { get; set; }
        public string Description { get; set; }
    }

    /// <summary>An item of a ListBoxControl: its Value, shown as text.</summary>
    public partial class ListBoxItem
    {
        public ListBoxItem(object value) { Value = value; }
        public object Value { get; set; }
        public override string ToString() => Convert.ToString(Value);
    }

    public partial class ComboBoxItemCollection : IEnumerable
    {
        readonly ComboBox.ObjectCollection _i;
        internal ComboBoxItemCollection(ComboBox.ObjectCollection items) { _i = items; }
        public int Add(object item) => _i.Add(item);
        public void AddRange(ICollection items) { foreach (var x in items) _i.Add(x); }
        public void Clear() => _i.Clear();
        public int Count => _i.Count;
        public object this[int index] { get => _i[index]; set => _i[index] = value; }
        public IEnumerator GetEnumerator() => _i.GetEnumerator();
    }

    public partial class RadioGroupItemCollection : System.Collections.ObjectModel.Collection<RadioGroupItem>
    {
        readonly RadioGroup _o;
        internal RadioGroupItemCollection(RadioGroup owner) { _o = owner; }
        public void AddRange(RadioGroupItem[] items) { foreach (var i in items) Items.Add(i); _o?.Rebuild(); }
        protected override void InsertItem(int index, RadioGroupItem item) { base.InsertItem(index, item); _o?.Rebuild(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); _o?.Rebuild(); }
        protected override void ClearItems() { base.ClearItems(); _o?.Rebuild(); }
    }
}

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, Numeric, RegEx, Simple, Regular }
}
