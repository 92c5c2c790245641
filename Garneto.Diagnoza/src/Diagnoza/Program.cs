/*
 * Sets Windows Forms visual styles and the default text rendering for the process at startup.
 */
#region Using Directives

using System;
using System.Windows.Forms;

#endregion

namespace Diagnoza
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
        }
    }
}
