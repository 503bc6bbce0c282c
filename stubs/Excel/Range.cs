// Stand-in for Excel's Range and Font (Microsoft.Office.Interop.Excel): a rectangle of a Worksheet's
// cells; whole columns and rows as Columns/Rows give them. Written from the program's calls.
using System;
using System.Collections.Generic;
using System.Linq;

namespace Microsoft.Office.Interop.Excel
{
    public class Range
    {
        internal const int MaxRow = 65536, MaxCol = 256;
        internal enum Kind { Cells, Columns, Rows }
        readonly Worksheet ws;
        readonly Kind kind;
        internal readonly int R1, C1, R2, C2;
        internal Range(Worksheet ws, int r1, int c1, int r2, int c2, Kind kind = Kind.Cells) { this.ws = ws; R1 = r1; C1 = c1; R2 = r2; C2 = c2; this.kind = kind; }

        internal static int ColumnNumber(string letters) => letters.ToUpperInvariant().Aggregate(0, (n, ch) => n * 26 + ch - 'A' + 1);
        static int Number(object o, bool letters) => o is string s && letters && s.All(char.IsLetter) ? ColumnNumber(s) : Convert.ToInt32(o);

        public Worksheet Worksheet => ws;
        public int Column => C1;

        /// <summary>Cells(row, column) from this range's corner; in Columns one column ("A" or 1), in Rows one row.</summary>
        public Range this[object row, object column = null]
        {
            get
            {
                if (column == null && kind == Kind.Columns) { int c = C1 + Number(row, true) - 1; return new Range(ws, R1, c, R2, c, Kind.Columns); }
                if (column == null && kind == Kind.Rows) { int r = R1 + Number(row, false) - 1; return new Range(ws, r, C1, r, C2, Kind.Rows); }
                int rr = R1 + Convert.ToInt32(row) - 1, cc = C1 + (column == null ? 0 : Number(column, true) - 1);
                return new Range(ws, rr, cc, rr, cc);
            }
        }

        /// <summary>One cell: its value. More: a 1-based [rows, columns] array; setting an array fills from the corner.</summary>
        public object Value
        {
            get
            {
                if (R1 == R2 && C1 == C2) return ws.At(R1, C1, false)?.Value;
                int rows = Math.Min(R2, Math.Max(ws.LastRow, R1)) - R1 + 1, cols = Math.Min(C2, Math.Max(ws.LastCol, C1)) - C1 + 1;
                var a = (object[,])Array.CreateInstance(typeof(object), new[] { rows, cols }, new[] { 1, 1 });
                for (int r = 1; r <= rows; r++) for (int c = 1; c <= cols; c++) a[r, c] = ws.At(R1 + r - 1, C1 + c - 1, false)?.Value;
                return a;
            }
            set
            {
                if (value is object[,] a)
                {
                    int lr = a.GetLowerBound(0), lc = a.GetLowerBound(1);
                    for (int r = lr; r <= a.GetUpperBound(0); r++) for (int c = lc; c <= a.GetUpperBound(1); c++) ws.At(R1 + r - lr, C1 + c - lc, true).Value = a[r, c];
                }
                else for (int r = R1; r <= R2; r++) for (int c = C1; c <= C2; c++) ws.At(r, c, true).Value = value;
            }
        }
        public Font Font => new Font(this);

        internal void Each(Action<Cell> set) { for (int r = R1; r <= Math.Min(R2, Math.Max(ws.LastRow, R1)); r++) for (int c = C1; c <= Math.Min(C2, Math.Max(ws.LastCol, C1)); c++) set(ws.At(r, c, true)); }

        /// <summary>Removes the cells: whole columns shift left, everything else shifts up.</summary>
        public object Delete(object shift = null)
        {
            bool left = kind == Kind.Columns;
            int n = left ? C2 - C1 + 1 : R2 - R1 + 1;
            var moved = new List<(int r, int c, Cell cell)>();
            foreach (var row in ws.Grid)
                foreach (var cell in row.Value)
                {
                    int r = row.Key, c = cell.Key;
                    bool inCols = c >= C1 && c <= C2, inRows = r >= R1 && r <= R2;
                    if (inCols && inRows) continue;
                    if (left && inRows && c > C2) moved.Add((r, c - n, cell.Value));
                    else if (!left && inCols && r > R2) moved.Add((r - n, c, cell.Value));
                    else moved.Add((r, c, cell.Value));
                }
            ws.Grid.Clear();
            foreach (var m in moved) { if (!ws.Grid.TryGetValue(m.r, out var row)) ws.Grid[m.r] = row = new SortedDictionary<int, Cell>(); row[m.c] = m.cell; }
            return true;
        }

        /// <summary>One merged cell across the range's columns (its first row).</summary>
        public void Merge(object across = null) { ws.At(R1, C1, true).MergeAcross = C2 - C1; }
        public object ColumnWidth { get; set; }
    }

    public class Font
    {
        readonly Range range;
        internal Font(Range range) { this.range = range; }
        Cell First => range.Worksheet.At(range.R1, range.C1, false) ?? new Cell();
        public object Bold { get => First.Bold; set => range.Each(c => c.Bold = Convert.ToBoolean(value)); }
        public object Italic { get => First.Italic; set => range.Each(c => c.Italic = Convert.ToBoolean(value)); }
        public object Name { get => First.FontName; set => range.Each(c => c.FontName = Convert.ToString(value)); }
    }
}
