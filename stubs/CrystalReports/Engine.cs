// Stand-in for the report renderer's engine (namespace CrystalDecisions.CrystalReports.Engine).
// No .rpt layout is read or written. A report keeps what the code gives it: its data source,
// its parameters, and the settings made on its sections, report objects, subreports and print
// options. ExportToDisk writes the report's parameters and data rows to the file named, as plain
// tab-separated text whatever format is asked; PrintToPrinter prints the same text through
// System.Drawing.Printing.
//
// Layout comes from the generated report class itself: each public Section property names the
// section its getter returns, and each Parameter_X property (IParameterField) declares parameter X
// at its position. Sections, report objects, subreports and parameters that the code reaches by a
// name or position the report does not hold yet are added on first use; a report object reached
// by a name beginning with "Line" or "Box" is added as a line or box, any other as a text object.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Reflection;
using System.Text;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>
    /// Reading ReportDefinition, DataDefinition or ParameterFields triggers ReadLayout, which runs
    /// once per report. ReadLayout takes the generated subclass's readable properties in
    /// declaration order (sorted by metadata token) and registers Parameter_ fields before naming
    /// the Section properties. ToText writes the name, the title, the parameters, every data table
    /// and then each subreport in turn, and both ExportToDisk and PrintToPrinter print that same
    /// text. The section, object and subreport collections create an item for any name they are
    /// asked for but do not hold. An item reached by name is never created as a FieldObject.
    /// </summary>
    public class ReportDocument : Component
    {
        private string _name;
        private object _dataSource;
        private bool _layoutRead;
        private ReportDefinition _reportDefinition;
        private DataDefinition _dataDefinition;
        private ParameterFields _parameterFields;
        private Subreports _subreports;
        private readonly PrintOptions _printOptions = new PrintOptions();
        private readonly SummaryInfo _summaryInfo = new SummaryInfo();
        private readonly ExportOptions _exportOptions = new ExportOptions();

        public ReportDocument()
        {
        }

        internal ReportDocument(string name)
        {
            _name = name;
        }

        public virtual string ResourceName { get; set; }

        public virtual string FullResourceName { get; set; }

        public virtual bool NewGenerator { get; set; }

        /// <summary>A subreport's own name; otherwise the resource name, or the class name.</summary>
        public string Name
        {
            get
            {
                if (_name != null) return _name;
                string resource = ResourceName;
                return string.IsNullOrEmpty(resource) ? GetType().Name : resource;
            }
        }

        public ReportDefinition ReportDefinition
        {
            get
            {
                ReadLayout();
                return _reportDefinition;
            }
        }

        public DataDefinition DataDefinition
        {
            get
            {
                ReadLayout();
                return _dataDefinition;
            }
        }

        public ParameterFields ParameterFields
        {
            get { return DataDefinition.ParameterFields; }
        }

        public Subreports Subreports
        {
            get
            {
                if (_subreports == null) _subreports = new Subreports();
                return _subreports;
            }
        }

        public PrintOptions PrintOptions
        {
            get { return _printOptions; }
        }

        public SummaryInfo SummaryInfo
        {
            get { return _summaryInfo; }
        }

        public ExportOptions ExportOptions
        {
            get { return _exportOptions; }
        }

        public void SetDataSource(object dataSource)
        {
            _dataSource = dataSource;
        }

        public void SetParameterValue(string name, object val)
        {
            ParameterField field = ParameterFields.Find(name, "");
            field.CurrentValues.Clear();
            field.CurrentValues.AddValue(val);
        }

        /// <summary>Writes the report's text (see ToText) to the file; the format only names what was asked.</summary>
        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            _exportOptions.ExportFormatType = formatType;
            _exportOptions.DiskFileName = fileName;
            // Crystal Reports writes a file in the requested format, such as PDF. Here the file
            // always holds UTF-8 text, so a file named .pdf contains plain text.
            File.WriteAllText(fileName, ToText(), Encoding.UTF8);
        }

        /// <summary>
        /// Prints the report's text on the printer named in PrintOptions (the default printer when
        /// none is named); pages startPageN to endPageN, all when both are 0.
        /// </summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            // Crystal Reports prints the formatted report pages. Here each line of text is one
            // printed line in 9-point Courier New, and startPageN and endPageN count pages of that
            // text.
            string[] lines = ToText().Replace("\r\n", "\n").Split('\n');
            using (PrintDocument doc = new PrintDocument())
            using (Font font = new Font("Courier New", 9f))
            {
                if (!string.IsNullOrEmpty(_printOptions.PrinterName))
                {
                    doc.PrinterSettings.PrinterName = _printOptions.PrinterName;
                }
                doc.PrinterSettings.Copies = (short)Math.Max(1, nCopies);
                doc.PrinterSettings.Collate = collated;
                if (_printOptions.PaperOrientation != PaperOrientation.DefaultPaperOrientation)
                {
                    doc.DefaultPageSettings.Landscape = _printOptions.PaperOrientation == PaperOrientation.Landscape;
                }
                if (_printOptions.PrinterDuplex != PrinterDuplex.Default)
                {
                    doc.PrinterSettings.Duplex = (Duplex)(int)_printOptions.PrinterDuplex;
                }
                doc.DocumentName = Name;
                doc.PrintController = new StandardPrintController();
                int line = 0;
                int page = 1;
                doc.PrintPage += delegate (object sender, PrintPageEventArgs e)
                {
                    int perPage = Math.Max(1, (int)(e.MarginBounds.Height / font.GetHeight(e.Graphics)));
                    // Pages before the first one asked for are skipped without drawing.
                    while (startPageN > 1 && page < startPageN && line < lines.Length)
                    {
                        line += perPage;
                        page++;
                    }
                    float y = e.MarginBounds.Top;
                    for (int i = 0; i < perPage && line < lines.Length; i++, line++)
                    {
                        e.Graphics.DrawString(lines[line], font, Brushes.Black, e.MarginBounds.Left, y);
                        y += font.GetHeight(e.Graphics);
                    }
                    bool lastAsked = endPageN > 0 && page >= endPageN;
                    page++;
                    e.HasMorePages = line < lines.Length && !lastAsked;
                };
                doc.Print();
            }
        }

        /// <summary>Lets go of the data source; the report's settings stay.</summary>
        public void Close()
        {
            // Crystal Reports' Close unloads the report. Here only the data source is dropped, so
            // the report stays usable.
            _dataSource = null;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        /// <summary>The data source as tables: a DataSet's tables, a DataTable, a DataView, or a list of objects.</summary>
        internal IList<DataTable> DataTables()
        {
            List<DataTable> tables = new List<DataTable>();
            object source = _dataSource;
            if (source is DataSet)
            {
                foreach (DataTable t in ((DataSet)source).Tables) tables.Add(t);
            }
            else if (source is DataTable)
            {
                tables.Add((DataTable)source);
            }
            else if (source is DataView)
            {
                tables.Add(((DataView)source).ToTable());
            }
            else if (source is IEnumerable && !(source is string))
            {
                tables.Add(ListToTable((IEnumerable)source));
            }
            return tables;
        }

        private static DataTable ListToTable(IEnumerable items)
        {
            DataTable table = new DataTable("Date");
            PropertyInfo[] props = null;
            foreach (object item in items)
            {
                if (props == null)
                {
                    props = item == null ? new PropertyInfo[0] : item.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance);
                    // Every column is typed as string, unlike Crystal Reports, which keeps the
                    // property types. Numbers and dates are turned into text with ToString.
                    foreach (PropertyInfo p in props) table.Columns.Add(p.Name, typeof(string));
                    if (props.Length == 0) table.Columns.Add("Valoare", typeof(string));
                }
                DataRow row = table.NewRow();
                if (props.Length == 0)
                {
                    row[0] = item == null ? "" : item.ToString();
                }
                else
                {
                    for (int i = 0; i < props.Length; i++)
                    {
                        object v = props[i].GetIndexParameters().Length == 0 ? props[i].GetValue(item, null) : null;
                        row[i] = v == null ? "" : v.ToString();
                    }
                }
                table.Rows.Add(row);
            }
            return table;
        }

        /// <summary>
        /// The report as plain text: its name and title, its parameters (name: values), then each
        /// data table as a header line and one tab-separated line a row; subreports follow.
        /// </summary>
        internal string ToText()
        {
            StringBuilder sb = new StringBuilder();
            AppendText(sb);
            return sb.ToString();
        }

        private void AppendText(StringBuilder sb)
        {
            sb.AppendLine("Raport: " + Name);
            if (!string.IsNullOrEmpty(_summaryInfo.ReportTitle))
            {
                sb.AppendLine("Titlu: " + _summaryInfo.ReportTitle);
            }
            foreach (ParameterField f in ParameterFields)
            {
                sb.AppendLine(f.Name + ": " + f.ValueText);
            }
            foreach (DataTable t in DataTables())
            {
                sb.AppendLine();
                sb.AppendLine("[" + t.TableName + "]");
                List<string> cells = new List<string>();
                foreach (DataColumn c in t.Columns) cells.Add(c.ColumnName);
                sb.AppendLine(string.Join("\t", cells.ToArray()));
                foreach (DataRow r in t.Rows)
                {
                    if (r.RowState == DataRowState.Deleted) continue;
                    cells.Clear();
                    foreach (DataColumn c in t.Columns) cells.Add(Convert.ToString(r[c]));
                    sb.AppendLine(string.Join("\t", cells.ToArray()));
                }
            }
            foreach (ReportDocument sub in Subreports)
            {
                sb.AppendLine();
                sub.AppendText(sb);
            }
        }

        /// <summary>Reads the sections and parameters the generated report class declares (see the file's top comment).</summary>
        private void ReadLayout()
        {
            if (_layoutRead) return;
            _layoutRead = true;
            _reportDefinition = new ReportDefinition();
            _parameterFields = new ParameterFields(Name);
            _dataDefinition = new DataDefinition(_parameterFields);

            List<PropertyInfo> declared = new List<PropertyInfo>();
            for (Type t = GetType(); t != null && t != typeof(ReportClass) && t != typeof(ReportDocument); t = t.BaseType)
            {
                foreach (PropertyInfo p in t.GetProperties(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly))
                {
                    if (p.GetIndexParameters().Length == 0 && p.CanRead) declared.Add(p);
                }
            }
            declared.Sort((a, b) => a.MetadataToken.CompareTo(b.MetadataToken));
            foreach (PropertyInfo p in declared)
            {
                if (typeof(IParameterField).IsAssignableFrom(p.PropertyType) && p.Name.StartsWith("Parameter_", StringComparison.Ordinal))
                {
                    _parameterFields.Find(p.Name.Substring("Parameter_".Length), "");
                }
            }
            foreach (PropertyInfo p in declared)
            {
                if (p.PropertyType == typeof(Section))
                {
                    Section s = p.GetValue(this, null) as Section;
                    if (s != null && string.IsNullOrEmpty(s.Name)) s.Name = p.Name;
                }
            }
        }
    }

    /// <summary>Base of the generated report classes.</summary>
    public class ReportClass : ReportDocument
    {
    }

    public class SummaryInfo
    {
        public string ReportTitle { get; set; }
    }

    public class PrintOptions
    {
        public PaperOrientation PaperOrientation { get; set; }
        public CrystalDecisions.Shared.PaperSize PaperSize { get; set; }
        public PrinterDuplex PrinterDuplex { get; set; }
        public string PrinterName { get; set; }
    }

    public class DataDefinition
    {
        private readonly ParameterFields _parameterFields;

        internal DataDefinition(ParameterFields parameterFields)
        {
            _parameterFields = parameterFields;
        }

        public ParameterFields ParameterFields
        {
            get { return _parameterFields; }
        }
    }

    public class ReportDefinition
    {
        private readonly Sections _sections = new Sections();

        public Sections Sections
        {
            get { return _sections; }
        }
    }

    /// <summary>A report's sections; a position or name not held yet is added on first use.</summary>
    public class Sections : IEnumerable
    {
        private readonly List<Section> _items = new List<Section>();

        public int Count
        {
            get { return _items.Count; }
        }

        public Section this[int index]
        {
            get
            {
                if (index < 0) throw new ArgumentOutOfRangeException("index");
                while (_items.Count <= index) _items.Add(new Section(""));
                return _items[index];
            }
        }

        public Section this[string name]
        {
            get
            {
                foreach (Section s in _items)
                {
                    if (string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)) return s;
                }
                Section added = new Section(name);
                _items.Add(added);
                return added;
            }
        }

        public IEnumerator GetEnumerator()
        {
            return _items.GetEnumerator();
        }
    }

    public class Section
    {
        private readonly ReportObjects _reportObjects = new ReportObjects();
        private readonly SectionFormat _sectionFormat = new SectionFormat();

        public Section(string name)
        {
            Name = name;
        }

        public string Name { get; internal set; }

        public int Height { get; set; }

        public SectionFormat SectionFormat
        {
            get { return _sectionFormat; }
        }

        public ReportObjects ReportObjects
        {
            get { return _reportObjects; }
        }
    }

    public class SectionFormat
    {
        public bool EnableSuppress { get; set; }
        public Color BackgroundColor { get; set; }
    }

    /// <summary>A section's report objects; see the file's top comment for objects added on first use.</summary>
    public class ReportObjects : IEnumerable
    {
        private readonly List<ReportObject> _items = new List<ReportObject>();

        public int Count
        {
            get { return _items.Count; }
        }

        public ReportObject this[int index]
        {
            get
            {
                if (index < 0) throw new ArgumentOutOfRangeException("index");
                while (_items.Count <= index) _items.Add(new TextObject("Text" + (_items.Count + 1)));
                return _items[index];
            }
        }

        public ReportObject this[string name]
        {
            get
            {
                foreach (ReportObject o in _items)
                {
                    if (string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase)) return o;
                }
                ReportObject added;
                if (name.StartsWith("Line", StringComparison.OrdinalIgnoreCase)) added = new LineObject(name);
                else if (name.StartsWith("Box", StringComparison.OrdinalIgnoreCase)) added = new BoxObject(name);
                else added = new TextObject(name);
                _items.Add(added);
                return added;
            }
        }

        public IEnumerator GetEnumerator()
        {
            return _items.GetEnumerator();
        }
    }

    public abstract class ReportObject
    {
        private readonly ObjectFormat _objectFormat = new ObjectFormat();
        private readonly Border _border = new Border();

        protected ReportObject(string name)
        {
            Name = name;
        }

        public string Name { get; private set; }

        public abstract ReportObjectKind Kind { get; }

        public int Left { get; set; }
        public int Top { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }

        public ObjectFormat ObjectFormat
        {
            get { return _objectFormat; }
        }

        public Border Border
        {
            get { return _border; }
        }
    }

    public class ObjectFormat
    {
        public bool EnableSuppress { get; set; }
        public bool EnableCanGrow { get; set; }
        public Alignment HorizontalAlignment { get; set; }
    }

    public class Border
    {
        public Color BorderColor { get; set; }
        public Color BackgroundColor { get; set; }
    }

    /// <summary>A line keeps both its ends: Right and Bottom are set apart from Left and Top.</summary>
    public class LineObject : ReportObject
    {
        public LineObject(string name) : base(name)
        {
            LineStyle = LineStyle.SingleLine;
            LineColor = Color.Black;
        }

        public override ReportObjectKind Kind
        {
            get { return ReportObjectKind.LineObject; }
        }

        public int Right { get; set; }
        public int Bottom { get; set; }
        public LineStyle LineStyle { get; set; }
        public Color LineColor { get; set; }
        public int LineThickness { get; set; }
    }

    public class BoxObject : ReportObject
    {
        public BoxObject(string name) : base(name)
        {
            LineStyle = LineStyle.SingleLine;
            LineColor = Color.Black;
        }

        public override ReportObjectKind Kind
        {
            get { return ReportObjectKind.BoxObject; }
        }

        public int Right { get; set; }
        public int Bottom { get; set; }
        public LineStyle LineStyle { get; set; }
        public Color LineColor { get; set; }
        public int LineThickness { get; set; }
    }

    public class TextObject : ReportObject
    {
        public TextObject(string name) : base(name)
        {
            Font = new Font("Arial", 10f);
            Color = Color.Black;
            Text = "";
        }

        public override ReportObjectKind Kind
        {
            get { return ReportObjectKind.TextObject; }
        }

        public string Text { get; set; }
        public Font Font { get; private set; }
        public Color Color { get; private set; }

        public void ApplyFont(Font font)
        {
            Font = font;
        }

        public void ApplyFontColor(Color color)
        {
            Color = color;
        }
    }

    public class FieldObject : ReportObject
    {
        public FieldObject(string name) : base(name)
        {
            Font = new Font("Arial", 10f);
            Color = Color.Black;
        }

        public override ReportObjectKind Kind
        {
            get { return ReportObjectKind.FieldObject; }
        }

        public Font Font { get; private set; }
        public Color Color { get; private set; }

        public void ApplyFont(Font font)
        {
            Font = font;
        }

        public void ApplyFontColor(Color color)
        {
            Color = color;
        }
    }

    /// <summary>A report's subreports, each a ReportDocument named after its .rpt; a name not held yet is added on first use.</summary>
    public class Subreports : IEnumerable
    {
        private readonly List<ReportDocument> _items = new List<ReportDocument>();

        public int Count
        {
            get { return _items.Count; }
        }

        public ReportDocument this[int index]
        {
            get { return _items[index]; }
        }

        public ReportDocument this[string name]
        {
            get
            {
                foreach (ReportDocument r in _items)
                {
                    if (string.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase)) return r;
                }
                ReportDocument added = new ReportDocument(name);
                _items.Add(added);
                return added;
            }
        }

        public IEnumerator GetEnumerator()
        {
            return _items.GetEnumerator();
        }
    }
}
