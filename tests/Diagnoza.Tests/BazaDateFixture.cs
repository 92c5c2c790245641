using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text.RegularExpressions;
using GarneTo.FormatareControale;
using GarneTo.Utilitare;
using Microsoft.Win32;

namespace Diagnoza.Tests
{
    /// <summary>
    /// A database on the SQL Server stand-in (stubs/SqlServer, started here on a free port, or the
    /// one listening on SQLSERVER_STANDIN_PORT) with the program's schema (010's
    /// Template\ISDP_Full.sql) and the Structura columns the later upgrade steps add, reached by the
    /// program through its own registry settings; and a data folder of its own, where the check's
    /// settings file goes. The registry values that stood there before are put back at the end.
    /// </summary>
    public class BazaDateFixture : IDisposable
    {
        private const string caleRegistru = @"Software\GarneTo\ISDP\Optiuni de configurare";
        private const string caleRegistruGarneTo = @"Software\GarneTo";
        private const string numeFolderBazeDate = "Locatie Folder Baze Date";
        private readonly string[] _numeSetari = { "NumeServer", "ServerAuthenticationMode", "ServerUserName", "ServerPassword", "NumeBazaDate" };
        private readonly Dictionary<string, object> _setariVechi = new Dictionary<string, object>();
        private object _folderBazeDateVechi;
        private Process _proces;
        private string _folderDate;

        public readonly int Port;
        public readonly string NumeBazaDate = "DIAG_" + Guid.NewGuid().ToString("N").Substring(0, 8);
        public readonly string FolderBazeDate = Path.Combine(Path.GetTempPath(), "diagnoza-" + Guid.NewGuid().ToString("N"));

        public BazaDateFixture()
        {
            string env = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT");
            if (!string.IsNullOrEmpty(env))
            {
                Port = int.Parse(env);
            }
            else
            {
                string radacina = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."));
                string dll = Path.Combine(radacina, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll");
                if (!File.Exists(dll)) throw new FileNotFoundException("Build the stand-in first: dotnet build stubs/SqlServer", dll);
                TcpListener l = new TcpListener(IPAddress.Loopback, 0);
                l.Start();
                Port = ((IPEndPoint)l.LocalEndpoint).Port;
                l.Stop();
                _folderDate = Path.Combine(Path.GetTempPath(), "sqlstandin-diag-" + Guid.NewGuid().ToString("N"));
                ProcessStartInfo psi = new ProcessStartInfo("dotnet", "\"" + dll + "\" " + Port + " \"" + _folderDate + "\"");
                psi.UseShellExecute = false;
                psi.RedirectStandardOutput = true;
                psi.RedirectStandardError = true;
                psi.CreateNoWindow = true;
                _proces = Process.Start(psi);
                _proces.BeginOutputReadLine();
                _proces.BeginErrorReadLine();
                bool pornit = false;
                for (int i = 1; i <= 200; i++)
                {
                    try
                    {
                        using (TcpClient c = new TcpClient())
                        {
                            c.Connect(IPAddress.Loopback, Port);
                        }
                        pornit = true;
                        break;
                    }
                    catch (SocketException)
                    {
                        System.Threading.Thread.Sleep(100);
                    }
                }
                if (!pornit) throw new InvalidOperationException("The stand-in did not start on port " + Port);
            }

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
            using (SqlConnection c = new SqlConnection(sirConectare("master")))
            {
                c.Open();
                new SqlCommand("CREATE DATABASE [" + NumeBazaDate + "]", c).ExecuteNonQuery();
            }
            string radacina = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."));
            string script = File.ReadAllText(Path.Combine(radacina, "010_DevizD", "src", "Template", "ISDP_Full.sql"));
            foreach (string lot in Regex.Split(script, @"^GO\s*$", RegexOptions.Multiline))
            {
                if (lot.Trim().Length > 0 && lot.Contains("CREATE")) Executa(lot);
            }
            // What the upgrade steps add to Structura and the check reads.
            Executa("ALTER TABLE Structura ADD InvestitieCalculata INT NULL");
            Executa("ALTER TABLE Structura ADD Tva float NULL");

            // The program's settings, as the start command writes them; the data folder is a
            // Windows path, as the program keeps it (MONO_IOMAP=all maps it here).
            RegistryKey cheie = Registry.CurrentUser.CreateSubKey(caleRegistru);
            foreach (string nume in _numeSetari) _setariVechi[nume] = cheie.GetValue(nume);
            cheie.Close();
            cheie = Registry.CurrentUser.CreateSubKey(caleRegistruGarneTo);
            _folderBazeDateVechi = cheie.GetValue(numeFolderBazeDate);
            cheie.Close();
            clsFormatareCheckBox.set_regKey_DevizD_Value("", "NumeServer", "127.0.0.1," + Port);
            clsFormatareCheckBox.set_regKey_DevizD_Value("", "ServerAuthenticationMode", 1);
            clsFormatareCheckBox.set_regKey_DevizD_Value("", "ServerUserName", "sa");
            clsFormatareCheckBox.set_regKey_DevizD_Value("", "ServerPassword", "x");
            clsFormatareCheckBox.set_regKey_DevizD_Value("", "NumeBazaDate", NumeBazaDate);
            clsFormatareCheckBox.set_regKey_GarneTo_Value("", numeFolderBazeDate, FolderBazeDate.Replace('/', '\\'));
            utilDB.get_caleServer(false).ToString();
            if (utilDB.denumireBazaDate != NumeBazaDate) throw new InvalidOperationException("utilDB does not reach " + NumeBazaDate);
        }

        private string sirConectare(string bazaDate)
        {
            return "Data Source=127.0.0.1," + Port + ";Initial Catalog=" + bazaDate + ";User ID=sa;Password=x;Connection TimeOut=30;Pooling=False";
        }

        public void Executa(string sql)
        {
            using (SqlConnection c = new SqlConnection(sirConectare(NumeBazaDate)))
            {
                c.Open();
                new SqlCommand(sql, c).ExecuteNonQuery();
            }
        }

        public void Dispose()
        {
            RegistryKey cheie = Registry.CurrentUser.CreateSubKey(caleRegistru);
            foreach (string nume in _setariVechi.Keys)
            {
                if (_setariVechi[nume] == null) cheie.DeleteValue(nume, false);
                else cheie.SetValue(nume, _setariVechi[nume]);
            }
            cheie.Close();
            cheie = Registry.CurrentUser.CreateSubKey(caleRegistruGarneTo);
            if (_folderBazeDateVechi == null) cheie.DeleteValue(numeFolderBazeDate, false);
            else cheie.SetValue(numeFolderBazeDate, _folderBazeDateVechi);
            cheie.Close();
            try { Directory.Delete(FolderBazeDate, true); } catch { }
            if (_proces != null)
            {
                try
                {
                    if (!_proces.HasExited) _proces.Kill();
                    _proces.WaitForExit(5000);
                }
                catch { }
                try { Directory.Delete(_folderDate, true); } catch { }
            }
        }
    }
}
