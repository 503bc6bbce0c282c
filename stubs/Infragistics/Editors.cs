// Stand-in for Infragistics.Win.UltraWinEditors: text, numeric, date, combo and check editors and the
// option set, over the nearest Windows Forms controls, with the Value and events the forms use.
using System;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public partial class UltraTextEditor : TextBox
    {
        public object Value { get { return Text; } set { Text = Convert.ToString(value); } }
    }

    /// <summary>Numeric text box: Value is the typed number (0 when empty or not a number).</summary>
    public partial class UltraNumericEditor : TextBox
    {
        public event EventHandler ValueChanged;
        public UltraNumericEditor() { TextAlign = HorizontalAlignment.Right; }
        public object Value
        {
            get { decimal d; return decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, out d) ? d : 0m; }
            set { Text = Convert.ToString(value, CultureInfo.CurrentCulture); }
        }
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); ValueChanged?.Invoke(this, EventArgs.Empty); }
    }

    public partial class UltraDateTimeEditor : DateTimePicker
    {
        public UltraDateTimeEditor() { Format = DateTimePickerFormat.Short; }
        public DateTime DateTime { get { return Value; } set { Value = value; } }
    }

    public partial class UltraComboEditor : ComboBox
    {
        public event EventHandler ValueChanged;
        public event EventHandler SelectionChanged;
        public object Value { get { return ComboValue.Get(this); } set { ComboValue.Set(this, value); } }
        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            SelectionChanged?.Invoke(this, EventArgs.Empty);
            ValueChanged?.Invoke(this, EventArgs.Empty);
        }
        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (SelectedIndex < 0) ValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }

    public partial class UltraCheckEditor : CheckBox { }

    /// <summary>A row of radio buttons, one per item; Value is the checked item's DataValue.</summary>
    public partial class UltraOptionSet : FlowLayoutPanel
    {
        public event EventHandler ValueChanged;
        public UltraOptionSet() { Items.Changed = Build; }
        public ValueListItemsCollection Items { get; } = new ValueListItemsCollection();

        public int CheckedIndex
        {
            get { for (int i = 0; i < Controls.Count; i++) if (((RadioButton)Controls[i]).Checked) return i; return -1; }
            set { for (int i = 0; i < Controls.Count; i++) ((RadioButton)Controls[i]).Checked = i == value; }
        }
        public object Value
        {
            get { int i = CheckedIndex; return i < 0 ? null : Items[i].DataValue; }
            set { int k = -1; for (int i = 0; i < Items.Count; i++) if (Equals(Items[i].DataValue, value)) k = i; CheckedIndex = k; }
        }

        void Build()
        {
            int was = CheckedIndex;
            Controls.Clear();
            foreach (var item in Items)
            {
                var r = new RadioButton { Text = item.ToString(), AutoSize = true };
                r.CheckedChanged += (s, e) => { if (r.Checked) ValueChanged?.Invoke(this, EventArgs.Empty); };
                Controls.Add(r);
            }
            if (was < Controls.Count) CheckedIndex = was;
        }
    }
}
