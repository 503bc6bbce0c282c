// Stand-in for DevExpress.XtraBars (BarManager, Bar, bar items, dock controls): each Bar is a
// ToolStrip on the manager's form, each item link a ToolStripItem whose click raises ItemClick.
// Written from the callers.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public partial class BarItem : Component
    {
        string _cap = ""; bool _en = true; BarItemVisibility _vis;
        internal readonly List<ToolStripItem> Tools = new List<ToolStripItem>();
        public string Name { get; set; }
        public BarManager Manager { get; set; }
        public string Caption { get => _cap; set { _cap = value ?? ""; Sync(); } }
        public bool Enabled { get => _en; set { _en = value; Sync(); } }
        public BarItemVisibility Visibility { get => _vis; set { _vis = value; Sync(); } }
        public event ItemClickEventHandler ItemClick;
        public void PerformClick() => OnClick();
        protected virtual void OnClick() { var e = new ItemClickEventArgs(this); ItemClick?.Invoke(this, e); Manager?.RaiseItemClick(e); }
        internal virtual ToolStripItem CreateTool(bool inMenu)
        {
            var t = inMenu ? new ToolStripMenuItem() : (ToolStripItem)new ToolStripButton();
            t.Click += (s, e) => OnClick();
            return t;
        }
        /// <summary>A new link of this item, for a bar (inMenu false) or a submenu.</summary>
        internal ToolStripItem Link(bool inMenu) { var t = CreateTool(inMenu); t.Name = Name; Tools.Add(t); Sync(t); return t; }
        void Sync() { foreach (var t in Tools) Sync(t); }
        void Sync(ToolStripItem t)
        {
            t.Text = _cap; t.Enabled = _en;
            t.Visible = _vis == BarItemVisibility.Always || _vis == BarItemVisibility.OnlyInRuntime;
        }
    }

    public partial class BarButtonItem : BarItem { }
    public partial class BarLargeButtonItem : BarButtonItem { }
    public partial class BarListItem : BarItem { }
    public partial class BarToolbarsListItem : BarItem { }

    /// <summary>A caption: plain text on a bar, a bold heading over the items that follow it in a menu.</summary>
    public partial class BarStaticItem : BarItem
    {
        internal override ToolStripItem CreateTool(bool inMenu)
        {
            var t = new ToolStripLabel(); t.Click += (s, e) => OnClick();
            if (inMenu) { t.Font = new Font(t.Font, FontStyle.Bold); t.Margin = new Padding(0, 2, 0, 2); }
            return t;
        }
    }

    /// <summary>An item that holds links to other items.</summary>
    public abstract partial class BarCustomContainerItem : BarItem
    {
        internal readonly List<BarItem> Linked = new List<BarItem>();
        public void AddItems(BarItem[] items) { foreach (var i in items) AddItem(i); }
        public void AddItem(BarItem item)
        {
            if (item.Manager == null) item.Manager = Manager;
            Linked.Add(item);
            foreach (var t in Tools) Attach(t, item);
        }
        internal abstract void Attach(ToolStripItem tool, BarItem item);
    }

    /// <summary>Opens a submenu of its links; a click on it runs no command.</summary>
    public partial class BarSubItem : BarCustomContainerItem
    {
        internal override ToolStripItem CreateTool(bool inMenu)
        {
            var t = inMenu ? new ToolStripMenuItem() : (ToolStripDropDownItem)new ToolStripDropDownButton { ShowDropDownArrow = false };
            foreach (var i in Linked) Attach(t, i);
            return t;
        }
        internal override void Attach(ToolStripItem tool, BarItem item) => ((ToolStripDropDownItem)tool).DropDownItems.Add(item.Link(true));
    }

    /// <summary>Shows its links inline, after an invisible marker, in the place where it is linked.</summary>
    public partial class BarLinkContainerItem : BarCustomContainerItem
    {
        readonly Dictionary<ToolStripItem, List<ToolStripItem>> _shown = new Dictionary<ToolStripItem, List<ToolStripItem>>();
        internal override ToolStripItem CreateTool(bool inMenu)
        {
            var t = new ToolStripLabel { AutoSize = false, Size = Size.Empty };
            _shown[t] = new List<ToolStripItem>();
            t.OwnerChanged += (s, e) =>
            {
                foreach (var x in _shown[t]) { x.Owner?.Items.Remove(x); foreach (var i in Linked) i.Tools.Remove(x); }
                _shown[t].Clear();
                foreach (var i in Linked) Attach(t, i);
            };
            return t;
        }
        internal override void Attach(ToolStripItem tool, BarItem item)
        {
            var items = tool.Owner?.Items; if (items == null) return;
            var shown = _shown[tool]; var link = item.Link(tool.Owner is ToolStripDropDown);
            items.Insert(items.IndexOf(tool) + 1 + shown.Count, link); shown.Add(link);
        }
    }

    public partial class PopupMenu : Component
    {
        readonly ContextMenuStrip _menu = new ContextMenuStrip();
        public BarManager Manager { get; set; }
        public void AddItem(BarItem item) { if (item.Manager == null) item.Manager = Manager; _menu.Items.Add(item.Link(true)); }
        public void ShowPopup(Point p) => _menu.Show(p);
    }

    /// <summary>A row of items: a ToolStrip placed by its manager on the form edge named by DockStyle.</summary>
    public partial class Bar : Component
    {
        internal readonly ToolStrip Strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden };
        BarManager _m; BarDockStyle _dock = BarDockStyle.Top; internal bool Shown = true;
        public string BarName { get; set; }
        public string Text { get => Strip.Text; set => Strip.Text = value; }
        public BarManager Manager { get => _m; set { _m = value; _m?.Place(); } }
        public BarDockStyle DockStyle { get => _dock; set { _dock = value; _m?.Place(); } }
        public bool Visible { get => Shown; set { Shown = Strip.Visible = value; _m?.Place(); } }
        public void AddItems(BarItem[] items) { foreach (var i in items) AddItem(i); }
        public void AddItem(BarItem item) { if (item.Manager == null) item.Manager = _m; Strip.Items.Add(item.Link(false)); }
    }

    public partial class BarDockControl : Panel { }
    public partial class BarAndDockingController : Component { public BarAndDockingController() { } public BarAndDockingController(IContainer c) { c.Add(this); } }

    public partial class BarManager : Component, ISupportInitialize
    {
        Control _form;
        public BarManager() { Bars = new BarCollection(this); Items = new BarItemCollection(this); }
        public BarManager(IContainer container) : this() { container.Add(this); }
        public BarCollection Bars { get; }
        public BarItemCollection Items { get; }
        public List<BarDockControl> DockControls { get; } = new List<BarDockControl>();
        public Control Form { get => _form; set { _form = value; Place(); } }
        public Bar MainMenu { get; set; }
        public Bar StatusBar { get; set; }
        public BarAndDockingController Controller { get; set; }
        public event ItemClickEventHandler ItemClick;
        internal void RaiseItemClick(ItemClickEventArgs e) => ItemClick?.Invoke(this, e);
        public void BeginInit() { }
        public void EndInit() => Place();

        /// <summary>Puts each bar's strip into the dock control on its edge (or on the form) and fits the dock controls.</summary>
        internal void Place()
        {
            if (_form == null) return;
            foreach (var b in Bars)
            {
                var d = b.DockStyle == BarDockStyle.Bottom ? DockStyle.Bottom : b.DockStyle == BarDockStyle.Left ? DockStyle.Left : b.DockStyle == BarDockStyle.Right ? DockStyle.Right : DockStyle.Top;
                Control host = DockControls.FirstOrDefault(c => c.Dock == d) ?? _form;
                b.Strip.Dock = d;
                if (d == DockStyle.Left || d == DockStyle.Right) b.Strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow;
                if (b.Strip.Parent != host) { host.Controls.Add(b.Strip); b.Strip.SizeChanged += (s, e) => Fit(); }
            }
            Fit();
        }
        void Fit()
        {
            foreach (var c in DockControls)
            {
                var strips = Bars.Where(b => b.Shown && b.Strip.Parent == c).Select(b => b.Strip).ToList();
                if (c.Dock == DockStyle.Left || c.Dock == DockStyle.Right) c.Width = strips.Sum(s => s.Width);
                else c.Height = strips.Sum(s => s.Height);
            }
        }
    }

    public partial class BarCollection : Collection<Bar>
    {
        readonly BarManager _m;
        internal BarCollection(BarManager m) { _m = m; }
        public void AddRange(Bar[] bars) { foreach (var b in bars) Add(b); }
        protected override void InsertItem(int index, Bar item) { base.InsertItem(index, item); item.Manager = _m; }
    }

    public partial class BarItemCollection : Collection<BarItem>
    {
        readonly BarManager _m;
        internal BarItemCollection(BarManager m) { _m = m; }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
        protected override void InsertItem(int index, BarItem item) { base.InsertItem(index, item); item.Manager = _m; }
    }
}
