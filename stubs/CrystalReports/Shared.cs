// Stand-in for the report renderer's shared types (namespace CrystalDecisions.Shared).
// Only what the parts call: the option enums, the export options, and the parameter fields
// with their values. A report's parameters live in a ParameterFields list kept by the report.
using System;
using System.Collections;
using System.Collections.Generic;

namespace CrystalDecisions.Shared
{
    public enum ExportFormatType
    {
        NoFormat = 0,
        CrystalReport = 1,
        RichText = 2,
        WordForWindows = 3,
        Excel = 4,
        PortableDocFormat = 5,
        HTML32 = 6,
        HTML40 = 7,
        ExcelRecord = 8
    }

    /// <summary>What the last export asked for.</summary>
    public class ExportOptions
    {
        public ExportFormatType ExportFormatType { get; set; }
        public string DiskFileName { get; set; }
    }

    public enum PaperOrientation
    {
        DefaultPaperOrientation = 0,
        Portrait = 1,
        Landscape = 2
    }

    public enum PaperSize
    {
        DefaultPaperSize = 0,
        PaperLetter = 1,
        PaperA3 = 8,
        PaperA4 = 9,
        PaperA5 = 11
    }

    public enum PrinterDuplex
    {
        Default = 0,
        Simplex = 1,
        Vertical = 2,
        Horizontal = 3
    }

    public enum LineStyle
    {
        NoLine = 0,
        SingleLine = 1,
        DoubleLine = 2,
        DashLine = 3,
        DotLine = 4
    }

    public enum Alignment
    {
        DefaultAlign = 0,
        LeftAlign = 1,
        HorizontalCenterAlign = 2,
        RightAlign = 3,
        Justified = 4
    }

    public enum ReportObjectKind
    {
        FieldObject = 1,
        TextObject = 2,
        LineObject = 3,
        BoxObject = 4,
        PictureObject = 5
    }

    /// <summary>Handed to ICachedReport.GetCustomizedCacheKey; carries nothing the parts read.</summary>
    public class RequestContext
    {
    }

    public abstract class ParameterValue
    {
        public abstract bool IsRange { get; }
    }

    public class ParameterDiscreteValue : ParameterValue
    {
        public object Value { get; set; }

        public override bool IsRange
        {
            get { return false; }
        }

        public override string ToString()
        {
            return Value == null ? "" : Value.ToString();
        }
    }

    /// <summary>The values a parameter holds, in the order they were added.</summary>
    public class ParameterValues : IEnumerable
    {
        private readonly List<ParameterValue> _values = new List<ParameterValue>();

        public int Count
        {
            get { return _values.Count; }
        }

        public ParameterValue this[int index]
        {
            get { return _values[index]; }
        }

        public void Add(ParameterValue value)
        {
            _values.Add(value);
        }

        /// <summary>A plain value is kept as a discrete value.</summary>
        public void AddValue(object value)
        {
            ParameterValue pv = value as ParameterValue;
            if (pv == null)
            {
                pv = new ParameterDiscreteValue { Value = value };
            }
            _values.Add(pv);
        }

        public void Clear()
        {
            _values.Clear();
        }

        public IEnumerator GetEnumerator()
        {
            return _values.GetEnumerator();
        }
    }

    public interface IParameterField
    {
        string Name { get; }
        string ReportName { get; }
        ParameterValues CurrentValues { get; }
    }

    public class ParameterField : IParameterField
    {
        private readonly ParameterValues _currentValues = new ParameterValues();

        public ParameterField(string name, string reportName)
        {
            Name = name;
            ReportName = reportName;
        }

        public string Name { get; private set; }

        public string ReportName { get; private set; }

        public ParameterValues CurrentValues
        {
            get { return _currentValues; }
        }

        /// <summary>The current values joined by ", ", as they are written out.</summary>
        public string ValueText
        {
            get
            {
                List<string> parts = new List<string>();
                foreach (ParameterValue v in _currentValues)
                {
                    parts.Add(v.ToString());
                }
                return string.Join(", ", parts.ToArray());
            }
        }
    }

    /// <summary>
    /// A report's parameters. Names match without regard to case; a name the report does not
    /// hold yet is added when it is looked up, since there is no layout file to declare it.
    /// </summary>
    public class ParameterFields : IEnumerable
    {
        private readonly List<ParameterField> _fields = new List<ParameterField>();
        private readonly string _reportName;

        public ParameterFields(string reportName)
        {
            _reportName = reportName ?? "";
        }

        public int Count
        {
            get { return _fields.Count; }
        }

        public ParameterField this[int index]
        {
            get { return _fields[index]; }
        }

        public ParameterField this[string name]
        {
            get { return Find(name, ""); }
        }

        public ParameterField Find(string name, string reportName)
        {
            foreach (ParameterField f in _fields)
            {
                if (string.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
                {
                    return f;
                }
            }
            ParameterField added = new ParameterField(name, string.IsNullOrEmpty(reportName) ? _reportName : reportName);
            _fields.Add(added);
            return added;
        }

        public IEnumerator GetEnumerator()
        {
            return _fields.GetEnumerator();
        }
    }
}
