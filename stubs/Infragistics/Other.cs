// Stand-in for Infragistics.Win.UltraWinListView, UltraWinProgressBar, UltraWinToolbars and
// UltraWinToolTip: thin subclasses of ListView, ProgressBar, Panel and ToolTip.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
    public partial class UltraListView : ListView { }
}

namespace Infragistics.Win.UltraWinProgressBar
{
    public partial class UltraProgressBar : ProgressBar
    {
        public event EventHandler ValueChanged;
        public new int Value
        {
            get { return base.Value; }
            set { if (value == base.Value) return; base.Value = value; ValueChanged?.Invoke(this, EventArgs.Empty); }
        }
    }
}

namespace Infragistics.Win.UltraWinToolbars
{
    public partial class UltraToolbarsManager : Component { }
    public partial class UltraToolbarsDockArea : Panel { }
}

namespace Infragistics.Win.UltraWinToolTip
{
    public partial class UltraToolTipManager : ToolTip { }
}
