/*
 * Holds display options for report tabs: toolbar, status bar, drill-down, zoom, a label flag,
 * width and height. reportViewTabPage applies them to its viewer, and frmReportViewer uses the
 * flag and size to resize the page view. The constructor overwrites every field default.
 */
namespace Garneto.ReportTools;

public class parametriiReportView
{
	public bool _afisareToolBar = true;

	public bool _afisareStatusBar = true;

	public bool _activareEvenimenteRaport = true;

	public int _zoom;

	public bool _afisareLabelMainRaport = true;

	public int _inaltime = 1;

	public int _latime = 1;

	public parametriiReportView(bool afisareToolBar, bool afisareStatusBar, bool activareEvenimenteRaport, int zoom, bool afisareLabelMainRaport, int latime, int inaltime)
	{
		_afisareToolBar = afisareToolBar;
		_afisareStatusBar = afisareStatusBar;
		_activareEvenimenteRaport = activareEvenimenteRaport;
		_zoom = zoom;
		_afisareLabelMainRaport = afisareLabelMainRaport;
		_latime = latime;
		_inaltime = inaltime;
	}
}
