// Stand-in for Infragistics.Win.UltraWinTabControl: tab control over TabControl; the shared controls
// page shows its controls on whichever tab is selected.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
    public partial class UltraTabControl : TabControl
    {
        UltraTabSharedControlsPage shared;
        protected override Control.ControlCollection CreateControlsInstance() { return new Pages(this); }
        protected override void OnSelectedIndexChanged(EventArgs e) { ShowShared(); base.OnSelectedIndexChanged(e); }

        void ShowShared()
        {
            if (shared == null || SelectedTab == null) return;
            shared.Dock = DockStyle.Fill;
            SelectedTab.Controls.Add(shared);
            shared.SendToBack();
        }

        class Pages : TabControl.ControlCollection
        {
            readonly UltraTabControl tabs;
            public Pages(UltraTabControl owner) : base(owner) { tabs = owner; }
            public override void Add(Control value)
            {
                var s = value as UltraTabSharedControlsPage;
                if (s == null) base.Add(value); else tabs.shared = s;
                tabs.ShowShared();
            }
        }
    }

    public partial class UltraTabPageControl : TabPage { }
    public partial class UltraTabSharedControlsPage : Panel { }
}
