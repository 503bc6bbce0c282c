// Stand-in for DevExpress.XtraReports.UI (XtraReport, its bands and XRLabel): a small renderer that
// draws the bands and labels, one detail band per row of the DataSource, onto page images shown in
// a preview form, or onto a PrintDocument for Print. Sizes are in hundredths of an inch. (Mono's
// PrintPreviewControl needs an installed printer even to preview, so the preview draws its own pages.)
// Written from the callers.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraReports.UI
{
    public partial class XRBinding
    {
        public XRBinding(string propertyName, object dataSource, string dataMember) { PropertyName = propertyName; DataMember = dataMember; }
        public string PropertyName { get; }
        public string DataMember { get; }
    }

    public partial class XRBindingCollection : Collection<XRBinding>
    {
        public XRBinding Add(string propertyName, object dataSource, string dataMember) { var b = new XRBinding(propertyName, dataSource, dataMember); Add(b); return b; }
        public void AddRange(XRBinding[] bindings) { foreach (var b in bindings) Add(b); }
    }

    public partial class XRControlCollection : Collection<XRControl>
    {
        public void AddRange(XRControl[] controls) { foreach (var c in controls) Add(c); }
    }

    public partial class XRControl : Component
    {
        public string Name { get; set; }
        public virtual string Text { get; set; } = "";
        public PointF LocationF { get; set; }
        public SizeF SizeF { get; set; } = new SizeF(100, 23);
        public Font Font { get; set; }
        public Color ForeColor { get; set; } = Color.Black;
        public XRControlCollection Controls { get; } = new XRControlCollection();
        public XRBindingCollection DataBindings { get; } = new XRBindingCollection();
        /// <summary>The Text binding's field of the row, else Text.</summary>
        internal string TextOf(Row r)
        {
            var b = DataBindings.FirstOrDefault(x => x.PropertyName == "Text");
            if (b == null || r.Item == null) return Text;
            var f = b.DataMember; int dot = f.LastIndexOf('.'); if (dot >= 0) f = f.Substring(dot + 1);
            return XtraEditors.EditValues.Show(r.Props?.Find(f, true)?.GetValue(r.Item));
        }
        internal virtual void Draw(Graphics g, PointF at, Row r)
        {
            foreach (var c in Controls) c.Draw(g, new PointF(at.X + c.LocationF.X, at.Y + c.LocationF.Y), r);
        }
    }

    internal struct Row { public object Item; public PropertyDescriptorCollection Props; }

    public partial class XRLabel : XRControl
    {
        internal override void Draw(Graphics g, PointF at, Row r)
        {
            using (var b = new SolidBrush(ForeColor))
                g.DrawString(TextOf(r), Font ?? Control.DefaultFont, b, new RectangleF(at, SizeF));
        }
    }

    public partial class Band : XRControl
    {
        public float HeightF { get; set; } = 100;
    }
    public partial class DetailBand : Band { }
    public partial class PageHeaderBand : Band { }
    public partial class PageFooterBand : Band { }
    public partial class ReportHeaderBand : Band { }
    public partial class TopMarginBand : Band { }
    public partial class BottomMarginBand : Band { }

    public partial class BandCollection : Collection<Band>
    {
        public void AddRange(Band[] bands) { foreach (var b in bands) Add(b); }
    }

    /// <summary>Prints the top margin, report header (first page), page header, one detail per data row while the page holds them, page footer and bottom margin.</summary>
    public partial class XtraReport : Component
    {
        public BandCollection Bands { get; } = new BandCollection();
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public bool Landscape { get; set; }

        T Get<T>() where T : Band => Bands.OfType<T>().FirstOrDefault();

        /// <summary>A page drawer over the rows: each call draws the next page and tells whether more follow.</summary>
        Func<Graphics, float, bool> Pager()
        {
            var list = DataSource == null ? null : ListBindingHelper.GetList(DataSource, DataMember ?? "") as IList;
            var props = list == null ? null : ListBindingHelper.GetListItemProperties(list);
            int n = list?.Count ?? 1, next = 0; bool first = true;
            return (g, h) =>
            {
                float y = 0;
                Row At(int i) => new Row { Item = list != null && i < list.Count ? list[i] : null, Props = props };
                void Put(Band b, int i) { if (b == null) return; b.Draw(g, new PointF(0, y), At(i)); y += b.HeightF; }
                float bottom = h - (Get<BottomMarginBand>()?.HeightF ?? 0) - (Get<PageFooterBand>()?.HeightF ?? 0);
                Put(Get<TopMarginBand>(), next);
                if (first) Put(Get<ReportHeaderBand>(), next);
                Put(Get<PageHeaderBand>(), next);
                var d = Get<DetailBand>(); int start = next;
                if (d == null) next = n;
                while (next < n && (next == start || y + d.HeightF <= bottom)) Put(d, next++);
                int lastRow = Math.Max(next - 1, 0);
                y = bottom; Put(Get<PageFooterBand>(), lastRow); Put(Get<BottomMarginBand>(), lastRow);
                first = false; return next < n;
            };
        }

        Form Preview()
        {
            var draw = Pager(); var pages = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false, BackColor = SystemColors.AppWorkspace };
            Size size = Landscape ? new Size(1169, 827) : new Size(827, 1169); bool more = true;
            while (more)
            {
                var bmp = new Bitmap(size.Width, size.Height); bmp.SetResolution(100, 100);
                using (var g = Graphics.FromImage(bmp)) { g.Clear(Color.White); more = draw(g, size.Height); }
                pages.Controls.Add(new PictureBox { Image = bmp, Size = size, Margin = new Padding(10) });
            }
            var bar = new ToolStrip(); bar.Items.Add("In", null, (s, e) => Print()); bar.Items.Add(new ToolStripLabel(pages.Controls.Count + " trang"));
            var f = new Form { Text = "Xem trước", Width = 900, Height = 700 };
            f.Controls.Add(pages); f.Controls.Add(bar);
            return f;
        }
        public void ShowPreview() => Preview().Show();
        public void ShowPreviewDialog() { using (var f = Preview()) f.ShowDialog(); }
        public void Print()
        {
            var draw = Pager(); var doc = new PrintDocument();
            doc.DefaultPageSettings.Landscape = Landscape;
            doc.PrintPage += (s, e) => e.HasMorePages = draw(e.Graphics, e.PageBounds.Height);
            doc.PrintController = new StandardPrintController(); doc.Print();
        }
    }
}
