// Stand-in for Office Excel automation (namespace Microsoft.Office.Interop.Excel). No Excel runs
// here: an Application holds workbooks, a workbook holds worksheets, a worksheet keeps its cell
// values and the formatting set on ranges in memory; SaveAs writes each sheet's values as
// tab-separated text to the file named. ApplicationClass carries ProgId("Excel.Application") so
// that CreateObject finds it. Only the members the parts use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlHAlign { xlHAlignCenter = -4108, xlHAlignLeft = -4131, xlHAlignRight = -4152, xlHAlignGeneral = 1 }
    public enum XlVAlign { xlVAlignCenter = -4108, xlVAlignTop = -4160, xlVAlignBottom = -4107 }
    public enum XlLineStyle { xlContinuous = 1, xlLineStyleNone = -4142, xlDash = -4115 }

    public class Font
    {
        public object Bold { get; set; } = false;
        public object Size { get; set; } = 11;
        public object Name { get; set; } = "Calibri";
        public object Color { get; set; } = 0;
        public object Italic { get; set; } = false;
    }

    public class Borders { public object LineStyle { get; set; } public object Color { get; set; } public object Weight { get; set; } }
    public class Interior { public object ColorIndex { get; set; } public object Color { get; set; } }

    /// <summary>A rectangle of cells, rows r1..r2 and columns c1..c2 (1-based, inclusive).</summary>
    public class Range : IEnumerable
    {
        internal readonly Worksheet sheet;
        internal readonly int r1, c1, r2, c2;
        internal Range(Worksheet sheet, int r1, int c1, int r2, int c2)
        {
            this.sheet = sheet; this.r1 = Math.Min(r1, r2); this.c1 = Math.Min(c1, c2); this.r2 = Math.Max(r1, r2); this.c2 = Math.Max(c1, c2);
        }
        public Font Font { get; } = new Font();
        public Borders Borders { get; } = new Borders();
        public Interior Interior { get; } = new Interior();
        public object HorizontalAlignment { get; set; }
        public object VerticalAlignment { get; set; }
        public object WrapText { get; set; }
        public object NumberFormat { get; set; }
        public int Row => r1;
        public int Column => c1;
        public object ColumnWidth
        {
            get => sheet.widths.TryGetValue(c1, out var w) ? w : 8.43;
            set { for (int c = c1; c <= c2; c++) sheet.widths[c] = Convert.ToDouble(value); }
        }
        public Range EntireColumn => new Range(sheet, 1, c1, Worksheet.MaxRows, c2);
        public Range EntireRow => new Range(sheet, r1, 1, r2, Worksheet.MaxCols);

        /// <summary>The value of the first cell; setting it sets every cell of the range.</summary>
        public object Value
        {
            get => sheet.Get(r1, c1);
            // Excel sets every cell of the range, but this stub stops after 100001 rows and 1001
            // columns. The getter gives only the first cell's value, where Excel returns a
            // two-dimensional array for a multi-cell range.
            set { for (int r = r1; r <= Math.Min(r2, r1 + 100000); r++) for (int c = c1; c <= Math.Min(c2, c1 + 1000); c++) sheet.Set(r, c, value); }
        }
        public object Value2 { get => Value; set => Value = value; }
        /// <summary>
        /// Excel gives the text shown in the cell, formatted by NumberFormat. This stub only
        /// converts the first cell's value to a string.
        /// </summary>
        public object Text => Convert.ToString(Value);

        /// <summary>The cell at row/column counted from the range's top-left (1-based); assigning to it sets its value.</summary>
        public object this[object row, object column]
        {
            get => new Range(sheet, r1 + Convert.ToInt32(row) - 1, c1 + Convert.ToInt32(column) - 1, r1 + Convert.ToInt32(row) - 1, c1 + Convert.ToInt32(column) - 1);
            set
            {
                var v = value is Range rg ? rg.Value : value;
                sheet.Set(r1 + Convert.ToInt32(row) - 1, c1 + Convert.ToInt32(column) - 1, v);
            }
        }

        /// <summary>
        /// Empty in this stub, so no cells are merged, unlike Excel.
        /// </summary>
        public void Merge(object across = null) { }
        public object Select() => true;
        public IEnumerator GetEnumerator()
        {
            // Only cells that hold a value are enumerated here, while Excel enumerates every cell
            // of the range.
            for (int r = r1; r <= r2; r++) for (int c = c1; c <= c2; c++)
                    if (sheet.cells.ContainsKey((r, c))) yield return new Range(sheet, r, c, r, c);
        }
    }

    public class Worksheet
    {
        internal const int MaxRows = 1048576, MaxCols = 16384;
        internal readonly Dictionary<(int, int), object> cells = new Dictionary<(int, int), object>();
        internal readonly Dictionary<int, double> widths = new Dictionary<int, double>();
        internal Worksheet(Workbook book, string name) { Parent = book; Name = name; }
        public Workbook Parent { get; }
        public string Name { get; set; }
        public Range Cells => new Range(this, 1, 1, MaxRows, MaxCols);
        public Range Range(object cell1, object cell2 = null)
        {
            var a = ToRange(cell1);
            var b = cell2 == null ? a : ToRange(cell2);
            return new Range(this, a.r1, a.c1, b.r2, b.c2);
        }
        private Range ToRange(object o)
        {
            if (o is Range r) return r;
            // "A1" style address.
            string s = Convert.ToString(o).Replace("$", "").ToUpperInvariant();
            int i = 0, col = 0;
            while (i < s.Length && char.IsLetter(s[i])) col = col * 26 + (s[i++] - 'A' + 1);
            int row = int.Parse(s.Substring(i));
            return new Range(this, row, col, row, col);
        }
        internal object Get(int r, int c) => cells.TryGetValue((r, c), out var v) ? v : null;
        internal void Set(int r, int c, object v) { if (v == null) cells.Remove((r, c)); else cells[(r, c)] = v; }
        public void Activate() { Parent.ActiveSheet = this; }
    }

    public class Sheets : IEnumerable
    {
        internal readonly List<Worksheet> list = new List<Worksheet>();
        private readonly Workbook book;
        internal Sheets(Workbook book) { this.book = book; }
        public int Count => list.Count;
        public object this[object index] => index is string n ? list.First(s => s.Name == n) : list[Convert.ToInt32(index) - 1];
        public object Add() { var s = new Worksheet(book, "Sheet" + (list.Count + 1)); list.Add(s); book.ActiveSheet = s; return s; }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class Workbook
    {
        internal Workbook() { Worksheets = new Sheets(this); Worksheets.Add(); }
        public Sheets Worksheets { get; }
        public Sheets Sheets => Worksheets;
        public object ActiveSheet { get; internal set; }
        public string FullName { get; private set; } = "";
        public bool Saved { get; set; }

        /// <summary>Writes each sheet's cells, row by row, tab-separated; sheets after the first follow a line with their name.</summary>
        public void SaveAs(object fileName, object fileFormat = null, object a3 = null, object a4 = null, object a5 = null, object a6 = null,
            object a7 = null, object a8 = null, object a9 = null, object a10 = null, object a11 = null, object a12 = null)
        {
            // fileFormat and the other arguments are ignored, and the file is always tab-separated
            // UTF-8 text, unlike Excel, which writes the format asked for.
            var sb = new StringBuilder();
            foreach (Worksheet s in Worksheets)
            {
                if (sb.Length > 0) sb.AppendLine("[" + s.Name + "]");
                if (s.cells.Count == 0) continue;
                int maxR = s.cells.Keys.Max(k => k.Item1), maxC = s.cells.Keys.Max(k => k.Item2);
                for (int r = 1; r <= maxR; r++)
                {
                    var line = new string[maxC];
                    for (int c = 1; c <= maxC; c++) line[c - 1] = Convert.ToString(s.Get(r, c))?.Replace("\t", " ").Replace("\r", " ").Replace("\n", " ");
                    sb.AppendLine(string.Join("\t", line));
                }
            }
            FullName = Convert.ToString(fileName);
            File.WriteAllText(FullName, sb.ToString(), Encoding.UTF8);
            Saved = true;
        }
        public void Save() { if (FullName.Length > 0) SaveAs(FullName); }
        /// <summary>
        /// Empty in this stub, so the workbook is neither saved nor removed from its Workbooks,
        /// unlike Excel.
        /// </summary>
        public void Close(object saveChanges = null, object fileName = null, object routeWorkbook = null) { }
    }

    public class Workbooks : IEnumerable
    {
        private readonly List<Workbook> list = new List<Workbook>();
        public int Count => list.Count;
        public Workbook Add(object template = null) { var b = new Workbook(); list.Add(b); return b; }
        public void Close() { list.Clear(); }
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class Application
    {
        public Workbooks Workbooks { get; } = new Workbooks();
        public bool Visible { get; set; }
        public bool UserControl { get; set; }
        public bool DisplayAlerts { get; set; } = true;
        public bool ScreenUpdating { get; set; } = true;
        public void Quit() { Workbooks.Close(); }
    }

    [ComVisible(true), ProgId("Excel.Application"), Guid("7E1A6C2B-2F4B-4B8E-9A51-3C0D1E5F7A10")]
    public class ApplicationClass : Application { }
}
