using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Garneto.Diagnoza;
using Xunit;

namespace Diagnoza.Tests
{
    /// <summary>
    /// The checks share one static data set and one settings folder per process, so the tests
    /// run one after the other in this class.
    /// </summary>
    public class DiagnozaTests : IClassFixture<BazaDateFixture>
    {
        private readonly BazaDateFixture _bd;

        public DiagnozaTests(BazaDateFixture bd)
        {
            _bd = bd;
        }

        /// <summary>
        /// Opens the configuration window the way the options window does, lets <paramref name="actiune"/>
        /// work on it once it is up, and waits for it to close.
        /// </summary>
        private static void ConfigurareDiagnoza(Action<frmConfigurare> actiune)
        {
            Exception eroare = null;
            Timer t = new Timer();
            t.Interval = 100;
            t.Tick += delegate
            {
                frmConfigurare frm = Application.OpenForms.OfType<frmConfigurare>().FirstOrDefault();
                if (frm == null || !frm.Visible) return;
                t.Stop();
                try
                {
                    actiune(frm);
                }
                catch (Exception ex)
                {
                    eroare = ex;
                    frm.Close();
                }
            };
            t.Start();
            DiagnozaInvestitie.ConfigurareDiagnoza();
            t.Dispose();
            if (eroare != null) throw eroare;
        }

        private static T Control<T>(Form frm, string nume) where T : Control
        {
            return (T)frm.Controls.Find(nume, true)[0];
        }

        private static DataGridViewRow RandConfigurare(DataGridView dgv, enum_DomeniuValidare domeniu)
        {
            return dgv.Rows.Cast<DataGridViewRow>().First(r => ((dsDiagnozaInvestitie.ConfigurareRow)((DataRowView)r.DataBoundItem).Row).codConfigurare == (int)domeniu);
        }

        /// <summary>
        /// What the configuration window sets (how a trigger runs, and a check added to a trigger)
        /// is written to SetariDiagnoza.xml in the data folder, and read back from there by the
        /// next start, where the defaults fill only what the file lacks.
        /// </summary>
        [Fact]
        public void Configurare_SalvataInSetariDiagnoza_SiCititaLaPornire()
        {
            DiagnozaInvestitie._dsDiagnozaInvestitie = null;

            ConfigurareDiagnoza(frm =>
            {
                DataGridView dgvConfigurare = Control<DataGridView>(frm, "dgvConfigurare");
                DataGridViewRow rand = RandConfigurare(dgvConfigurare, enum_DomeniuValidare.C4C9);
                dgvConfigurare.CurrentCell = rand.Cells[1];
                rand.Cells[1].Value = (int)enum_TipValidare.Fara;

                rand = RandConfigurare(dgvConfigurare, enum_DomeniuValidare.InvestitieDeviz);
                dgvConfigurare.CurrentCell = rand.Cells[1];
                DataGridView dgvCaracteristici = Control<DataGridView>(frm, "dgvCaracteristici");
                DataGridViewRow cantitati = dgvCaracteristici.Rows.Cast<DataGridViewRow>().First(r => (string)r.Cells[1].Value == "Cantitati devize");
                Assert.False((bool)cantitati.Cells[0].Value);
                cantitati.Cells[0].Value = true;

                Control<Button>(frm, "btnSalvare").PerformClick();
            });

            string fisier = Path.Combine(_bd.FolderBazeDate, "GarneTo-Date", "Setari", "SetariDiagnoza.xml");
            Assert.True(File.Exists(fisier));

            DiagnozaInvestitie._dsDiagnozaInvestitie = null;
            ConfigurareDiagnoza(frm => Control<Button>(frm, "btnInchidere").PerformClick());

            dsDiagnozaInvestitie ds = DiagnozaInvestitie._dsDiagnozaInvestitie;
            Assert.Equal((int)enum_TipValidare.Fara, ds.Configurare.FindBycodConfigurare((int)enum_DomeniuValidare.C4C9).codTipValidare);
            Assert.Equal((int)enum_TipValidare.Silentios, ds.Configurare.FindBycodConfigurare((int)enum_DomeniuValidare.Centralizatoare).codTipValidare);
            Assert.NotNull(ds.Detalii.FindBycodCaracteristicacodConfigurare((int)enum_Caracteristici.CantitatiDevize, (int)enum_DomeniuValidare.General));
            Assert.NotNull(ds.Detalii.FindBycodCaracteristicacodConfigurare((int)enum_Caracteristici.TvaAtasatLaDevize, (int)enum_DomeniuValidare.General));
            Assert.Null(ds.Detalii.FindBycodCaracteristicacodConfigurare((int)enum_Caracteristici.CantitatiDevize, (int)enum_DomeniuValidare.C4C9));
        }

        /// <summary>
        /// The check opens, as the investments window opens it, on an investment whose collection
        /// type is NULL.
        /// </summary>
        [Fact]
        public void Diagnoza_PeInvestitieFaraTipColectie()
        {
            _bd.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Simbol, Denumire, InvestitieCalculata, Tva) VALUES (9200, 0, 100, 2, 'I2', 'Investitie fara tip', 1, 19)");

            new DiagnozaInvestitie(enum_DomeniuValidare.InvestitieDeviz, 9200);
        }

        /// <summary>
        /// The VAT check on an investment whose two estimates carry different VAT: the check ends
        /// in Probleme and lists the investment, its object and both estimates; once both carry
        /// 19 it ends OK with no rows.
        /// </summary>
        [Fact]
        public void VerificareTva_PeDevizeleInvestitiei()
        {
            _bd.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Simbol, Denumire, TipColectie, InvestitieCalculata, Tva) VALUES (9100, 0, 100, 1, 'I1', 'Investitie', 1, 1, 19)");
            _bd.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Simbol, Denumire, Tva) VALUES (9101, 9100, 101, 1, 'O1', 'Obiect', 19)");
            _bd.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Simbol, Denumire, Tva) VALUES (9102, 9101, 1001, 1, 'D1', 'Deviz 1', 19)");
            _bd.Executa("INSERT INTO Structura (codStructura, codParinte, Nivel, Pozitie, Simbol, Denumire, Tva) VALUES (9103, 9101, 1001, 2, 'D2', 'Deviz 2', 24)");

            // Loads the settings and the defaults, as the investments window does; then the
            // manual trigger is left with the VAT check alone.
            new DiagnozaInvestitie(enum_DomeniuValidare.InvestitieDeviz, 9100);
            dsDiagnozaInvestitie ds = DiagnozaInvestitie._dsDiagnozaInvestitie;
            foreach (dsDiagnozaInvestitie.DetaliiRow det in ds.Detalii.Select(ds.Detalii.codConfigurareColumn.ColumnName + " = " + (int)enum_DomeniuValidare.General))
            {
                if (det.codCaracteristica != (int)enum_Caracteristici.TvaAtasatLaDevize) det.Delete();
            }

            frmDiagnoza frm = new frmDiagnoza(enum_DomeniuValidare.InvestitieDeviz, 9100);
            frm.btnStartDiagnoza_Click(frm, EventArgs.Empty);

            dsDiagnozaInvestitie.CaracteristiciRow tva = ds.Caracteristici.FindBycodCaracteristica((int)enum_Caracteristici.TvaAtasatLaDevize);
            Assert.Equal((int)enum_Stare.Probleme, tva.codStare);
            Assert.False(frm.rezultatOK);
            Assert.StartsWith("Devizele din investitie au mai multe valori", tva.Detalii);
            DataRow[] solutii = ds.Solutii.Select(ds.Solutii.codCaracteristicaColumn.ColumnName + " = " + (int)enum_Caracteristici.TvaAtasatLaDevize);
            Assert.Equal(new long[] { 9100, 9101, 9102, 9103 }, solutii.Select(r => ((dsDiagnozaInvestitie.SolutiiRow)r).codStructura).ToArray());
            Assert.Equal(24d, ((dsDiagnozaInvestitie.SolutiiRow)solutii[3]).TVA);
            Assert.Equal((int)enum_Stare.Neverificat, ds.Caracteristici.FindBycodCaracteristica((int)enum_Caracteristici.CantitatiArticoleDeDeviz).codStare);

            _bd.Executa("UPDATE Structura SET Tva = 19 WHERE codStructura = 9103");
            frm.btnStartDiagnoza_Click(frm, EventArgs.Empty);

            Assert.Equal((int)enum_Stare.OK, tva.codStare);
            Assert.True(frm.rezultatOK);
            Assert.Empty(ds.Solutii.Select(ds.Solutii.codCaracteristicaColumn.ColumnName + " = " + (int)enum_Caracteristici.TvaAtasatLaDevize));
            frm.Dispose();
        }
    }
}
