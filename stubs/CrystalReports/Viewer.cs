// Stand-in for the report renderer's viewer control (namespace CrystalDecisions.Windows.Forms).
// CrystalReportViewer shows the report it is given in a grid: a page (tab) with the report's
// parameters when it has any, then one page for each data table. The page view's first control
// is the TabControl holding those pages; the page commands move between them. The toolbar has the
// page, print and export commands; print sends the report to PrintToPrinter, export writes it with
// ExportToDisk (plain text, see the engine's top comment). The Display*/Show* switches show or
// hide the toolbar, the status bar and the export button; the others are kept as given.
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    /// <summary>The viewer's page area; Controls[0] is the TabControl of pages.</summary>
    public class PageView : Control
    {
        private readonly TabControl _pages = new TabControl();

        public PageView()
        {
            // Anchored rather than docked, so bounds set on it by the caller stay.
            _pages.Bounds = ClientRectangle;
            _pages.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            Controls.Add(_pages);
        }

        internal TabControl Pages
        {
            get { return _pages; }
        }
    }

    public class CrystalReportViewer : UserControl
    {
        private readonly PageView _pageView = new PageView();
        private readonly ToolStrip _toolbar = new ToolStrip();
        private readonly StatusStrip _statusBar = new StatusStrip();
        private readonly ToolStripStatusLabel _statusText = new ToolStripStatusLabel();
        private readonly ToolStripButton _exportButton = new ToolStripButton("Export");
        private object _reportSource;
        private ReportDocument _report;
        private int _zoom = 100;
        private bool _showExportButton = false;
        private bool _displayStatusBar = true;
        private bool _displayToolbar = true;

        public CrystalReportViewer()
        {
            _pageView.Dock = DockStyle.Fill;
            _toolbar.Dock = DockStyle.Top;
            _statusBar.Dock = DockStyle.Bottom;
            _statusBar.Items.Add(_statusText);
            _toolbar.Items.Add(new ToolStripButton("|<", null, delegate { ShowFirstPage(); }));
            _toolbar.Items.Add(new ToolStripButton("<", null, delegate { ShowPreviousPage(); }));
            _toolbar.Items.Add(new ToolStripButton(">", null, delegate { ShowNextPage(); }));
            _toolbar.Items.Add(new ToolStripButton(">|", null, delegate { ShowLastPage(); }));
            _toolbar.Items.Add(new ToolStripButton("Print", null, delegate { PrintReport(); }));
            _exportButton.Click += delegate { ExportReport(); };
            _exportButton.Visible = false;
            _toolbar.Items.Add(_exportButton);
            Controls.Add(_pageView);
            Controls.Add(_statusBar);
            Controls.Add(_toolbar);
            _pageView.Pages.SelectedIndexChanged += delegate { ShowStatus(); };
        }

        public int ActiveViewIndex { get; set; }
        public bool DisplayBackgroundEdge { get; set; }
        public bool DisplayGroupTree { get; set; }
        public bool ShowGroupTreeButton { get; set; }
        public bool EnableDrillDown { get; set; }
        public string SelectionFormula { get; set; }
        public string ViewTimeSelectionFormula { get; set; }

        public bool DisplayToolbar
        {
            get { return _displayToolbar; }
            set { _displayToolbar = value; _toolbar.Visible = value; }
        }

        public bool DisplayStatusBar
        {
            get { return _displayStatusBar; }
            set { _displayStatusBar = value; _statusBar.Visible = value; }
        }

        public bool ShowExportButton
        {
            get { return _showExportButton; }
            set { _showExportButton = value; _exportButton.Visible = value; }
        }

        /// <summary>A report document, or a cached report component whose report is created here.</summary>
        public object ReportSource
        {
            get { return _reportSource; }
            set
            {
                _reportSource = value;
                _report = value as ReportDocument;
                if (_report == null && value is ICachedReport)
                {
                    _report = ((ICachedReport)value).CreateReport();
                }
                ShowReport();
            }
        }

        private void ShowReport()
        {
            TabControl pages = _pageView.Pages;
            pages.TabPages.Clear();
            if (_report != null)
            {
                DataTable parameters = new DataTable("Parametri");
                parameters.Columns.Add("Parametru", typeof(string));
                parameters.Columns.Add("Valoare", typeof(string));
                foreach (ParameterField f in _report.ParameterFields)
                {
                    parameters.Rows.Add(f.Name, f.ValueText);
                }
                if (parameters.Rows.Count > 0) AddPage(parameters);
                foreach (DataTable t in _report.DataTables()) AddPage(t);
            }
            ShowStatus();
        }

        private void AddPage(DataTable table)
        {
            TabPage page = new TabPage(table.TableName);
            DataGridView grid = new DataGridView();
            grid.Dock = DockStyle.Fill;
            grid.ReadOnly = true;
            grid.AllowUserToAddRows = false;
            grid.AllowUserToDeleteRows = false;
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells;
            grid.DefaultCellStyle.WrapMode = DataGridViewTriState.True;
            grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells;
            grid.DataSource = table;
            page.Controls.Add(grid);
            _pageView.Pages.TabPages.Add(page);
            ApplyZoom(grid);
        }

        private void ApplyZoom(DataGridView grid)
        {
            // Values of 1 and 2 stand for page width and whole page: shown at full size.
            float factor = _zoom > 2 ? _zoom / 100f : 1f;
            grid.Font = new Font(Font.FontFamily, Math.Max(1f, Font.Size * factor), Font.Style);
        }

        private void ShowStatus()
        {
            _statusText.Text = _report == null ? "" : _report.Name + "  " + GetCurrentPageNumber() + " / " + _pageView.Pages.TabCount;
        }

        public void Zoom(int zoomLevel)
        {
            _zoom = zoomLevel;
            foreach (TabPage page in _pageView.Pages.TabPages)
            {
                foreach (Control c in page.Controls)
                {
                    if (c is DataGridView) ApplyZoom((DataGridView)c);
                }
            }
        }

        /// <summary>The selected page, counted from 1; 0 when nothing is shown.</summary>
        public int GetCurrentPageNumber()
        {
            return _pageView.Pages.SelectedIndex + 1;
        }

        private void ShowPage(int index)
        {
            TabControl pages = _pageView.Pages;
            if (pages.TabCount == 0) return;
            pages.SelectedIndex = Math.Max(0, Math.Min(pages.TabCount - 1, index));
            ShowStatus();
        }

        public void ShowFirstPage()
        {
            ShowPage(0);
        }

        public void ShowPreviousPage()
        {
            ShowPage(_pageView.Pages.SelectedIndex - 1);
        }

        public void ShowNextPage()
        {
            ShowPage(_pageView.Pages.SelectedIndex + 1);
        }

        public void ShowLastPage()
        {
            ShowPage(_pageView.Pages.TabCount - 1);
        }

        public void PrintReport()
        {
            if (_report == null) return;
            try
            {
                _report.PrintToPrinter(1, false, 0, 0);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        private void ExportReport()
        {
            if (_report == null) return;
            using (SaveFileDialog dlg = new SaveFileDialog())
            {
                dlg.FileName = _report.Name + ".txt";
                if (dlg.ShowDialog(this) == DialogResult.OK)
                {
                    _report.ExportToDisk(ExportFormatType.NoFormat, dlg.FileName);
                }
            }
        }
    }
}
