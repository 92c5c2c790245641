// Stand-in for Office Word automation (namespace Microsoft.Office.Interop.Word). No Word runs
// here: Documents.Open reads a .docx file (a zip holding word/document.xml) and keeps its tables,
// whose cells the importer reads by row and column (1-based), each cell's text ending, as in
// Word, with the end-of-cell mark "\r\a". Other formats (.doc) are refused. ApplicationClass
// carries ProgId("Word.Application") so that CreateObject finds it. Only the members 010 uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Runtime.InteropServices;
using System.Xml.Linq;

namespace Microsoft.Office.Interop.Word
{
    public enum WdStatistic
    {
        wdStatisticWords = 0, wdStatisticLines = 1, wdStatisticPages = 2, wdStatisticCharacters = 3,
        wdStatisticParagraphs = 4, wdStatisticCharactersWithSpaces = 5
    }

    public interface Application
    {
        Documents Documents { get; }
        bool Visible { get; set; }
        void Quit(ref object SaveChanges, ref object OriginalFormat, ref object RouteDocument);
    }

    [ComVisible(true)]
    [ProgId("Word.Application")]
    public class ApplicationClass : Application
    {
        private readonly Documents _documents = new Documents();
        public Documents Documents => _documents;
        public bool Visible { get; set; }
        public void Quit(ref object SaveChanges, ref object OriginalFormat, ref object RouteDocument) { Quit(); }
        public void Quit() { foreach (Document d in _documents.ToList()) d.Close(); }
    }

    public class Documents : IEnumerable
    {
        private readonly List<Document> _lista = new List<Document>();
        internal List<Document> ToList() => new List<Document>(_lista);
        public int Count => _lista.Count;


        public Document Open(object FileName)
        {
            var doc = new Document(this, Convert.ToString(FileName));
            _lista.Add(doc);
            return doc;
        }

        internal void Remove(Document d) { _lista.Remove(d); }
        public IEnumerator GetEnumerator() => _lista.GetEnumerator();
    }

    public class Document
    {
        private readonly Documents _parinte;
        public string FullName { get; }
        public Tables Tables { get; }

        internal Document(Documents parinte, string fileName)
        {
            _parinte = parinte;
            FullName = fileName;
            Tables = new Tables(CitesteTabele(fileName));
        }

        private static List<Table> CitesteTabele(string fileName)
        {
            XNamespace w = "http://schemas.openxmlformats.org/wordprocessingml/2006/main";
            XDocument xml;
            try
            {
                // A missing file throws ZipFile's own exception here, not the COMException that
                // Word raises.
                using (var zip = ZipFile.OpenRead(fileName))
                {
                    var intrare = zip.GetEntry("word/document.xml");
                    if (intrare == null) throw new COMException("Not a Word document: " + fileName);
                    using (var s = intrare.Open()) xml = XDocument.Load(s);
                }
            }
            catch (InvalidDataException)
            {
                throw new COMException("Only .docx documents can be read here: " + fileName);
            }
            var tabele = new List<Table>();
            foreach (var tbl in xml.Descendants(w + "tbl").Where(t => !t.Ancestors(w + "tbl").Any()))
            {
                var randuri = new List<List<string>>();
                foreach (var tr in tbl.Elements(w + "tr"))
                {
                    var celule = new List<string>();
                    foreach (var tc in tr.Elements(w + "tc"))
                    {
                        // Only w:t text is read, so the tabs and line breaks that Word puts into a
                        // cell's text are dropped in this stub.
                        var paragrafe = tc.Elements(w + "p").Select(p => string.Concat(p.Descendants(w + "t").Select(t => t.Value)));
                        celule.Add(string.Join("\r", paragrafe) + "\r\a");
                    }
                    randuri.Add(celule);
                }
                tabele.Add(new Table(randuri));
            }
            return tabele;
        }

        public void Close() { _parinte.Remove(this); }
        /// <summary>
        /// SaveChanges and the other arguments are ignored, so nothing is saved or asked, and the
        /// document only leaves Documents.
        /// </summary>
        public void Close(ref object SaveChanges, ref object OriginalFormat, ref object RouteDocument) { Close(); }
    }

    public class Tables : IEnumerable
    {
        private readonly List<Table> _lista;
        internal Tables(List<Table> lista) { _lista = lista; }
        public int Count => _lista.Count;
        public Table this[int Index] => _lista[Index - 1];
        public IEnumerator GetEnumerator() => _lista.GetEnumerator();
    }

    public class Table
    {
        private readonly List<List<string>> _randuri;

        internal Table(List<List<string>> randuri)
        {
            _randuri = randuri;
            Rows = new Rows(randuri.Count);
            Columns = new Columns(randuri.Count == 0 ? 0 : randuri.Max(r => r.Count));
        }

        public Rows Rows { get; }
        public Columns Columns { get; }

        /// <summary>The cell at a 1-based row and column; a row without that column throws, as in Word.</summary>
        public Cell Cell(int Row, int Column)
        {
            if (Row < 1 || Row > _randuri.Count || Column < 1 || Column > _randuri[Row - 1].Count)
                throw new COMException("The requested member of the collection does not exist.");
            return new Cell(_randuri[Row - 1][Column - 1]);
        }
    }

    public class Rows { internal Rows(int n) { Count = n; } public int Count { get; } }
    public class Columns { internal Columns(int n) { Count = n; } public int Count { get; } }

    public class Cell
    {
        internal Cell(string text) { Range = new Range(text); }
        public Range Range { get; }
    }

    public class Range
    {
        internal Range(string text) { Text = text; }
        /// <summary>
        /// Setting Text changes only this object in this stub. Unlike Word, the document and later
        /// Cell calls keep the text read from the file.
        /// </summary>
        public string Text { get; set; }
    }
}
