// Stand-in for Infragistics.Win.UltraWinExplorerBar: a panel listing groups (bold headers) and their
// items (flat buttons); clicking an item raises ItemClick.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
    public partial class UltraExplorerBar : Panel
    {
        public event ItemClickEventHandler ItemClick;
        public UltraExplorerBar() { AutoScroll = true; Groups.Changed = Build; }
        public UltraExplorerBarGroupsCollection Groups { get; } = new UltraExplorerBarGroupsCollection();

        protected virtual void OnItemClick(ItemEventArgs e) { ItemClick?.Invoke(this, e); }

        void Build()
        {
            Controls.Clear();
            foreach (var g in Groups)
            {
                Put(new Label { Text = g.Text, Font = new Font(Font, FontStyle.Bold), Height = 22 });
                foreach (var item in g.Items)
                {
                    var b = new Button { Text = item.Text, FlatStyle = FlatStyle.Flat, TextAlign = ContentAlignment.MiddleLeft, Padding = new Padding(12, 0, 0, 0), Height = 24 };
                    b.FlatAppearance.BorderSize = 0;
                    var it = item;
                    b.Click += (s, e) => OnItemClick(new ItemEventArgs(it));
                    Put(b);
                }
            }
        }

        // Docked controls stack from the last of Controls upward, so each new one goes first.
        void Put(Control c) { c.Dock = DockStyle.Top; Controls.Add(c); c.BringToFront(); }
    }

    public partial class UltraExplorerBarGroup
    {
        public string Key { get; set; }
        public string Text { get; set; }
        public UltraExplorerBarItemsCollection Items { get; } = new UltraExplorerBarItemsCollection();
    }

    public partial class UltraExplorerBarItem
    {
        public string Key { get; set; }
        public string Text { get; set; }
        public UltraExplorerBarGroup Group { get; internal set; }
    }

    public partial class UltraExplorerBarGroupsCollection : OwnedCollection<UltraExplorerBarGroup>
    {
        public UltraExplorerBarGroup Add(string key, string text) { var g = new UltraExplorerBarGroup { Key = key, Text = text }; Add(g); return g; }
        protected override void InsertItem(int index, UltraExplorerBarGroup item) { item.Items.Changed = () => Changed?.Invoke(); item.Items.Owner = item; base.InsertItem(index, item); }
    }

    public partial class UltraExplorerBarItemsCollection : OwnedCollection<UltraExplorerBarItem>
    {
        internal UltraExplorerBarGroup Owner;
        public UltraExplorerBarItem Add(string key, string text) { var i = new UltraExplorerBarItem { Key = key, Text = text }; Add(i); return i; }
        protected override void InsertItem(int index, UltraExplorerBarItem item) { item.Group = Owner; base.InsertItem(index, item); }
    }

    public partial class ItemEventArgs : EventArgs
    {
        public ItemEventArgs(UltraExplorerBarItem item) { Item = item; }
        public UltraExplorerBarItem Item { get; }
    }

    public delegate void ItemClickEventHandler(object sender, ItemEventArgs e);
}
