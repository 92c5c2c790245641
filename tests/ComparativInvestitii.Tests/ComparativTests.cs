/*
 * Drives the comparison window and its notes window through their controls, under xUnit, against
 * the database the BazaDate collection shares. Each test gets its window from
 * frmComparativ.getInstance or frmRaportComparativ.getInstance. It then reaches private fields and
 * handlers by reflection to click toolbar items as a user would. DeschideArticole is the common
 * setup: it ticks both investments, makes the Deviz A row current on the structures tab and opens
 * the articles tab, which the tests read cell by cell through each row's bound DataRowView. Modal
 * dialogs are answered by a WinForms Timer whose Tick runs inside the dialog's own message loop.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Reflection;
using System.Windows.Forms;
using Garneto.ComparativInvestitii;
using Xunit;

namespace ComparativInvestitii.Tests
{
    /// <summary>
    /// Every class tagged with the BazaDate collection receives the same BazaDateFixture instance,
    /// and xUnit runs the tests of a collection one after another, never in parallel.
    /// </summary>
    [CollectionDefinition("BazaDate")]
    public class BazaDateCollection : ICollectionFixture<BazaDateFixture> { }

    /// <summary>
    /// The comparison window as 010 opens it for a comparison node: two small investments chosen
    /// from its folder, their estimates' articles side by side, a line moved, a note kept.
    /// </summary>
    [Collection("BazaDate")]
    public class ComparativTests
    {
        /// <summary>
        /// Used for ComparativNou and for reading and writing the database directly through Executa
        /// and Valoare.
        /// </summary>
        readonly BazaDateFixture _bd;

        public ComparativTests(BazaDateFixture bd)
        {
            _bd = bd;
        }

        /// <summary>
        /// Reads a private instance field by name, so the tests can reach designer controls and
        /// data sets the forms don't expose. A misspelt name makes GetField return null and the
        /// call throw NullReferenceException; a wrong T throws InvalidCastException.
        /// </summary>
        static T Camp<T>(object o, string nume)
        {
            return (T)o.GetType().GetField(nume, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(o);
        }

        /// <summary>
        /// Depth-first walk that keeps every DataGridViewTabPage in the order the Controls
        /// collections list them. The tests treat index 0 as the structures tab and index 1 as the
        /// articles tab. The recursion also enters matched pages, so pages nested inside them are
        /// found too.
        /// </summary>
        static List<DataGridViewTabPage> Taburi(Control c)
        {
            List<DataGridViewTabPage> rez = new List<DataGridViewTabPage>();
            foreach (Control copil in c.Controls)
            {
                if (copil is DataGridViewTabPage) rez.Add((DataGridViewTabPage)copil);
                rez.AddRange(Taburi(copil));
            }
            return rez;
        }

        /// <summary>
        /// Reads the bound DataRowView column rather than the cell's displayed value, so an empty
        /// side comes back as DBNull.Value, not as an empty string.
        /// </summary>
        static object Celula(DataGridView grid, int rand, string coloana)
        {
            return ((DataRowView)grid.Rows[rand].DataBoundItem)[coloana];
        }

        /// <summary>
        /// Linear search for the first row whose bound value, as a string, equals valoare; returns
        /// -1 when none matches. A DBNull value compares as the empty string.
        /// </summary>
        static int Rand(DataGridView grid, string coloana, string valoare)
        {
            for (int i = 0; i < grid.Rows.Count; i++)
            {
                if (Celula(grid, i, coloana).ToString() == valoare) return i;
            }
            return -1;
        }

        /// <summary>
        /// Opens the comparison, ticks both investments of the folder, and opens the articles of
        /// the estimates that stand on one row of the structures tab.
        /// </summary>
        frmComparativ DeschideArticole(long codComparativ)
        {
            frmComparativ f = frmComparativ.getInstance(codComparativ, false);
            f.Show();
            // Show followed by DoEvents lets the form's load handlers run and fill the
            // tsddbInvestitii drop-down before its items are searched.
            Application.DoEvents();
            // If a name is missing from the drop-down, ales stays null and PerformClick throws, so
            // setup fails before any assertion.
            foreach (string investitie in new[] { "Scoala A", "Scoala B" })
            {
                ToolStripItem ales = null;
                foreach (ToolStripItem item in Camp<ToolStripDropDownButton>(f, "tsddbInvestitii").DropDownItems)
                {
                    if (item.Text == investitie) ales = item;
                }
                ales.PerformClick();
            }
            // Lets the window process both clicks before the structures grid is read.
            Application.DoEvents();

            DataGridView structuri = Taburi(f)[0].Grid;
            int rand = Rand(structuri, "Denumire_10", "Deviz A");
            // Guards the row index, since Rows[-1] would otherwise throw an
            // ArgumentOutOfRangeException instead of failing a clear assertion.
            Assert.True(rand >= 0);
            // The row is made current first; the menu click that follows opens the articles of
            // that row, as the articles tab in the tests shows.
            structuri.CurrentCell = structuri.Rows[rand].Cells["Denumire_10"];
            Camp<ToolStripMenuItem>(f, "tsmiDeschideDeviz").PerformClick();
            Application.DoEvents();
            return f;
        }

        [Fact]
        public void DouaInvestitiiStauAlaturiPeLiniileEchivalente()
        {
            frmComparativ f = DeschideArticole(_bd.ComparativNou());
            try
            {
                List<DataGridViewTabPage> taburi = Taburi(f);
                // Two pages after setup: the structures grid and the articles grid that
                // tsmiDeschideDeviz opened.
                Assert.Equal(2, taburi.Count);

                // The structures tab: each investment, its object, then the object's estimate, on one row.
                DataGridView structuri = taburi[0].Grid;
                // If a left-hand name is missing, Rand returns -1 and Celula throws on Rows[-1],
                // so the failure surfaces as an exception rather than an assertion message.
                Assert.Equal("Scoala B", Celula(structuri, Rand(structuri, "Denumire_10", "Scoala A"), "Denumire_20"));
                Assert.Equal("Corp B", Celula(structuri, Rand(structuri, "Denumire_10", "Corp A"), "Denumire_20"));
                Assert.Equal("Deviz B", Celula(structuri, Rand(structuri, "Denumire_10", "Deviz A"), "Denumire_20"));

                // The estimates' articles, matched in estimate order, with their prices and values.
                DataGridView articole = taburi[1].Grid;
                // TipTab identifies the page as the articles kind, which is the same key the
                // column presets are chosen by.
                Assert.Equal(frmSelectSetariColoane.tipSetariColoane.comparativArticole, taburi[1].TipTab());
                Assert.Equal(2, articole.Rows.Count);
                Assert.Equal("Beton A", Celula(articole, 0, "Denumire_10"));
                Assert.Equal("Beton B", Celula(articole, 0, "Denumire_20"));
                Assert.Equal("Sapatura A", Celula(articole, 1, "Denumire_10"));
                Assert.Equal("Sapatura B", Celula(articole, 1, "Denumire_20"));
                // Precision 6 rounds both doubles to six decimals before comparing, so
                // representation noise in stored prices does not fail the test.
                Assert.Equal(80.5, Convert.ToDouble(Celula(articole, 0, "PretUnitar_20")), 6);
                Assert.Equal(966.0, Convert.ToDouble(Celula(articole, 0, "Valoare_20")), 6);
            }
            finally
            {
                // Closed in finally so that a failed assertion does not leave the window open for
                // the next test.
                f.Close();
            }
        }

        /// <summary>
        /// Before the move the rows are (Beton A | Beton B) and (Sapatura A | Sapatura B). After
        /// Beton B goes last, they are (Beton A | empty), (Sapatura A | Sapatura B) and (empty |
        /// Beton B), which gives three rows.
        /// </summary>
        [Fact]
        public void LiniaMutataPeUltimaPozitieIsiSchimbaEchivalentaSiRamaneSalvata()
        {
            long codComparativ = _bd.ComparativNou();
            frmComparativ f = DeschideArticole(codComparativ);
            try
            {
                DataGridView articole = Taburi(f)[1].Grid;
                // The current cell is on investment B's side of row 0, and the assertions below
                // show that Beton B is the line the move acts on.
                articole.CurrentCell = articole.Rows[0].Cells["Denumire_20"];

                // The move dialog is modal: a timer answers it as the user would.
                Timer t = new Timer();
                // The Tick handler polls every 100 ms until the dialog appears in
                // Application.OpenForms. Stopping the timer first keeps the handler from running
                // again while the button handler works.
                t.Interval = 100;
                t.Tick += delegate
                {
                    foreach (Form deschis in Application.OpenForms)
                    {
                        if (deschis is frmModificPozitiaDeviz)
                        {
                            t.Stop();
                            // The handler is private, so it is invoked by reflection with a null
                            // sender, as if its button were pressed.
                            typeof(frmModificPozitiaDeviz).GetMethod("btnMutarePeUltimaPozitie_Click", BindingFlags.NonPublic | BindingFlags.Instance)
                                .Invoke(deschis, new object[] { null, EventArgs.Empty });
                            return;
                        }
                    }
                };
                t.Start();
                // PerformClick returns only after the modal dialog closes; the Stop that follows
                // also covers the case where the dialog never appeared.
                Camp<ToolStripButton>(f, "tsbMutaLinia").PerformClick();
                t.Stop();

                // Taburi is called again instead of reusing articole, so the assertions read
                // whatever grid the tab holds after the move.
                articole = Taburi(f)[1].Grid;
                Assert.Equal(3, articole.Rows.Count);
                Assert.Equal("Beton A", Celula(articole, 0, "Denumire_10"));
                Assert.Equal(DBNull.Value, Celula(articole, 0, "Denumire_20"));
                Assert.Equal("Sapatura B", Celula(articole, 1, "Denumire_20"));
                Assert.Equal(DBNull.Value, Celula(articole, 2, "Denumire_10"));
                Assert.Equal("Beton B", Celula(articole, 2, "Denumire_20"));
                // The position is read straight from the table with no save click, so the move is
                // already written when the dialog closes.
                Assert.Equal(3L, Convert.ToInt64(_bd.Valoare("SELECT PozitieAfisare FROM ComparativInvestitiiEchivalenteArticoleDeviz WHERE codComparativ=" + codComparativ + " AND codGrupResursa=2001")));
            }
            finally
            {
                f.Close();
            }

            // Opened again, the comparison reads the saved equivalences.
            frmComparativ g = frmComparativ.getInstance(codComparativ, false);
            try
            {
                // NotSame shows that getInstance did not hand back the closed window, so the rows
                // below come from what was saved.
                Assert.NotSame(f, g);
                g.Show();
                Application.DoEvents();
                DataGridView structuri = Taburi(g)[0].Grid;
                // The investments are not ticked again here; the Deviz A row must already be
                // listed, or Rand returns -1 and the indexer throws.
                structuri.CurrentCell = structuri.Rows[Rand(structuri, "Denumire_10", "Deviz A")].Cells["Denumire_10"];
                Camp<ToolStripMenuItem>(g, "tsmiDeschideDeviz").PerformClick();
                DataGridView articole = Taburi(g)[1].Grid;
                Assert.Equal(3, articole.Rows.Count);
                Assert.Equal("Beton B", Celula(articole, 2, "Denumire_20"));
                Assert.Equal("Sapatura A", Celula(articole, 1, "Denumire_10"));
            }
            finally
            {
                g.Close();
            }
        }

        [Fact]
        public void DialogulMutaLiniaArataValorileRandurilorInCelule()
        {
            // celule is filled inside the Tick handler and checked only after the window closes,
            // so an empty list means the dialog never opened or showed no rows.
            frmComparativ f = DeschideArticole(_bd.ComparativNou());
            List<string> celule = new List<string>();
            try
            {
                DataGridView articole = Taburi(f)[1].Grid;
                articole.CurrentCell = articole.Rows[0].Cells["Denumire_20"];

                // The move dialog is modal: a timer reads its list's name cells and cancels it.
                Timer t = new Timer();
                t.Interval = 100;
                t.Tick += delegate
                {
                    foreach (Form deschis in Application.OpenForms)
                    {
                        if (deschis is frmModificPozitiaDeviz)
                        {
                            t.Stop();
                            foreach (DataGridViewRow r in Camp<DataGridView>(deschis, "dgvArticole").Rows)
                                celule.Add(Convert.ToString(r.Cells["Denumire_10"].FormattedValue));
                            // Setting DialogResult on a modal form ends its ShowDialog, which lets
                            // PerformClick return.
                            deschis.DialogResult = DialogResult.Cancel;
                            return;
                        }
                    }
                };
                t.Start();
                Camp<ToolStripButton>(f, "tsbMutaLinia").PerformClick();
                t.Stop();
            }
            finally
            {
                f.Close();
            }
            Assert.Equal(new[] { "Beton A", "Sapatura A" }, celule);
        }

        /// <summary>
        /// Pairings saved for another estimate of investment A (one no longer in its tree) leave
        /// the articles of Deviz A listed as in the estimate.
        /// </summary>
        [Fact]
        public void EchivalenteSalvateDoarPentruAltDevizNuAscundArticoleleDevizului()
        {
            long codComparativ = _bd.ComparativNou();
            // With codComparativ 7, for example, codDeviz is 1007 and codStructura is 2007, so
            // each comparison gets its own rows.
            long codDeviz = 1000 + codComparativ;
            _bd.Executa("INSERT INTO Deviz (codDeviz, codStructura) VALUES (" + codDeviz + ", " + (2000 + codComparativ) + ")");
            _bd.Executa("INSERT INTO ComparativInvestitiiEchivalenteArticoleDeviz (codComparativ, PozitieAfisare, codDeviz, PozitieInDeviz, codGrupResursa, Flag, codInvestitie) VALUES (" + codComparativ + ", 1, " + codDeviz + ", 1, 1, 0, 10)");
            frmComparativ f = DeschideArticole(codComparativ);
            try
            {
                DataGridView articole = Taburi(f)[1].Grid;
                // Two rows means the stray pairing neither hides one of Deviz A's articles nor
                // adds an extra line.
                Assert.Equal(2, articole.Rows.Count);
                Assert.Equal("Beton A", Celula(articole, 0, "Denumire_10"));
                Assert.Equal("Sapatura A", Celula(articole, 1, "Denumire_10"));
            }
            finally
            {
                f.Close();
            }
        }

        /// <summary>
        /// A note copied in the notes of one investment is pasted in the notes of the other, already
        /// open; the copy leaves the saved notes saved.
        /// </summary>
        [Fact]
        public void NotaCopiataSeLipesteInNoteleCeleilalteInvestitii()
        {
            long codComparativ = _bd.ComparativNou();
            frmRaportComparativ a = frmRaportComparativ.getInstance(codComparativ, 10);
            // b is never shown: its paste button is read straight after a copies, so the copied
            // note reaches b without b being shown.
            frmRaportComparativ b = frmRaportComparativ.getInstance(codComparativ, 20);
            try
            {
                a.AdaugaNota("Deviz A / Beton A");
                // Saving before the copy means the save button, disabled afterwards, shows that
                // the copy left nothing unsaved.
                Camp<ToolStripButton>(a, "tsbSalvare").PerformClick();
                a.Show();
                Application.DoEvents();
                // Row 0 is selected only after Show and DoEvents, once the grid has rows to
                // select.
                Camp<DataGridView>(a, "dgvRaportComparativ").Rows[0].Selected = true;
                Camp<ToolStripButton>(a, "tsbCopy").PerformClick();
                Assert.False(Camp<ToolStripButton>(a, "tsbSalvare").Enabled);

                Assert.True(Camp<ToolStripButton>(b, "tsbPaste").Enabled);
                Camp<ToolStripButton>(b, "tsbPaste").PerformClick();
                dsComparativ ds = Camp<dsComparativ>(b, "_dsRaportComparativ");
                Assert.Equal(1, ds.ComparativInvestitiiRaport.Count);
                Assert.Equal("Deviz A / Beton A", ds.ComparativInvestitiiRaport[0].LegatDe);
            }
            finally
            {
                // Dispose is used for both windows, since b was never shown.
                a.Dispose();
                b.Dispose();
            }
        }

        [Fact]
        public void NotaAdaugataPeOLinieSeSalveazaSiSeReincarca()
        {
            long codComparativ = _bd.ComparativNou();
            frmComparativ f = DeschideArticole(codComparativ);
            try
            {
                DataGridView articole = Taburi(f)[1].Grid;
                articole.CurrentCell = articole.Rows[0].Cells["Denumire_10"];
                // The note is added for the current cell on investment A's side of row 0, which
                // the reloaded LegatDe below names as Deviz A / Beton A.
                Camp<ToolStripMenuItem>(f, "tsmiAdaugaNota").PerformClick();

                frmRaportComparativ note = frmRaportComparativ.getInstance(codComparativ, 10);
                dsComparativ ds = Camp<dsComparativ>(note, "_dsRaportComparativ");
                // The count is read before any save in this test.
                Assert.Equal(1, ds.ComparativInvestitiiRaport.Count);
                ds.ComparativInvestitiiRaport[0].Observatie = "pret mai mic";
                Camp<ToolStripButton>(note, "tsbSalvare").PerformClick();
                // A disabled save button after the click shows that nothing was left unsaved.
                Assert.False(Camp<ToolStripButton>(note, "tsbSalvare").Enabled);
                note.Close();

                frmRaportComparativ reincarcat = frmRaportComparativ.getInstance(codComparativ, 10);
                try
                {
                    // A distinct instance after Close means these values were read back from the
                    // database.
                    Assert.NotSame(note, reincarcat);
                    ds = Camp<dsComparativ>(reincarcat, "_dsRaportComparativ");
                    Assert.Equal(1, ds.ComparativInvestitiiRaport.Count);
                    Assert.Equal("Deviz A / Beton A", ds.ComparativInvestitiiRaport[0].LegatDe);
                    Assert.Equal("pret mai mic", ds.ComparativInvestitiiRaport[0].Observatie);
                    // The single note is at position 1.
                    Assert.Equal(1L, ds.ComparativInvestitiiRaport[0].Pozitie);
                }
                finally
                {
                    reincarcat.Dispose();
                }
            }
            finally
            {
                f.Close();
            }
        }

        [Fact]
        public void SetareaPredefinitaAleasaAscundeColoaneleSiRamaneLegataDeComparativ()
        {
            long codComparativ = _bd.ComparativNou();
            // The 5000 offset keeps the preset's code apart from the other codes this class
            // derives from codComparativ.
            long codConfiguratie = 5000 + codComparativ;
            _bd.Executa("INSERT INTO ConfiguratiiColoane (codConfiguratieColoane, Tip, Denumire) VALUES (" + codConfiguratie + ", 40, 'Fara simbol " + codComparativ + "')");
            _bd.Executa("INSERT INTO ValoriConfiguratiiColoane (DenumireMeniu, codConfiguratieColoane, Vizibil, Width, Tag, Tip) VALUES ('Simbol', " + codConfiguratie + ", 0, 80, '', 40)");
            frmComparativ f = DeschideArticole(codComparativ);
            try
            {
                // The preset dialog is modal: a timer picks the preset in its tree once loaded.
                Timer t = new Timer();
                t.Interval = 100;
                t.Tick += delegate
                {
                    foreach (Form deschis in Application.OpenForms)
                    {
                        if (deschis is frmSelectSetariColoane)
                        {
                            GarneTo.DataSourceComponents.Investitii_DataSourceTreeview arbore = Camp<GarneTo.DataSourceComponents.Investitii_DataSourceTreeview>(deschis, "trvSetariColoane");
                            // The tree fills after the dialog opens, so a tick that finds no nodes
                            // returns and the timer keeps polling; the timer is stopped only once
                            // nodes exist.
                            if (arbore.Nodes.Count == 0) return;
                            t.Stop();
                            // The preset is selected by its code before btnOK_Click is invoked
                            // through reflection.
                            arbore.selectNod(codConfiguratie, true);
                            typeof(frmSelectSetariColoane).GetMethod("btnOK_Click", BindingFlags.NonPublic | BindingFlags.Instance)
                                .Invoke(deschis, new object[] { null, EventArgs.Empty });
                            return;
                        }
                    }
                };
                t.Start();
                Camp<ToolStripButton>(f, "tsbSetariColoane").PerformClick();
                t.Stop();

                DataGridView articole = Taburi(f)[1].Grid;
                // The single 'Simbol' value row hides both investments' Simbol columns, while
                // Denumire_20, which the preset does not list, stays visible.
                Assert.False(articole.Columns["Simbol_10"].Visible);
                Assert.False(articole.Columns["Simbol_20"].Visible);
                Assert.True(articole.Columns["Denumire_20"].Visible);
                // The link row with Tip 40 shows that the choice is stored against the comparison,
                // not only applied to the open grid.
                Assert.Equal(codConfiguratie, Convert.ToInt64(_bd.Valoare("SELECT codConfiguratieColoane FROM Link_ComparativInvestitii_ConfiguratiiColoane WHERE codComparativ=" + codComparativ + " AND Tip=40")));
            }
            finally
            {
                f.Close();
            }
        }
    }
}
