/*
 * Exercises the report viewer window through addReport, its tab pages and its preview settings,
 * using empty ReportDocument objects. One test covers tab creation, replacement at a given index
 * and closing the selected tab. The other covers where a preview with no tab label places the
 * viewer and its page tabs. Each window is closed or disposed in finally, so a failing test does
 * not leave it open.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.Windows.Forms;
using Garneto.ReportTools;
using Xunit;

// The report windows are shared instances: one test at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ReportTools.Tests
{
    public class FrmReportViewerTests
    {
        /// <summary>
        /// Casts the page at index; this throws if something other than a reportViewTabPage sits
        /// there.
        /// </summary>
        private static reportViewTabPage Tab(frmReportViewer viewer, int index)
        {
            return (reportViewTabPage)viewer.TabControlRapoarte.TabPages[index];
        }

        [Fact]
        public void AddReport_DeschideTaburi_InlocuiesteRaportul_SiButonulInchideTabulSelectat()
        {
            frmReportViewer viewer = frmReportViewer.GetInstance();
            try
            {
                ReportDocument primul = new ReportDocument();
                ReportDocument alDoilea = new ReportDocument();
                viewer.addReport(false, primul, "Deviz", -1, "Devizul ofertei");
                viewer.addReport(false, alDoilea, "Centralizator", -1, "Centralizatorul obiectului");

                Assert.Equal(2, viewer.TabControlRapoarte.TabCount);
                Assert.Same(Tab(viewer, 1), viewer.TabControlRapoarte.SelectedTab);
                Assert.Same(primul, Tab(viewer, 0).ReportView.ReportSource);
                Assert.Equal("Centralizator", Tab(viewer, 1).Text);
                Assert.Equal("Centralizatorul obiectului", Tab(viewer, 1).ToolTipText);

                // A given position replaces the report in that tab; a blank tooltip keeps the old one.
                ReportDocument inlocuit = new ReportDocument();
                bool inlocuitEliberat = false;
                // The flag records that the report is released when its tab is later closed by the
                // button.
                inlocuit.Disposed += delegate { inlocuitEliberat = true; };
                viewer.addReport(false, inlocuit, "Deviz refacut", 0, " ");
                Assert.Equal(2, viewer.TabControlRapoarte.TabCount);
                Assert.Same(Tab(viewer, 0), viewer.TabControlRapoarte.SelectedTab);
                Assert.Equal("Deviz refacut", Tab(viewer, 0).Text);
                Assert.Equal("Devizul ofertei", Tab(viewer, 0).ToolTipText);
                Assert.Same(inlocuit, Tab(viewer, 0).ReportView.ReportSource);

                ((Button)viewer.Controls.Find("btnCloseRap", true).Single()).PerformClick();
                Assert.Equal(1, viewer.TabControlRapoarte.TabCount);
                Assert.Equal("Centralizator", Tab(viewer, 0).Text);
                Assert.True(inlocuitEliberat);
            }
            finally
            {
                viewer.Close();
            }
        }

        [Fact]
        public void AddReport_FaraEticheta_MutaFilelePaginiiInAfaraVederii()
        {
            frmReportViewer preview = frmReportViewer.GetInstancePreview();
            try
            {
                preview.paramReportView = new parametriiReportView(false, false, true, 75, false, 800, 500);
                preview.addReport(false, new ReportDocument(), "Previzualizare", -1, "");

                CrystalReportViewer view = Tab(preview, 0).ReportView;
                Assert.Equal(new Point(1, -23), view.Location);
                Assert.Equal(new Size(800, 500), view.Size);
                TabControl file = (TabControl)view.Controls.OfType<PageView>().Single().Controls[0];
                // The tab control is raised by 23 pixels and is 523 high, so its bottom edge, at
                // -23 + 523 = 500, matches the viewer's height.
                Assert.Equal(new Rectangle(1, -23, 795, 523), file.Bounds);
            }
            finally
            {
                preview.Dispose();
            }
        }
    }
}
