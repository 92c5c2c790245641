/*
 * A window that shows Crystal Reports documents, one per tab page, reached only through two static
 * accessors: one keeps a shown main window, the other an unshown preview window, and each is
 * rebuilt once disposed. addReport either makes a new reportViewTabPage through addTabPage or
 * reuses the page at a given index, then selects it and binds the report. paramReportView, which
 * the caller sets, sizes new pages and can resize the page view. On load the window restores its
 * size, position and maximized or minimized state from values read through clsFormatareCheckBox
 * under "\Vizualizare Rapoarte\". On closing it writes them back and closes every tab, disposing
 * each report.
 */
using CrystalDecisions.CrystalReports.Engine;
using GarneTo.FormatareControale;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace Garneto.ReportTools;

[DesignerGenerated]
public class frmReportViewer : Form
{
	private IContainer components;

	[AccessedThroughProperty("btnCloseRap")]
	private Button _btnCloseRap;

	[AccessedThroughProperty("TabControlRapoarte")]
	private TabControl _TabControlRapoarte;

	/// <summary>
	/// Main window returned by GetInstance, replaced whenever it is null or disposed.
	/// </summary>
	private static frmReportViewer m_Instance;

	/// <summary>
	/// Preview window returned by GetInstancePreview; it is created but not shown, so the caller
	/// decides when to display it.
	/// </summary>
	private static frmReportViewer m_Instance_preview;

	/// <summary>
	/// Optional layout settings. A new page reads them in its constructor, so they must be assigned
	/// before addReport creates the page. Null means pages fill the tab control and addReport skips
	/// its extra resizing.
	/// </summary>
	public parametriiReportView paramReportView;

	private const string LocatieRegistriSetariFereastraRapoarte = "\\Vizualizare Rapoarte\\";

	[DebuggerNonUserCode]
	protected override void Dispose(bool disposing)
	{
		if (disposing && components != null)
		{
			components.Dispose();
		}
		base.Dispose(disposing);
	}

	[DebuggerStepThrough]
	private void InitializeComponent()
	{
		System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Garneto.ReportTools.frmReportViewer));
		TabControlRapoarte = new System.Windows.Forms.TabControl();
		btnCloseRap = new System.Windows.Forms.Button();
		SuspendLayout();
		TabControlRapoarte.Dock = System.Windows.Forms.DockStyle.Fill;
		TabControlRapoarte.Location = new System.Drawing.Point(0, 0);
		TabControlRapoarte.Multiline = true;
		TabControlRapoarte.Name = "TabControlRapoarte";
		TabControlRapoarte.SelectedIndex = 0;
		TabControlRapoarte.Size = new System.Drawing.Size(982, 632);
		TabControlRapoarte.TabIndex = 3;
		btnCloseRap.Anchor = ((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right));
		btnCloseRap.BackColor = System.Drawing.SystemColors.Control;
		btnCloseRap.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 238);
		btnCloseRap.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
		btnCloseRap.Location = new System.Drawing.Point(965, 2);
		btnCloseRap.Name = "btnCloseRap";
		btnCloseRap.Size = new System.Drawing.Size(17, 20);
		btnCloseRap.TabIndex = 4;
		btnCloseRap.Text = "X";
		btnCloseRap.UseVisualStyleBackColor = false;
		AutoScaleBaseSize = new System.Drawing.Size(5, 13);
		BackColor = System.Drawing.Color.Silver;
		BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
		ClientSize = new System.Drawing.Size(982, 632);
		Controls.Add(btnCloseRap);
		Controls.Add(TabControlRapoarte);
		Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
		Name = "frmReportViewer";
		StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
		Text = "Formulare de raportare";
		ResumeLayout(false);
	}

	/// <summary>
	/// The setter detaches btnCloseRap_Click from the old button and attaches it to the new one, so
	/// the assignment in InitializeComponent is what wires the close button.
	/// </summary>
	internal virtual Button btnCloseRap
	{
		get
		{
			return _btnCloseRap;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			EventHandler clickHandler = btnCloseRap_Click;
			// This local shadows the property and holds first the old button, then the new one.
			Button btnCloseRap = _btnCloseRap;
			if (btnCloseRap != null)
			{
				btnCloseRap.Click -= clickHandler;
			}
			_btnCloseRap = value;
			btnCloseRap = _btnCloseRap;
			if (btnCloseRap != null)
			{
				btnCloseRap.Click += clickHandler;
			}
		}
	}

	/// <summary>
	/// Unlike btnCloseRap, the setter only stores the control and wires no events.
	/// </summary>
	public virtual TabControl TabControlRapoarte
	{
		get
		{
			return _TabControlRapoarte;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			_TabControlRapoarte = value;
		}
	}

	/// <summary>
	/// Private, so windows come only from GetInstance or GetInstancePreview. The Load and
	/// FormClosing handlers are subscribed before the controls are built.
	/// </summary>
	private frmReportViewer()
	{
		base.FormClosing += frmReportViewer_FormClosing;
		base.Load += frmReportViewer_Load;
		InitializeComponent();
	}

	/// <summary>
	/// Show is called only when a new window is built. Later calls return the existing window as it
	/// is.
	/// </summary>
	public static frmReportViewer GetInstance()
	{
		if (m_Instance == null || m_Instance.IsDisposed)
		{
			m_Instance = new frmReportViewer();
			m_Instance.TabControlRapoarte.TabPages.Clear();
			m_Instance.Show();
		}
		return m_Instance;
	}

	public static frmReportViewer GetInstancePreview()
	{
		if (m_Instance_preview == null || m_Instance_preview.IsDisposed)
		{
			m_Instance_preview = new frmReportViewer();
			m_Instance_preview.TabControlRapoarte.TabPages.Clear();
		}
		return m_Instance_preview;
	}

	/// <summary>
	/// Closes the selected tab: it detaches the report from the viewer, disposes the report and
	/// removes and disposes the page. With no tab selected (SelectedIndex -1) it does nothing. Each
	/// page is cast to reportViewTabPage.
	/// </summary>
	private void btnCloseRap_Click(object sender, EventArgs e)
	{
		int selectedIndex = TabControlRapoarte.SelectedIndex;
		if (selectedIndex >= 0)
		{
			// The document is read before the next line clears the source, so it can still be
			// disposed after the viewer lets go of it.
			ReportDocument reportDocument = (ReportDocument)((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.ReportSource;
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.ReportSource = null;
			if (reportDocument != null)
			{
				reportDocument.Dispose();
				// Collects the report's generation and then all generations, so its memory is
				// freed right away rather than at the next automatic collection.
				GC.Collect(GC.GetGeneration(reportDocument));
				GC.Collect();
			}
			// The focus leaves the page first: Mono moves a removed page's focus through the tab
			// strip while the strip still selects the removed index (ArgumentOutOfRange).
			ActiveControl = TabControlRapoarte;
			// The page is taken before RemoveAt because removal alone does not dispose it.
			TabPage tabPage = TabControlRapoarte.TabPages[selectedIndex];
			TabControlRapoarte.TabPages.RemoveAt(selectedIndex);
			tabPage.Dispose();
		}
	}

	/// <summary>
	/// With pozitieTab -1 a new page is appended. Any other value reuses the existing page at that
	/// index and binds the new report over the old one; that earlier report is not disposed here.
	/// toolTip must not be null, because it is trimmed. The page is selected before the report is
	/// bound.
	/// </summary>
	public void addReport(bool trial, ReportDocument raport, string titluRaport, int pozitieTab, string toolTip)
	{
		checked
		{
			reportViewTabPage reportViewTabPage2;
			if (pozitieTab == -1)
			{
				pozitieTab = TabControlRapoarte.TabCount + 1;
				reportViewTabPage2 = addTabPage(trial);
			}
			else
			{
				// An index outside the tab range throws ArgumentOutOfRangeException, and a page
				// that is not a reportViewTabPage fails the cast.
				reportViewTabPage2 = (reportViewTabPage)TabControlRapoarte.TabPages[pozitieTab];
			}
			reportViewTabPage2.Text = titluRaport;
			if (toolTip.Trim().Length > 0)
			{
				reportViewTabPage2.ToolTipText = toolTip;
			}
			TabControlRapoarte.SelectedTab = reportViewTabPage2;
			reportViewTabPage2.ReportView.ReportSource = raport;
			// Resizing below happens only when parameters exist and _afisareLabelMainRaport is
			// false.
			if (Information.IsNothing(RuntimeHelpers.GetObjectValue(paramReportView)) || paramReportView._afisareLabelMainRaport)
			{
				return;
			}
			System.Collections.IEnumerator enumerator = default(System.Collections.IEnumerator);
			try
			{
				// The page's first control is the CrystalReportViewer added by the
				// reportViewTabPage constructor. Its children are searched for the PageView.
				enumerator = TabControlRapoarte.SelectedTab.Controls[0].Controls.GetEnumerator();
				while (enumerator.MoveNext())
				{
					Control control = (Control)RuntimeHelpers.GetObjectValue(enumerator.Current);
					if (control is CrystalDecisions.Windows.Forms.PageView)
					{
						// The PageView's first child is cast to TabControl and moved up 23 pixels,
						// with 23 added to its height, so its top strip is clipped. For example,
						// _latime 800 and _inaltime 600 give width 795 and height 623.
						TabControl obj = (TabControl)((CrystalDecisions.Windows.Forms.PageView)control).Controls[0];
						obj.Location = new Point(1, -23);
						obj.Width = paramReportView._latime - 5;
						obj.Height = paramReportView._inaltime + 23;
						obj.Anchor = AnchorStyles.Left | AnchorStyles.Right | AnchorStyles.Top | AnchorStyles.Bottom;
					}
				}
			}
			finally
			{
				if (enumerator is IDisposable)
				{
					(enumerator as IDisposable).Dispose();
				}
			}
		}
	}

	/// <summary>
	/// Builds a page from paramReportView and turns on the export button. It also attaches an
	/// invisible Print item with a Ctrl+P shortcut that calls itemmeniu_Click.
	/// </summary>
	private reportViewTabPage addTabPage(bool trial)
	{
		TabControlRapoarte.SuspendLayout();
		reportViewTabPage reportViewTabPage2 = new reportViewTabPage(paramReportView);
		reportViewTabPage2.Location = new System.Drawing.Point(4, 22);
		reportViewTabPage2.Name = "TabPage1";
		reportViewTabPage2.Size = new System.Drawing.Size(714, 285);
		reportViewTabPage2.TabIndex = 0;
		reportViewTabPage2.Text = "TabPage1";
		reportViewTabPage2.UseVisualStyleBackColor = true;
		reportViewTabPage2.ReportView.ShowExportButton = true;
		System.Windows.Forms.ContextMenu contextMenu = new System.Windows.Forms.ContextMenu();
		System.Windows.Forms.MenuItem menuItem = new System.Windows.Forms.MenuItem();
		menuItem.Shortcut = System.Windows.Forms.Shortcut.CtrlP;
		menuItem.Visible = false;
		menuItem.Text = "Print";
		menuItem.Click += itemmeniu_Click;
		contextMenu.MenuItems.Add(menuItem);
		// This is the form's own ContextMenu, so each new page replaces the menu set for the
		// previous one.
		ContextMenu = contextMenu;
		TabControlRapoarte.Controls.Add(reportViewTabPage2);
		TabControlRapoarte.ResumeLayout(false);
		return reportViewTabPage2;
	}

	/// <summary>
	/// Prints the report of whichever tab is selected when Ctrl+P fires, not necessarily the page
	/// whose creation set the menu.
	/// </summary>
	private void itemmeniu_Click(object sender, EventArgs e)
	{
		if (TabControlRapoarte.SelectedTab != null)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.PrintReport();
		}
	}

	/// <summary>
	/// Missing or unreadable flags count as false, and non-numeric sizes become 0. Only positive
	/// sizes and a position other than (0,0) are applied, so a fresh install keeps the designer
	/// size and start position. If both flags are stored as true, maximized wins.
	/// </summary>
	private void frmReportViewer_Load(object sender, EventArgs e)
	{
		bool maximizat = frmReportViewer.getBoolValue(clsFormatareCheckBox.get_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "maximizat"), defaultReturnValue: false);
		bool minimizat = frmReportViewer.getBoolValue(clsFormatareCheckBox.get_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "minimizat"), defaultReturnValue: false);
		int latime = frmReportViewer.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pagWidth"));
		int inaltime = frmReportViewer.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pagHeigth"));
		Point point = default(Point);
		point = default(Point);
		// A failure while reading the position is swallowed, leaving that coordinate at 0.
		try
		{
			point.X = frmReportViewer.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pozitieFereastrax"));
			point.Y = frmReportViewer.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pozitieFereastray"));
		}
		catch (Exception ex)
		{
			ProjectData.SetProjectError(ex);
			Exception ex2 = ex;
			ProjectData.ClearProjectError();
		}
		if (!maximizat && !minimizat)
		{
			if (!Information.IsNothing(latime) && latime > 0)
			{
				Width = latime;
			}
			if (!Information.IsNothing(inaltime) && inaltime > 0)
			{
				Height = inaltime;
			}
			if (!Information.IsNothing(point) && (point.X != 0 || point.Y != 0))
			{
				DesktopLocation = point;
			}
		}
		else if (maximizat)
		{
			WindowState = FormWindowState.Maximized;
		}
		else if (minimizat)
		{
			WindowState = FormWindowState.Minimized;
		}
	}

	private static bool getBoolValue(object expression)
	{
		return frmReportViewer.getBoolValue(RuntimeHelpers.GetObjectValue(expression), false);
	}

	/// <summary>
	/// Any failure, including a null expression failing on ToString or text such as "yes", returns
	/// defaultReturnValue. bool.Parse accepts "True" or "false" in any case.
	/// </summary>
	private static bool getBoolValue(object expression, bool defaultReturnValue)
	{
		bool result;
		try
		{
			result = bool.Parse(expression.ToString());
		}
		catch (Exception ex)
		{
			ProjectData.SetProjectError(ex);
			result = defaultReturnValue;
			ProjectData.ClearProjectError();
		}
		return result;
	}

	public static int getIntegerValue(object expression)
	{
		return frmReportViewer.getIntegerValue(RuntimeHelpers.GetObjectValue(expression), 0);
	}

	/// <summary>
	/// DBNull, null or non-numeric input returns the default. Numeric text is rounded by
	/// Conversions.ToInteger, so "3.5" becomes 4 and "2.5" becomes 2. Numeric text beyond the int
	/// range throws OverflowException instead of returning the default.
	/// </summary>
	public static int getIntegerValue(object expression, int defaultReturnValue)
	{
		if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(expression)) && expression != null && Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(expression)))
		{
			return Conversions.ToInteger(expression);
		}
		return defaultReturnValue;
	}

	/// <summary>
	/// Reads state from the window being closed, whether main or preview.
	/// </summary>
	private void frmReportViewer_FormClosing(object sender, FormClosingEventArgs e)
	{
		// Bounds are captured first but saved only in the Normal state, so closing while maximized
		// or minimized keeps the bounds stored by an earlier normal close.
		int width = Width;
		int height = Height;
		Point desktopLocation = DesktopLocation;
		switch (WindowState)
		{
		case FormWindowState.Maximized:
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "maximizat", true);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "minimizat", false);
			break;
		case FormWindowState.Minimized:
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "maximizat", false);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "minimizat", true);
			break;
		case FormWindowState.Normal:
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "maximizat", false);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "minimizat", false);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pagWidth", width);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pagHeigth", height);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pozitieFereastrax", desktopLocation.X);
			clsFormatareCheckBox.set_regKey_DevizD_Value("\\Vizualizare Rapoarte\\", "pozitieFereastray", desktopLocation.Y);
			break;
		}
		// Each pass removes the selected page, so the loop relies on some tab being selected while
		// pages remain.
		while (TabControlRapoarte.TabPages.Count > 0)
		{
			btnCloseRap_Click(RuntimeHelpers.GetObjectValue(sender), e);
		}
	}

	/// <summary>
	/// This and each navigation or zoom method below act on the selected tab's viewer and do
	/// nothing when no tab is selected.
	/// </summary>
	public void gotoFirstPage()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.ShowFirstPage();
		}
	}

	public void previousPage()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.ShowPreviousPage();
		}
	}

	public void nextPage()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.ShowNextPage();
		}
	}

	public void gotoLastPage()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.ShowLastPage();
		}
	}

	/// <summary>
	/// The zoom methods pass fixed percentage levels to the viewer: 100, 75, 50 and 25.
	/// </summary>
	public void Zoom100()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.Zoom(100);
		}
	}

	public void Zoom75()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.Zoom(75);
		}
	}

	public void Zoom50()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.Zoom(50);
		}
	}

	public void Zoom25()
	{
		if (TabControlRapoarte.SelectedIndex >= 0)
		{
			((reportViewTabPage)TabControlRapoarte.SelectedTab).ReportView.Zoom(25);
		}
	}
}
