using System;
using System.IO;
using GarneTo.FormatareControale;
using Microsoft.Win32;
using ServerSqlStandIn;

namespace Diagnoza.Tests
{
    /// <summary>
    /// A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the
    /// one listening on SQLSERVER_STANDIN_PORT) with the program's schema (010's
    /// Template\ISDP_Full.sql) and the Structura columns the later upgrade steps add, reached by the
    /// program through its own registry settings; and a data folder of its own, where the check's
    /// settings file goes. The registry values that stood there before are put back at the end.
    /// </summary>
    public class BazaDateFixture : BazaDateStandIn
    {
        private const string caleRegistruGarneTo = @"Software\GarneTo";
        private const string numeFolderBazeDate = "Locatie Folder Baze Date";
        private object _folderBazeDateVechi;

        public readonly string FolderBazeDate = Path.Combine(Path.GetTempPath(), "diagnoza-" + Guid.NewGuid().ToString("N"));

        public BazaDateFixture() : base("DIAG")
        {
            try
            {
                pregateste();
            }
            catch
            {
                Dispose();
                throw;
            }
        }

        private void pregateste()
        {
            CreeazaSchema();
            // What the upgrade steps add to Structura and the check reads.
            Executa("ALTER TABLE Structura ADD InvestitieCalculata INT NULL");
            Executa("ALTER TABLE Structura ADD Tva float NULL");

            // The program's settings, as the start command writes them; the data folder is a
            // Windows path, as the program keeps it (MONO_IOMAP=all maps it here).
            RegistryKey cheie = Registry.CurrentUser.CreateSubKey(caleRegistruGarneTo);
            _folderBazeDateVechi = cheie.GetValue(numeFolderBazeDate);
            cheie.Close();
            clsFormatareCheckBox.set_regKey_GarneTo_Value("", numeFolderBazeDate, FolderBazeDate.Replace('/', '\\'));
            IndreaptaProgramulSpreBaza();
        }

        public override void Dispose()
        {
            RegistryKey cheie = Registry.CurrentUser.CreateSubKey(caleRegistruGarneTo);
            if (_folderBazeDateVechi == null) cheie.DeleteValue(numeFolderBazeDate, false);
            else cheie.SetValue(numeFolderBazeDate, _folderBazeDateVechi);
            cheie.Close();
            try { Directory.Delete(FolderBazeDate, true); } catch { }
            base.Dispose();
        }
    }
}
