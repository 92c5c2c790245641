/*
 * Exposes one public string constant, Versiune, for other code to read.
 */
using System.Windows.Forms;

namespace Garneto.ReportTools; 

public class constanteReportTools
{
    public const string Versiune = "485";
}
