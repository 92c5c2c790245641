/*
 * Shows the investments chosen for one comparison side by side, one grid tab per level, and lets
 * the user re-pair lines, pick column presets and add notes. getInstance keeps one window per
 * comparison code in a static list, which FormClosed prunes. Init reads the investments and opens
 * the structures tab. Every tab goes through DeschideTab: IncarcaLinii reads each investment's
 * lines into _linii, IncarcaSetariColoane fills the column filter, and AfiseazaTab merges the
 * lines on PozitieAfisare into one bound table. A move rewrites one investment's positions in
 * _linii, saves them with SalveazaEchivalente and redraws the tab.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using GarneTo.Utilitare;

namespace Garneto.ComparativInvestitii
{
    /// <summary>
    /// The window of one comparison node (Nivel 1607). The investments chosen for the comparison
    /// stand side by side, one block of columns per investment (column names end in
    /// "_codInvestitie"), and their lines are matched by display position: the lines of the
    /// investments that share a PozitieAfisare stand on one grid row and are equivalent. Each tab
    /// is one level: the structures of the investments, the articles of matched estimates, their
    /// recipes, their resource lists. Moving a line of one investment changes its equivalences,
    /// which are saved in the ComparativInvestitiiEchivalente* tables of its level.
    /// </summary>
    public partial class frmComparativ : Form
    {
        /// <summary>
        /// Every query of the window filters on this comparison code. It is fixed for the window's
        /// life and is the key getInstance matches windows on.
        /// </summary>
        private long _codComparativ;
        /// <summary>
        /// Set once by the constructor. Init uses it to disable controls, and the handlers use it
        /// to skip database writes: investment toggles, moves, notes, preset links and preset
        /// saves.
        /// </summary>
        private bool _readOnly;

        /// <summary>
        /// Shared by all windows. getInstance searches it by comparison code and adds new windows,
        /// and FormClosed removes the closing one, so a closed comparison is built afresh on its
        /// next request.
        /// </summary>
        private static List<frmComparativ> _minstances = new List<frmComparativ>(); // lista de instante

        /// <summary>
        /// The compared investments (ComparativInvestitiiStructura rows with Selectat), in NrCRT
        /// order, with their names and colours.
        /// </summary>
        private List<long> _investitii = new List<long>();
        /// <summary>
        /// Names of every investment in the drop-down, compared or not. The
        /// ComparativInvestitiiStructura rows come first, then the sibling candidates not already
        /// recorded.
        /// </summary>
        private Dictionary<long, string> _denumiriInvestitii = new Dictionary<long, string>();
        /// <summary>
        /// Holds only investments that have a ComparativInvestitiiStructura row. Candidates never
        /// added have no colours, which is why AfiseazaTab checks ContainsKey before using them.
        /// </summary>
        private Dictionary<long, Color> _culoriFundal = new Dictionary<long, Color>();
        /// <summary>
        /// Filled together with _culoriFundal for the same keys, so the single ContainsKey test in
        /// AfiseazaTab covers both dictionaries.
        /// </summary>
        private Dictionary<long, Color> _culoriText = new Dictionary<long, Color>();

        /// <summary>
        /// One grid and its column filter per open tab.
        /// </summary>
        private List<clsGriduriComparativ> _griduri = new List<clsGriduriComparativ>();

        /// <summary>
        /// Per tab, the lines of each investment as read, keyed by investment; the grid shows
        /// them merged on PozitieAfisare.
        /// </summary>
        private Dictionary<DataGridViewTabPage, Dictionary<long, DataTable>> _linii = new Dictionary<DataGridViewTabPage, Dictionary<long, DataTable>>();

        /// <summary>
        /// getInstance reads this to find the open window of a comparison.
        /// </summary>
        public long CodComparativ() { return _codComparativ; }
        public bool ReadOnlyComparativ() { return _readOnly; }

        /// <summary>
        /// Private, so windows come only through getInstance. InitializeComponent must run before
        /// Init, because Init formats, enables and fills designer controls.
        /// </summary>
        private frmComparativ(long codComparativ, bool readOnly)
        {
            InitializeComponent();
            _codComparativ = codComparativ;
            _readOnly = readOnly;
            Init();
        }

        /// <summary>
        /// Keeps one window per comparison; a disposed window is dropped and built again.
        /// </summary>
        public static frmComparativ getInstance(long codComparativ, bool readOnly)
        {
            // If several listed windows share the code, the last match is taken.
            frmComparativ fm = null;

            foreach (frmComparativ n in _minstances)
            {
                if (n.CodComparativ() == codComparativ)
                {
                    fm = n;
                }
            }

            // A disposed form cannot be shown again, so a disposed entry is dropped and replaced.
            if (fm != null && fm.IsDisposed == true)
            {
                _minstances.Remove(fm);
                fm = null;
            }

            if (fm == null)
            {
                // readOnly takes effect only when a new window is built; a window found in the
                // list keeps the mode it was created with.
                fm = new frmComparativ(codComparativ, readOnly);
                _minstances.Add(fm);
            }
            return fm;
        }

        #region init

        private void Init()
        {
            SetariFormatare.FormateazaToolStrip(ref tsComparativ);
            BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;

            // The title carries the comparison's Denumire. _codComparativ is a long, so the
            // concatenated SQL holds only digits there.
            this.Text = "Comparativ: " + Optim.getStringValue(utilDB.executeScalar("SELECT Denumire FROM ComparativInvestitii WHERE codComparativ=" + _codComparativ), "");

            // Read-only leaves the grids to be viewed: no moves, notes or saved settings.
            tsbMutaLinia.Enabled = !_readOnly;
            tsmiMutaLinia.Enabled = !_readOnly;
            tsmiAdaugaNota.Enabled = !_readOnly;
            tsmiNote.Enabled = !_readOnly;
            tsbNote.Enabled = !_readOnly;
            tsmiSalvareSetariColoane.Enabled = !_readOnly;

            // The order matters: DeschideTabInvestitii builds its lines from _investitii and
            // _denumiriInvestitii, which IncarcaInvestitii fills.
            IncarcaInvestitii();
            DeschideTabInvestitii();
        }

        /// <summary>
        /// Lists, as checkable items, the investments beside the comparison node (same parent) and
        /// those already in the comparison; checked ones are compared.
        /// </summary>
        private void IncarcaInvestitii()
        {
            // Everything is rebuilt from the database. This lets the method rerun after a toggle
            // without leaving stale entries or duplicate menu items.
            _investitii.Clear();
            _denumiriInvestitii.Clear();
            _culoriFundal.Clear();
            _culoriText.Clear();
            tsddbInvestitii.DropDownItems.Clear();

            DataTable dtComparate = new DataTable();
            DataTable dtCandidate = new DataTable();
            using (SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString))
            {
                // The first query returns the investments recorded for the comparison, selected or
                // not, in NrCRT order. The LEFT JOIN keeps a recorded row whose structure is
                // missing, with a null Denumire.
                SqlCommand cmd = new SqlCommand(
                      "   SELECT CIS.codInvestitie, CIS.BackColor, CIS.ForeColor, CIS.Selectat, CIS.NrCRT, S.Denumire\n"
                    + "   FROM ComparativInvestitiiStructura CIS LEFT JOIN Structura S ON CIS.codInvestitie = S.codStructura\n"
                    + "   WHERE CIS.codComparativ = @codComparativ\n"
                    + "   ORDER BY CIS.NrCRT", conn);
                cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                // The connection is never opened explicitly. SqlDataAdapter.Fill opens a closed
                // connection and closes it again, so the using block only disposes it.
                new SqlDataAdapter(cmd).Fill(dtComparate);

                // The second query returns the candidates: structures at investment level that
                // share the parent of the structure the comparison is attached to, in Pozitie
                // order.
                cmd = new SqlCommand(
                      "   SELECT S.codStructura, S.Denumire\n"
                    + "   FROM Structura S\n"
                    + "   WHERE S.Nivel = @Nivel\n"
                    + "       AND S.codParinte = (SELECT SC.codParinte FROM Structura SC INNER JOIN ComparativInvestitii CI ON SC.codStructura = CI.codStructura WHERE CI.codComparativ = @codComparativ)\n"
                    + "   ORDER BY S.Pozitie", conn);
                // The level is passed as a long, like the other numeric parameters of this window.
                cmd.Parameters.AddWithValue("@Nivel", (long)enum_NivelStructuri.Investitie);
                cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                new SqlDataAdapter(cmd).Fill(dtCandidate);
            }

            // Every recorded investment gets a name and colours, but only rows with Selectat set
            // enter _investitii. They keep NrCRT order, the order in which DeschideTabInvestitii
            // and DeschideDevize walk them. Selectat must not be DBNull, since Convert.ToBoolean
            // throws on it.
            foreach (DataRow dr in dtComparate.Rows)
            {
                long codInvestitie = Optim.getLongValue(dr["codInvestitie"]);
                _denumiriInvestitii[codInvestitie] = Optim.getStringValue(dr["Denumire"], "");
                // Colours are stored as ARGB values widened to long, as tsmiInvestitie_Click
                // writes them. Casting back to int restores the negative values of opaque colours:
                // Color.White gives ToArgb −1, is stored as −1, and FromArgb(−1) is white again.
                _culoriFundal[codInvestitie] = Color.FromArgb((int)Optim.getLongValue(dr["BackColor"]));
                _culoriText[codInvestitie] = Color.FromArgb((int)Optim.getLongValue(dr["ForeColor"]));
                if (Convert.ToBoolean(dr["Selectat"]))
                {
                    _investitii.Add(codInvestitie);
                }
            }
            // A candidate is added only when it is not already recorded, so a recorded investment
            // keeps the name from the first query.
            foreach (DataRow dr in dtCandidate.Rows)
            {
                long codInvestitie = Optim.getLongValue(dr["codStructura"]);
                if (!_denumiriInvestitii.ContainsKey(codInvestitie))
                {
                    _denumiriInvestitii[codInvestitie] = Optim.getStringValue(dr["Denumire"], "");
                }
            }

            // One checkable item per known investment. The check mirrors Selectat, and in
            // read-only mode the items are disabled.
            foreach (KeyValuePair<long, string> inv in _denumiriInvestitii)
            {
                ToolStripMenuItem item = new ToolStripMenuItem(inv.Value);
                // The key is boxed as a long, and tsmiInvestitie_Click unboxes it with the same
                // type; any other type would make that cast throw.
                item.Tag = inv.Key;
                item.Checked = _investitii.Contains(inv.Key);
                item.Enabled = !_readOnly;
                item.Click += tsmiInvestitie_Click;
                tsddbInvestitii.DropDownItems.Add(item);
            }
        }

        /// <summary>
        /// Adds the investment to the comparison or takes it out (Selectat), then rebuilds the
        /// tabs. A new investment goes last, in the default colours.
        /// </summary>
        private void tsmiInvestitie_Click(object sender, EventArgs e)
        {
            // This guards the handler as well as the disabled items, since it is reached only
            // through a menu click.
            if (_readOnly) return;

            ToolStripMenuItem item = (ToolStripMenuItem)sender;
            long codInvestitie = (long)item.Tag;
            // The click toggles: the new state is the opposite of the check shown. The check
            // itself is redrawn when IncarcaInvestitii rebuilds the items.
            bool selectat = !item.Checked;

            using (SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString))
            {
                conn.Open();
                // A COUNT decides between INSERT and UPDATE. The same command object is reused, so
                // the parameters added here, @Selectat included, serve whichever statement
                // follows.
                SqlCommand cmd = new SqlCommand("SELECT COUNT(*) FROM ComparativInvestitiiStructura WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie", conn);
                cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                cmd.Parameters.AddWithValue("@codInvestitie", codInvestitie);
                cmd.Parameters.AddWithValue("@Selectat", selectat);
                if (Optim.getLongValue(cmd.ExecuteScalar()) == 0)
                {
                    // A new row's NrCRT is one past the comparison's highest, or 1 for the first
                    // row. For example, with NrCRT 1 and 3 already recorded, the new investment
                    // gets 4 and its block goes last.
                    cmd.CommandText = "   INSERT INTO ComparativInvestitiiStructura (codComparativ, codInvestitie, BackColor, ForeColor, Selectat, NrCRT)\n"
                                    + "   SELECT @codComparativ, @codInvestitie, @BackColor, @ForeColor, @Selectat, ISNULL(MAX(NrCRT), 0) + 1\n"
                                    + "   FROM ComparativInvestitiiStructura WHERE codComparativ=@codComparativ";
                    // The default colours are stored as ARGB values widened to long.
                    // IncarcaInvestitii casts them back to int.
                    cmd.Parameters.AddWithValue("@BackColor", (long)SystemColors.Window.ToArgb());
                    cmd.Parameters.AddWithValue("@ForeColor", (long)SystemColors.WindowText.ToArgb());
                }
                else
                {
                    cmd.CommandText = "UPDATE ComparativInvestitiiStructura SET Selectat=@Selectat WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie";
                }
                cmd.ExecuteNonQuery();
            }

            // After any toggle, every tab is closed and only the structures tab is reopened,
            // because each open tab holds column blocks for the old investment set.
            IncarcaInvestitii();
            InchideToateTaburile();
            DeschideTabInvestitii();
        }

        #endregion

        #region taburi

        /// <summary>
        /// Builds the first tab from one selected line per compared investment. codStructura equals
        /// the investment code, so the structure query starts at the investment itself. Its
        /// identifier "P" is fixed, so a second call while the tab is open only brings it forward.
        /// </summary>
        private void DeschideTabInvestitii()
        {
            dsComparativ.liniiSelectateGridDataTable linii = new dsComparativ.liniiSelectateGridDataTable();
            foreach (long codInvestitie in _investitii)
            {
                dsComparativ.liniiSelectateGridRow rand = linii.NewliniiSelectateGridRow();
                rand.codInvestitie = codInvestitie;
                rand.codStructura = codInvestitie;
                rand.Denumire = _denumiriInvestitii[codInvestitie];
                linii.AddliniiSelectateGridRow(rand);
            }
            // The structures tab uses the comparativProiecte level, which selects the structure
            // query in IncarcaLinii and the cost columns in ColoaneAfisate.
            DeschideTab(frmSelectSetariColoane.tipSetariColoane.comparativProiecte, "Investitii", "P", linii);
        }

        /// <summary>
        /// Opens the tab of one level for the given lines of the investments (one line each), or
        /// brings forward the one already open for them.
        /// </summary>
        private DataGridViewTabPage DeschideTab(frmSelectSetariColoane.tipSetariColoane tip, string titlu,
            string identificatorUnic, dsComparativ.liniiSelectateGridDataTable linii)
        {
            // An open tab with the same identifier is reused as it is; its lines are not read
            // again, so it still shows them as they were first read.
            foreach (TabPage tp in tcComparativ.TabPages)
            {
                DataGridViewTabPage existent = tp as DataGridViewTabPage;
                if (existent != null && existent.IdentificatorUnic() == identificatorUnic)
                {
                    tcComparativ.SelectedTab = existent;
                    return existent;
                }
            }

            // The page keeps both context menus. IncarcaLinii and SalveazaEchivalente read the
            // selected lines back through PrefixNotatie, and every handler reads the level through
            // TipTab.
            DataGridViewTabPage page = new DataGridViewTabPage(titlu, cmsCapTabel, cmsLinii, identificatorUnic, linii, tip);
            tcComparativ.TabPages.Add(page);

            // _griduri pairs the page's grid with a new, empty filter table. GridulTabului finds
            // the pair again by grid reference.
            clsGriduriComparativ grid = new clsGriduriComparativ();
            grid.Grid = page.Grid;
            grid.tabelFiltre = new dsComparativ.FiltruGridDataTable();
            _griduri.Add(grid);

            page.Grid.CellDoubleClick += Grid_CellDoubleClick;

            // The order matters: AfiseazaTab needs the lines already in _linii, and its final
            // AplicaFiltre needs the filter rows that IncarcaSetariColoane writes.
            IncarcaLinii(page);
            IncarcaSetariColoane(grid, tip);
            AfiseazaTab(page);

            tcComparativ.SelectedTab = page;
            return page;
        }

        /// <summary>
        /// Removes the tab from all three places that track it: _griduri, _linii and the tab
        /// control. The page is disposed last.
        /// </summary>
        private void InchideTab(DataGridViewTabPage page)
        {
            _griduri.Remove(GridulTabului(page));
            _linii.Remove(page);
            tcComparativ.TabPages.Remove(page);
            page.Dispose();
        }

        /// <summary>
        /// Iterates a copy of the keys because InchideTab removes entries from _linii during the
        /// loop.
        /// </summary>
        private void InchideToateTaburile()
        {
            foreach (DataGridViewTabPage page in new List<DataGridViewTabPage>(_linii.Keys))
            {
                InchideTab(page);
            }
        }

        /// <summary>
        /// Returns null when no tab is selected or the selected page is not a DataGridViewTabPage;
        /// every caller checks for null.
        /// </summary>
        private DataGridViewTabPage TabCurent()
        {
            return tcComparativ.SelectedTab as DataGridViewTabPage;
        }

        /// <summary>
        /// A linear search by grid reference. It returns null for a page that was not opened
        /// through DeschideTab.
        /// </summary>
        private clsGriduriComparativ GridulTabului(DataGridViewTabPage page)
        {
            foreach (clsGriduriComparativ g in _griduri)
            {
                if (g.Grid == page.Grid) return g;
            }
            return null;
        }

        /// <summary>
        /// Reads the lines of each investment of the tab with the SQL of its level; each gets a
        /// PozitieAfisare (saved or first given), and the article lines a value.
        /// </summary>
        private void IncarcaLinii(DataGridViewTabPage page)
        {
            Dictionary<long, DataTable> linii = new Dictionary<long, DataTable>();

            // Runs one query per selected line of the page, for that line's investment. Each SQL
            // builder receives the codes that locate its level: the investment, the estimate's
            // structure, or the article (codDeviz, PozitieInDeviz, codGrupResursa).
            foreach (dsComparativ.liniiSelectateGridRow rand in page.PrefixNotatie())
            {
                string sql;
                switch (page.TipTab())
                {
                    case frmSelectSetariColoane.tipSetariColoane.comparativProiecte:
                        sql = clsUtilitareComparativ.getSQLFillComparativInvOb(_codComparativ, rand.codInvestitie);
                        break;
                    case frmSelectSetariColoane.tipSetariColoane.comparativArticole:
                        sql = clsUtilitareComparativ.getSQLFILLComparativArticole(_codComparativ, rand.codStructura, rand.codInvestitie);
                        break;
                    case frmSelectSetariColoane.tipSetariColoane.comparativReteta:
                        sql = clsUtilitareComparativ.getSQLFILLComparativRetetaArticole(_codComparativ, rand.codDeviz, rand.PozitieInDeviz, rand.codGrupResursa, rand.codInvestitie);
                        break;
                    // The default case is the resource-list level, comparativResurse, the only
                    // other level this window opens tabs with.
                    default:
                        sql = clsUtilitareComparativ.getSQLFILLComparativListeResurseDeviz(_codComparativ, rand.codStructura, rand.codInvestitie);
                        break;
                }

                DataTable dt = new DataTable();
                utilDB.FillDataTable(sql, dt);
                // Columns filled from SQL may come back read-only. They are made writable because
                // the added columns are filled and moves later rewrite PozitieAfisare in these
                // tables.
                foreach (DataColumn dc in dt.Columns)
                {
                    dc.ReadOnly = false;
                }

                // Only the structure query lacks PozitieAfisare, so the column is added here and
                // numbered. PozSF holds Pozitie as text.
                if (page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativProiecte)
                {
                    dt.Columns.Add("PozitieAfisare", typeof(long));
                    dt.Columns.Add("PozSF", typeof(string));
                    foreach (DataRow dr in dt.Rows)
                    {
                        dr["PozSF"] = Optim.getStringValue(dr["Pozitie"], "");
                    }
                    NumeroteazaStructuri(dt, rand.codInvestitie);
                }
                else
                {
                    // Valoare is Cantitate × PretUnitar. For example, 2.5 × 40 gives 100, which
                    // the grid shows with N2 as 100.00.
                    dt.Columns.Add("Valoare", typeof(double));
                    foreach (DataRow dr in dt.Rows)
                    {
                        dr["Valoare"] = Optim.getDoubleValue(dr["Cantitate"]) * Optim.getDoubleValue(dr["PretUnitar"]);
                    }
                }
                // There is one table per investment; a second selected line of the same investment
                // would replace the first.
                linii[rand.codInvestitie] = dt;
            }

            // Replaces any earlier read for the page. AfiseazaTab, the moves and
            // SalveazaEchivalente all work on these tables.
            _linii[page] = linii;
        }

        /// <summary>
        /// The structure query gives no display position: the saved one is used
        /// (ComparativInvestitiiEchivalenteDevize), else the investment first and its structures
        /// in tree order (Pozitie within each parent).
        /// </summary>
        private void NumeroteazaStructuri(DataTable dt, long codInvestitie)
        {
            // Saved positions come from ComparativInvestitiiEchivalenteDevize for this comparison
            // and investment, as SalveazaEchivalente writes them on each move.
            DataTable dtSalvat = new DataTable();
            using (SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString))
            {
                SqlCommand cmd = new SqlCommand("SELECT codStructura, PozitieAfisare FROM ComparativInvestitiiEchivalenteDevize WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie", conn);
                cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                cmd.Parameters.AddWithValue("@codInvestitie", codInvestitie);
                new SqlDataAdapter(cmd).Fill(dtSalvat);
            }
            Dictionary<long, long> pozitiiSalvate = new Dictionary<long, long>();
            foreach (DataRow dr in dtSalvat.Rows)
            {
                pozitiiSalvate[Optim.getLongValue(dr["codStructura"])] = Optim.getLongValue(dr["PozitieAfisare"]);
            }

            // After the loop, pozitie holds the highest saved position, so new numbers start after
            // every saved one. For example, with 1 to 5 saved, the unsaved lines get 6, 7 and so
            // on.
            long pozitie = 0;
            List<DataRow> ramase = new List<DataRow>();
            // A Select with an empty filter returns every row, sorted by parent and then Pozitie.
            // That sort fixes the sibling order the tree walk below follows.
            foreach (DataRow dr in dt.Select("", "codParinte, Pozitie"))
            {
                long codStructura = Optim.getLongValue(dr["codStructura"]);
                if (pozitiiSalvate.ContainsKey(codStructura))
                {
                    dr["PozitieAfisare"] = pozitiiSalvate[codStructura];
                    pozitie = Math.Max(pozitie, pozitiiSalvate[codStructura]);
                }
                else
                {
                    ramase.Add(dr);
                }
            }
            // When every line already has a saved position, nothing is numbered.
            if (ramase.Count == 0) return;

            // Copiii fiecarei structuri, in ordinea Pozitie
            Dictionary<long, List<DataRow>> copii = new Dictionary<long, List<DataRow>>();
            // ramase keeps the sort, so each parent's child list is in Pozitie order. Only unsaved
            // rows are grouped here.
            foreach (DataRow dr in ramase)
            {
                long codParinte = Optim.getLongValue(dr["codParinte"]);
                if (!copii.ContainsKey(codParinte)) copii[codParinte] = new List<DataRow>();
                copii[codParinte].Add(dr);
            }

            // The set stops a row from being numbered twice, whether it is reached once from its
            // parent and again in the final sweep, or through parent codes that loop.
            HashSet<DataRow> numerotate = new HashSet<DataRow>();
            // Declared as null first so that the anonymous method can refer to itself recursively.
            Action<DataRow> numeroteaza = null;
            numeroteaza = delegate(DataRow dr)
            {
                if (!numerotate.Add(dr)) return;
                // Numbers in pre-order: a structure first, then each child subtree in turn. For
                // example, with nothing saved, investment 10 with children A and B and A's child
                // A1 gives 10→1, A→2, A1→3, B→4.
                dr["PozitieAfisare"] = ++pozitie;
                List<DataRow> lista;
                // Children are looked up only among unsaved rows. An unsaved child of a saved
                // structure is therefore reached only by the final sweep.
                if (copii.TryGetValue(Optim.getLongValue(dr["codStructura"]), out lista))
                {
                    foreach (DataRow copil in lista) numeroteaza(copil);
                }
            };

            // The walk starts at the investment's own row, so when it is unsaved it takes the
            // first free number and its tree follows it.
            foreach (DataRow dr in ramase)
            {
                if (Optim.getLongValue(dr["codStructura"]) == codInvestitie) numeroteaza(dr);
            }
            // Structurile al caror parinte nu e in lista (nivel filtrat) urmeaza, cu subarborii lor
            foreach (DataRow dr in ramase)
            {
                numeroteaza(dr);
            }
        }

        /// <summary>
        /// The columns each investment shows on a level, before the "_codInvestitie" suffix.
        /// </summary>
        private static string[] ColoaneAfisate(frmSelectSetariColoane.tipSetariColoane tip)
        {
            // These names must match the source columns. AfiseazaTab binds each grid column to
            // <name>_<code> and reads that column's DataType, which fails for a name the level's
            // query lacks. The filter rows also match on these names.
            if (tip == frmSelectSetariColoane.tipSetariColoane.comparativProiecte)
            {
                return new string[] { "Denumire", "Material", "Manopera", "Utilaj", "Transport", "Greutate", "OreManopera", "ValoareBeneficiar", "GreutateBeneficiar", "Total" };
            }
            return new string[] { "PozSF", "Simbol", "Denumire", "UM", "Cantitate", "PretUnitar", "Valoare" };
        }

        /// <summary>
        /// Merges the lines of the tab's investments on PozitieAfisare into one table, the columns
        /// of each investment suffixed with its code, and shows it sorted on PozitieAfisare.
        /// </summary>
        private void AfiseazaTab(DataGridViewTabPage page)
        {
            // The merged table has one PozitieAfisare column, plus every other source column of
            // each investment renamed <column>_<code>. For example, Denumire of investment 12
            // becomes Denumire_12.
            Dictionary<long, DataTable> linii = _linii[page];

            DataTable dt = new DataTable("Comparativ");
            dt.Columns.Add("PozitieAfisare", typeof(long));
            // Holds one merged row per position, in ascending position order, created by whichever
            // investment brings that position first.
            SortedDictionary<long, DataRow> randuri = new SortedDictionary<long, DataRow>();

            foreach (long codInvestitie in linii.Keys)
            {
                DataTable sursa = linii[codInvestitie];
                foreach (DataColumn dc in sursa.Columns)
                {
                    if (dc.ColumnName != "PozitieAfisare")
                        dt.Columns.Add(dc.ColumnName + "_" + codInvestitie, dc.DataType);
                }
                foreach (DataRow dr in sursa.Rows)
                {
                    // Lines of several investments on the same position land on one row. A
                    // position only one investment has leaves the other blocks' cells null. Two
                    // lines of one investment on a position would share the row, the later one
                    // overwriting.
                    long pozitie = Optim.getLongValue(dr["PozitieAfisare"]);
                    DataRow rand;
                    if (!randuri.TryGetValue(pozitie, out rand))
                    {
                        rand = dt.NewRow();
                        rand["PozitieAfisare"] = pozitie;
                        randuri[pozitie] = rand;
                    }
                    foreach (DataColumn dc in sursa.Columns)
                    {
                        if (dc.ColumnName != "PozitieAfisare")
                            rand[dc.ColumnName + "_" + codInvestitie] = dr[dc];
                    }
                }
            }
            foreach (DataRow rand in randuri.Values)
            {
                dt.Rows.Add(rand);
            }

            // Unbinding first lets Columns.Clear drop the columns of an earlier display of this
            // tab; AfiseazaTab reruns after every move.
            DataGridViewExport grid = page.Grid;
            grid.DataSource = null;
            grid.Columns.Clear();

            // The Nr. column is frozen so the position stays in view when the investment blocks
            // scroll sideways.
            DataGridViewTextBoxColumn colPozitie = new DataGridViewTextBoxColumn();
            colPozitie.Name = "PozitieAfisare";
            colPozitie.DataPropertyName = "PozitieAfisare";
            colPozitie.HeaderText = "Nr.";
            colPozitie.Width = 40;
            colPozitie.Frozen = true;
            grid.Columns.Add(colPozitie);

            // Blocks follow the key order of _linii[page], and within a block the order of
            // ColoaneAfisate.
            foreach (long codInvestitie in linii.Keys)
            {
                foreach (string coloana in ColoaneAfisate(page.TipTab()))
                {
                    DataGridViewTextBoxColumn col = new DataGridViewTextBoxColumn();
                    col.Name = coloana + "_" + codInvestitie;
                    col.DataPropertyName = coloana + "_" + codInvestitie;
                    // The header is the column name over the investment's name. The wrap mode set
                    // below lets the newline show as two header lines.
                    col.HeaderText = coloana + "\n" + _denumiriInvestitii[codInvestitie];
                    col.ToolTipText = _denumiriInvestitii[codInvestitie];
                    // Tag holds the bare column name. AplicaFiltre, the header menu and the preset
                    // save match filter rows on it, so one filter row acts on that column in every
                    // investment's block.
                    col.Tag = coloana;
                    if (_culoriFundal.ContainsKey(codInvestitie))
                    {
                        col.DefaultCellStyle.BackColor = _culoriFundal[codInvestitie];
                        col.DefaultCellStyle.ForeColor = _culoriText[codInvestitie];
                    }
                    // Double columns, such as Valoare, are shown with two decimals and
                    // right-aligned; other types keep the default format.
                    if (dt.Columns[col.DataPropertyName].DataType == typeof(double))
                    {
                        col.DefaultCellStyle.Format = "N2";
                        col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
                    }
                    grid.Columns.Add(col);
                }
            }

            // The header names the investment under the column's name.
            grid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True;
            grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;

            grid.DataSource = dt;
            // Sorts the display by position. The move handler then finds rows again by their
            // PozitieAfisare value through IndexRand, not by index.
            grid.Sort(colPozitie, System.ComponentModel.ListSortDirection.Ascending);

            AplicaFiltre(GridulTabului(page));
        }

        private void Grid_CellDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            // Header double-clicks have RowIndex −1 and are ignored. On the structures tab a
            // double-click opens articles, on an articles tab recipes, and on other tabs nothing.
            if (e.RowIndex < 0) return;
            DataGridViewTabPage page = TabCurent();
            if (page == null) return;
            if (page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativProiecte)
            {
                tsmiDeschideDeviz_Click(sender, e);
            }
            else if (page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativArticole)
            {
                tsmiRetetaArticol_Click(sender, e);
            }
        }

        /// <summary>
        /// The line of each investment on the current grid row, as read for its tab.
        /// </summary>
        private Dictionary<long, DataRow> LiniileRanduluiCurent(DataGridViewTabPage page)
        {
            // Returns an empty result when there is no tab or current row. Callers then find no
            // investment and either beep or skip.
            Dictionary<long, DataRow> rez = new Dictionary<long, DataRow>();
            if (page == null || page.Grid.CurrentRow == null) return rez;

            // The grid row's position is looked up in each investment's own table. Investments
            // with no line on that position are left out of the result.
            long pozitie = Optim.getLongValue(((DataRowView)page.Grid.CurrentRow.DataBoundItem)["PozitieAfisare"]);
            foreach (KeyValuePair<long, DataTable> linii in _linii[page])
            {
                DataRow dr = GasesteLinie(linii.Value, pozitie);
                if (dr != null) rez[linii.Key] = dr;
            }
            return rez;
        }

        /// <summary>
        /// A linear scan that returns the first line with the given position, or null when none has
        /// it.
        /// </summary>
        private static DataRow GasesteLinie(DataTable linii, long pozitie)
        {
            foreach (DataRow dr in linii.Rows)
            {
                if (Optim.getLongValue(dr["PozitieAfisare"]) == pozitie) return dr;
            }
            return null;
        }

        /// <summary>
        /// Opens the articles (or resources) of the estimates on the current row of the
        /// structures tab, for the investments whose structure there holds an estimate.
        /// </summary>
        private void DeschideDevize(frmSelectSetariColoane.tipSetariColoane tip, string titlu, string prefix)
        {
            // Acts only from the structures tab; called from any other tab it does nothing.
            DataGridViewTabPage page = TabCurent();
            if (page == null || page.TipTab() != frmSelectSetariColoane.tipSetariColoane.comparativProiecte) return;

            dsComparativ.liniiSelectateGridDataTable linii = new dsComparativ.liniiSelectateGridDataTable();
            // The identifier is the prefix followed by each chosen structure code. For example,
            // prefix A with structures 21 and 35 gives "A_21_35", so the same structures reopen
            // the same tab, while prefix L opens a separate resources tab.
            string identificator = prefix;
            string denumire = "";
            Dictionary<long, DataRow> liniiRand = LiniileRanduluiCurent(page);
            // Walks _investitii rather than the row's dictionary, so the selected lines and the
            // identifier follow the comparison's NrCRT order.
            foreach (long codInvestitie in _investitii)
            {
                if (!liniiRand.ContainsKey(codInvestitie)) continue;
                DataRow dr = liniiRand[codInvestitie];
                long codStructura = Optim.getLongValue(dr["codStructura"]);
                // A structure with no row in Deviz is skipped. The count query concatenates a long
                // code.
                if (Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM Deviz WHERE codStructura=" + codStructura)) == 0) continue;

                dsComparativ.liniiSelectateGridRow rand = linii.NewliniiSelectateGridRow();
                rand.codInvestitie = codInvestitie;
                rand.codStructura = codStructura;
                rand.Denumire = Optim.getStringValue(dr["Denumire"], "");
                linii.AddliniiSelectateGridRow(rand);
                identificator += "_" + codStructura;
                // The tab title takes the name of the first included investment's line.
                if (denumire.Length == 0) denumire = rand.Denumire;
            }
            // Beeps when no investment's structure on the row has an estimate.
            if (linii.Count == 0)
            {
                System.Media.SystemSounds.Beep.Play();
                return;
            }
            DeschideTab(tip, titlu + denumire, identificator, linii);
        }

        private void tsmiDeschideDeviz_Click(object sender, EventArgs e)
        {
            DeschideDevize(frmSelectSetariColoane.tipSetariColoane.comparativArticole, "Deviz: ", "A");
        }

        /// <summary>
        /// Uses the same selection as the articles, opened at the resource-list level with prefix
        /// L.
        /// </summary>
        private void tsmiListaResurse_Click(object sender, EventArgs e)
        {
            DeschideDevize(frmSelectSetariColoane.tipSetariColoane.comparativResurse, "Resurse: ", "L");
        }

        /// <summary>
        /// Opens the recipes of the articles on the current row of an articles tab.
        /// </summary>
        private void tsmiRetetaArticol_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            // Acts only from an articles tab.
            if (page == null || page.TipTab() != frmSelectSetariColoane.tipSetariColoane.comparativArticole) return;

            dsComparativ.liniiSelectateGridDataTable linii = new dsComparativ.liniiSelectateGridDataTable();
            // The identifier is "R" plus codDeviz, PozitieInDeviz and codGrupResursa for each
            // article. For example, articles 7/3/2 and 9/1/2 give "R_7_3_2_9_1_2".
            string identificator = "R";
            string denumire = "";
            Dictionary<long, DataRow> liniiRand = LiniileRanduluiCurent(page);
            foreach (long codInvestitie in _investitii)
            {
                if (!liniiRand.ContainsKey(codInvestitie)) continue;
                DataRow dr = liniiRand[codInvestitie];
                // A line without an estimate or a resource-group code cannot locate a recipe, so
                // that investment is left out.
                if (dr.IsNull("codDeviz") || dr.IsNull("codGrupResursa")) continue;

                dsComparativ.liniiSelectateGridRow rand = linii.NewliniiSelectateGridRow();
                rand.codInvestitie = codInvestitie;
                rand.codStructura = Optim.getLongValue(dr["codStructura"]);
                rand.codDeviz = Optim.getLongValue(dr["codDeviz"]);
                rand.PozitieInDeviz = Optim.getLongValue(dr["PozitieInDeviz"]);
                rand.codGrupResursa = Optim.getLongValue(dr["codGrupResursa"]);
                rand.Denumire = Optim.getStringValue(dr["Denumire"], "");
                linii.AddliniiSelectateGridRow(rand);
                identificator += "_" + rand.codDeviz + "_" + rand.PozitieInDeviz + "_" + rand.codGrupResursa;
                if (denumire.Length == 0) denumire = rand.Denumire;
            }
            if (linii.Count == 0)
            {
                System.Media.SystemSounds.Beep.Play();
                return;
            }
            DeschideTab(frmSelectSetariColoane.tipSetariColoane.comparativReteta, "Reteta: " + denumire, identificator, linii);
        }

        private void tsbInchideTab_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            // The structures tab stays: every other tab is opened from it.
            if (page == null || page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativProiecte) return;
            InchideTab(page);
        }

        private void cmsLinii_Opening(object sender, System.ComponentModel.CancelEventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            // Items are enabled by level each time the menu opens: the estimate items on the
            // structures tab, the recipe item on articles tabs. The items Init set for read-only
            // mode are not touched.
            bool proiecte = page != null && page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativProiecte;
            tsmiDeschideDeviz.Enabled = proiecte;
            tsmiListaResurse.Enabled = proiecte;
            tsmiRetetaArticol.Enabled = page != null && page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativArticole;
        }

        #endregion

        #region mutare linii

        /// <summary>
        /// Moves the current cell's line of its investment (frmModificPozitiaDeviz picks where);
        /// the other investments' lines stay, so the line gets new equivalents. Saved at once.
        /// </summary>
        private void tsbMutaLinia_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            if (_readOnly || page == null || page.Grid.CurrentCell == null) return;

            DataGridViewCell celula = page.Grid.CurrentCell;
            // The code getCodStructuraCelula returns for the cell is used as the investment key.
            // The line moved is that investment's own line on the row's position.
            long codInvestitie = frmModificPozitiaDeviz.getCodStructuraCelula(celula);
            long pozitie = Optim.getLongValue(((DataRowView)celula.OwningRow.DataBoundItem)["PozitieAfisare"]);
            DataRow linie = null;
            if (_linii[page].ContainsKey(codInvestitie))
            {
                linie = GasesteLinie(_linii[page][codInvestitie], pozitie);
            }
            // Beeps when the cell's investment has no line on this row.
            if (linie == null)
            {
                System.Media.SystemSounds.Beep.Play();
                return;
            }

            frmModificPozitiaDeviz f = new frmModificPozitiaDeviz(ref celula);
            if (f.ShowDialog(this) != DialogResult.OK) return;
            DataRow drTinta = f.PozitieSelectataMutare();
            if (drTinta == null) return;

            // On the position asked for the line takes that row; otherwise it goes after the row.
            long pozitieNoua = Optim.getLongValue(drTinta["PozitieAfisare"]);
            if (f.TipMutareSelectata() != frmModificPozitiaDeviz.tip_mutare.PePozitieSpecificata)
            {
                // For example, placing after the row at position 4 gives 5, while placing on it
                // gives 4.
                pozitieNoua++;
            }

            // Only this investment's table changes. The other investments keep their positions, so
            // the rows line up anew.
            MutaLinie(_linii[page][codInvestitie], linie, pozitieNoua);
            // Saved immediately, so the new positions are what NumeroteazaStructuri and the level
            // queries find the next time the tab is read.
            SalveazaEchivalente(page, codInvestitie);

            // The column index is taken before AfiseazaTab rebuilds the columns. The rebuild keeps
            // the same block and column order, so the index still points at the same investment's
            // column.
            int indexColoana = celula.ColumnIndex;
            AfiseazaTab(page);
            // IndexRand returns −1 when no row has the new position; the current cell is then left
            // as it is.
            CeluleGrid celulaNoua = new CeluleGrid(IndexRand(page.Grid, pozitieNoua), indexColoana);
            if (celulaNoua.IndexLinie >= 0)
            {
                page.Grid.CurrentCell = page.Grid.Rows[celulaNoua.IndexLinie].Cells[celulaNoua.IndexColoana];
            }
        }

        /// <summary>
        /// Puts the line at the new position; the investment's lines from that position on move
        /// down one when it is taken.
        /// </summary>
        private static void MutaLinie(DataTable linii, DataRow linie, long pozitieNoua)
        {
            // Nothing changes when the line is already on the target position.
            if (Optim.getLongValue(linie["PozitieAfisare"]) == pozitieNoua) return;

            // The shift runs only when another line of this investment holds the target; a free
            // position is taken without moving the others.
            bool ocupat = false;
            foreach (DataRow dr in linii.Rows)
            {
                if (dr != linie && Optim.getLongValue(dr["PozitieAfisare"]) == pozitieNoua) ocupat = true;
            }
            if (ocupat)
            {
                // Every other line at or after the target moves down one. For example, with lines
                // at 3, 4, 5 and the moved line at 7 going to 4, the result is 3, moved at 4, 5,
                // 6, and position 7 is left empty.
                foreach (DataRow dr in linii.Rows)
                {
                    if (dr != linie && Optim.getLongValue(dr["PozitieAfisare"]) >= pozitieNoua)
                        dr["PozitieAfisare"] = Optim.getLongValue(dr["PozitieAfisare"]) + 1;
                }
            }
            linie["PozitieAfisare"] = pozitieNoua;
        }

        /// <summary>
        /// Searches the displayed rows, so it finds the row after sorting. It returns −1 when none
        /// matches.
        /// </summary>
        private static int IndexRand(DataGridView grid, long pozitie)
        {
            foreach (DataGridViewRow dgvr in grid.Rows)
            {
                if (Optim.getLongValue(((DataRowView)dgvr.DataBoundItem)["PozitieAfisare"]) == pozitie) return dgvr.Index;
            }
            return -1;
        }

        /// <summary>
        /// Writes the display positions of one investment's lines on the tab's level in place of
        /// those saved before, in one transaction.
        /// </summary>
        private void SalveazaEchivalente(DataGridViewTabPage page, long codInvestitie)
        {
            // This investment's selected line on the page supplies the codes that limit the delete
            // on the article, recipe and resource levels. If it has several, the last one wins,
            // and the investment must have at least one.
            dsComparativ.liniiSelectateGridRow rand = null;
            foreach (dsComparativ.liniiSelectateGridRow n in page.PrefixNotatie())
            {
                if (n.codInvestitie == codInvestitie) rand = n;
            }

            string sqlDelete, sqlInsert;
            switch (page.TipTab())
            {
                // Each level rewrites its own table. On the structures level, only the comparison
                // and the investment limit the delete.
                case frmSelectSetariColoane.tipSetariColoane.comparativProiecte:
                    sqlDelete = "DELETE FROM ComparativInvestitiiEchivalenteDevize WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie";
                    sqlInsert = "INSERT INTO ComparativInvestitiiEchivalenteDevize (codComparativ, PozitieAfisare, codStructura, codInvestitie, Flag) VALUES (@codComparativ, @PozitieAfisare, @codStructura, @codInvestitie, @Flag)";
                    break;
                // Articles and resources are limited to the estimates of the tab's structure, so
                // positions saved for the investment's other estimates stay.
                case frmSelectSetariColoane.tipSetariColoane.comparativArticole:
                    sqlDelete = "DELETE FROM ComparativInvestitiiEchivalenteArticoleDeviz WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie AND codDeviz IN (SELECT codDeviz FROM Deviz WHERE codStructura=@codStructuraDeviz)";
                    sqlInsert = "INSERT INTO ComparativInvestitiiEchivalenteArticoleDeviz (codComparativ, PozitieAfisare, codDeviz, PozitieInDeviz, codGrupResursa, Flag, codInvestitie) VALUES (@codComparativ, @PozitieAfisare, @codDeviz, @PozitieInDeviz, @codGrupResursa, @Flag, @codInvestitie)";
                    break;
                // Recipes are limited to the single article the tab shows.
                case frmSelectSetariColoane.tipSetariColoane.comparativReteta:
                    sqlDelete = "DELETE FROM ComparativInvestitiiEchivalenteReteta WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie AND codDeviz=@codDevizArticol AND PozitieInDeviz=@PozitieInDevizArticol AND codGrupResursa=@codGrupResursaArticol";
                    sqlInsert = "INSERT INTO ComparativInvestitiiEchivalenteReteta (codComparativ, PozitieAfisare, codDeviz, PozitieInDeviz, codGrupResursa, PozitieInArticol, codResursa, Flag, codInvestitie) VALUES (@codComparativ, @PozitieAfisare, @codDeviz, @PozitieInDeviz, @codGrupResursa, @PozitieInArticol, @codResursa, @Flag, @codInvestitie)";
                    break;
                default:
                    sqlDelete = "DELETE FROM ComparativInvestitiiEchivalenteResurse WHERE codComparativ=@codComparativ AND codInvestitie=@codInvestitie AND codDeviz IN (SELECT codDeviz FROM Deviz WHERE codStructura=@codStructuraDeviz)";
                    sqlInsert = "INSERT INTO ComparativInvestitiiEchivalenteResurse (codComparativ, PozitieAfisare, codDeviz, codResursa, Flag, codInvestitie) VALUES (@codComparativ, @PozitieAfisare, @codDeviz, @codResursa, @Flag, @codInvestitie)";
                    break;
            }

            // The delete and the inserts share one transaction, so a failure before the commit
            // leaves the old positions saved.
            SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString);
            conn.Open();
            SqlTransaction tran = conn.BeginTransaction();
            try
            {
                using (SqlCommand cmd = new SqlCommand(sqlDelete, conn, tran))
                {
                    cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                    cmd.Parameters.AddWithValue("@codInvestitie", codInvestitie);
                    // Every delete gets all four codes, although each level's statement uses only
                    // some; a missing code is sent as 0.
                    cmd.Parameters.AddWithValue("@codStructuraDeviz", rand.IscodStructuraNull() ? 0L : rand.codStructura);
                    cmd.Parameters.AddWithValue("@codDevizArticol", rand.IscodDevizNull() ? 0L : rand.codDeviz);
                    cmd.Parameters.AddWithValue("@PozitieInDevizArticol", rand.IsPozitieInDevizNull() ? 0L : rand.PozitieInDeviz);
                    cmd.Parameters.AddWithValue("@codGrupResursaArticol", rand.IscodGrupResursaNull() ? 0L : rand.codGrupResursa);
                    cmd.ExecuteNonQuery();
                }

                // Every line of the investment on this level is written, not only the moved one,
                // because the delete removed them all.
                foreach (DataRow dr in _linii[page][codInvestitie].Rows)
                {
                    // A saved line whose estimate line is gone has no codes left to save.
                    if (page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativProiecte ? dr.IsNull("codStructura") : dr.IsNull("codDeviz"))
                        continue;

                    using (SqlCommand cmd = new SqlCommand(sqlInsert, conn, tran))
                    {
                        cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                        cmd.Parameters.AddWithValue("@codInvestitie", codInvestitie);
                        cmd.Parameters.AddWithValue("@PozitieAfisare", Optim.getLongValue(dr["PozitieAfisare"]));
                        // Every level's query must return a Flag column, since the row indexer
                        // throws on a missing column name.
                        cmd.Parameters.AddWithValue("@Flag", Optim.getLongValue(dr["Flag"]));
                        // Structures save their code. The other levels pass all five estimate
                        // codes, and each INSERT uses the ones it names, so those queries must
                        // return every one of these columns.
                        if (page.TipTab() == frmSelectSetariColoane.tipSetariColoane.comparativProiecte)
                        {
                            cmd.Parameters.AddWithValue("@codStructura", Optim.getLongValue(dr["codStructura"]));
                        }
                        else
                        {
                            cmd.Parameters.AddWithValue("@codDeviz", Optim.getLongValue(dr["codDeviz"]));
                            cmd.Parameters.AddWithValue("@PozitieInDeviz", Optim.getLongValue(dr["PozitieInDeviz"]));
                            cmd.Parameters.AddWithValue("@codGrupResursa", Optim.getLongValue(dr["codGrupResursa"]));
                            cmd.Parameters.AddWithValue("@PozitieInArticol", Optim.getLongValue(dr["PozitieInArticol"]));
                            cmd.Parameters.AddWithValue("@codResursa", Optim.getLongValue(dr["codResursa"]));
                        }
                        cmd.ExecuteNonQuery();
                    }
                }
                tran.Commit();
            }
            finally
            {
                // After a commit the rollback throws and is swallowed; before it, it undoes the delete.
                try { tran.Rollback(); }
                catch { }
                conn.Close();
            }
        }

        #endregion

        #region setari coloane

        /// <summary>
        /// Fills the grid's column filter with the preset linked to the comparison for the tab's
        /// level; columns the preset does not name are shown.
        /// </summary>
        private void IncarcaSetariColoane(clsGriduriComparativ grid, frmSelectSetariColoane.tipSetariColoane tip)
        {
            // Reads the preset code linked for the level. A code of 0 means no link, and then
            // every column shows at width 100.
            IncarcaSetariColoane(grid, tip, CodConfiguratieLegata(tip));
        }

        private void IncarcaSetariColoane(clsGriduriComparativ grid, frmSelectSetariColoane.tipSetariColoane tip, long codConfiguratieColoane)
        {
            // Clears the filter rows first, so a newly picked preset replaces the old one
            // entirely.
            grid.tabelFiltre.Clear();

            DataTable dt = new DataTable();
            // With code 0 no query runs, and the empty table leaves every column at its default.
            if (codConfiguratieColoane != 0)
            {
                using (SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString))
                {
                    SqlCommand cmd = new SqlCommand("SELECT DenumireMeniu, Vizibil, Width, Tag FROM ValoriConfiguratiiColoane WHERE codConfiguratieColoane=@codConfiguratieColoane", conn);
                    cmd.Parameters.AddWithValue("@codConfiguratieColoane", codConfiguratieColoane);
                    new SqlDataAdapter(cmd).Fill(dt);
                }
            }

            // Writes one filter row per column of the level, in ColoaneAfisate order. Preset rows
            // for other names are ignored, and a name repeated in the preset uses its last row.
            foreach (string coloana in ColoaneAfisate(tip))
            {
                DataRow valori = null;
                foreach (DataRow dr in dt.Rows)
                {
                    if (Optim.getStringValue(dr["DenumireMeniu"], "") == coloana) valori = dr;
                }
                if (valori != null)
                {
                    grid.tabelFiltre.AddFiltruGridRow(coloana, Convert.ToBoolean(valori["Vizibil"]), Optim.getLongValue(valori["Width"]), Optim.getStringValue(valori["Tag"], ""), (long)tip);
                }
                else
                {
                    // The default is shown, 100 wide, with an empty Tag.
                    grid.tabelFiltre.AddFiltruGridRow(coloana, true, 100, "", (long)tip);
                }
            }
        }

        private long CodConfiguratieLegata(frmSelectSetariColoane.tipSetariColoane tip)
        {
            // Looks up one preset link per comparison and level (Tip). Callers treat the returned
            // 0 as no link.
            using (SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString))
            {
                conn.Open();
                SqlCommand cmd = new SqlCommand("SELECT codConfiguratieColoane FROM Link_ComparativInvestitii_ConfiguratiiColoane WHERE codComparativ=@codComparativ AND Tip=@Tip", conn);
                cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                cmd.Parameters.AddWithValue("@Tip", (long)tip);
                return Optim.getLongValue(cmd.ExecuteScalar(), 0);
            }
        }

        /// <summary>
        /// Shows and sizes every investment's column as the filter row of its name says.
        /// </summary>
        private void AplicaFiltre(clsGriduriComparativ grid)
        {
            foreach (DataGridViewColumn col in grid.Grid.Columns)
            {
                // Columns with no Tag, such as the Nr. column, are never hidden or resized.
                if (col.Tag == null) continue;
                foreach (dsComparativ.FiltruGridRow filtru in grid.tabelFiltre)
                {
                    if (filtru.DenumireMeniu == col.Tag.ToString())
                    {
                        col.Visible = filtru.Vizibil;
                        // Width is a long in the filter and is cast to int for the grid.
                        col.Width = (int)filtru.Width;
                    }
                }
            }
        }

        /// <summary>
        /// The header menu lists the columns of the tab's level to be shown or hidden.
        /// </summary>
        private void cmsCapTabel_Opening(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // The first three items are fixed: the two commands and the separator. The column
            // items added on the previous opening are removed before new ones are added.
            while (cmsCapTabel.Items.Count > 3)
            {
                cmsCapTabel.Items.RemoveAt(3);
            }
            DataGridViewTabPage page = TabCurent();
            if (page == null) return;
            // Saving needs a linked preset, which is checked again on each opening.
            tsmiSalvareSetariColoane.Enabled = !_readOnly && CodConfiguratieLegata(page.TipTab()) != 0;
            foreach (dsComparativ.FiltruGridRow filtru in GridulTabului(page).tabelFiltre)
            {
                ToolStripMenuItem item = new ToolStripMenuItem(filtru.DenumireMeniu);
                item.Checked = filtru.Vizibil;
                // Tag holds the filter row itself, so a click flips that row in place.
                item.Tag = filtru;
                item.Click += tsmiColoana_Click;
                cmsCapTabel.Items.Add(item);
            }
        }

        private void tsmiColoana_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            if (page == null) return;
            dsComparativ.FiltruGridRow filtru = (dsComparativ.FiltruGridRow)((ToolStripMenuItem)sender).Tag;
            // Only the in-memory filter row changes. It reaches the database through the "Salvare
            // setari coloane" command.
            filtru.Vizibil = !filtru.Vizibil;
            AplicaFiltre(GridulTabului(page));
        }

        /// <summary>
        /// Picks a column preset of the tab's level, links it to the comparison and shows the
        /// columns as it says.
        /// </summary>
        private void tsmiSetariColoane_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            if (page == null) return;

            frmSelectSetariColoane f = new frmSelectSetariColoane(page.TipTab());
            // The preset is read as the dialog closes: under Mono the tree loses its selection
            // once the closed dialog's handle is gone.
            long codConfiguratieColoane = 0;
            f.FormClosing += delegate
            {
                if (f.DialogResult == DialogResult.OK) codConfiguratieColoane = f.codConfiguratieComparativ();
            };
            if (f.ShowDialog(this) != DialogResult.OK) return;

            // In read-only mode the picked preset is applied without being linked, so it lasts
            // only while the tab's filter rows do.
            if (!_readOnly)
            {
                using (SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString))
                {
                    conn.Open();
                    // Replaces the link with a delete and then an insert on the same command
                    // object. The parameters are added once and serve both statements.
                    SqlCommand cmd = new SqlCommand("DELETE FROM Link_ComparativInvestitii_ConfiguratiiColoane WHERE codComparativ=@codComparativ AND Tip=@Tip", conn);
                    cmd.Parameters.AddWithValue("@codComparativ", _codComparativ);
                    cmd.Parameters.AddWithValue("@Tip", (long)page.TipTab());
                    cmd.Parameters.AddWithValue("@codConfiguratieColoane", codConfiguratieColoane);
                    cmd.ExecuteNonQuery();
                    cmd.CommandText = "INSERT INTO Link_ComparativInvestitii_ConfiguratiiColoane (codComparativ, Tip, codConfiguratieColoane) VALUES (@codComparativ, @Tip, @codConfiguratieColoane)";
                    cmd.ExecuteNonQuery();
                }
            }

            // Uses the code read as the dialog closed, not a fresh link lookup, so read-only mode
            // still applies the pick.
            IncarcaSetariColoane(GridulTabului(page), page.TipTab(), codConfiguratieColoane);
            AplicaFiltre(GridulTabului(page));
        }

        /// <summary>
        /// Saves the shown columns and the widths of the first investment's block into the preset
        /// linked for the tab's level.
        /// </summary>
        private void tsmiSalvareSetariColoane_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            if (_readOnly || page == null) return;
            long codConfiguratieColoane = CodConfiguratieLegata(page.TipTab());
            // Only a linked preset can be written.
            if (codConfiguratieColoane == 0) return;

            clsGriduriComparativ grid = GridulTabului(page);
            // The break stops at the first matching column in grid order, so widths from later
            // investment blocks are not saved.
            foreach (dsComparativ.FiltruGridRow filtru in grid.tabelFiltre)
            {
                foreach (DataGridViewColumn col in grid.Grid.Columns)
                {
                    if (col.Tag != null && col.Tag.ToString() == filtru.DenumireMeniu)
                    {
                        filtru.Width = col.Width;
                        break;
                    }
                }
            }

            SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString);
            conn.Open();
            SqlTransaction tran = conn.BeginTransaction();
            try
            {
                // The preset's rows are replaced as a whole in one transaction. If the delete or
                // any insert throws, the finally block's rollback restores the old rows.
                using (SqlCommand cmd = new SqlCommand("DELETE FROM ValoriConfiguratiiColoane WHERE codConfiguratieColoane=@codConfiguratieColoane", conn, tran))
                {
                    cmd.Parameters.AddWithValue("@codConfiguratieColoane", codConfiguratieColoane);
                    cmd.ExecuteNonQuery();
                }
                foreach (dsComparativ.FiltruGridRow filtru in grid.tabelFiltre)
                {
                    using (SqlCommand cmd = new SqlCommand("INSERT INTO ValoriConfiguratiiColoane (DenumireMeniu, codConfiguratieColoane, Vizibil, Width, Tag, Tip) VALUES (@DenumireMeniu, @codConfiguratieColoane, @Vizibil, @Width, @Tag, @Tip)", conn, tran))
                    {
                        cmd.Parameters.AddWithValue("@DenumireMeniu", filtru.DenumireMeniu);
                        cmd.Parameters.AddWithValue("@codConfiguratieColoane", codConfiguratieColoane);
                        cmd.Parameters.AddWithValue("@Vizibil", filtru.Vizibil);
                        cmd.Parameters.AddWithValue("@Width", filtru.Width);
                        cmd.Parameters.AddWithValue("@Tag", filtru.Tag);
                        // Tip comes from the filter row: the level number IncarcaSetariColoane
                        // stored there.
                        cmd.Parameters.AddWithValue("@Tip", filtru.Tip);
                        cmd.ExecuteNonQuery();
                    }
                }
                tran.Commit();
            }
            finally
            {
                try { tran.Rollback(); }
                catch { }
                conn.Close();
            }
        }

        #endregion

        #region note

        /// <summary>
        /// Adds a note to the current cell's investment, tied to its line: the name of the line
        /// the tab was opened from, then the line's own name.
        /// </summary>
        private void tsmiAdaugaNota_Click(object sender, EventArgs e)
        {
            DataGridViewTabPage page = TabCurent();
            if (_readOnly || page == null || page.Grid.CurrentCell == null) return;

            long codInvestitie = frmModificPozitiaDeviz.getCodStructuraCelula(page.Grid.CurrentCell);
            Dictionary<long, DataRow> liniiRand = LiniileRanduluiCurent(page);
            // Beeps when the cell's investment has no line on the current row.
            if (!liniiRand.ContainsKey(codInvestitie))
            {
                System.Media.SystemSounds.Beep.Play();
                return;
            }

            string legatDe = Optim.getStringValue(liniiRand[codInvestitie]["Denumire"], "");
            // For example, on an articles tab opened from structure "Corp A", a note on article
            // "Zidarie" is tied to "Corp A / Zidarie". On the structures tab, only the line's own
            // name is used.
            if (page.TipTab() != frmSelectSetariColoane.tipSetariColoane.comparativProiecte)
            {
                foreach (dsComparativ.liniiSelectateGridRow rand in page.PrefixNotatie())
                {
                    if (rand.codInvestitie == codInvestitie) legatDe = rand.Denumire + " / " + legatDe;
                }
            }

            // frmRaportComparativ.getInstance is called with the comparison and the investment.
            // AdaugaNota runs before the window is shown.
            frmRaportComparativ f = frmRaportComparativ.getInstance(_codComparativ, codInvestitie);
            f.AdaugaNota(legatDe);
            AfiseazaFereastra(f);
        }

        /// <summary>
        /// Opens the notes of the current cell's investment, or of the first one.
        /// </summary>
        private void tsmiNote_Click(object sender, EventArgs e)
        {
            // Does nothing in read-only mode or when no investment is compared.
            if (_readOnly || _investitii.Count == 0) return;
            long codInvestitie = _investitii[0];
            DataGridViewTabPage page = TabCurent();
            if (page != null && page.Grid.CurrentCell != null)
            {
                long codCelula = frmModificPozitiaDeviz.getCodStructuraCelula(page.Grid.CurrentCell);
                // The cell's investment is used only when it is compared; otherwise the first in
                // NrCRT order is.
                if (_investitii.Contains(codCelula)) codInvestitie = codCelula;
            }
            AfiseazaFereastra(frmRaportComparativ.getInstance(_codComparativ, codInvestitie));
        }

        private void AfiseazaFereastra(Form f)
        {
            // Opens the report as an MDI child of the same parent when this window is one, and as
            // a top-level window otherwise.
            if (this.MdiParent != null)
            {
                f.MdiParent = this.MdiParent;
            }
            f.Show();
            f.BringToFront();
        }

        #endregion

        private void tsbIesire_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void frmComparativ_FormClosed(object sender, FormClosedEventArgs e)
        {
            // Keeps getInstance from returning a closed window, so the next request builds a new
            // one.
            _minstances.Remove(this);
        }
    }
}
