// The template database built from ISDP_Full.sql through the SQL Server stand-in, as the start
// command builds it, and reached the way the program reaches it: utilDB's connection from the
// registry values the start writes.
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using GarneTo.Utilitare;
using Microsoft.Win32;
using Xunit;

namespace Template.Tests
{
    /// <summary>
    /// Starts the stand-in ("dotnet stubs/SqlServer/bin/Debug/SqlServer.dll &lt;port&gt; &lt;folder&gt;"),
    /// or uses the one on SQLSERVER_STANDIN_PORT, and builds the template once.
    /// </summary>
    public class TemplateFixture : IDisposable
    {
        public string Server { get; }
        public string Instalare { get; }
        public string Sablon { get; }
        Process _process;
        string _data;

        public TemplateFixture()
        {
            int port;
            string env = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT");
            if (!string.IsNullOrEmpty(env)) port = int.Parse(env);
            else
            {
                string dll = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"));
                if (!File.Exists(dll)) throw new FileNotFoundException("Build the stand-in first: dotnet build stubs/SqlServer", dll);
                var l = new TcpListener(IPAddress.Loopback, 0);
                l.Start(); port = ((IPEndPoint)l.LocalEndpoint).Port; l.Stop();
                _data = Path.Combine(Path.GetTempPath(), "template-tests-" + Guid.NewGuid().ToString("N"));
                var psi = new ProcessStartInfo("dotnet", "\"" + dll + "\" " + port + " \"" + _data + "\"")
                { UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true, CreateNoWindow = true };
                _process = Process.Start(psi);
                _process.OutputDataReceived += (s, e) => { };
                _process.ErrorDataReceived += (s, e) => { };
                _process.BeginOutputReadLine(); _process.BeginErrorReadLine();
                Asteapta(port);
            }
            Server = "127.0.0.1," + port;
            Instalare = Path.Combine(Path.GetTempPath(), "template-tests-install-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(Instalare, "Template"));
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ISDP_Full.sql"), Path.Combine(Instalare, "Template", "ISDP_Full.sql"));
            Sablon = PregatireStandIn.CreareSablon(Server, Path.Combine(Instalare, "Template", "ISDP_Full.sql"), Path.Combine(Instalare, "Template"), "ISDP_Full");
        }

        static void Asteapta(int port)
        {
            for (int i = 0; i < 200; i++)
            {
                try { using (var c = new TcpClient()) { c.Connect(IPAddress.Loopback, port); return; } }
                catch (SocketException) { Thread.Sleep(100); }
            }
            throw new InvalidOperationException("The stand-in did not start on port " + port);
        }

        /// <summary>A new database attached from a copy of the template, as the start gives the program.</summary>
        public string BazaNoua()
        {
            string nume = "ISDP_" + Guid.NewGuid().ToString("N").Substring(0, 8);
            PregatireStandIn.AtasareBazaDate(Server, nume, Sablon, Path.Combine(Instalare, "C") + ":");
            return nume;
        }

        public void Dispose()
        {
            try { Directory.Delete(Instalare, true); } catch { }
            if (_process != null)
            {
                try { if (!_process.HasExited) _process.Kill(); _process.WaitForExit(5000); } catch { }
                try { Directory.Delete(_data, true); } catch { }
            }
        }
    }

    public class TemplateTests : IClassFixture<TemplateFixture>
    {
        readonly TemplateFixture _fx;
        public TemplateTests(TemplateFixture fx) { _fx = fx; }

        object Scalar(string bazaDate, string sql)
        {
            using (var c = new SqlConnection(PregatireStandIn.ConnectionString(_fx.Server, bazaDate)))
            {
                c.Open();
                return new SqlCommand(sql, c).ExecuteScalar();
            }
        }

        [Fact]
        public void UtilDBOpensTheNewDatabaseFromTheRegistryValuesTheStartWrites()
        {
            string bazaDate = _fx.BazaNoua();
            string[] nume = { "NumeServer", "NumeBazaDate", "ServerAuthenticationMode", "ServerUserName", "ServerPassword", "ServerLocal" };
            var vechi = new object[nume.Length];
            using (RegistryKey k = Registry.CurrentUser.CreateSubKey(PregatireStandIn.CaleRegistru))
                for (int i = 0; i < nume.Length; i++) vechi[i] = k.GetValue(nume[i]);
            try
            {
                PregatireStandIn.ScriereSetari(_fx.Server, bazaDate);

                Assert.Equal(_fx.Server, utilDB.get_caleServer(false));
                // denumireBazaDate answers the name only when "SELECT COUNT(*) FROM Versiune" runs.
                Assert.Equal(bazaDate, utilDB.denumireBazaDate);
                Assert.Equal(1, Convert.ToInt32(utilDB.executeScalar("SELECT COUNT(*) FROM Versiune")));
            }
            finally
            {
                using (RegistryKey k = Registry.CurrentUser.CreateSubKey(PregatireStandIn.CaleRegistru))
                    for (int i = 0; i < nume.Length; i++)
                        if (vechi[i] == null) k.DeleteValue(nume[i], false); else k.SetValue(nume[i], vechi[i]);
            }
        }

        [Fact]
        public void TheTemplateStandsAtTheVersionTheUpgradeStartsFrom()
        {
            string bazaDate = _fx.BazaNoua();
            // updateDBClient reads this and steps from "000", the first version it knows.
            Assert.Equal("000", Scalar(bazaDate, "SELECT VersiuneStructura FROM Versiune"));
            // Step 000.0002 swaps Utilizator's key through its name (changePK).
            Assert.NotNull(Scalar(bazaDate, "SELECT name FROM sys.indexes WHERE is_primary_key=1 AND object_id=object_id(N'Utilizator')"));
            // The start checks the copy's kind in both tables (FrmSelectDB.get_TipBDCorect).
            Assert.Equal(1, Convert.ToInt32(Scalar(bazaDate, "SELECT COUNT(*) FROM Versiune CROSS JOIN ISUQID_NOSELXXXDATA")));
        }
    }
}
