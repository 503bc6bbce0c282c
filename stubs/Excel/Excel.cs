// Stand-in for Microsoft Excel's automation objects (Microsoft.Office.Interop.Excel), which need Excel
// and COM: Application (found by CreateObject("Excel.Application") through its ProgId), Workbooks,
// Workbook, Sheets, Worksheet, Range and Font, with only the members the program calls. Cells are kept
// in memory; SaveAs writes the workbook as SpreadsheetML 2003 (XML that Excel opens as a workbook), and
// Workbooks.Open reads one back.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Runtime.InteropServices;
using System.Xml.Linq;

namespace Microsoft.Office.Interop.Excel
{
    [ProgId("Excel.Application")]
    public class Application
    {
        public Application() { Workbooks = new Workbooks(this); }
        public bool Visible { get; set; }
        public Workbooks Workbooks { get; }
        public Workbook ActiveWorkbook => Workbooks.Active;
        public Range Columns => ActiveWorkbook.ActiveSheet.Columns;
        public Range Rows => ActiveWorkbook.ActiveSheet.Rows;
    }

    public class Workbooks
    {
        readonly Application app;
        internal Workbooks(Application app) { this.app = app; }
        internal Workbook Active { get; set; }
        public Workbook Add(object template = null)
        {
            var b = new Workbook(app);
            Active = b;
            return b;
        }

        /// <summary>A SpreadsheetML 2003 workbook (as SaveAs writes it): its sheets, cells and typed values.</summary>
        public Workbook Open(object filename)
        {
            var b = new Workbook(app, System.IO.Path.GetFullPath(filename.ToString().Replace('\\', System.IO.Path.DirectorySeparatorChar)));
            XNamespace ss = "urn:schemas-microsoft-com:office:spreadsheet";
            foreach (var sheet in XDocument.Load(b.FullName).Root.Elements(ss + "Worksheet"))
            {
                var ws = b.Worksheets.Add(); ws.Name = (string)sheet.Attribute(ss + "Name") ?? ws.Name;
                int r = 0;
                foreach (var row in sheet.Elements(ss + "Table").Elements(ss + "Row"))
                {
                    r = (int?)row.Attribute(ss + "Index") ?? r + 1; int c = 0;
                    foreach (var cell in row.Elements(ss + "Cell"))
                    {
                        c = (int?)cell.Attribute(ss + "Index") ?? c + 1;
                        var d = cell.Element(ss + "Data"); if (d == null) continue;
                        string t = (string)d.Attribute(ss + "Type");
                        ws.At(r, c, true).Value = t == "Number" ? double.Parse(d.Value, CultureInfo.InvariantCulture) : t == "DateTime" ? DateTime.Parse(d.Value, CultureInfo.InvariantCulture) : t == "Boolean" ? d.Value == "1" : (object)d.Value;
                    }
                }
            }
            b.ActiveSheet = b.Worksheets.List.FirstOrDefault();
            Active = b;
            return b;
        }
    }

    public class Workbook
    {
        internal Workbook(Application app)
        {
            Application = app; Worksheets = new Sheets(this);
            Worksheets.Add();
        }
        internal Workbook(Application app, string fullName) { Application = app; Worksheets = new Sheets(this); FullName = fullName; }
        public Application Application { get; }
        public Sheets Worksheets { get; }
        public Worksheet ActiveSheet { get; internal set; }
        public string FullName { get; private set; } = "";

        public void SaveAs(object filename, object fileFormat = null)
        {
            FullName = System.IO.Path.GetFullPath(filename.ToString().Replace('\\', System.IO.Path.DirectorySeparatorChar));
            Save();
        }

        /// <summary>Writes the sheets as SpreadsheetML: one Table per sheet, bold, italic, font and merge kept per cell.</summary>
        public void Save()
        {
            if (FullName == "") throw new InvalidOperationException("The workbook has no file name yet (use SaveAs).");
            XNamespace ss = "urn:schemas-microsoft-com:office:spreadsheet";
            var styles = new List<string>();
            var sheets = Worksheets.List.Select(ws => new XElement(ss + "Worksheet", new XAttribute(ss + "Name", ws.Name),
                new XElement(ss + "Table", ws.RowNumbers().Select(r => new XElement(ss + "Row", new XAttribute(ss + "Index", r),
                    ws.CellsOfRow(r).Select(c =>
                    {
                        var e = new XElement(ss + "Cell", new XAttribute(ss + "Index", c.Key));
                        string st = c.Value.Style();
                        if (st != "") { int i = styles.IndexOf(st); if (i < 0) { styles.Add(st); i = styles.Count - 1; } e.Add(new XAttribute(ss + "StyleID", "s" + i)); }
                        if (c.Value.MergeAcross > 0) e.Add(new XAttribute(ss + "MergeAcross", c.Value.MergeAcross));
                        if (c.Value.Value != null) e.Add(Data(ss, c.Value.Value));
                        return e;
                    })))))).ToList();
            var doc = new XDocument(new XProcessingInstruction("mso-application", "progid=\"Excel.Sheet\""),
                new XElement(ss + "Workbook", new XAttribute(XNamespace.Xmlns + "ss", ss),
                    new XElement(ss + "Styles", styles.Select((s, i) => new XElement(ss + "Style", new XAttribute(ss + "ID", "s" + i),
                        XElement.Parse("<Font xmlns=\"" + ss + "\" xmlns:ss=\"" + ss + "\" " + s + "/>")))),
                    sheets));
            doc.Save(FullName);
        }

        static XElement Data(XNamespace ss, object v)
        {
            string type = "String", text;
            if (v is DateTime d) { type = "DateTime"; text = d.ToString("yyyy-MM-dd'T'HH:mm:ss.fff", CultureInfo.InvariantCulture); }
            else if (v is bool b) { type = "Boolean"; text = b ? "1" : "0"; }
            else if (v is IConvertible cv && v.GetType().IsPrimitive || v is decimal) { type = "Number"; text = Convert.ToString(v, CultureInfo.InvariantCulture); }
            else text = Convert.ToString(v);
            return new XElement(ss + "Data", new XAttribute(ss + "Type", type), text);
        }

    }

    public class Sheets
    {
        internal readonly List<Worksheet> List = new List<Worksheet>();
        readonly Workbook book;
        internal Sheets(Workbook book) { this.book = book; }
        public int Count => List.Count;
        /// <summary>A sheet by its 1-based number or its name.</summary>
        public Worksheet this[object index] => index is string n ? List.First(w => string.Equals(w.Name, n, StringComparison.OrdinalIgnoreCase)) : List[Convert.ToInt32(index) - 1];
        internal Worksheet Add()
        {
            int k = List.Count + 1;
            while (List.Any(w => w.Name == "Sheet" + k)) k++;
            var ws = new Worksheet(book, "Sheet" + k);
            List.Add(ws); book.ActiveSheet = ws;
            return ws;
        }
    }

    internal class Cell
    {
        public object Value;
        public bool Bold, Italic;
        public int MergeAcross;
        public string FontName;
        public string Style() =>
            (Bold ? "ss:Bold=\"1\" " : "") + (Italic ? "ss:Italic=\"1\" " : "") +
            (string.IsNullOrEmpty(FontName) ? "" : "ss:FontName=\"" + System.Security.SecurityElement.Escape(FontName) + "\"");
    }

    public class Worksheet
    {
        internal readonly SortedDictionary<int, SortedDictionary<int, Cell>> Grid = new SortedDictionary<int, SortedDictionary<int, Cell>>();
        internal Worksheet(Workbook book, string name) { Parent = book; Name = name; }
        public Workbook Parent { get; }
        public string Name { get; set; }
        public Range Cells => new Range(this, 1, 1, Excel.Range.MaxRow, Excel.Range.MaxCol);
        public Range Columns => new Range(this, 1, 1, Excel.Range.MaxRow, Excel.Range.MaxCol, Excel.Range.Kind.Columns);
        public Range Rows => new Range(this, 1, 1, Excel.Range.MaxRow, Excel.Range.MaxCol, Excel.Range.Kind.Rows);

        /// <summary>"A1", "A1:C3", "A:A", "1:1", or two corner cells / ranges.</summary>
        public Range Range(object cell1, object cell2 = null)
        {
            Range a = cell1 as Range ?? Parse(cell1.ToString());
            if (cell2 == null) return a;
            Range b = cell2 as Range ?? Parse(cell2.ToString());
            return new Excel.Range(this, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2));
        }

        Range Parse(string s)
        {
            var parts = s.Replace("$", "").Split(':');
            var first = Ref(parts[0]); var last = parts.Length > 1 ? Ref(parts[1]) : first;
            int r1 = first.r ?? 1, r2 = last.r ?? Excel.Range.MaxRow, c1 = first.c ?? 1, c2 = last.c ?? Excel.Range.MaxCol;
            var kind = first.r == null ? Excel.Range.Kind.Columns : first.c == null ? Excel.Range.Kind.Rows : Excel.Range.Kind.Cells;
            return new Excel.Range(this, r1, c1, r2, c2, kind);
        }

        static (int? r, int? c) Ref(string s)
        {
            int i = 0; while (i < s.Length && char.IsLetter(s[i])) i++;
            int? c = i > 0 ? Excel.Range.ColumnNumber(s.Substring(0, i)) : (int?)null;
            int? r = i < s.Length ? int.Parse(s.Substring(i), CultureInfo.InvariantCulture) : (int?)null;
            return (r, c);
        }

        internal Cell At(int r, int c, bool create)
        {
            if (!Grid.TryGetValue(r, out var row)) { if (!create) return null; Grid[r] = row = new SortedDictionary<int, Cell>(); }
            if (!row.TryGetValue(c, out var cell)) { if (!create) return null; row[c] = cell = new Cell(); }
            return cell;
        }
        internal IEnumerable<int> RowNumbers() => Grid.Where(r => r.Value.Count > 0).Select(r => r.Key);
        internal IEnumerable<KeyValuePair<int, Cell>> CellsOfRow(int r) => Grid[r];
        internal int LastRow => Grid.Keys.DefaultIfEmpty(0).Max();
        internal int LastCol => Grid.Values.SelectMany(r => r.Keys).DefaultIfEmpty(0).Max();
    }
}
