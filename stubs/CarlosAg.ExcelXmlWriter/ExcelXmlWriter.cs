// Stand-in for the CarlosAg.ExcelXmlWriter library (not served by NuGet): a workbook of sheets, rows,
// text cells and named styles that loads and saves Excel 2003 XML (SpreadsheetML). Only the members
// DevizD calls: Workbook.Load/Save, Worksheets, Styles, Table.Rows, Cells, Data.Type/Text, StyleID.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using System.Xml;

namespace CarlosAg.ExcelXmlWriter
{
    public enum DataType { NotSet, String, Number, DateTime, Boolean, Error }

    public enum StyleHorizontalAlignment { Automatic, Left, Center, Right, Fill, Justify, CenterAcrossSelection, Distributed, JustifyDistributed }

    public class WorksheetStyleAlignment
    {
        public StyleHorizontalAlignment Horizontal { get; set; }
    }

    public class WorksheetStyleFont
    {
        public bool Bold { get; set; }
    }

    public class WorksheetStyle
    {
        public WorksheetStyle(string id) { ID = id; }
        public string ID { get; set; }
        public WorksheetStyleAlignment Alignment { get; } = new WorksheetStyleAlignment();
        public WorksheetStyleFont Font { get; } = new WorksheetStyleFont();
    }

    public class WorksheetStyleCollection : IEnumerable
    {
        private readonly List<WorksheetStyle> _items = new List<WorksheetStyle>();
        public int Count { get { return _items.Count; } }
        public WorksheetStyle Add(string id)
        {
            var s = new WorksheetStyle(id);
            _items.Add(s);
            return s;
        }
        public IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
    }

    public class WorksheetCellData
    {
        public DataType Type { get; set; }
        public string Text { get; set; } = "";
    }

    public class WorksheetCell
    {
        public WorksheetCellData Data { get; } = new WorksheetCellData();
        public string StyleID { get; set; }
    }

    public class WorksheetCellCollection : IEnumerable
    {
        private readonly List<WorksheetCell> _items = new List<WorksheetCell>();
        public int Count { get { return _items.Count; } }
        public WorksheetCell this[int index] { get { return _items[index]; } }
        public WorksheetCell Add()
        {
            var c = new WorksheetCell();
            _items.Add(c);
            return c;
        }
        public IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
    }

    public class WorksheetRow
    {
        public WorksheetCellCollection Cells { get; } = new WorksheetCellCollection();
    }

    public class WorksheetRowCollection : IEnumerable
    {
        private readonly List<WorksheetRow> _items = new List<WorksheetRow>();
        public int Count { get { return _items.Count; } }
        public WorksheetRow this[int index] { get { return _items[index]; } }
        public WorksheetRow Add()
        {
            var r = new WorksheetRow();
            _items.Add(r);
            return r;
        }
        public IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
    }

    public class WorksheetTable
    {
        public WorksheetRowCollection Rows { get; } = new WorksheetRowCollection();
    }

    public class Worksheet
    {
        public Worksheet(string name) { Name = name; }
        public string Name { get; set; }
        public WorksheetTable Table { get; } = new WorksheetTable();
    }

    public class WorksheetCollection : IEnumerable
    {
        private readonly List<Worksheet> _items = new List<Worksheet>();
        public int Count { get { return _items.Count; } }
        public Worksheet this[int index] { get { return _items[index]; } }
        /// <summary>The sheet with this name, or null.</summary>
        public Worksheet this[string name]
        {
            get { return _items.Find(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase)); }
        }
        public Worksheet Add(string name)
        {
            var w = new Worksheet(name);
            _items.Add(w);
            return w;
        }
        public IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
    }

    public class Workbook
    {
        private const string Ss = "urn:schemas-microsoft-com:office:spreadsheet";

        public WorksheetCollection Worksheets { get; } = new WorksheetCollection();
        public WorksheetStyleCollection Styles { get; } = new WorksheetStyleCollection();

        /// <summary>Adds the styles and sheets of a SpreadsheetML file to this workbook.</summary>
        public void Load(string filename)
        {
            var doc = new XmlDocument();
            doc.Load(filename);
            var ns = new XmlNamespaceManager(doc.NameTable);
            ns.AddNamespace("ss", Ss);
            // Of each style only its ID, horizontal alignment and bold flag are read, and Save
            // writes back no more. Other settings a style holds in the file are dropped, such as
            // number format, borders, fill, or font size and colour.
            foreach (XmlElement st in doc.SelectNodes("/ss:Workbook/ss:Styles/ss:Style", ns))
            {
                var style = Styles.Add(st.GetAttribute("ID", Ss));
                var al = (XmlElement)st.SelectSingleNode("ss:Alignment", ns);
                StyleHorizontalAlignment h;
                if (al != null && Enum.TryParse(al.GetAttribute("Horizontal", Ss), out h)) style.Alignment.Horizontal = h;
                var font = (XmlElement)st.SelectSingleNode("ss:Font", ns);
                if (font != null) style.Font.Bold = font.GetAttribute("Bold", Ss) == "1";
            }
            foreach (XmlElement ws in doc.SelectNodes("/ss:Workbook/ss:Worksheet", ns))
            {
                var sheet = Worksheets.Add(ws.GetAttribute("Name", Ss));
                foreach (XmlElement r in ws.SelectNodes("ss:Table/ss:Row", ns))
                {
                    // ss:Index is a 1-based sheet row number. The gap before it is filled with
                    // empty rows, so the row lands at that place in Rows: with Index 4 on the
                    // first row, three empty rows come first. A missing or unreadable Index gives
                    // 0, and then the row just follows the last one. An Index at or behind the
                    // current row count adds no padding.
                    int rowIndex = ParseIndex(r);
                    while (rowIndex > 0 && sheet.Table.Rows.Count < rowIndex - 1) sheet.Table.Rows.Add();
                    var row = sheet.Table.Rows.Add();
                    foreach (XmlElement c in r.SelectNodes("ss:Cell", ns))
                    {
                        // Cells are placed within the row the same way. Save writes no Index
                        // attributes, so padded cells come back as empty Cell elements.
                        int cellIndex = ParseIndex(c);
                        while (cellIndex > 0 && row.Cells.Count < cellIndex - 1) row.Cells.Add();
                        var cell = row.Cells.Add();
                        string sid = c.GetAttribute("StyleID", Ss);
                        if (sid.Length > 0) cell.StyleID = sid;
                        var data = (XmlElement)c.SelectSingleNode("ss:Data", ns);
                        if (data != null)
                        {
                            DataType t;
                            if (Enum.TryParse(data.GetAttribute("Type", Ss), out t)) cell.Data.Type = t;
                            cell.Data.Text = data.InnerText;
                        }
                    }
                }
            }
        }

        private static int ParseIndex(XmlElement e)
        {
            int i;
            return int.TryParse(e.GetAttribute("Index", Ss), NumberStyles.Integer, CultureInfo.InvariantCulture, out i) ? i : 0;
        }

        /// <summary>Writes the workbook as SpreadsheetML, which Excel opens as a workbook.</summary>
        public void Save(string filename)
        {
            using (var stream = new FileStream(filename, FileMode.Create, FileAccess.Write))
                Save(stream);
        }

        public void Save(Stream stream)
        {
            var settings = new XmlWriterSettings { Indent = true, Encoding = new UTF8Encoding(false) };
            using (var w = XmlWriter.Create(stream, settings))
            {
                w.WriteStartDocument();
                w.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
                w.WriteStartElement("Workbook", Ss);
                w.WriteAttributeString("xmlns", "ss", null, Ss);
                if (Styles.Count > 0)
                {
                    w.WriteStartElement("Styles", Ss);
                    foreach (WorksheetStyle s in Styles)
                    {
                        w.WriteStartElement("Style", Ss);
                        w.WriteAttributeString("ID", Ss, s.ID);
                        if (s.Alignment.Horizontal != StyleHorizontalAlignment.Automatic)
                        {
                            w.WriteStartElement("Alignment", Ss);
                            w.WriteAttributeString("Horizontal", Ss, s.Alignment.Horizontal.ToString());
                            w.WriteEndElement();
                        }
                        if (s.Font.Bold)
                        {
                            w.WriteStartElement("Font", Ss);
                            w.WriteAttributeString("Bold", Ss, "1");
                            w.WriteEndElement();
                        }
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                }
                foreach (Worksheet sheet in Worksheets)
                {
                    w.WriteStartElement("Worksheet", Ss);
                    w.WriteAttributeString("Name", Ss, sheet.Name ?? "");
                    w.WriteStartElement("Table", Ss);
                    foreach (WorksheetRow row in sheet.Table.Rows)
                    {
                        w.WriteStartElement("Row", Ss);
                        foreach (WorksheetCell cell in row.Cells)
                        {
                            w.WriteStartElement("Cell", Ss);
                            if (!string.IsNullOrEmpty(cell.StyleID)) w.WriteAttributeString("StyleID", Ss, cell.StyleID);
                            // A cell with no type and no text gets no Data element. One with text
                            // but no type is written as String.
                            if (cell.Data.Type != DataType.NotSet || !string.IsNullOrEmpty(cell.Data.Text))
                            {
                                w.WriteStartElement("Data", Ss);
                                w.WriteAttributeString("Type", Ss, (cell.Data.Type == DataType.NotSet ? DataType.String : cell.Data.Type).ToString());
                                w.WriteString(cell.Data.Text ?? "");
                                w.WriteEndElement();
                            }
                            w.WriteEndElement();
                        }
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                w.WriteEndDocument();
            }
        }
    }
}
