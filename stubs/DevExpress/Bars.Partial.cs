// Stand-in for DevExpress.XtraBars, more members: the links of a submenu (BarItemLink.Item), which the
// main window reads to list a menu's items, and a drop-down button's popup menu. Written from the callers.
using System;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Linq;

namespace DevExpress.XtraBars
{
    public partial class BarItemLink
    {
        internal BarItemLink(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }

    public abstract partial class BarCustomContainerItem
    {
        public ReadOnlyCollection<BarItemLink> ItemLinks => Linked.Select(i => new BarItemLink(i)).ToList().AsReadOnly();
    }
}

namespace DevExpress.XtraEditors
{
    /// <summary>A click shows the popup menu under the button.</summary>
    public partial class DropDownButton
    {
        public DevExpress.XtraBars.PopupMenu DropDownControl { get; set; }
        protected override void OnClick(EventArgs e) { base.OnClick(e); DropDownControl?.ShowPopup(PointToScreen(new Point(0, Height))); }
    }
}
