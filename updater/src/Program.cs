using System;
using System.Windows.Forms;

namespace updater
{
    static class Program
    {
        /// <summary>
        /// The first argument is the file whose first line names the published executable.
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Sincronizator(args[0]));
        }
    }
}
