using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;

namespace cl_border_cell_Grid.GridExtension
{
    /// <summary>
    /// Keeps grid views together with the file of their column layout (order, visibility, width):
    /// RestoreGridLayout puts a view in GridLayouts and applies its saved layout, SaveAllGridLayout
    /// writes the layouts of the views given, as a form does when it closes.
    /// </summary>
    public static class Organizer
    {
        private static readonly Dictionary<GridView, string> gridLayouts = new Dictionary<GridView, string>();

        public static Dictionary<GridView, string> GridLayouts
        {
            get { return gridLayouts; }
        }

        /// <summary>
        /// A missing file leaves the view as it is; columns the file does not name keep theirs.
        /// </summary>
        public static void RestoreGridLayout(GridView view, string fileName)
        {
            gridLayouts[view] = fileName;
            if (!File.Exists(fileName))
                return;

            foreach (XElement saved in XDocument.Load(fileName).Root.Elements("Column"))
            {
                GridColumn column = view.Columns[(string)saved.Attribute("FieldName")];
                if (column == null)
                    continue;
                column.Width = (int)saved.Attribute("Width");
                column.VisibleIndex = (int)saved.Attribute("VisibleIndex");
            }
        }

        public static void SaveAllGridLayout(Dictionary<GridView, string> layouts)
        {
            foreach (KeyValuePair<GridView, string> layout in layouts)
            {
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(layout.Value)));
                new XElement("GridLayout", layout.Key.Columns.Select(c => new XElement("Column",
                    new XAttribute("FieldName", c.FieldName),
                    new XAttribute("VisibleIndex", c.VisibleIndex),
                    new XAttribute("Width", c.Width)))).Save(layout.Value);
            }
        }
    }
}
