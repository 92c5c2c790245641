// Stand-in for SpreadsheetGear: workbook, worksheets, ranges and named styles.
// A plain spreadsheet: cells keep what is written to them (a formula is kept as its text and never
// calculated; a text formula ="..." and a plain number also give the cell its value), styles are
// named bags of font, fill, border and alignment settings. SaveAs writes the workbook as SpreadsheetML
// (Excel 2003 XML) whatever FileFormat is asked; Factory.GetWorkbook opens SpreadsheetML files.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Xml;
using SpreadsheetGear.Advanced.Cells;
using ValueType = SpreadsheetGear.Advanced.Cells.ValueType;

namespace SpreadsheetGear
{
    public interface IFont
    {
        string Name { get; set; }
        double Size { get; set; }
        bool Bold { get; set; }
        bool Italic { get; set; }
        Drawing.Color Color { get; set; }
    }

    public interface IInterior
    {
        Drawing.Color Color { get; set; }
    }

    public interface IBorder
    {
        LineStyle LineStyle { get; set; }
        BorderWeight Weight { get; set; }
    }

    public interface IStyle
    {
        string Name { get; }
        IFont Font { get; }
        IInterior Interior { get; }
        IBorder Borders(BordersIndex index);
        string NumberFormat { get; set; }
        HAlign HorizontalAlignment { get; set; }
        VAlign VerticalAlignment { get; set; }
        bool WrapText { get; set; }
    }

    public interface IStyles : IEnumerable
    {
        int Count { get; }
        // Nothing when the workbook has no style of that name.
        IStyle this[string name] { get; }
        IStyle this[int index] { get; }
        IStyle Add(string name);
    }

    public interface IWorksheetWindowInfo
    {
        bool FreezePanes { get; set; }
        int ScrollColumn { get; set; }
        int ScrollRow { get; set; }
        int SplitColumns { get; set; }
        int SplitRows { get; set; }
    }

    public interface IRange
    {
        IRange this[string address] { get; }
        IRange this[int row, int column] { get; }
        IRange this[int row1, int column1, int row2, int column2] { get; }
        int Row { get; }
        int Column { get; }
        int RowCount { get; }
        int ColumnCount { get; }
        string Address { get; }
        string Formula { get; set; }
        object Value { get; set; }
        string Text { get; }
        IStyle Style { get; set; }
        bool WrapText { get; set; }
        double ColumnWidth { get; set; }
        double RowHeight { get; set; }
        bool MergeCells { get; set; }
        IRange MergeArea { get; }
        IRange Rows { get; }
        IRange Columns { get; }
        IWorksheet Worksheet { get; }
        void Merge();
        void AutoFit();
        void Clear();
        void CopyFromDataTable(DataTable dataTable, int flags);
    }

    public interface IWorksheet
    {
        string Name { get; set; }
        int Index { get; }
        IWorkbook Workbook { get; }
        IRange Cells { get; }
        IRange UsedRange { get; }
        IWorksheetWindowInfo WindowInfo { get; }
        void Delete();
    }

    public interface IWorksheets : IEnumerable
    {
        int Count { get; }
        IWorksheet this[int index] { get; }
        IWorksheet this[string name] { get; }
        IWorksheet Add();
    }

    public interface IWorkbook
    {
        string FullName { get; }
        string Name { get; }
        IWorksheets Worksheets { get; }
        IWorksheets Sheets { get; }
        IStyles Styles { get; }
        IWorksheet ActiveWorksheet { get; }
        void SaveAs(string fileName, FileFormat fileFormat);
        void Save();
        void Close();
    }

    public interface IWorkbooks : IEnumerable
    {
        int Count { get; }
        IWorkbook Add();
        IWorkbook Open(string fileName);
    }

    public interface IWorkbookSet
    {
        IWorkbooks Workbooks { get; }
    }

    public static class Factory
    {
        public static IWorkbookSet GetWorkbookSet() { return new WorkbookSet(); }

        public static IWorkbook GetWorkbook() { return GetWorkbookSet().Workbooks.Add(); }

        // The file must be a SpreadsheetML workbook; a missing file is refused with
        // FileNotFoundException, as the library refuses it.
        public static IWorkbook GetWorkbook(string fileName) { return GetWorkbookSet().Workbooks.Open(fileName); }
    }

    internal class WorkbookSet : IWorkbookSet, IWorkbooks
    {
        private readonly List<Workbook> _books = new List<Workbook>();
        public IWorkbooks Workbooks { get { return this; } }
        public int Count { get { return _books.Count; } }
        public IEnumerator GetEnumerator() { return _books.GetEnumerator(); }

        public IWorkbook Add()
        {
            Workbook wb = new Workbook();
            wb.AddSheet();
            _books.Add(wb);
            return wb;
        }

        public IWorkbook Open(string fileName)
        {
            Workbook wb = new Workbook();
            wb.FullName = Path.GetFullPath(fileName);
            if (!File.Exists(fileName)) throw new FileNotFoundException("Could not find file '" + wb.FullName + "'.", wb.FullName);
            wb.Load(fileName);
            _books.Add(wb);
            return wb;
        }
    }

    internal class Font : IFont
    {
        public string Name { get; set; } = "Arial";
        public double Size { get; set; } = 10;
        public bool Bold { get; set; }
        public bool Italic { get; set; }
        public Drawing.Color Color { get; set; } = Drawing.Color.FromArgb(unchecked((int)0xFF000000));
    }

    internal class Interior : IInterior
    {
        public Drawing.Color Color { get; set; } = Drawing.Color.FromArgb(unchecked((int)0xFFFFFFFF));
    }

    internal class Border : IBorder
    {
        public LineStyle LineStyle { get; set; }
        public BorderWeight Weight { get; set; } = BorderWeight.Thin;
    }

    internal class Style : IStyle
    {
        internal readonly Dictionary<BordersIndex, Border> BorderMap = new Dictionary<BordersIndex, Border>();
        internal readonly Font FontObj = new Font();
        internal readonly Interior InteriorObj = new Interior();

        public Style(string name) { Name = name; }
        public string Name { get; private set; }
        public IFont Font { get { return FontObj; } }
        public IInterior Interior { get { return InteriorObj; } }

        public IBorder Borders(BordersIndex index)
        {
            Border b;
            if (!BorderMap.TryGetValue(index, out b)) { b = new Border(); BorderMap[index] = b; }
            return b;
        }

        public string NumberFormat { get; set; } = "General";
        public HAlign HorizontalAlignment { get; set; } = HAlign.General;
        public VAlign VerticalAlignment { get; set; } = VAlign.Bottom;
        public bool WrapText { get; set; }
    }

    internal class Styles : IStyles
    {
        internal readonly List<Style> List = new List<Style>();
        public Styles() { List.Add(new Style("Normal")); }
        public int Count { get { return List.Count; } }
        public IEnumerator GetEnumerator() { return List.GetEnumerator(); }

        public IStyle this[string name]
        {
            get
            {
                foreach (Style s in List)
                    if (string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)) return s;
                return null;
            }
        }

        public IStyle this[int index] { get { return List[index]; } }

        internal Style CuWrap(Style s, bool wrap)
        {
            if (s.WrapText == wrap) return s;
            string name = s.Name + (wrap ? " wrap" : " nowrap");
            Style f = (Style)this[name];
            if (f != null) return f;
            f = (Style)Add(name);
            f.FontObj.Name = s.FontObj.Name; f.FontObj.Size = s.FontObj.Size; f.FontObj.Bold = s.FontObj.Bold;
            f.FontObj.Italic = s.FontObj.Italic; f.FontObj.Color = s.FontObj.Color;
            f.InteriorObj.Color = s.InteriorObj.Color;
            foreach (KeyValuePair<BordersIndex, Border> b in s.BorderMap)
                f.BorderMap[b.Key] = new Border { LineStyle = b.Value.LineStyle, Weight = b.Value.Weight };
            f.NumberFormat = s.NumberFormat; f.HorizontalAlignment = s.HorizontalAlignment;
            f.VerticalAlignment = s.VerticalAlignment; f.WrapText = wrap;
            return f;
        }

        public IStyle Add(string name)
        {
            if (this[name] != null) throw new ArgumentException("A style named '" + name + "' already exists.");
            Style s = new Style(name);
            List.Add(s);
            return s;
        }
    }

    internal class WindowInfo : IWorksheetWindowInfo
    {
        public bool FreezePanes { get; set; }
        public int ScrollColumn { get; set; }
        public int ScrollRow { get; set; }
        public int SplitColumns { get; set; }
        public int SplitRows { get; set; }
    }

    internal class Cell : IValue
    {
        public string Formula = "";
        public object Value;
        public Style Style;

        public ValueType Type
        {
            get
            {
                if (Value == null) return ValueType.Empty;
                if (Value is bool) return ValueType.Logical;
                if (Value is double) return ValueType.Number;
                return ValueType.Text;
            }
        }

        public string Text { get { return Value == null ? "" : Convert.ToString(Value, CultureInfo.InvariantCulture); } }
        public double Number { get { return Value is double ? (double)Value : 0; } }
        public bool Logical { get { return Value is bool && (bool)Value; } }

        // A formula is kept as written. ="text" gives the text, a number gives the number,
        // TRUE/FALSE give a logical, any other formula is not calculated and shows its text.
        public void SetFormula(string formula)
        {
            Formula = formula ?? "";
            double d;
            if (Formula.Length == 0) Value = null;
            else if (Formula.StartsWith("=\"") && Formula.EndsWith("\"") && Formula.Length >= 3)
                Value = Formula.Substring(2, Formula.Length - 3).Replace("\"\"", "\"");
            else if (Formula.StartsWith("=")) Value = Formula;
            else if (double.TryParse(Formula, NumberStyles.Float, CultureInfo.InvariantCulture, out d)) Value = d;
            else if (string.Equals(Formula, "TRUE", StringComparison.OrdinalIgnoreCase)) Value = true;
            else if (string.Equals(Formula, "FALSE", StringComparison.OrdinalIgnoreCase)) Value = false;
            else Value = Formula;
        }

        public void SetValue(object value)
        {
            if (value == null || value is DBNull) { Value = null; Formula = ""; return; }
            if (value is bool) { Value = value; Formula = (bool)value ? "TRUE" : "FALSE"; return; }
            if (value is string) { Value = value; Formula = (string)value; return; }
            if (value is DateTime) { Value = ((DateTime)value).ToOADate(); }
            else if (value is IConvertible && !(value is char)) { Value = Convert.ToDouble(value, CultureInfo.InvariantCulture); }
            else { Value = value.ToString(); }
            Formula = Convert.ToString(Value, CultureInfo.InvariantCulture);
        }
    }

    internal class Worksheet : IWorksheet, IValues
    {
        internal readonly Dictionary<long, Cell> Cells_ = new Dictionary<long, Cell>();
        internal readonly Dictionary<int, double> ColumnWidths = new Dictionary<int, double>();
        internal readonly Dictionary<int, double> RowHeights = new Dictionary<int, double>();
        internal readonly List<int[]> Merged = new List<int[]>();
        internal readonly Workbook Book;
        private string _name;

        public Worksheet(Workbook book, string name) { Book = book; _name = name; }

        internal static long Key(int row, int col) { return ((long)row << 20) | (uint)col; }

        internal Cell GetCell(int row, int col, bool create)
        {
            Cell c;
            if (!Cells_.TryGetValue(Key(row, col), out c) && create) { c = new Cell(); Cells_[Key(row, col)] = c; }
            return c;
        }

        public string Name
        {
            get { return _name; }
            set
            {
                if (string.IsNullOrEmpty(value) || value.Length > 31 || value.IndexOfAny(new[] { ':', '\\', '/', '?', '*', '[', ']' }) >= 0)
                    throw new ArgumentException("Invalid worksheet name: " + value);
                foreach (Worksheet ws in Book.SheetList)
                    if (ws != this && string.Equals(ws._name, value, StringComparison.OrdinalIgnoreCase))
                        throw new ArgumentException("A worksheet named '" + value + "' already exists.");
                _name = value;
            }
        }

        public int Index { get { return Book.SheetList.IndexOf(this); } }
        public IWorkbook Workbook { get { return Book; } }
        public IRange Cells { get { return new Range(this, 0, 0, 1048575, 16383); } }

        /// <summary>
        /// Always starts at A1 and counts any cell holding a value or a style, so data at C5:D6
        /// gives A1:D6 here. SpreadsheetGear's used range starts at the first used row and column,
        /// which would give C5:D6.
        /// </summary>
        public IRange UsedRange
        {
            get
            {
                int maxRow = 0, maxCol = 0;
                foreach (KeyValuePair<long, Cell> kv in Cells_)
                {
                    if (kv.Value.Value == null && kv.Value.Style == null) continue;
                    int r = (int)(kv.Key >> 20), c = (int)(kv.Key & 0xFFFFF);
                    if (r > maxRow) maxRow = r;
                    if (c > maxCol) maxCol = c;
                }
                return new Range(this, 0, 0, maxRow, maxCol);
            }
        }

        public IWorksheetWindowInfo WindowInfo { get; } = new WindowInfo();

        public void Delete()
        {
            if (Book.SheetList.Count == 1) throw new InvalidOperationException("A workbook must keep at least one worksheet.");
            Book.SheetList.Remove(this);
        }

        IValue IValues.this[int row, int column]
        {
            get
            {
                Cell c = GetCell(row, column, false);
                return c == null || c.Value == null ? null : c;
            }
        }
    }

    internal class Range : IRange
    {
        private readonly Worksheet _ws;
        private readonly int _r1, _c1, _r2, _c2;

        public Range(Worksheet ws, int r1, int c1, int r2, int c2) { _ws = ws; _r1 = r1; _c1 = c1; _r2 = r2; _c2 = c2; }

        public IRange this[string address]
        {
            get
            {
                string[] parts = address.Replace("$", "").Split(':');
                int r1, c1, r2, c2;
                ParseCell(parts[0], out r1, out c1);
                if (parts.Length > 1) ParseCell(parts[1], out r2, out c2); else { r2 = r1; c2 = c1; }
                return new Range(_ws, _r1 + Math.Min(r1, r2), _c1 + Math.Min(c1, c2), _r1 + Math.Max(r1, r2), _c1 + Math.Max(c1, c2));
            }
        }

        public IRange this[int row, int column] { get { return new Range(_ws, _r1 + row, _c1 + column, _r1 + row, _c1 + column); } }

        public IRange this[int row1, int column1, int row2, int column2]
        {
            get { return new Range(_ws, _r1 + row1, _c1 + column1, _r1 + row2, _c1 + column2); }
        }

        internal static void ParseCell(string a, out int row, out int col)
        {
            a = a.Trim().ToUpperInvariant();
            int i = 0;
            col = 0;
            while (i < a.Length && a[i] >= 'A' && a[i] <= 'Z') { col = col * 26 + (a[i] - 'A' + 1); i++; }
            if (i == 0 || i == a.Length) throw new ArgumentException("Invalid cell reference: " + a);
            row = int.Parse(a.Substring(i), CultureInfo.InvariantCulture) - 1;
            col -= 1;
            if (row < 0) throw new ArgumentException("Invalid cell reference: " + a);
        }

        internal static string ColumnName(int col)
        {
            string s = "";
            col += 1;
            while (col > 0) { int m = (col - 1) % 26; s = (char)('A' + m) + s; col = (col - 1) / 26; }
            return s;
        }

        public int Row { get { return _r1; } }
        public int Column { get { return _c1; } }
        public int RowCount { get { return _r2 - _r1 + 1; } }
        public int ColumnCount { get { return _c2 - _c1 + 1; } }

        public string Address
        {
            get
            {
                string a = "$" + ColumnName(_c1) + "$" + (_r1 + 1);
                return (_r1 == _r2 && _c1 == _c2) ? a : a + ":$" + ColumnName(_c2) + "$" + (_r2 + 1);
            }
        }

        private Cell First(bool create) { return _ws.GetCell(_r1, _c1, create); }

        private IEnumerable<Cell> All()
        {
            for (int r = _r1; r <= _r2; r++)
                for (int c = _c1; c <= _c2; c++)
                    yield return _ws.GetCell(r, c, true);
        }

        public string Formula
        {
            get { Cell c = First(false); return c == null ? "" : c.Formula; }
            set { foreach (Cell c in All()) c.SetFormula(value); }
        }

        /// <summary>
        /// Gets only the top-left cell's value and sets that one value into every cell. A
        /// multi-cell range never gives an object[,] here, and an object[,] passed to the setter is
        /// stored in each cell as its type-name text. SpreadsheetGear instead reads and writes a
        /// multi-cell range as an object[,] of its cell values.
        /// </summary>
        public object Value
        {
            get { Cell c = First(false); return c == null ? null : c.Value; }
            set { foreach (Cell c in All()) c.SetValue(value); }
        }

        /// <summary>
        /// Gives the raw value in invariant form and ignores NumberFormat, so 0.5 under a percent
        /// format stays "0.5" and true gives "True". SpreadsheetGear instead returns the formatted
        /// display text, such as "50%" and "TRUE".
        /// </summary>
        public string Text { get { Cell c = First(false); return c == null ? "" : c.Text; } }

        public IStyle Style
        {
            get { Cell c = First(false); return (c == null ? null : c.Style) ?? _ws.Book.StylesObj["Normal"]; }
            set { foreach (Cell c in All()) c.Style = (Style)value; }
        }

        // The cells' own wrap flag: a cell whose style wraps otherwise gets a copy of that style
        // with the flag changed; the named style itself stays as it is.
        public bool WrapText
        {
            get { return Style.WrapText; }
            // Each derived style is named after its source plus " wrap" or " nowrap" and is added
            // to the workbook's Styles, so it is counted, enumerated and saved. SpreadsheetGear
            // keeps a cell's own wrap setting in that cell's format without adding named styles.
            set { foreach (Cell c in All()) c.Style = _ws.Book.StylesObj.CuWrap(c.Style ?? _ws.Book.StylesObj.List[0], value); }
        }

        public double ColumnWidth
        {
            get { double w; return _ws.ColumnWidths.TryGetValue(_c1, out w) ? w : 8.43; }
            set { for (int c = _c1; c <= _c2; c++) _ws.ColumnWidths[c] = value; }
        }

        public double RowHeight
        {
            get { double h; return _ws.RowHeights.TryGetValue(_r1, out h) ? h : 12.75; }
            set { for (int r = _r1; r <= _r2; r++) _ws.RowHeights[r] = value; }
        }

        public bool MergeCells
        {
            get { return FindMerge() != null; }
            set { if (value) Merge(); else _ws.Merged.RemoveAll(m => Overlaps(m)); }
        }

        private bool Overlaps(int[] m) { return m[0] <= _r2 && m[2] >= _r1 && m[1] <= _c2 && m[3] >= _c1; }

        private int[] FindMerge()
        {
            foreach (int[] m in _ws.Merged) if (m[0] <= _r1 && m[2] >= _r1 && m[1] <= _c1 && m[3] >= _c1) return m;
            return null;
        }

        // The merged block holding the top-left cell, or that cell itself.
        public IRange MergeArea
        {
            get
            {
                int[] m = FindMerge();
                return m == null ? new Range(_ws, _r1, _c1, _r1, _c1) : new Range(_ws, m[0], m[1], m[2], m[3]);
            }
        }

        public IRange Rows { get { return this; } }
        public IRange Columns { get { return this; } }
        public IWorksheet Worksheet { get { return _ws; } }

        public void Merge()
        {
            _ws.Merged.RemoveAll(m => Overlaps(m));
            if (_r1 != _r2 || _c1 != _c2) _ws.Merged.Add(new[] { _r1, _c1, _r2, _c2 });
        }

        // Row heights follow the text: one line of 12.75 points per text line of the tallest cell.
        public void AutoFit()
        {
            // Only row heights change, and only for the first 65536 rows of the range; column
            // widths never do. Because Columns returns this same range, Columns.AutoFit also sets
            // row heights. SpreadsheetGear fits column widths for a Columns range and measures
            // text with the cell's font.
            for (int r = _r1; r <= Math.Min(_r2, _r1 + 65535); r++)
            {
                int lines = 1;
                foreach (KeyValuePair<long, Cell> kv in _ws.Cells_)
                    if ((int)(kv.Key >> 20) == r && kv.Value.Value != null)
                        lines = Math.Max(lines, kv.Value.Text.Split('\n').Length);
                _ws.RowHeights[r] = 12.75 * lines;
            }
        }

        public void Clear()
        {
            List<long> keys = new List<long>();
            foreach (long k in _ws.Cells_.Keys)
            {
                int r = (int)(k >> 20), c = (int)(k & 0xFFFFF);
                if (r >= _r1 && r <= _r2 && c >= _c1 && c <= _c2) keys.Add(k);
            }
            foreach (long k in keys) _ws.Cells_.Remove(k);
        }

        // Writes the table from the top-left cell of this range: the column names first unless
        // flags has bit 1 (no column headers), then one row per data row.
        public void CopyFromDataTable(DataTable dataTable, int flags)
        {
            int r = _r1;
            if ((flags & 1) == 0)
            {
                for (int c = 0; c < dataTable.Columns.Count; c++)
                    _ws.GetCell(r, _c1 + c, true).SetValue(dataTable.Columns[c].ColumnName);
                r++;
            }
            foreach (DataRow row in dataTable.Rows)
            {
                if (row.RowState == DataRowState.Deleted) continue;
                for (int c = 0; c < dataTable.Columns.Count; c++)
                    _ws.GetCell(r, _c1 + c, true).SetValue(row[c]);
                r++;
            }
        }
    }

    internal class Workbook : IWorkbook, IWorksheets
    {
        internal readonly List<Worksheet> SheetList = new List<Worksheet>();
        internal readonly Styles StylesObj = new Styles();

        public string FullName { get; set; } = "";
        public string Name { get { return FullName.Length == 0 ? "Book1" : Path.GetFileName(FullName); } }
        public IWorksheets Worksheets { get { return this; } }
        public IWorksheets Sheets { get { return this; } }
        public IStyles Styles { get { return StylesObj; } }
        public IWorksheet ActiveWorksheet { get { return SheetList.Count > 0 ? SheetList[0] : null; } }

        int IWorksheets.Count { get { return SheetList.Count; } }
        IWorksheet IWorksheets.this[int index] { get { return SheetList[index]; } }

        IWorksheet IWorksheets.this[string name]
        {
            get
            {
                foreach (Worksheet ws in SheetList) if (string.Equals(ws.Name, name, StringComparison.OrdinalIgnoreCase)) return ws;
                return null;
            }
        }

        IWorksheet IWorksheets.Add() { return AddSheet(); }
        IEnumerator IEnumerable.GetEnumerator() { return SheetList.GetEnumerator(); }

        internal Worksheet AddSheet()
        {
            int n = SheetList.Count + 1;
            while (((IWorksheets)this)["Sheet" + n] != null) n++;
            Worksheet ws = new Worksheet(this, "Sheet" + n);
            SheetList.Add(ws);
            return ws;
        }

        public void SaveAs(string fileName, FileFormat fileFormat)
        {
            FullName = Path.GetFullPath(fileName);
            Save();
        }

        // Writes the workbook as SpreadsheetML (Excel 2003 XML): styles, column widths, merges,
        // frozen panes and cells; a formula is kept as written in ss:Formula.
        public void Save()
        {
            // Row heights, scroll position and split counts are not written, so they are lost
            // across a save and reload, whereas SpreadsheetGear keeps them in the saved file.
            if (FullName.Length == 0) throw new InvalidOperationException("The workbook has no file name; use SaveAs.");
            XmlWriterSettings set = new XmlWriterSettings { Indent = true };
            using (XmlWriter w = XmlWriter.Create(FullName, set))
            {
                w.WriteStartDocument();
                w.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
                w.WriteStartElement("Workbook", Ss);
                w.WriteAttributeString("xmlns", "ss", null, Ss);
                w.WriteAttributeString("xmlns", "x", null, X);
                w.WriteStartElement("Styles", Ss);
                for (int i = 0; i < StylesObj.List.Count; i++)
                {
                    Style s = StylesObj.List[i];
                    w.WriteStartElement("Style", Ss);
                    w.WriteAttributeString("ID", Ss, i == 0 ? "Default" : "s" + i);
                    w.WriteAttributeString("Name", Ss, s.Name);
                    w.WriteStartElement("Alignment", Ss);
                    w.WriteAttributeString("Horizontal", Ss, s.HorizontalAlignment == HAlign.General ? "Automatic" : s.HorizontalAlignment.ToString());
                    w.WriteAttributeString("Vertical", Ss, s.VerticalAlignment.ToString());
                    if (s.WrapText) w.WriteAttributeString("WrapText", Ss, "1");
                    w.WriteEndElement();
                    w.WriteStartElement("Borders", Ss);
                    foreach (KeyValuePair<BordersIndex, Border> b in s.BorderMap)
                    {
                        w.WriteStartElement("Border", Ss);
                        w.WriteAttributeString("Position", Ss, b.Key.ToString().Substring(4));
                        w.WriteAttributeString("LineStyle", Ss, b.Value.LineStyle.ToString());
                        w.WriteAttributeString("Weight", Ss, ((int)b.Value.Weight - 1).ToString(CultureInfo.InvariantCulture));
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                    w.WriteStartElement("Font", Ss);
                    w.WriteAttributeString("FontName", Ss, s.FontObj.Name);
                    w.WriteAttributeString("Size", Ss, s.FontObj.Size.ToString(CultureInfo.InvariantCulture));
                    if (s.FontObj.Bold) w.WriteAttributeString("Bold", Ss, "1");
                    if (s.FontObj.Italic) w.WriteAttributeString("Italic", Ss, "1");
                    w.WriteAttributeString("Color", Ss, Hex(s.FontObj.Color));
                    w.WriteEndElement();
                    w.WriteStartElement("Interior", Ss);
                    w.WriteAttributeString("Color", Ss, Hex(s.InteriorObj.Color));
                    w.WriteAttributeString("Pattern", Ss, "Solid");
                    w.WriteEndElement();
                    w.WriteStartElement("NumberFormat", Ss);
                    w.WriteAttributeString("Format", Ss, s.NumberFormat ?? "General");
                    w.WriteEndElement();
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                foreach (Worksheet ws in SheetList)
                {
                    w.WriteStartElement("Worksheet", Ss);
                    w.WriteAttributeString("Name", Ss, ws.Name);
                    w.WriteStartElement("Table", Ss);
                    List<int> cols = new List<int>(ws.ColumnWidths.Keys);
                    cols.Sort();
                    foreach (int c in cols)
                    {
                        w.WriteStartElement("Column", Ss);
                        w.WriteAttributeString("Index", Ss, (c + 1).ToString(CultureInfo.InvariantCulture));
                        w.WriteAttributeString("Width", Ss, (ws.ColumnWidths[c] * 5.25).ToString(CultureInfo.InvariantCulture));
                        w.WriteEndElement();
                    }
                    SortedDictionary<int, SortedDictionary<int, Cell>> rows = new SortedDictionary<int, SortedDictionary<int, Cell>>();
                    foreach (KeyValuePair<long, Cell> kv in ws.Cells_)
                    {
                        if (kv.Value.Value == null && kv.Value.Style == null) continue;
                        int r = (int)(kv.Key >> 20);
                        if (!rows.ContainsKey(r)) rows[r] = new SortedDictionary<int, Cell>();
                        rows[r][(int)(kv.Key & 0xFFFFF)] = kv.Value;
                    }
                    foreach (int[] m in ws.Merged)
                    {
                        if (!rows.ContainsKey(m[0])) rows[m[0]] = new SortedDictionary<int, Cell>();
                        if (!rows[m[0]].ContainsKey(m[1])) rows[m[0]][m[1]] = new Cell();
                    }
                    foreach (KeyValuePair<int, SortedDictionary<int, Cell>> row in rows)
                    {
                        w.WriteStartElement("Row", Ss);
                        w.WriteAttributeString("Index", Ss, (row.Key + 1).ToString(CultureInfo.InvariantCulture));
                        foreach (KeyValuePair<int, Cell> cell in row.Value)
                        {
                            Cell c = cell.Value;
                            w.WriteStartElement("Cell", Ss);
                            w.WriteAttributeString("Index", Ss, (cell.Key + 1).ToString(CultureInfo.InvariantCulture));
                            foreach (int[] m in ws.Merged)
                            {
                                if (m[0] != row.Key || m[1] != cell.Key) continue;
                                if (m[3] > m[1]) w.WriteAttributeString("MergeAcross", Ss, (m[3] - m[1]).ToString(CultureInfo.InvariantCulture));
                                if (m[2] > m[0]) w.WriteAttributeString("MergeDown", Ss, (m[2] - m[0]).ToString(CultureInfo.InvariantCulture));
                            }
                            if (c.Style != null) w.WriteAttributeString("StyleID", Ss, c.Style == StylesObj.List[0] ? "Default" : "s" + StylesObj.List.IndexOf(c.Style));
                            if (c.Formula.StartsWith("=")) w.WriteAttributeString("Formula", Ss, c.Formula);
                            if (c.Value != null)
                            {
                                w.WriteStartElement("Data", Ss);
                                if (c.Value is double) { w.WriteAttributeString("Type", Ss, "Number"); w.WriteString(c.Text); }
                                else if (c.Value is bool) { w.WriteAttributeString("Type", Ss, "Boolean"); w.WriteString((bool)c.Value ? "1" : "0"); }
                                else { w.WriteAttributeString("Type", Ss, "String"); w.WriteString(c.Text); }
                                w.WriteEndElement();
                            }
                            w.WriteEndElement();
                        }
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                    w.WriteStartElement("WorksheetOptions", X);
                    if (ws.WindowInfo.FreezePanes) w.WriteElementString("FreezePanes", X, "");
                    w.WriteEndElement();
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                w.WriteEndDocument();
            }
        }

        private const string Ss = "urn:schemas-microsoft-com:office:spreadsheet";
        private const string X = "urn:schemas-microsoft-com:office:excel";

        private static string Hex(Drawing.Color c) { return "#" + (c.ToArgb() & 0xFFFFFF).ToString("X6", CultureInfo.InvariantCulture); }

        private static Drawing.Color FromHex(string s, Drawing.Color dflt)
        {
            int v;
            if (s.StartsWith("#") && int.TryParse(s.Substring(1), NumberStyles.HexNumber, CultureInfo.InvariantCulture, out v))
                return Drawing.Color.FromArgb(unchecked((int)0xFF000000) | v);
            return dflt;
        }

        private static string Attr(XmlElement e, string name) { return e == null ? "" : e.GetAttribute(name, Ss); }

        private static int Index(XmlElement e, int next)
        {
            int i;
            return int.TryParse(Attr(e, "Index"), NumberStyles.Integer, CultureInfo.InvariantCulture, out i) ? i - 1 : next;
        }

        // Reads a SpreadsheetML workbook. A file that is not one is refused with an IOException.
        internal void Load(string fileName)
        {
            XmlDocument doc = new XmlDocument();
            try { doc.Load(fileName); }
            catch (XmlException ex) { throw new IOException("'" + fileName + "' is not a SpreadsheetML workbook.", ex); }
            if (doc.DocumentElement == null || doc.DocumentElement.LocalName != "Workbook" || doc.DocumentElement.NamespaceURI != Ss)
                throw new IOException("'" + fileName + "' is not a SpreadsheetML workbook.");
            XmlNamespaceManager ns = new XmlNamespaceManager(doc.NameTable);
            ns.AddNamespace("ss", Ss);
            ns.AddNamespace("x", X);
            Dictionary<string, Style> byId = new Dictionary<string, Style>();
            foreach (XmlElement e in doc.SelectNodes("/ss:Workbook/ss:Styles/ss:Style", ns))
            {
                string name = Attr(e, "Name").Length > 0 ? Attr(e, "Name") : Attr(e, "ID") == "Default" ? "Normal" : Attr(e, "ID");
                Style s = (Style)(StylesObj[name] ?? StylesObj.Add(name));
                byId[Attr(e, "ID")] = s;
                XmlElement al = (XmlElement)e.SelectSingleNode("ss:Alignment", ns), f = (XmlElement)e.SelectSingleNode("ss:Font", ns);
                HAlign h; VAlign v;
                if (Enum.TryParse(Attr(al, "Horizontal"), out h)) s.HorizontalAlignment = h;
                if (Enum.TryParse(Attr(al, "Vertical"), out v)) s.VerticalAlignment = v;
                s.WrapText = Attr(al, "WrapText") == "1";
                if (Attr(f, "FontName").Length > 0) s.FontObj.Name = Attr(f, "FontName");
                double size;
                if (double.TryParse(Attr(f, "Size"), NumberStyles.Float, CultureInfo.InvariantCulture, out size)) s.FontObj.Size = size;
                s.FontObj.Bold = Attr(f, "Bold") == "1";
                s.FontObj.Italic = Attr(f, "Italic") == "1";
                s.FontObj.Color = FromHex(Attr(f, "Color"), s.FontObj.Color);
                s.InteriorObj.Color = FromHex(Attr((XmlElement)e.SelectSingleNode("ss:Interior", ns), "Color"), s.InteriorObj.Color);
                XmlElement nf = (XmlElement)e.SelectSingleNode("ss:NumberFormat", ns);
                if (Attr(nf, "Format").Length > 0) s.NumberFormat = Attr(nf, "Format");
                foreach (XmlElement b in e.SelectNodes("ss:Borders/ss:Border", ns))
                {
                    BordersIndex edge; LineStyle line; int weight;
                    if (!Enum.TryParse("Edge" + Attr(b, "Position"), out edge)) continue;
                    IBorder br = s.Borders(edge);
                    if (Enum.TryParse(Attr(b, "LineStyle"), out line)) br.LineStyle = line;
                    if (int.TryParse(Attr(b, "Weight"), NumberStyles.Integer, CultureInfo.InvariantCulture, out weight)) br.Weight = (BorderWeight)(weight + 1);
                }
            }
            foreach (XmlElement e in doc.SelectNodes("/ss:Workbook/ss:Worksheet", ns))
            {
                Worksheet ws = AddSheet();
                ws.Name = Attr(e, "Name");
                ws.WindowInfo.FreezePanes = e.SelectSingleNode("x:WorksheetOptions/x:FreezePanes", ns) != null;
                int col = 0, row = 0;
                foreach (XmlElement c in e.SelectNodes("ss:Table/ss:Column", ns))
                {
                    col = Index(c, col);
                    double width;
                    if (double.TryParse(Attr(c, "Width"), NumberStyles.Float, CultureInfo.InvariantCulture, out width)) ws.ColumnWidths[col] = width / 5.25;
                    col++;
                }
                foreach (XmlElement r in e.SelectNodes("ss:Table/ss:Row", ns))
                {
                    row = Index(r, row);
                    col = 0;
                    foreach (XmlElement c in r.SelectNodes("ss:Cell", ns))
                    {
                        col = Index(c, col);
                        int across, down;
                        int.TryParse(Attr(c, "MergeAcross"), out across);
                        int.TryParse(Attr(c, "MergeDown"), out down);
                        if (across > 0 || down > 0) ws.Merged.Add(new[] { row, col, row + down, col + across });
                        Cell cell = ws.GetCell(row, col, true);
                        XmlElement data = (XmlElement)c.SelectSingleNode("ss:Data", ns);
                        string type = Attr(data, "Type");
                        if (type == "Number" || type == "Boolean")
                            cell.SetFormula(type == "Boolean" ? (data.InnerText == "1" ? "TRUE" : "FALSE") : data.InnerText);
                        else if (type == "DateTime")
                            cell.SetValue(DateTime.Parse(data.InnerText, CultureInfo.InvariantCulture));
                        else if (data != null) { cell.Formula = data.InnerText; cell.Value = data.InnerText; }
                        if (Attr(c, "Formula").Length > 0) cell.Formula = Attr(c, "Formula");
                        Style st;
                        if (byId.TryGetValue(Attr(c, "StyleID"), out st)) cell.Style = st;
                        col += across + 1;
                    }
                    row++;
                }
            }
            if (SheetList.Count == 0) AddSheet();
        }

        /// <summary>
        /// The body is empty, so the workbook stays in its set's list with its data.
        /// SpreadsheetGear closes the workbook and removes it from its workbook set.
        /// </summary>
        public void Close() { }
    }
}
