// Stand-in for SpreadsheetGear: workbook, worksheets, ranges and named styles.
// A plain spreadsheet: cells keep what is written to them (a formula is kept as its text and never
// calculated; a text formula ="..." and a plain number also give the cell its value), styles are
// named bags of font, fill, border and alignment settings. SaveAs writes the workbook to its own
// XML format whatever FileFormat is asked; Factory.GetWorkbook reopens such files.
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

        // An existing file must be one this stand-in saved; a missing file gives a new workbook
        // that SaveAs/Save later writes under that name.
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
            if (File.Exists(fileName)) wb.Load(fileName); else wb.AddSheet();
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

        public object Value
        {
            get { Cell c = First(false); return c == null ? null : c.Value; }
            set { foreach (Cell c in All()) c.SetValue(value); }
        }

        public string Text { get { Cell c = First(false); return c == null ? "" : c.Text; } }

        public IStyle Style
        {
            get { Cell c = First(false); return (c == null ? null : c.Style) ?? _ws.Book.StylesObj["Normal"]; }
            set { foreach (Cell c in All()) c.Style = (Style)value; }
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

        public void Save()
        {
            if (FullName.Length == 0) throw new InvalidOperationException("The workbook has no file name; use SaveAs.");
            XmlWriterSettings set = new XmlWriterSettings { Indent = true };
            using (XmlWriter w = XmlWriter.Create(FullName, set))
            {
                w.WriteStartElement("workbook");
                foreach (Style s in StylesObj.List)
                {
                    w.WriteStartElement("style");
                    w.WriteAttributeString("name", s.Name);
                    w.WriteAttributeString("font", s.FontObj.Name);
                    w.WriteAttributeString("size", s.FontObj.Size.ToString(CultureInfo.InvariantCulture));
                    w.WriteAttributeString("bold", s.FontObj.Bold ? "1" : "0");
                    w.WriteAttributeString("italic", s.FontObj.Italic ? "1" : "0");
                    w.WriteAttributeString("color", s.FontObj.Color.ToString());
                    w.WriteAttributeString("fill", s.InteriorObj.Color.ToString());
                    w.WriteAttributeString("format", s.NumberFormat ?? "");
                    w.WriteAttributeString("halign", ((int)s.HorizontalAlignment).ToString(CultureInfo.InvariantCulture));
                    w.WriteAttributeString("valign", ((int)s.VerticalAlignment).ToString(CultureInfo.InvariantCulture));
                    w.WriteAttributeString("wrap", s.WrapText ? "1" : "0");
                    foreach (KeyValuePair<BordersIndex, Border> b in s.BorderMap)
                    {
                        w.WriteStartElement("border");
                        w.WriteAttributeString("edge", ((int)b.Key).ToString(CultureInfo.InvariantCulture));
                        w.WriteAttributeString("line", ((int)b.Value.LineStyle).ToString(CultureInfo.InvariantCulture));
                        w.WriteAttributeString("weight", ((int)b.Value.Weight).ToString(CultureInfo.InvariantCulture));
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                }
                foreach (Worksheet ws in SheetList)
                {
                    w.WriteStartElement("sheet");
                    w.WriteAttributeString("name", ws.Name);
                    w.WriteAttributeString("freeze", ws.WindowInfo.FreezePanes ? "1" : "0");
                    foreach (KeyValuePair<int, double> cw in ws.ColumnWidths)
                    {
                        w.WriteStartElement("col");
                        w.WriteAttributeString("index", cw.Key.ToString(CultureInfo.InvariantCulture));
                        w.WriteAttributeString("width", cw.Value.ToString(CultureInfo.InvariantCulture));
                        w.WriteEndElement();
                    }
                    foreach (int[] m in ws.Merged)
                    {
                        w.WriteStartElement("merge");
                        w.WriteAttributeString("ref", string.Join(",", Array.ConvertAll(m, x => x.ToString(CultureInfo.InvariantCulture))));
                        w.WriteEndElement();
                    }
                    foreach (KeyValuePair<long, Cell> kv in ws.Cells_)
                    {
                        if (kv.Value.Value == null && kv.Value.Style == null) continue;
                        w.WriteStartElement("cell");
                        w.WriteAttributeString("ref", Range.ColumnName((int)(kv.Key & 0xFFFFF)) + ((kv.Key >> 20) + 1));
                        if (kv.Value.Style != null) w.WriteAttributeString("style", kv.Value.Style.Name);
                        if (kv.Value.Value is double || kv.Value.Value is bool || kv.Value.Formula != Convert.ToString(kv.Value.Value, CultureInfo.InvariantCulture))
                            w.WriteAttributeString("formula", kv.Value.Formula);
                        else if (kv.Value.Value != null)
                            w.WriteAttributeString("text", kv.Value.Text);
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                }
                w.WriteEndElement();
            }
        }

        internal void Load(string fileName)
        {
            XmlDocument doc = new XmlDocument();
            try { doc.Load(fileName); }
            catch (XmlException ex) { throw new IOException("SpreadsheetGear stand-in: '" + fileName + "' is not a workbook saved by this stand-in.", ex); }
            if (doc.DocumentElement == null || doc.DocumentElement.Name != "workbook")
                throw new IOException("SpreadsheetGear stand-in: '" + fileName + "' is not a workbook saved by this stand-in.");
            foreach (XmlElement e in doc.DocumentElement.SelectNodes("style"))
            {
                Style s = (Style)(StylesObj[e.GetAttribute("name")] ?? StylesObj.Add(e.GetAttribute("name")));
                s.FontObj.Name = e.GetAttribute("font");
                s.FontObj.Size = double.Parse(e.GetAttribute("size"), CultureInfo.InvariantCulture);
                s.FontObj.Bold = e.GetAttribute("bold") == "1";
                s.FontObj.Italic = e.GetAttribute("italic") == "1";
                s.FontObj.Color = Drawing.Color.FromArgb(int.Parse(e.GetAttribute("color"), CultureInfo.InvariantCulture));
                s.InteriorObj.Color = Drawing.Color.FromArgb(int.Parse(e.GetAttribute("fill"), CultureInfo.InvariantCulture));
                s.NumberFormat = e.GetAttribute("format");
                s.HorizontalAlignment = (HAlign)int.Parse(e.GetAttribute("halign"), CultureInfo.InvariantCulture);
                s.VerticalAlignment = (VAlign)int.Parse(e.GetAttribute("valign"), CultureInfo.InvariantCulture);
                s.WrapText = e.GetAttribute("wrap") == "1";
                foreach (XmlElement b in e.SelectNodes("border"))
                {
                    IBorder br = s.Borders((BordersIndex)int.Parse(b.GetAttribute("edge"), CultureInfo.InvariantCulture));
                    br.LineStyle = (LineStyle)int.Parse(b.GetAttribute("line"), CultureInfo.InvariantCulture);
                    br.Weight = (BorderWeight)int.Parse(b.GetAttribute("weight"), CultureInfo.InvariantCulture);
                }
            }
            foreach (XmlElement e in doc.DocumentElement.SelectNodes("sheet"))
            {
                Worksheet ws = AddSheet();
                ws.Name = e.GetAttribute("name");
                ws.WindowInfo.FreezePanes = e.GetAttribute("freeze") == "1";
                foreach (XmlElement c in e.SelectNodes("col"))
                    ws.ColumnWidths[int.Parse(c.GetAttribute("index"), CultureInfo.InvariantCulture)] = double.Parse(c.GetAttribute("width"), CultureInfo.InvariantCulture);
                foreach (XmlElement m in e.SelectNodes("merge"))
                    ws.Merged.Add(Array.ConvertAll(m.GetAttribute("ref").Split(','), x => int.Parse(x, CultureInfo.InvariantCulture)));
                foreach (XmlElement c in e.SelectNodes("cell"))
                {
                    int r, col;
                    Range.ParseCell(c.GetAttribute("ref"), out r, out col);
                    Cell cell = ws.GetCell(r, col, true);
                    if (c.HasAttribute("formula")) cell.SetFormula(c.GetAttribute("formula"));
                    else if (c.HasAttribute("text")) { cell.Formula = c.GetAttribute("text"); cell.Value = cell.Formula; }
                    if (c.HasAttribute("style")) cell.Style = (Style)StylesObj[c.GetAttribute("style")];
                }
            }
            if (SheetList.Count == 0) AddSheet();
        }

        public void Close() { }
    }
}
