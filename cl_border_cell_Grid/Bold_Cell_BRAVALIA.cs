/*
 * Draws a DevExpress grid cell with a thick black frame from a custom-draw handler's event
 * arguments. DoDefaultDrawCell paints the cell background and its editor content, and
 * DrawCellBorder lays four 2-pixel bars over the cell edges. The bars overlap one pixel inside the
 * bounds, so drawing content after the border would cover that inner pixel.
 */
using System.Diagnostics;
using System.Drawing;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.Drawing;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace cl_border_cell_Grid
{
    public class Bold_Cell_BRAVALIA
    {
        [DebuggerNonUserCode()]
        public Bold_Cell_BRAVALIA()
        {
        }

        public static void DrawCellBorder(RowCellCustomDrawEventArgs e)
        {
            Brush color = Brushes.Black;
            
            // Each bar is centred on an edge and reaches one pixel past the bounds; bounds
            // (10,20,50,16) give the top bar (9,19,52,2).
            e.Graphics.FillRectangle(color, new Rectangle(e.Bounds.X - 1, e.Bounds.Y - 1, e.Bounds.Width + 2, 2));
            e.Graphics.FillRectangle(color, new Rectangle(e.Bounds.Right - 1, e.Bounds.Y - 1, 2, e.Bounds.Height + 2));
            e.Graphics.FillRectangle(color, new Rectangle(e.Bounds.X - 1, e.Bounds.Bottom - 1, e.Bounds.Width + 2, 2));
            e.Graphics.FillRectangle(color, new Rectangle(e.Bounds.X - 1, e.Bounds.Y - 1, 2, e.Bounds.Height + 2));
        }

        public static void DoDefaultDrawCell(GridView view, RowCellCustomDrawEventArgs e)
        {
            GridViewInfo vi = view.GetViewInfo() as GridViewInfo;
            GridCellInfo ci = e.Cell as GridCellInfo;
            GridViewDrawArgs drawArgs = new GridViewDrawArgs(e.Cache, vi, e.Bounds);
            GridControl control = view.GridControl;
            // EditorHelper is a non-public instance property, looked up by reflection on the
            // control's exact runtime type only.
            var p = control.GetType().GetProperty("EditorHelper", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.DeclaredOnly | System.Reflection.BindingFlags.Instance);
            GridEditorContainerHelper helper = p.GetValue(control, null) as GridEditorContainerHelper;

            e.Appearance.FillRectangle(e.Cache, e.Bounds);

            // The editor is drawn at the cell value rectangle's location with the event's
            // appearance.
            helper.DrawCellEdit(drawArgs, ci.Editor, ci.ViewInfo, e.Appearance, ci.CellValueRect.Location);
        }
    }
}
