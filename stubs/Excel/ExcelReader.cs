// Stand-in for the ExcelDataReader 2.x API, in namespace GarneTo.Excel where DevizD finds it (its files call
// Excel.ExcelReaderFactory under the project import GarneTo; a root namespace Excel would clash with their
// Office aliases "Excel = Microsoft.Office.Interop.Excel"): ExcelReaderFactory, IExcelDataReader with
// ExceptionMessage, IsFirstRowAsColumnNames, AsDataSet and Close, as DevizD's import windows call them.
// The workbook is read by the NuGet ExcelDataReader 3.6.0; a file it can't open is reported through
// ExceptionMessage, the way the 2.x readers did, instead of an exception, and its stream is closed.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;

namespace GarneTo.Excel
{
    public interface IExcelDataReader : IDisposable
    {
        /// <summary>Why the file could not be opened, or null when it was.</summary>
        string ExceptionMessage { get; }
        /// <summary>When set, the first row of each sheet names its columns.</summary>
        bool IsFirstRowAsColumnNames { get; set; }
        /// <summary>One table per sheet, named as the sheet.</summary>
        DataSet AsDataSet();
        void Close();
    }

    public static class ExcelReaderFactory
    {
        /// <summary>A reader for an Excel 97-2003 (.xls) workbook.</summary>
        public static IExcelDataReader CreateBinaryReader(Stream fileStream)
        {
            return new ExcelReader(fileStream, () => ExcelDataReader.ExcelReaderFactory.CreateBinaryReader(fileStream));
        }

        /// <summary>A reader for an Excel 2007 (.xlsx) workbook.</summary>
        public static IExcelDataReader CreateOpenXmlReader(Stream fileStream)
        {
            return new ExcelReader(fileStream, () => ExcelDataReader.ExcelReaderFactory.CreateOpenXmlReader(fileStream));
        }
    }

    internal sealed class ExcelReader : IExcelDataReader
    {
        private ExcelDataReader.IExcelDataReader _reader;

        internal ExcelReader(Stream fileStream, Func<ExcelDataReader.IExcelDataReader> open)
        {
            try
            {
                _reader = open();
            }
            catch (Exception ex)
            {
                ExceptionMessage = ex.Message;
                fileStream.Dispose();
            }
        }

        public string ExceptionMessage { get; private set; }

        public bool IsFirstRowAsColumnNames { get; set; }

        public DataSet AsDataSet()
        {
            var ds = new DataSet();
            if (_reader == null) return ds;
            do
            {
                var table = new DataTable(_reader.Name);
                bool first = true;
                while (_reader.Read())
                {
                    int n = _reader.FieldCount;
                    if (first && IsFirstRowAsColumnNames)
                    {
                        var used = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
                        for (int i = 0; i < n; i++)
                        {
                            object v = _reader.GetValue(i);
                            string name = v == null ? "" : Convert.ToString(v, CultureInfo.CurrentCulture).Trim();
                            if (name.Length == 0 || used.Contains(name)) name = "Column" + i;
                            used.Add(name);
                            table.Columns.Add(name, typeof(object));
                        }
                        first = false;
                        continue;
                    }
                    while (table.Columns.Count < n) table.Columns.Add("Column" + table.Columns.Count, typeof(object));
                    var row = table.NewRow();
                    for (int i = 0; i < n; i++)
                    {
                        object v = _reader.GetValue(i);
                        row[i] = v ?? DBNull.Value;
                    }
                    table.Rows.Add(row);
                    first = false;
                }
                ds.Tables.Add(table);
            } while (_reader.NextResult());
            return ds;
        }

        public void Close()
        {
            if (_reader != null) _reader.Close();
        }

        public void Dispose()
        {
            if (_reader != null) _reader.Dispose();
            _reader = null;
        }
    }
}
