/*
 * A tab page that owns one CrystalReportViewer with a fixed look: no group tree, a silver
 * background and a single border. The viewer is sized from a parametriiReportView, or docked to
 * fill the page when none is given. frmReportViewer depends on the viewer being the page's first
 * control and uses the public ReportView field to bind, print and navigate reports.
 */
using CrystalDecisions.Windows.Forms;
using Microsoft.VisualBasic;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace Garneto.ReportTools;

public class reportViewTabPage : TabPage
{
	public CrystalReportViewer ReportView;

	public reportViewTabPage(parametriiReportView paramRap = null)
	{
		System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Garneto.ReportTools.frmReportViewer));
		ReportView = new CrystalDecisions.Windows.Forms.CrystalReportViewer();
		SuspendLayout();
		ReportView.ActiveViewIndex = -1;
		ReportView.BackColor = System.Drawing.Color.Silver;
		ReportView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
		ReportView.DisplayBackgroundEdge = false;
		ReportView.DisplayGroupTree = false;
		ReportView.Font = new System.Drawing.Font("Arial", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
		ReportView.Name = "ReportView";
		ReportView.SelectionFormula = "";
		ReportView.ShowGroupTreeButton = false;
		ReportView.TabIndex = 2;
		ReportView.ViewTimeSelectionFormula = "";
		// With parameters the viewer is not docked. It sits 23 pixels above the page top, so that
		// strip is clipped, and keeps the given size, for example 800 by 600, when the page
		// resizes.
		if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(paramRap)))
		{
			ReportView.EnableDrillDown = (paramRap._activareEvenimenteRaport);
			ReportView.DisplayToolbar = (paramRap._afisareToolBar);
			ReportView.DisplayStatusBar = (paramRap._afisareStatusBar);
			ReportView.Zoom(paramRap._zoom);
			ReportView.Location = new System.Drawing.Point(1, -23);
			ReportView.Size = new System.Drawing.Size(paramRap._latime, paramRap._inaltime);
		}
		else
		{
			// Dock Fill overrides this size and location once the page is laid out.
			ReportView.Size = new System.Drawing.Size(518, 258);
			ReportView.Location = new System.Drawing.Point(226, 107);
			ReportView.Dock = System.Windows.Forms.DockStyle.Fill;
		}
		BackColor = System.Drawing.Color.Silver;
		ClientSize = new System.Drawing.Size(907, 418);
		Controls.Add(ReportView);
		// These are placeholders; addReport replaces Text with the report title.
		Name = "frmReportViewer";
		Text = "Formulare de raportare";
		ResumeLayout(false);
	}
}
