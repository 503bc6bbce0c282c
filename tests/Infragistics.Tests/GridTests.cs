using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using cl_border_cell_Grid;
using cl_border_cell_Grid.GridExtension;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Grid;
using Xunit;

namespace Infragistics.Tests
{
    public class GridTests
    {
        static GridView NewGrid(Form form)
        {
            var table = new DataTable();
            table.Columns.Add("Code");
            table.Columns.Add("Name");
            table.Columns.Add("Note");
            table.Rows.Add("01", "WWWWWW", "");
            var grid = new GridControl { Dock = DockStyle.Fill };
            var view = new GridView();
            grid.MainView = view;
            grid.DataSource = table;
            form.Controls.Add(grid);
            return view;
        }

        [Fact]
        public void CustomDrawnCellGetsItsTextThenATwoPixelFrame()
        {
            using (var form = new Form { Size = new Size(400, 200) })
            {
                var view = NewGrid(form);
                Rectangle cell = Rectangle.Empty;
                view.CustomDrawCell += (s, e) =>
                {
                    if (e.Column.FieldName != "Name") return;
                    Bold_Cell_BRAVALIA.DoDefaultDrawCell(view, e);
                    Bold_Cell_BRAVALIA.DrawCellBorder(e);
                    e.Handled = true;
                    cell = e.Bounds;
                };
                form.Show();
                var grid = view.GridControl;
                using (var bmp = new Bitmap(grid.Width, grid.Height))
                {
                    grid.DrawToBitmap(bmp, new Rectangle(Point.Empty, grid.Size));
                    Assert.NotEqual(Rectangle.Empty, cell);
                    int midY = cell.Y + cell.Height / 2;
                    foreach (var p in new[] { new Point(cell.X, midY), new Point(cell.Right - 1, midY), new Point(cell.X + 5, cell.Y), new Point(cell.X + 5, cell.Bottom - 1) })
                        Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(p.X, p.Y).ToArgb());
                    Assert.NotEqual(Color.Black.ToArgb(), bmp.GetPixel(cell.X + 2, cell.Y + 2).ToArgb());
                    var inside = Enumerable.Range(cell.X + 3, cell.Width - 6).Select(x => bmp.GetPixel(x, midY).ToArgb());
                    Assert.True(inside.Distinct().Count() > 1, "no text in the cell");
                }
            }
        }

        [Fact]
        public void OrganizerSavesAndRestoresAGridsLayout()
        {
            string file = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "layout.xml");
            using (var form = new Form())
            {
                var view = NewGrid(form);
                Organizer.RestoreGridLayout(view, file);
                Assert.Equal(0, view.Columns["Code"].VisibleIndex);
                view.Columns["Name"].Width = 140;
                view.Columns["Name"].VisibleIndex = 0;
                view.Columns["Code"].VisibleIndex = 1;
                view.Columns["Note"].Visible = false;
                Organizer.SaveAllGridLayout(Organizer.GridLayouts);
                Organizer.GridLayouts.Remove(view);
            }
            using (var form = new Form())
            {
                var view = NewGrid(form);
                Organizer.RestoreGridLayout(view, file);
                Assert.Equal(new[] { 1, 0, -1 }, view.Columns.Select(c => c.VisibleIndex));
                Assert.Equal(140, view.Columns["Name"].Width);
                Assert.Equal(file, Organizer.GridLayouts[view]);
                Organizer.GridLayouts.Remove(view);
            }
            Directory.Delete(Path.GetDirectoryName(file), true);
        }
    }
}
