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
using ServerSqlStandIn;
using Xunit;

namespace Template.Tests
{
    /// <summary>
    /// The stand-in (started by tests/ServerSqlStandIn, or the one on SQLSERVER_STANDIN_PORT), with
    /// the template built once.
    /// </summary>
    public class TemplateFixture : IDisposable
    {
        public string Server { get; }
        public string Instalare { get; }
        public string Sablon { get; }
        readonly ServerSql _server = new ServerSql("template");

        public TemplateFixture()
        {
            Server = "127.0.0.1," + _server.Port;
            Instalare = Path.Combine(Path.GetTempPath(), "template-tests-install-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(Instalare, "Template"));
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ISDP_Full.sql"), Path.Combine(Instalare, "Template", "ISDP_Full.sql"));
            Sablon = PregatireStandIn.CreareSablon(Server, Path.Combine(Instalare, "Template", "ISDP_Full.sql"), Path.Combine(Instalare, "Template"), "ISDP_Full");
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
            _server.Dispose();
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
