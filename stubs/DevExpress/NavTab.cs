// Stand-in for DevExpress.XtraNavBar (a panel of group headers and item links raising LinkClicked),
// DevExpress.XtraTab (TabControl/TabPage) and DevExpress.LookAndFeel. Written from the callers.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraNavBar
{
    public class NavBarLinkEventArgs : EventArgs
    {
        public NavBarLinkEventArgs(NavBarItemLink link) { Link = link; }
        public NavBarItemLink Link { get; }
    }
    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);

    public partial class NavBarItem : Component
    {
        string _cap = ""; bool _en = true, _vis = true;
        internal NavBarControl NavBar;
        public string Name { get; set; }
        public string Caption { get => _cap; set { _cap = value ?? ""; NavBar?.Relayout(); } }
        public bool Enabled { get => _en; set { _en = value; NavBar?.Relayout(); } }
        public bool Visible { get => _vis; set { _vis = value; NavBar?.Relayout(); } }
        public event NavBarLinkEventHandler LinkClicked;
        internal void RaiseLinkClicked(NavBarLinkEventArgs e) => LinkClicked?.Invoke(this, e);
    }

    public partial class NavBarItemLink
    {
        public NavBarItemLink(NavBarItem item) { Item = item; }
        public NavBarItem Item { get; }
        public NavBarGroup Group { get; internal set; }
        public string Caption => Item.Caption;
        /// <summary>Clicks the link as the user does.</summary>
        public void PerformClick()
        {
            if (!Item.Enabled) return;
            var e = new NavBarLinkEventArgs(this);
            Item.RaiseLinkClicked(e); Group?.NavBar?.RaiseLinkClicked(e);
        }
    }

    public partial class NavBarItemLinkCollection : Collection<NavBarItemLink>
    {
        readonly NavBarGroup _g;
        internal NavBarItemLinkCollection(NavBarGroup g) { _g = g; }
        public NavBarItemLink Add(NavBarItem item) { var l = new NavBarItemLink(item); Add(l); return l; }
        public void AddRange(NavBarItemLink[] links) { foreach (var l in links) Add(l); }
        protected override void InsertItem(int index, NavBarItemLink item) { item.Group = _g; base.InsertItem(index, item); _g.NavBar?.Relayout(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); _g.NavBar?.Relayout(); }
    }

    public partial class NavBarGroup : Component
    {
        string _cap = ""; bool _exp = true;
        internal NavBarControl NavBar;
        public NavBarGroup() { ItemLinks = new NavBarItemLinkCollection(this); }
        public string Name { get; set; }
        public string Caption { get => _cap; set { _cap = value ?? ""; NavBar?.Relayout(); } }
        public bool Expanded { get => _exp; set { _exp = value; NavBar?.Relayout(); } }
        public NavBarItemLinkCollection ItemLinks { get; }
    }

    public partial class NavBarGroupCollection : Collection<NavBarGroup>
    {
        readonly NavBarControl _n;
        internal NavBarGroupCollection(NavBarControl n) { _n = n; }
        public void AddRange(NavBarGroup[] groups) { foreach (var g in groups) Add(g); }
        protected override void InsertItem(int index, NavBarGroup item) { item.NavBar = _n; base.InsertItem(index, item); _n.Relayout(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); _n.Relayout(); }
    }

    public partial class NavBarItemCollection : Collection<NavBarItem>
    {
        readonly NavBarControl _n;
        internal NavBarItemCollection(NavBarControl n) { _n = n; }
        public void AddRange(NavBarItem[] items) { foreach (var i in items) Add(i); }
        protected override void InsertItem(int index, NavBarItem item) { item.NavBar = _n; base.InsertItem(index, item); }
    }

    /// <summary>Panel showing each group as a header button (a click folds it) over the link labels of its items.</summary>
    public partial class NavBarControl : Panel
    {
        public NavBarControl() { AutoScroll = true; Groups = new NavBarGroupCollection(this); Items = new NavBarItemCollection(this); }
        public NavBarGroupCollection Groups { get; }
        public NavBarItemCollection Items { get; }
        public event NavBarLinkEventHandler LinkClicked;
        internal void RaiseLinkClicked(NavBarLinkEventArgs e) => LinkClicked?.Invoke(this, e);

        internal void Relayout()
        {
            SuspendLayout(); Controls.Clear();
            int y = 0, w = Math.Max(ClientSize.Width, 40);
            foreach (var g in Groups)
            {
                var h = new Button { Text = g.Caption, Bounds = new Rectangle(0, y, w, 24), Anchor = AnchorStyles.Left | AnchorStyles.Right | AnchorStyles.Top, Tag = g };
                h.Click += (s, e) => g.Expanded = !g.Expanded;
                Controls.Add(h); y += 26;
                if (!g.Expanded) continue;
                foreach (var l in g.ItemLinks)
                {
                    if (!l.Item.Visible) continue;
                    var k = new LinkLabel { Text = l.Caption, Enabled = l.Item.Enabled, Bounds = new Rectangle(12, y, w - 12, 20), Anchor = AnchorStyles.Left | AnchorStyles.Right | AnchorStyles.Top, Tag = l };
                    k.LinkClicked += (s, e) => l.PerformClick();
                    Controls.Add(k); y += 22;
                }
            }
            ResumeLayout();
        }
    }
}

namespace DevExpress.XtraTab
{
    public partial class XtraTabControl : TabControl { public XtraTabPage SelectedTabPage { get => SelectedTab as XtraTabPage; set => SelectedTab = value; } }
    public partial class XtraTabPage : TabPage { }
}

namespace DevExpress.LookAndFeel
{
    public partial class DefaultLookAndFeel : Component
    {
        public DefaultLookAndFeel() { }
        public DefaultLookAndFeel(IContainer container) { container.Add(this); }
    }
}
