using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using GarneTo.Utilitare;

namespace Garneto.Diagnoza
{
    public partial class frmDiagnoza : Form
    {
        /// <summary>
        /// Shared by every instance of the form for the life of the process, keyed by
        /// _codInvestitie. The constructor reads it to preset each Caracteristici row's Ignorare
        /// flag, and frmDiagnoza_FormClosed overwrites the entry with the flags as they stand at
        /// close, so an empty list is stored when nothing is ticked.
        /// </summary>
        public static Dictionary<long, List<enum_Caracteristici>> _caracteristiciIgnorate = new Dictionary<long, List<enum_Caracteristici>>();
        /// <summary>
        /// Holds each source structure code at most once: frmDiagnoza_FormClosed adds
        /// _codStructuraSursa when cbIgnorare is ticked and removes it when the box is clear.
        /// </summary>
        public static List<long> _coduriStructuriIgnorate = new List<long>();

        #region declaratii variabile
        /// <summary>
        /// Not created by the form: the constructor takes the static
        /// DiagnozaInvestitie._dsDiagnozaInvestitie, so Ignorare flags, states and Solutii rows
        /// written here stay in that same dataset after the form closes and are seen by the next
        /// instance.
        /// </summary>
        private dsDiagnozaInvestitie _ds;

        private enum_DomeniuValidare _domeniu;
        /// <summary>
        /// The code passed to the constructor; it is the last entry of _coduriStructuri and the key
        /// stored in _coduriStructuriIgnorate.
        /// </summary>
        private long _codStructuraSursa;
        private long _codInvestitie;
        /// <summary>
        /// Read once in the constructor; btnStartDiagnoza_Click compares it with 4 to decide
        /// whether AnalizareSituatiiDePlata runs.
        /// </summary>
        private long _tipColectie;
        /// <summary>
        /// Comma-separated codes spliced verbatim into SQL IN clauses by every query, so it must
        /// never be empty. It is built as parent codes, then substructure codes, then ", " and the
        /// source code, so for a source structure 57 it always ends in ", 57".
        /// </summary>
        private string _coduriStructuri;

        #region tipuri resurse
        /// <summary>
        /// Compared with the Tip text of Solutii rows in dgvRezultate_Paint to pick the row color;
        /// the texts match the labels written by the CASE expressions in AnalizareBazaDePret and
        /// AnalizareCentralizatoare, so changing one side means changing the other.
        /// </summary>
        private const string _Deviz = "Deviz";
        private const string _ListaEchipamente = "Lista de echipamente";
        private const string _Material = "Material";
        private const string _Manopera = "Manopera";
        private const string _Utilaj = "Utilaj";
        private const string _Transport = "Transport";
        private const string _ListaResurse = "Lista de resurse";
        #endregion tipuri resurse
        #endregion declaratii variabile

        #region functii si proceduri proprii
        public long codStructuraSursa
        {
            get { return _codStructuraSursa; }
        }

        /// <summary>
        /// The structure at Nivel 100 found among _coduriStructuri by getCodInvestitie; it keys
        /// _caracteristiciIgnorate and is passed to CalculareInvestitieSolicitat and
        /// SelectareNodSolicitata.
        /// </summary>
        public long codInvestitie
        {
            get { return _codInvestitie; }
        }

        /// <summary>
        /// Queries the database before the form is shown. The order matters: the code list must
        /// exist before getCodInvestitie searches it, and the investment code must exist before
        /// getTipColectie reads it and before the ignore map is consulted.
        /// </summary>
        public frmDiagnoza(enum_DomeniuValidare domeniu, long codStructura)
        {
            InitializeComponent();
            this.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;

            _domeniu = domeniu;
            _codStructuraSursa = codStructura;

            string coduriSubObiecte = string.Empty;
            string coduriSubstructuri = UtilInv.getCoduriSubStructuri(codStructura.ToString(), true, false, ref coduriSubObiecte);
            string coduriStructuriParinte = UtilInv.getCoduriStructuriParinte(codStructura.ToString(), (SqlCommand)null);
            // Joins the three parts into the list used in every IN clause; the source code is
            // appended explicitly so it is included whatever the two helpers return.
            _coduriStructuri = coduriStructuriParinte + coduriSubstructuri + ", " + codStructura.ToString();
            _codInvestitie = getCodInvestitie(_coduriStructuri);
            _tipColectie = getTipColectie(_codInvestitie);

            dgvDiagnoza.AutoGenerateColumns = false;
            _ds = DiagnozaInvestitie._dsDiagnozaInvestitie;

            // Determinarea caracteristicilor care pot fi ignorate pentru investitia care trebuie diagnosticata
            if (_caracteristiciIgnorate.ContainsKey(_codInvestitie))
            {
                // Each row of the whole Caracteristici table, not only the rows of this domain,
                // gets Ignorare set to whether its code was stored for this investment, so choices
                // saved by an earlier instance for the same investment come back.
                List<enum_Caracteristici> caracteristiciDeIgnorat = _caracteristiciIgnorate[_codInvestitie];
                foreach (DataRow dr in _ds.Caracteristici.Select())
                {
                    dsDiagnozaInvestitie.CaracteristiciRow caracteristicaCurenta = (dsDiagnozaInvestitie.CaracteristiciRow)dr;

                    caracteristicaCurenta.Ignorare = caracteristiciDeIgnorat.Contains((enum_Caracteristici)caracteristicaCurenta.codCaracteristica);
                }
            }
            else
            {
                // Because the dataset is shared, flags left by a form opened for another
                // investment would otherwise carry over; every row is reset to not ignored.
                foreach (DataRow dr in _ds.Caracteristici.Select())
                {
                    dsDiagnozaInvestitie.CaracteristiciRow caracteristicaCurenta = (dsDiagnozaInvestitie.CaracteristiciRow)dr;
                    caracteristicaCurenta.Ignorare = false;
                }
            }

            // Columns are bound by DataPropertyName to the typed dataset's column names, and with
            // AutoGenerateColumns off only these five columns appear in dgvDiagnoza.
            dgcolRemediaza.DataPropertyName = _ds.Caracteristici.RemediazaColumn.ColumnName;
            dgcolIgnorare.DataPropertyName = _ds.Caracteristici.IgnorareColumn.ColumnName;
            dgcolDescriere.DataPropertyName = _ds.Caracteristici.DenumireColumn.ColumnName;
            // The combo column shows Stare.Denumire for the row's codStare; a codStare with no
            // matching Stare row raises DataError, which dgvDiagnoza_DataError swallows.
            dgcolStare.DataSource = _ds.Stare;
            dgcolStare.DisplayMember = _ds.Stare.DenumireColumn.ColumnName;
            dgcolStare.ValueMember = _ds.Stare.codStareColumn.ColumnName;
            dgcolStare.DataPropertyName = _ds.Caracteristici.codStareColumn.ColumnName;
            dgcolSolutii.DataPropertyName = _ds.Caracteristici.SolutieDefaultColumn.ColumnName;
            SetariFormatare.FormateazaDataGridViewExport(ref dgvDiagnoza);

            // Seeding with "-1" keeps the IN list valid when no Detalii row matches the domain and
            // lets each code be appended after ", ". For a domain whose Detalii rows carry codes 3
            // and 7 the filter becomes "codCaracteristica IN (-1, 3, 7)".
            string listaCaracteristici = "-1";
            foreach (DataRow dr in _ds.Detalii.Select(_ds.Detalii.codConfigurareColumn.ColumnName + " = " + ((int)_domeniu)))
            {
                dsDiagnozaInvestitie.DetaliiRow detaliiCaracteristici = (dsDiagnozaInvestitie.DetaliiRow)dr;
                listaCaracteristici += ", " + detaliiCaracteristici.codCaracteristica;
            }
            // This filter string is reused by bwDiagnoza_DoWork to choose which rows to analyse,
            // so the grid and the analysis always cover the same checks.
            _ds.Caracteristici.DefaultView.RowFilter = _ds.Caracteristici.codCaracteristicaColumn.ColumnName + " IN (" + listaCaracteristici + ")";
            dgvDiagnoza.DataSource = _ds.Caracteristici.DefaultView;

            // dgvRezultate generates its columns from the Solutii table, named after the Solutii
            // columns; afisareAscundereColoane and setColumnHeader look them up by those names.
            dgvRezultate.DataSource = _ds.Solutii.DefaultView;
            foreach (DataGridViewColumn dc in dgvRezultate.Columns)
            {
                // With sorting off, a click on a header cannot reorder rows, so they stay in the
                // order the queries returned them, which is by investment, object and estimate
                // position for most checks.
                dc.SortMode = DataGridViewColumnSortMode.NotSortable;
            }
            setColumnHeader();

            SetariFormatare.FormateazaDataGridViewExport(ref dgvRezultate);

            // Keeps Remediere disabled until a background run completes without error.
            diagnozaRealizata = false;
        }

        /// <summary>
        /// The form starts the diagnosis as soon as it is displayed; since the form is visible by
        /// then, the run goes to bwDiagnoza.
        /// </summary>
        private void frmDiagnoza_Shown(object sender, EventArgs e)
        {
            btnStartDiagnoza_Click(sender, e);
        }


        /// <summary>
        /// Returns null when dgvDiagnoza has no current row.
        /// </summary>
        private dsDiagnozaInvestitie.CaracteristiciRow caracteristicaSelectata()
        {
            return caracteristicaSelectata(dgvDiagnoza.CurrentRow);
        }

        /// <summary>
        /// Assumes the grid is bound to a DataView, as both grids here are, so each DataBoundItem
        /// is a DataRowView; a null row gives null.
        /// </summary>
        private dsDiagnozaInvestitie.CaracteristiciRow caracteristicaSelectata(DataGridViewRow dgvr)
        {
            if (dgvr == null)
                return null;

            return (dsDiagnozaInvestitie.CaracteristiciRow)((DataRowView)dgvr.DataBoundItem).Row;
        }

        /// <summary>
        /// Scans the whole Caracteristici table rather than the domain view, so a row left in state
        /// Probleme by another domain also makes this false.
        /// </summary>
        public bool rezultatOK
        {
            get
            {
                if (_ds.Caracteristici.Select(_ds.Caracteristici.codStareColumn.ColumnName + " = " + (int)enum_Stare.Probleme).Length > 0)
                    return false;
                return true;
            }
            // The assigned value is not read: any assignment turns each row in state Probleme into
            // OK, which btnIgnorare_Click uses so that frmDiagnoza_FormClosing finds nothing
            // unresolved.
            set
            {
                foreach (DataRow dr in _ds.Caracteristici.Select(_ds.Caracteristici.codStareColumn.ColumnName + " = " + (int)enum_Stare.Probleme))
                {
                    dsDiagnozaInvestitie.CaracteristiciRow car = (dsDiagnozaInvestitie.CaracteristiciRow)dr;
                    car.codStare = (int)enum_Stare.OK;
                }
            }
        }

        /// <summary>
        /// Write-only; setting it only toggles btnRemediere, true after a successful run and false
        /// in the constructor.
        /// </summary>
        private bool diagnozaRealizata
        {
            set
            {
                btnRemediere.Enabled = value;
            }
        }

        #region functii aferente controalelor windows
        /// <summary>
        /// DefaultCellStyle is kept on the row, so a state with no case here leaves whatever color
        /// the row had from an earlier paint.
        /// </summary>
        private void dgvDiagnoza_RowPrePaint(object sender, DataGridViewRowPrePaintEventArgs e)
        {
            // se formateaza fiecare rand in functie de starea problemei

            DataGridViewRow dgvr = dgvDiagnoza.Rows[e.RowIndex];
            dsDiagnozaInvestitie.CaracteristiciRow par = caracteristicaSelectata(dgvr);

            switch ((enum_Stare)par.codStare)
            {
                case enum_Stare.Neverificat:
                    dgvr.DefaultCellStyle.BackColor = Color.White;
                    break;
                case enum_Stare.InCurs:
                // InCurs and Ignorata share light gray, so a row being analysed and a skipped row
                // look the same until the run ends.
                case enum_Stare.Ignorata:
                    dgvr.DefaultCellStyle.BackColor = Color.LightGray;
                    break;
                case enum_Stare.OK:
                    dgvr.DefaultCellStyle.BackColor = Color.LightGreen;
                    break;
                case enum_Stare.Probleme:
                    dgvr.DefaultCellStyle.BackColor = Color.Yellow;
                    break;
                default:
                    break;
            }
        }

        private void dgvDiagnoza_MouseDown(object sender, MouseEventArgs e)
        {
            utilControale.DataGridViewClicDreapta(ref sender, ref e);
        }

        /// <summary>
        /// Also called from bwDiagnoza_RunWorkerCompleted with a dummy sender to refresh the lower
        /// panels after a run; the sender is never read.
        /// </summary>
        private void dgvDiagnoza_CurrentCellChanged(object sender, EventArgs e)
        {
            dsDiagnozaInvestitie.CaracteristiciRow dsi = caracteristicaSelectata();
            if (dsi != null)
            {
                txtDetalii.Text = dsi.Detalii;
                // Solutii holds the rows of every check at once, told apart only by
                // codCaracteristica, so this filter shows just the selected check's records.
                _ds.Solutii.DefaultView.RowFilter = getConditie(dsi, _ds);

                bool faraDetalii = string.IsNullOrEmpty(txtDetalii.Text);
                bool faraRezultate = dgvRezultate.RowCount == 0;
                // A SplitContainer never collapses both panels: collapsing one expands the other,
                // so each branch sets only the panel to hide. With details but no records, for
                // example, the text stays and the records grid is hidden.
                if (faraDetalii && faraRezultate)
                {
                    splitContainer1.Panel2Collapsed = true;
                }
                else if (faraDetalii)
                {
                    splitContainer1.Panel2Collapsed = false;
                    splitContainer2.Panel1Collapsed = true;
                }
                else if (faraRezultate)
                {
                    splitContainer1.Panel2Collapsed = false;
                    splitContainer2.Panel2Collapsed = true;
                }
                else
                {
                    splitContainer1.Panel2Collapsed = false;
                    splitContainer2.Panel1Collapsed = false;
                    splitContainer2.Panel2Collapsed = false;
                }

                // Columns are adjusted only when records exist; otherwise the bottom pane is
                // already hidden or shows only the details text.
                if (dgvRezultate.RowCount > 0)
                {
                    // Each call passes 22 flags in the order of afisareAscundereColoane's
                    // parameters. For TvaAtasatLaDevize only flags 1, 2, 4 and 18 are true, so the
                    // grid shows PozitieConcatenat, Simbol, Denumire and TVA.
                    enum_Caracteristici codCaracteristica = (enum_Caracteristici)dsi.codCaracteristica;
                    switch (codCaracteristica)
                    {
                        case enum_Caracteristici.RecapitulatieAtasataLaDevize:
                            afisareAscundereColoane(true, true, false, true, false, false, false, true, false, false, false, false, false, false, false, false, false, false, false, false, false, false);
                            break;
                        case enum_Caracteristici.TvaAtasatLaDevize:
                            afisareAscundereColoane(true, true, false, true, false, false, false, false, false, false, false, false, false, false, false, false, false, true, false, false, false, false);
                            break;
                        case enum_Caracteristici.Centralizatoare:
                            afisareAscundereColoane(true, true, true, true, false, false, false, false, true, false, false, false, false, false, false, false, false, false, false, false, false, false);
                            break;
                        case enum_Caracteristici.CantitatiArticoleDeDeviz:
                        case enum_Caracteristici.ArticoleGenerice:
                        case enum_Caracteristici.ValoriArticoleDeDeviz:
                            afisareAscundereColoane(true, false, true, false, false, false, false, false, false, true, true, true, true, false, false, false, false, false, false, false, false, false);
                            break;
                        case enum_Caracteristici.ArticoleDevizCareContinListeAnexe:
                            afisareAscundereColoane(true, false, false, false, false, false, false, false, false, true, true, true, true, false, false, true, false, false, false, false, false, false);
                            break;
                        case enum_Caracteristici.CantitatiDevize:
                            afisareAscundereColoane(false, false, false, true, false, false, false, false, false, false, false, false, false, false, false, false, false, false, false, false, false, false);
                            break;
                        case enum_Caracteristici.ListeEchipamente:
                            afisareAscundereColoane(false, false, false, false, true, true, true, false, false, false, false, false, false, true, true, false, true, false, false, true, true, true);
                            break;
                        // A check without a case here, BazaDePret included, shows this error and
                        // leaves column visibility as the previous selection set it.
                        default:
                            MessageBox.Show("Valoare necunoscuta: " + (int)codCaracteristica, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error);
                            break;
                    }

                    // Widths are computed after visibility is set and only for visible columns,
                    // sized to the cells currently displayed rather than to every row.
                    foreach (DataGridViewColumn dc in dgvRezultate.Columns)
                    {
                        if (dc.Visible)
                            dc.Width = dc.GetPreferredWidth(DataGridViewAutoSizeColumnMode.DisplayedCells, false);
                    }
                }
            }
            else
            {
                // With no current check the details are cleared and the whole lower area is
                // hidden.
                txtDetalii.Text = string.Empty;
                splitContainer1.Panel2Collapsed = true;
            }
        }

        /// <summary>
        /// The code and position columns are always hidden; the 22 flags control the rest. Columns
        /// are found by Solutii column name, and inserting a parameter means updating every call in
        /// dgvDiagnoza_CurrentCellChanged to keep the order aligned.
        /// </summary>
        private void afisareAscundereColoane(bool PozitieConcatenatColumn, bool SimbolColumn, bool TipColumn, bool DenumireColumn, bool SimbolObiectColumn, bool DenumireObiectColumn, bool DenumireListaEchipamenteColumn, bool DenumireRecapitulatieColumn, bool DenumireDevizGeneralColumn, bool PozitieInDevizColumn, bool DenumireDevizColumn, bool SimbolGrupResursaColumn, bool DenumireGrupResursaColumn, bool SimbolEchipamentColumn, bool DenumireEchipamentColumn, bool UMColumn, bool CantitateColumn, bool TVAColumn, bool CantitateBeneficiarColumn, bool MonedaColumn, bool MonedaPieseColumn, bool MonedaTransportColumn)
        {
            DataGridViewColumnCollection coloane = dgvRezultate.Columns;
            dsDiagnozaInvestitie.SolutiiDataTable sol = _ds.Solutii;

            coloane[sol.codCaracteristicaColumn.ColumnName].Visible = false;
            coloane[sol.codStructuraColumn.ColumnName].Visible = false;
            coloane[sol.PozitieInvestitieColumn.ColumnName].Visible = false;
            coloane[sol.PozitieObiectColumn.ColumnName].Visible = false;
            coloane[sol.PozitieDevizColumn.ColumnName].Visible = false;
            coloane[sol.PozitieConcatenatColumn.ColumnName].Visible = PozitieConcatenatColumn;
            coloane[sol.SimbolColumn.ColumnName].Visible = SimbolColumn;
            coloane[sol.TipColumn.ColumnName].Visible = TipColumn;
            coloane[sol.DenumireColumn.ColumnName].Visible = DenumireColumn;
            coloane[sol.SimbolObiectColumn.ColumnName].Visible = SimbolObiectColumn;
            coloane[sol.DenumireObiectColumn.ColumnName].Visible = DenumireObiectColumn;
            coloane[sol.DenumireListaEchipamenteColumn.ColumnName].Visible = DenumireListaEchipamenteColumn;
            coloane[sol.codRecapitulatieColumn.ColumnName].Visible = false;
            coloane[sol.DenumireRecapitulatieColumn.ColumnName].Visible = DenumireRecapitulatieColumn;
            coloane[sol.codDevizGeneralColumn.ColumnName].Visible = false;
            coloane[sol.DenumireDevizGeneralColumn.ColumnName].Visible = DenumireDevizGeneralColumn;
            coloane[sol.codDevizColumn.ColumnName].Visible = false;
            coloane[sol.codGrupResursaColumn.ColumnName].Visible = false;
            coloane[sol.PozitieInDevizColumn.ColumnName].Visible = PozitieInDevizColumn;
            coloane[sol.codResursaColumn.ColumnName].Visible = false;
            coloane[sol.DenumireDevizColumn.ColumnName].Visible = DenumireDevizColumn;
            coloane[sol.SimbolGrupResursaColumn.ColumnName].Visible = SimbolGrupResursaColumn;
            coloane[sol.DenumireGrupResursaColumn.ColumnName].Visible = DenumireGrupResursaColumn;
            coloane[sol.PozitieEchipamentColumn.ColumnName].Visible = false;
            coloane[sol.SimbolEchipamentColumn.ColumnName].Visible = SimbolEchipamentColumn;
            coloane[sol.DenumireEchipamentColumn.ColumnName].Visible = DenumireEchipamentColumn;
            coloane[sol.UMColumn.ColumnName].Visible = UMColumn;
            coloane[sol.CantitateColumn.ColumnName].Visible = CantitateColumn;
            coloane[sol.TVAColumn.ColumnName].Visible = TVAColumn;
            coloane[sol.CantitateBeneficiarColumn.ColumnName].Visible = CantitateBeneficiarColumn;
            coloane[sol.NumarListeColumn.ColumnName].Visible = false;
            coloane[sol.NumarResurseListaColumn.ColumnName].Visible = false;
            coloane[sol.MonedaColumn.ColumnName].Visible = MonedaColumn;
            coloane[sol.MonedaPieseColumn.ColumnName].Visible = MonedaPieseColumn;
            coloane[sol.MonedaTransportColumn.ColumnName].Visible = MonedaTransportColumn;
        }

        private void dgvRezultate_MouseDown(object sender, MouseEventArgs e)
        {
            utilControale.DataGridViewClicDreapta(ref sender, ref e);
        }
        #endregion functii aferente controalelor windows
        #endregion functii si proceduri proprii

        #region diagnoza investitie
        /// <summary>
        /// Public and guarded by IsBusy, so a click during a running analysis does nothing. Steps
        /// that change the database run first on the calling thread, then Solutii is emptied and
        /// the per-check analysis runs, in the background when the form is visible.
        /// </summary>
        public void btnStartDiagnoza_Click(object sender, EventArgs e)
        {
            if (!bwDiagnoza.IsBusy)
            {
                #region analiza care afecteaza alte caracteristici
                // Up to 20 repair attempts: the check is repeated after each
                // CalculareInvestitieSolicitat. If one recalculation fixes it, the sequence is
                // check, repair, check and the loop ends with numarIteratii at 1; after 20 failed
                // attempts the run goes on without a message.
                int numarIteratii = 0;
                while (!AnalizareValoareInvestitie(_coduriStructuri) && numarIteratii < 20)
                {
                    numarIteratii++;
                    RemediereValoareInvestitie(_coduriStructuri);
                }

                // s-a implementat o bucla, in cazul in care au aparut resurse noi in deviz si trebuie vizualizat pretul gasit
                numarIteratii = 0;
                // RemediereBazaDePret with an empty resource list deletes every Resursa row
                // matched by the same joins and condition that AnalizareBazaDePret counts, and the
                // check is repeated until none are found or 20 attempts are used.
                while (!AnalizareBazaDePret(_coduriStructuri) && numarIteratii < 20)
                {
                    numarIteratii++;
                    RemediereBazaDePret(_coduriStructuri, string.Empty);
                }

                // Only structures whose TipColectie is 4 get the missing payment situations added;
                // for any other value, 0 included, this step is skipped.
                if (_tipColectie == 4)
                    AnalizareSituatiiDePlata(_codInvestitie);
                #endregion analiza care afecteaza alte caracteristici

                // The grid is detached before the rows are cleared and rebound afterwards;
                // rebinding regenerates the grid's columns, so the headers and row colors must be
                // reapplied right after.
                dgvRezultate.DataSource = null;
                _ds.Solutii.Rows.Clear();
                _ds.Solutii.AcceptChanges();
                dgvRezultate.DataSource = null;
                dgvRezultate.DataSource = _ds.Solutii.DefaultView;
                setColumnHeader();
                dgvRezultate_Paint();


                // Bundles the shared dataset and codes for the worker; the dataset is passed by
                // reference, so the worker writes straight into the rows the grids are bound to.
                ParametriDiagnoza par = new ParametriDiagnoza(_ds, _codStructuraSursa, _coduriStructuri, _codInvestitie);

                // Disables the form's direct child controls, which are re-enabled in
                // bwDiagnoza_RunWorkerCompleted.
                activareDezactivareControale(false);
                if (Visible)
                    bwDiagnoza.RunWorkerAsync(par);
                else
                {
                    // When the form is not shown the analysis runs synchronously on the calling
                    // thread, so the states are final when this method returns; the worker's
                    // completion handler is not raised on this path.
                    bwDiagnoza_DoWork(sender, new DoWorkEventArgs(par));
                }
            }
        }

        /// <summary>
        /// Must run after every rebind of dgvRezultate, since regenerated columns take the column
        /// name as header; columns not listed here keep that name.
        /// </summary>
        private void setColumnHeader()
        {
            dgvRezultate.Columns[_ds.Solutii.PozitieConcatenatColumn.ColumnName].HeaderText = "Pozitie";
            dgvRezultate.Columns[_ds.Solutii.SimbolObiectColumn.ColumnName].HeaderText = "Simbol obiect";
            dgvRezultate.Columns[_ds.Solutii.DenumireObiectColumn.ColumnName].HeaderText = "Denumire obiect";
            dgvRezultate.Columns[_ds.Solutii.DenumireListaEchipamenteColumn.ColumnName].HeaderText = "Denumire lista echipamente";
            dgvRezultate.Columns[_ds.Solutii.DenumireRecapitulatieColumn.ColumnName].HeaderText = "Denumire recapitulatie";
            dgvRezultate.Columns[_ds.Solutii.DenumireDevizGeneralColumn.ColumnName].HeaderText = "Denumire deviz general";
            dgvRezultate.Columns[_ds.Solutii.DenumireDevizColumn.ColumnName].HeaderText = "Denumire deviz";
            dgvRezultate.Columns[_ds.Solutii.PozitieInDevizColumn.ColumnName].HeaderText = "Pozitie articol";
            dgvRezultate.Columns[_ds.Solutii.PozitieInDevizColumn.ColumnName].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            dgvRezultate.Columns[_ds.Solutii.SimbolGrupResursaColumn.ColumnName].HeaderText = "Simbol articol";
            dgvRezultate.Columns[_ds.Solutii.DenumireGrupResursaColumn.ColumnName].HeaderText = "Denumire articol";
            dgvRezultate.Columns[_ds.Solutii.SimbolEchipamentColumn.ColumnName].HeaderText = "Simbol echipament";
            dgvRezultate.Columns[_ds.Solutii.DenumireEchipamentColumn.ColumnName].HeaderText = "Denumire echipament";
            dgvRezultate.Columns[_ds.Solutii.CantitateBeneficiarColumn.ColumnName].HeaderText = "Cantitate beneficiar";
            dgvRezultate.Columns[_ds.Solutii.CantitateBeneficiarColumn.ColumnName].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            dgvRezultate.Columns[_ds.Solutii.CantitateColumn.ColumnName].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
            dgvRezultate.Columns[_ds.Solutii.MonedaPieseColumn.ColumnName].HeaderText = "Moneda piese";
            dgvRezultate.Columns[_ds.Solutii.MonedaTransportColumn.ColumnName].HeaderText = "Moneda transport";
        }
        #endregion diagnoza investitie

        #region remediere diagnoza
        /// <summary>
        /// RemediereAutomata runs on the UI thread here, not through bwRemediere, and ends by
        /// starting a new diagnosis.
        /// </summary>
        private void btnRemediere_Click(object sender, EventArgs e)
        {
            if (!bwRemediere.IsBusy)
            {
                ParametriDiagnoza par = new ParametriDiagnoza(_ds, _codStructuraSursa, _coduriStructuri, _codInvestitie);
                RemediereAutomata(par);

                // sa se arate mesaj ca nu se poate merge mai departe pana nu se rezolva problemele
                if (!rezultatOK)
                    MessageBox.Show("Celelalte probleme va trebui sa le rezolvati manual", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Reacts only to the Solutii button column; the clicked cell has become current, so
        /// caracteristicaSelectata returns its row.
        /// </summary>
        private void dgvDiagnoza_CellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            if (e.ColumnIndex == dgvDiagnoza.Columns.IndexOf(dgcolSolutii))
            {
                dsDiagnozaInvestitie.CaracteristiciRow par = caracteristicaSelectata();
                remediereProblema(par);
            }
        }

        /// <summary>
        /// Acts on all Solutii records of the check, whatever is selected in dgvRezultate;
        /// BazaDePret and CantitatiDevize do nothing here, unlike in tsmiRemediere_Click.
        /// </summary>
        private void remediereProblema(dsDiagnozaInvestitie.CaracteristiciRow dr)
        {
            ParametriDiagnoza par = new ParametriDiagnoza(_ds, _codStructuraSursa, _coduriStructuri, _codInvestitie);

            enum_Caracteristici codCaracteristica = (enum_Caracteristici)dr.codCaracteristica;
            switch (codCaracteristica)
            {
                case enum_Caracteristici.RecapitulatieAtasataLaDevize:
                case enum_Caracteristici.TvaAtasatLaDevize:
                    // Both checks pass the investment code rather than a structure from the
                    // records.
                    SelectareNodSolicitata.Invoke(par._codInvestitie);
                    break;
                case enum_Caracteristici.Centralizatoare:
                    DeschidereCentralizatoare(dr.codCaracteristica);
                    break;
                case enum_Caracteristici.CantitatiArticoleDeDeviz:
                case enum_Caracteristici.ArticoleDevizCareContinListeAnexe:
                case enum_Caracteristici.ArticoleGenerice:
                case enum_Caracteristici.ValoriArticoleDeDeviz:
                    DeschidereDeviz(dr);
                    break;
                case enum_Caracteristici.ListeEchipamente:
                    DeschidereListaEchipamente(dr);
                    break;
                case enum_Caracteristici.BazaDePret:

                    break;
                case enum_Caracteristici.CantitatiDevize:

                    break;
                default:
                    break;
            }
        }

        /// <summary>
        /// Groups every record of the check by codDeviz and raises one editor event per estimate
        /// with the positions found. Records (deviz 5, position 2), (5, 7) and (9, 1) give two
        /// events: 5 with [2, 7] and 9 with [1]; codStructuraDeviz comes from the first record seen
        /// for each estimate.
        /// </summary>
        private void DeschidereDeviz(dsDiagnozaInvestitie.CaracteristiciRow dr)
        {
            Dictionary<long, parametriDeviz> dictDeviz = new Dictionary<long, parametriDeviz>();
            string conditie = getConditie(dr, _ds);
            foreach (DataRow r in _ds.Solutii.Select(conditie))
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)r;
                if (!dictDeviz.ContainsKey(row.codDeviz))
                {
                    List<long> listaPozitii = new List<long>();
                    listaPozitii.Add(row.PozitieInDeviz);
                    parametriDeviz pd = new parametriDeviz();
                    pd.codStructuraDeviz = row.codStructura;
                    pd.pozitiiSelectate = listaPozitii;
                    dictDeviz.Add(row.codDeviz, pd);
                }
                else
                    dictDeviz[row.codDeviz].pozitiiSelectate.Add(row.PozitieInDeviz);
            }

            foreach (KeyValuePair<long, parametriDeviz> kvp in dictDeviz)
            {
                DeschidereEditorDevizSolicitata(kvp.Key, kvp.Value.codStructuraDeviz, kvp.Value.pozitiiSelectate);
            }
        }

        /// <summary>
        /// Same grouping as the overload above, but only over the rows
        /// utilControale.randuriCuSelectie returns for dgvRezultate, which are cast through
        /// DataRowView to Solutii rows.
        /// </summary>
        private void DeschidereDeviz()
        {
            Dictionary<long, parametriDeviz> dictDeviz = new Dictionary<long, parametriDeviz>();
            List<DataGridViewRow> listaRanduriSelectate = utilControale.randuriCuSelectie(dgvRezultate);
            foreach (DataGridViewRow dgvr in listaRanduriSelectate)
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)((DataRowView)dgvr.DataBoundItem).Row;
                if (!dictDeviz.ContainsKey(row.codDeviz))
                {
                    List<long> listaPozitii = new List<long>();
                    listaPozitii.Add(row.PozitieInDeviz);
                    parametriDeviz pd = new parametriDeviz();
                    pd.codStructuraDeviz = row.codStructura;
                    pd.pozitiiSelectate = listaPozitii;
                    dictDeviz.Add(row.codDeviz, pd);
                }
                else
                    dictDeviz[row.codDeviz].pozitiiSelectate.Add(row.PozitieInDeviz);
            }

            foreach (KeyValuePair<long, parametriDeviz> kvp in dictDeviz)
            {
                DeschidereEditorDevizSolicitata(kvp.Key, kvp.Value.codStructuraDeviz, kvp.Value.pozitiiSelectate);
            }
        }

        /// <summary>
        /// Groups the check's records by codStructura, which for equipment records is the equipment
        /// list's own structure, collecting PozitieEchipament, and raises one event per list.
        /// </summary>
        private void DeschidereListaEchipamente(dsDiagnozaInvestitie.CaracteristiciRow dr)
        {
            Dictionary<long, List<long>> dict = new Dictionary<long, List<long>>();
            string conditie = getConditie(dr, _ds);
            foreach (DataRow r in _ds.Solutii.Select(conditie))
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)r;
                if (!dict.ContainsKey(row.codStructura))
                {
                    List<long> listaPozitii = new List<long>();
                    listaPozitii.Add(row.PozitieEchipament);
                    dict.Add(row.codStructura, listaPozitii);
                }
                else
                    dict[row.codStructura].Add(row.PozitieEchipament);
            }

            foreach (KeyValuePair<long, List<long>> kvp in dict)
            {
                DeschidereEditorListaEchipamenteSolicitata(kvp.Key, kvp.Value);
            }
        }

        /// <summary>
        /// Same grouping as the overload above, limited to the rows returned for the selection in
        /// dgvRezultate.
        /// </summary>
        private void DeschidereListaEchipamente()
        {
            Dictionary<long, List<long>> dict = new Dictionary<long, List<long>>();
            List<DataGridViewRow> listaRanduriSelectate = utilControale.randuriCuSelectie(dgvRezultate);
            foreach (DataGridViewRow dgvr in listaRanduriSelectate)
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)((DataRowView)dgvr.DataBoundItem).Row;
                if (!dict.ContainsKey(row.codStructura))
                {
                    List<long> listaPozitii = new List<long>();
                    listaPozitii.Add(row.PozitieEchipament);
                    dict.Add(row.codStructura, listaPozitii);
                }
                else
                    dict[row.codStructura].Add(row.PozitieEchipament);
            }

            foreach (KeyValuePair<long, List<long>> kvp in dict)
            {
                DeschidereEditorListaEchipamenteSolicitata(kvp.Key, kvp.Value);
            }
        }

        /// <summary>
        /// Collects distinct codDevizGeneral values in first-seen order and raises one event each.
        /// Values 12, 12, 15 raise events for 12 and then 15.
        /// </summary>
        private void DeschidereCentralizatoare(int codCaracteristica)
        {
            List<long> codDevizGeneralLista = new List<long>();
            foreach (DataRow r in _ds.Solutii.Select(_ds.Solutii.codCaracteristicaColumn.ColumnName + " = " + codCaracteristica))
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)r;
                if (!codDevizGeneralLista.Contains(row.codDevizGeneral))
                    codDevizGeneralLista.Add(row.codDevizGeneral);
            }

            foreach (long l in codDevizGeneralLista)
            {
                DeschidereCentralizatorSolicitata(l);
            }
        }

        /// <summary>
        /// Same as the overload above, over the selected rows of dgvRezultate only.
        /// </summary>
        private void DeschidereCentralizatoare()
        {
            List<long> codDevizGeneralLista = new List<long>();
            List<DataGridViewRow> listaRanduriSelectate = utilControale.randuriCuSelectie(dgvRezultate);
            foreach (DataGridViewRow dgvr in listaRanduriSelectate)
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)((DataRowView)dgvr.DataBoundItem).Row;
                if (!codDevizGeneralLista.Contains(row.codDevizGeneral))
                    codDevizGeneralLista.Add(row.codDevizGeneral);
            }

            foreach (long l in codDevizGeneralLista)
            {
                DeschidereCentralizatorSolicitata(l);
            }
        }
        #endregion remediere diagnoza

        #region inchidere 
        /// <summary>
        /// Marking every problem as OK first keeps frmDiagnoza_FormClosing from asking to re-check,
        /// so the form closes at once.
        /// </summary>
        private void btnIgnorare_Click(object sender, EventArgs e)
        {
            rezultatOK = true;
            Close();
        }

        /// <summary>
        /// The designer gives this button DialogResult.Cancel, which closes a modal form by itself;
        /// Close() is what closes the form when it is shown modeless.
        /// </summary>
        private void btnInchidere_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// Every close path (this button, Esc through CancelButton, the title bar, btnIgnorare)
        /// passes through here. Yes restarts the diagnosis and cancels the close; No lets it
        /// proceed.
        /// </summary>
        private void frmDiagnoza_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (!rezultatOK)
            {
                switch (MessageBox.Show("Exista probleme nerezolvate. Doriti sa le reverificam?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning))
                {
                    case DialogResult.Yes:
                        // The close is cancelled even if a run is already busy, in which case
                        // btnStartDiagnoza_Click returns without starting another.
                        btnStartDiagnoza_Click(sender, new EventArgs());
                        e.Cancel = true;
                        break;
                    case DialogResult.No:
                        break;
                    default:
                        break;
                }
            }
        }

        /// <summary>
        /// Runs after the form is closed, whichever way, and stores the current Ignorare flags of
        /// the whole Caracteristici table for this investment, replacing any earlier entry.
        /// </summary>
        private void frmDiagnoza_FormClosed(object sender, FormClosedEventArgs e)
        {
            List<enum_Caracteristici> listaCaracteristici = new List<enum_Caracteristici>();
            foreach (DataRow r in _ds.Caracteristici.Select(_ds.Caracteristici.IgnorareColumn.ColumnName + " = True"))
            {
                dsDiagnozaInvestitie.CaracteristiciRow car = (dsDiagnozaInvestitie.CaracteristiciRow)r;
                listaCaracteristici.Add((enum_Caracteristici)car.codCaracteristica);
            }

            if (_caracteristiciIgnorate.ContainsKey(_codInvestitie))
                _caracteristiciIgnorate[_codInvestitie] = listaCaracteristici;
            else
                _caracteristiciIgnorate.Add(_codInvestitie, listaCaracteristici);

            // Adds only when absent and removes only when present, so the list never holds the
            // same code twice.
            if (cbIgnorare.Checked && !_coduriStructuriIgnorate.Contains(_codStructuraSursa))
                _coduriStructuriIgnorate.Add(_codStructuraSursa);
            else if (!cbIgnorare.Checked && _coduriStructuriIgnorate.Contains(_codStructuraSursa))
                _coduriStructuriIgnorate.Remove(_codStructuraSursa);
        }
        #endregion inchidere 


        #region rezultate
        /// <summary>
        /// Not a Paint event handler: it is called directly and colors only the rows that exist at
        /// that moment. A row with a null Tip keeps its previous color, and an error on one row is
        /// shown and the loop moves on to the next row.
        /// </summary>
        private void dgvRezultate_Paint()
        {
            foreach (DataGridViewRow dgvr in dgvRezultate.Rows)
            {
                try
                {
                    if (dgvr.DataBoundItem != null)
                    {
                        DataRowView drv = (DataRowView)dgvr.DataBoundItem;
                        if (drv != null)
                        {
                            DataRow dr = drv.Row;
                            if (dr != null)
                            {
                                dsDiagnozaInvestitie.SolutiiRow dsi = (dsDiagnozaInvestitie.SolutiiRow)dr;
                                // The typed Tip accessor throws on a null value, so the null test
                                // must come first.
                                if (!dsi.IsTipNull())
                                {
                                    switch (dsi.Tip)
                                    {
                                        case _Deviz:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Deviz;
                                            break;
                                        // Equipment lists and resource lists share one color; any
                                        // other Tip text falls to black.
                                        case _ListaEchipamente:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste;
                                            break;
                                        case _Material:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Material;
                                            break;
                                        case _Manopera:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera;
                                            break;
                                        case _Utilaj:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj;
                                            break;
                                        case _Transport:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport;
                                            break;
                                        case _ListaResurse:
                                            dgvr.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste;
                                            break;
                                        default:
                                            dgvr.DefaultCellStyle.ForeColor = Color.Black;
                                            break;
                                    }
                                }
                            }
                        }
                    }
                }
                catch (Exception ex)
                {
                    MessageBox.Show(ex.Message + "\n" + ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
            }
        }

        /// <summary>
        /// The menu belongs to dgvRezultate but the choice depends on the current row of
        /// dgvDiagnoza, not on the record that was right-clicked. e.Cancel is never set, so the
        /// menu opens in every case, after the error box for BazaDePret or an unknown code.
        /// </summary>
        private void cmsRemediere_Opening(object sender, System.ComponentModel.CancelEventArgs e)
        {
            dsDiagnozaInvestitie.CaracteristiciRow dr = caracteristicaSelectata();
            enum_Caracteristici codCaracteristica = (enum_Caracteristici)dr.codCaracteristica;
            switch (codCaracteristica)
            {
                case enum_Caracteristici.RecapitulatieAtasataLaDevize:
                case enum_Caracteristici.TvaAtasatLaDevize:
                case enum_Caracteristici.Centralizatoare:
                case enum_Caracteristici.CantitatiArticoleDeDeviz:
                case enum_Caracteristici.ArticoleDevizCareContinListeAnexe:
                case enum_Caracteristici.ArticoleGenerice:
                case enum_Caracteristici.CantitatiDevize:
                case enum_Caracteristici.ListeEchipamente:
                case enum_Caracteristici.ValoriArticoleDeDeviz:
                    tsmiRemediere.Visible = true;
                    tsmiRemediere.Text = "Remediere";
                    break;
                case enum_Caracteristici.BazaDePret:
                default:
                    MessageBox.Show("Situatie neprevazuta" + Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    break;
            }
        }

        /// <summary>
        /// Unlike the Solutii button, this acts only on the rows selected in dgvRezultate, and
        /// CantitatiDevize opens the estimate editor here.
        /// </summary>
        private void tsmiRemediere_Click(object sender, EventArgs e)
        {
            dsDiagnozaInvestitie.CaracteristiciRow dr = caracteristicaSelectata();
            enum_Caracteristici codCaracteristica = (enum_Caracteristici)dr.codCaracteristica;
            switch (codCaracteristica)
            {
                case enum_Caracteristici.RecapitulatieAtasataLaDevize:
                case enum_Caracteristici.TvaAtasatLaDevize:
                    SelectareNodSolicitata(_codInvestitie);
                    break;
                case enum_Caracteristici.Centralizatoare:
                    DeschidereCentralizatoare();
                    break;
                // Codes of the selected records are joined as ", 12, 15" for codes 12 and 15 and
                // passed through Optim.stergeVirgulaInitiala before being used in the IN clause.
                // If the string comes back empty, RemediereBazaDePret adds no resource condition
                // and deletes the unlinked resources of all listed structures.
                case enum_Caracteristici.BazaDePret:
                    string coduriResurse = string.Empty;
                    List<DataGridViewRow> listaRanduriSelectate = utilControale.randuriCuSelectie(dgvRezultate);
                    foreach (DataGridViewRow dgvr in listaRanduriSelectate)
                    {
                        dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)((DataRowView)dgvr.DataBoundItem).Row;
                        coduriResurse += ", " + row.codResursa;
                    }
                    Optim.stergeVirgulaInitiala(ref coduriResurse);
                    RemediereBazaDePret(_coduriStructuri, coduriResurse);
                    break;
                case enum_Caracteristici.CantitatiArticoleDeDeviz:
                case enum_Caracteristici.ArticoleDevizCareContinListeAnexe:
                case enum_Caracteristici.ArticoleGenerice:
                case enum_Caracteristici.CantitatiDevize:
                case enum_Caracteristici.ValoriArticoleDeDeviz:
                    DeschidereDeviz();
                    break;
                case enum_Caracteristici.ListeEchipamente:
                    DeschidereListaEchipamente();
                    break;
            }
        }
        #endregion rezultate

        #region control stare
        private void transformareInNonModal()
        {
            if (Modal)
            {
                this.Close();
                this.Show();
            }
        }
        #endregion control stare



        #region Analize BackGroundWorkerd

        /// <summary>
        /// Runs on the worker thread when started with RunWorkerAsync and on the calling thread
        /// otherwise. Each row matching the grid's filter is marked InCurs, analysed, then set to
        /// OK or Probleme; ignored rows are set to Ignorata with empty texts and are not queried.
        /// </summary>
        private void bwDiagnoza_DoWork(object sender, DoWorkEventArgs e)
        {
            bwDiagnoza.ReportProgress(0);

            ParametriDiagnoza par = (ParametriDiagnoza)e.Argument;
            long codStructura = par._codStructura;
            dsDiagnozaInvestitie ds = par._ds;
            string coduriStructuri = par._coduriStructuri;



            // DataTable.Select takes the same expression syntax as the view filter, so this walks
            // the table rows of the domain's checks.
            foreach (DataRow r in ds.Caracteristici.Select(ds.Caracteristici.DefaultView.RowFilter))
            {
                dsDiagnozaInvestitie.CaracteristiciRow dr = (dsDiagnozaInvestitie.CaracteristiciRow)r;
                if (dr.Ignorare)
                {
                    dr.codStare = (int)enum_Stare.Ignorata;
                    dr.SolutieDefault = string.Empty;
                    dr.Detalii = string.Empty;
                    continue;
                }

                // Set before the query so the row shows as in progress; if the analysis throws,
                // the row stays InCurs and the error reaches bwDiagnoza_RunWorkerCompleted.
                dr.codStare = (int)enum_Stare.InCurs;

                bool caracteristicaValida;

                enum_Caracteristici codCaracteristica = (enum_Caracteristici)dr.codCaracteristica;
                switch (codCaracteristica)
                {
                    case enum_Caracteristici.CantitatiDevize:
                        caracteristicaValida = AnalizareCantitatiDevize(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.RecapitulatieAtasataLaDevize:
                        caracteristicaValida = AnalizareRecapitulatieAtasataLaDevize(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.TvaAtasatLaDevize:
                        caracteristicaValida = AnalizareTvaAtasatLaDevize(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.Centralizatoare:
                        caracteristicaValida = AnalizareCentralizatoare(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.CantitatiArticoleDeDeviz:
                        caracteristicaValida = AnalizareCantitatiArticoleDeDeviz(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.ValoriArticoleDeDeviz:
                        caracteristicaValida = AnalizareValoriArticoleDeDeviz(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.ArticoleDevizCareContinListeAnexe:
                        caracteristicaValida = AnalizareArticoleDevizCareContinListeAnexe(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.ArticoleGenerice:
                        caracteristicaValida = AnalizareArticoleGenerice(coduriStructuri, dr, ds);
                        break;
                    case enum_Caracteristici.ListeEchipamente:
                        caracteristicaValida = AnalizareListeEchipamente(coduriStructuri, dr, ds);
                        break;
                    // A code with no analysis here, BazaDePret included, always ends in state
                    // Probleme.
                    default:
                        caracteristicaValida = false;
                        break;
                }

                if (caracteristicaValida)
                    dr.codStare = (int)enum_Stare.OK;
                else
                    dr.codStare = (int)enum_Stare.Probleme;

            }
            bwDiagnoza.ReportProgress(100);
        }

        /// <summary>
        /// Counts the Nivel 100 structures in the list whose InvestitieCalculata is not 1, with
        /// NULL read as 0; the check passes only when that count is zero.
        /// </summary>
        private bool AnalizareValoareInvestitie(string coduriStructuri)
        {
            string comSql;

            #region Selectarea informatiilor
            comSql = @"SELECT     COUNT(*) AS Numar
FROM         " + _ds.Structura.TableName + @"
WHERE     (" + _ds.Structura.codStructuraColumn.ColumnName + @" IN (" + coduriStructuri + @")) AND (" + _ds.Structura.NivelColumn.ColumnName + @" = 100) AND (ISNULL(" + _ds.Structura.InvestitieCalculataColumn.ColumnName + @", 0) <> 1)";

            int numarInvestitiiCalculate = (int)utilDB.executeScalar(comSql);
            if (numarInvestitiiCalculate == 0)
                return true;
            return false;
            #endregion Selectarea informatiilor
        }

        /// <summary>
        /// Opens a connection of its own for the UtilInv call and always closes it, ignoring errors
        /// from Close; an error from the call itself still reaches btnStartDiagnoza_Click.
        /// </summary>
        private void AnalizareSituatiiDePlata(long codInvestitie)
        {
            //validare prin generare de situatii de plata inexistente
            SqlCommand comanda = new SqlCommand();
            comanda.Connection = new SqlConnection(utilDB.dataBaseConnectionString);
            try
            {
                comanda.Connection.Open();
                UtilInv.AdaugareSituatiiPlataLipsaPentruDeconturi(ref comanda, Convert.ToString(codInvestitie));
            }
            finally
            {
                try
                {
                    comanda.Connection.Close();
                }
                catch (Exception) { }
            }
        }

        /// <summary>
        /// Each estimate whose structure has Cantitate above 1 becomes a Solutii record with
        /// PozitieInDeviz set to -1 by the T-SQL alias assignment. Two estimates with quantities 3
        /// and 1 give one record, so the check fails.
        /// </summary>
        private bool AnalizareCantitatiDevize(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            StergereAnterior(dr, ds);
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + dr.codCaracteristica + " AS " + ds.Solutii.codCaracteristicaColumn.ColumnName + @", " + ds.Structura.TableName + "." + ds.Structura.codStructuraColumn.ColumnName + @", " + ds.Structura.TableName + "." + ds.Structura.DenumireColumn.ColumnName +
", " + ds.Deviz.TableName + "." + ds.Deviz.codDevizColumn.ColumnName + ", " + ds.Solutii.PozitieInDevizColumn.ColumnName + @" = -1
FROM         " + ds.Structura.TableName + @" INNER JOIN
                      " + ds.Deviz.TableName + " ON " + ds.Structura.TableName + "." + ds.Structura.codStructuraColumn.ColumnName + " = " + ds.Deviz.TableName + "." + ds.Deviz.codStructuraColumn.ColumnName + @"
WHERE     (" + ds.Structura.TableName + "." + ds.Structura.codStructuraColumn.ColumnName + " IN (" + coduriStructuri + @")) AND (" + ds.Structura.TableName + "." + ds.Structura.CantitateColumn.ColumnName + " > 1)";


            utilDB.FillDataTable(comSql, ds.Solutii);
            #endregion Selectarea informatiilor

            // Rows deleted by StergereAnterior are skipped by Select, so only the rows just filled
            // are counted.
            DataRow[] randuriProblematice = ds.Solutii.Select(ds.Solutii.codCaracteristicaColumn.ColumnName + " = " + dr.codCaracteristica);
            if (randuriProblematice.Length == 0)
            {
                dr.Detalii = string.Empty;
                dr.SolutieDefault = string.Empty;
                dr.Remediaza = false;
                return true;
            }

            string detalii = @"Urmatoarele devize au cantitatea mai mare decat 1. Pentru ca decontarea sa includa si cantitatile multiplicatoare, acestea trebuie incluse in cantitatea articolelor:
";
            dr.Detalii = detalii;
            dr.SolutieDefault = @"Remediere manuala";
            dr.Remediaza = true;
            return false;
        }

        /// <summary>
        /// Counts distinct recapitulations over the listed estimates, comparing the name and 36
        /// totals rounded to 5 decimals, so totals that differ only after the fifth decimal count
        /// as equal. The LEFT JOIN makes estimates without a recapitulation one NULL group: two
        /// identical recapitulations plus one estimate without any give 2 groups and a failed
        /// check.
        /// </summary>
        private bool AnalizareRecapitulatieAtasataLaDevize(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            StergereAnterior(dr, ds);
            #region Selectarea informatiilor
            string comSql = @"SELECT     COUNT(*) AS Expr1
FROM         (SELECT     " + ds.Recapitulatie.TableName + "." + ds.Recapitulatie.DenumireColumn.ColumnName + @", ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_0Column.ColumnName + @", 5) AS Expr1, ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_1Column.ColumnName + @", 5) AS Expr2, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_2Column.ColumnName + @", 5) AS Expr3, ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_3Column.ColumnName + @", 5) AS Expr4, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciManopera_0Column.ColumnName + @", 5) AS Expr5, ROUND(" + ds.Recapitulatie.TotalIndiciManopera_1Column.ColumnName + @", 5) AS Expr6, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciManopera_2Column.ColumnName + @", 5) AS Expr7, ROUND(" + ds.Recapitulatie.TotalIndiciManopera_3Column.ColumnName + @", 5) AS Expr8, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_0Column.ColumnName + @", 5) AS Expr9, ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_1Column.ColumnName + @", 5) AS Expr10, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_2Column.ColumnName + @", 5) AS Expr11, ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_3Column.ColumnName + @", 5) AS Expr12, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_0Column.ColumnName + @", 5) AS Expr13, ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_1Column.ColumnName + @", 5) AS Expr14, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_2Column.ColumnName + @", 5) AS Expr15, ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_3Column.ColumnName + @", 5) AS Expr16, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciTransport_0Column.ColumnName + @", 5) AS Expr17, ROUND(" + ds.Recapitulatie.TotalIndiciTransport_1Column.ColumnName + @", 5) AS Expr18, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciTransport_2Column.ColumnName + @", 5) AS Expr19, ROUND(" + ds.Recapitulatie.TotalIndiciTransport_3Column.ColumnName + @", 5) AS Expr20, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_0Column.ColumnName + @", 5) AS Expr21, ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_1Column.ColumnName + @", 5) AS Expr22, ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_2Column.ColumnName + @", 5) 
                                              AS Expr23, ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_3Column.ColumnName + @", 5) AS Expr24, ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_4Column.ColumnName + @", 5) AS Expr25, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_5Column.ColumnName + @", 5) AS Expr26, ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_4Column.ColumnName + @", 5) AS Expr27, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_5Column.ColumnName + @", 5) AS Expr28, ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_4Column.ColumnName + @", 5) AS Expr29, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_5Column.ColumnName + @", 5) AS Expr30, ROUND(" + ds.Recapitulatie.TotalIndiciManopera_4Column.ColumnName + @", 5) AS Expr31, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciManopera_5Column.ColumnName + @", 5) AS Expr32, ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_4Column.ColumnName + @", 5) AS Expr33, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_5Column.ColumnName + @", 5) AS Expr34, ROUND(" + ds.Recapitulatie.TotalIndiciTransport_4Column.ColumnName + @", 5) AS Expr35, 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciTransport_5Column.ColumnName + @", 5) AS Expr36
                       FROM          " + ds.Structura.TableName + @" INNER JOIN
                                              " + ds.Deviz.TableName + " ON " + ds.Structura.TableName + "." + ds.Structura.codStructuraColumn.ColumnName + " = " + ds.Deviz.TableName + "." + ds.Deviz.codStructuraColumn.ColumnName + @" LEFT OUTER JOIN
                                              " + ds.Recapitulatie.TableName + " ON " + ds.Deviz.TableName + "." + ds.Deviz.codDevizColumn.ColumnName + " = " + ds.Recapitulatie.TableName + "." + ds.Recapitulatie.codDevizColumn.ColumnName + @"
                       WHERE      (" + ds.Structura.TableName + "." + ds.Structura.codStructuraColumn.ColumnName + @" IN (" + coduriStructuri + @"))
                       GROUP BY " + ds.Recapitulatie.TableName + "." + ds.Recapitulatie.DenumireColumn.ColumnName + @", ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_0Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_1Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_2Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_3Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciManopera_0Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciManopera_1Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciManopera_2Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciManopera_3Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_0Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_1Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_2Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_3Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_0Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_1Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_2Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_3Column.ColumnName + @", 
                                              5), ROUND(" + ds.Recapitulatie.TotalIndiciTransport_0Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciTransport_1Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciTransport_2Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciTransport_3Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_0Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_1Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_2Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_3Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_4Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciGreutateMaterial_5Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_4Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciOreManopera_5Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_4Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciMaterial_5Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciManopera_4Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciManopera_5Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_4Column.ColumnName + @", 5), 
                                              ROUND(" + ds.Recapitulatie.TotalIndiciUtilaj_5Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciTransport_4Column.ColumnName + @", 5), ROUND(" + ds.Recapitulatie.TotalIndiciTransport_5Column.ColumnName + @", 5)) 
                      AS NumarRecapitulatii";
            int numarRecapitulatii = Optim.getIntegerValue(utilDB.executeScalar(comSql));
            #endregion Selectarea informatiilor

            // Zero or one distinct group passes; only a failure lists the tree of levels 100,
            // above 100 and below 1001, and 1001, with names indented by two and four spaces per
            // level.
            if (numarRecapitulatii > 1)
            {
                #region Selectarea informatiilor
                comSql = @"SELECT     codCaracteristica, codStructura, PozitieInvestitie, PozitieObiect, PozitieDeviz, Simbol, Denumire, codRecapitulatie, DenumireRecapitulatie
FROM         (SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, codStructura, Pozitie AS PozitieInvestitie, 0 AS PozitieObiect, 0 AS PozitieDeviz, Pozitie AS PozitieConcatenat, 
                                              Simbol, Denumire, codRecapitulatie, DenumireRecapitulatie
                       FROM          Structura
                       WHERE      (codStructura IN (" + coduriStructuri + @")) AND (Nivel = 100)
                       UNION ALL
                       SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, StructuraObiect.codStructura, StructuraInvestitie.Pozitie AS PozitieInvestitie, 
                                             StructuraObiect.Pozitie AS PozitieObiect, 0 AS PozitieDeviz, StructuraObiect.Pozitie AS PozitieConcatenat, StructuraObiect.Simbol, 
                                             '  ' + StructuraObiect.Denumire AS Denumire, StructuraObiect.codRecapitulatie, StructuraObiect.DenumireRecapitulatie
                       FROM         Structura AS StructuraObiect INNER JOIN
                                             Structura AS StructuraInvestitie ON StructuraObiect.codParinte = StructuraInvestitie.codStructura
                       WHERE     (StructuraObiect.codStructura IN (" + coduriStructuri + @")) AND (StructuraObiect.Nivel > 100) AND (StructuraObiect.Nivel < 1001)
                       UNION ALL
                       SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, StructuraDeviz.codStructura, StructuraInvestitie.Pozitie AS PozitieInvestitie, 
                                             StructuraObiect.Pozitie AS PozitieObiect, StructuraDeviz.Pozitie AS PozitieDeviz, StructuraDeviz.Pozitie AS PozitieConcatenat, StructuraDeviz.Simbol, 
                                             '    ' + StructuraDeviz.Denumire AS Denumire, Recapitulatie.codRecapitulatie, Recapitulatie.Denumire AS DenumireRecapitulatie
                       FROM         Structura AS StructuraObiect INNER JOIN
                                             Structura AS StructuraInvestitie ON StructuraObiect.codParinte = StructuraInvestitie.codStructura INNER JOIN
                                             Structura AS StructuraDeviz ON StructuraObiect.codStructura = StructuraDeviz.codParinte INNER JOIN
                                             Deviz ON StructuraDeviz.codStructura = Deviz.codStructura LEFT OUTER JOIN
                                             Recapitulatie ON Deviz.codDeviz = Recapitulatie.codDeviz
                       WHERE     (StructuraDeviz.codStructura IN (" + coduriStructuri + @")) AND (StructuraDeviz.Nivel = 1001)) AS Investitie
ORDER BY PozitieInvestitie, PozitieObiect, PozitieDeviz";

                utilDB.FillDataTable(comSql, ds.Solutii);
                #endregion Selectarea informatiilor

                string detalii = @"Devizele au atasate recapitulatii cu continut diferit";
                dr.Detalii = detalii;
                dr.SolutieDefault = @"Remediere manuala";
                dr.Remediaza = true;
                return false;
            }
            dr.Detalii = string.Empty;
            dr.SolutieDefault = string.Empty;
            dr.Remediaza = false;
            return true;
        }

        /// <summary>
        /// Groups the Tva values of the listed Nivel 1001 structures; no such structures passes
        /// without adding records. GROUP BY puts NULLs in one group, so values 19, 19 and NULL make
        /// two groups and reach the default branch.
        /// </summary>
        private bool AnalizareTvaAtasatLaDevize(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            StergereAnterior(dr, ds);
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + ds.Structura.TvaColumn.ColumnName + @"
FROM         " + ds.Structura.TableName + @"
WHERE     (" + ds.Structura.codStructuraColumn.ColumnName + @" IN (" + coduriStructuri + @")) AND (" + ds.Structura.NivelColumn.ColumnName + @" IN (1001))
GROUP BY " + ds.Structura.TvaColumn.ColumnName + "";

            System.Data.DataTable dtDistincte = new DataTable();
            utilDB.FillDataTable(comSql, dtDistincte);
            #endregion Selectarea informatiilor
            int numarDiferite = dtDistincte.Rows.Count;
            switch (numarDiferite)
            {
                case 0:
                    return true;
                case 1:
                    // A single NULL group means no estimate has a value, which fails without
                    // adding records.
                    if (dtDistincte.Rows[0][0] == DBNull.Value)
                    {
                        dr.Detalii = @"Nu este setat TVA pe niciun deviz";
                        dr.SolutieDefault = @"Remediere manuala";
                        dr.Remediaza = true;
                        return false;
                    }
                    else
                    {
                        // The comparison is on the value's text, so only a value whose text is
                        // exactly "19" passes.
                        if (dtDistincte.Rows[0][0].ToString() == "19")
                        {
                            dr.Detalii = string.Empty;
                            dr.SolutieDefault = string.Empty;
                            dr.Remediaza = false;
                            return true;
                        }
                        dr.Detalii = @"TVA are valoarea " + dtDistincte.Rows[0][0].ToString() + ", diferit de 19 ";
                        dr.SolutieDefault = @"Remediere manuala";
                        dr.Remediaza = true;
                        return false;
                    }
                // Several distinct values list the tree of levels 100, between 100 and 1001, and
                // 1001 with each one's Tva, so the differing estimates can be found.
                default:

                    #region Selectarea informatiilor
                    comSql = @"SELECT     codCaracteristica, codStructura, PozitieInvestitie, PozitieObiect, PozitieDeviz, Simbol, Denumire, Tva
FROM         (SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, codStructura, Pozitie AS PozitieInvestitie, 0 AS PozitieObiect, 0 AS PozitieDeviz, Pozitie AS PozitieConcatenat, 
                                              Simbol, Denumire, Tva
                       FROM          Structura
                       WHERE      (codStructura IN (" + coduriStructuri + @")) AND (Nivel = 100)
                       UNION ALL
                       SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, StructuraObiect.codStructura, StructuraInvestitie.Pozitie AS PozitieInvestitie, 
                                             StructuraObiect.Pozitie AS PozitieObiect, 0 AS PozitieDeviz, StructuraObiect.Pozitie AS PozitieConcatenat, StructuraObiect.Simbol, 
                                             '  ' + StructuraObiect.Denumire AS Denumire, StructuraObiect.Tva
                       FROM         Structura AS StructuraObiect INNER JOIN
                                             Structura AS StructuraInvestitie ON StructuraObiect.codParinte = StructuraInvestitie.codStructura
                       WHERE     (StructuraObiect.codStructura IN (" + coduriStructuri + @")) AND (StructuraObiect.Nivel > 100) AND (StructuraObiect.Nivel < 1001)
                       UNION ALL
                       SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, StructuraDeviz.codStructura, StructuraInvestitie.Pozitie AS PozitieInvestitie, 
                                             StructuraObiect.Pozitie AS PozitieObiect, StructuraDeviz.Pozitie AS PozitieDeviz, StructuraDeviz.Pozitie AS PozitieConcatenat, StructuraDeviz.Simbol, 
                                             '    ' + StructuraDeviz.Denumire AS Denumire, StructuraDeviz.Tva
                       FROM         Structura AS StructuraObiect INNER JOIN
                                             Structura AS StructuraInvestitie ON StructuraObiect.codParinte = StructuraInvestitie.codStructura INNER JOIN
                                             Structura AS StructuraDeviz ON StructuraObiect.codStructura = StructuraDeviz.codParinte
                       WHERE     (StructuraDeviz.codStructura IN (" + coduriStructuri + @")) AND (StructuraDeviz.Nivel = 1001)) AS Investitie
ORDER BY PozitieInvestitie, PozitieObiect, PozitieDeviz";

                    utilDB.FillDataTable(comSql, ds.Solutii);
                    #endregion Selectarea informatiilor

                    string detalii;
                    detalii = @"Devizele din investitie au mai multe valori. 
";
                    detalii += @"Va trebui aleasa o singura valoare pentru TVA";
                    dr.Detalii = detalii;
                    dr.SolutieDefault = @"Remediere manuala";
                    dr.Remediaza = true;
                    return false;
            }
        }

        /// <summary>
        /// Pairs every listed structure at Nivel 1004 or 1010 with every listed one at 1001 or 1008
        /// and keeps the pairs missing from Link_DevizGeneralStructura_Structura. Two structures at
        /// the first levels and three at the second give six pairs; with four linked, two records
        /// remain. The inner joins drop structures at 1001 or 1008 lacking a parent and
        /// grandparent.
        /// </summary>
        private bool AnalizareCentralizatoare(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, StructuraDev.codStructura, StructuraInv.Pozitie AS PozitieInvestitie, StructuraOb.Pozitie AS PozitieObiect, StructuraDev.Pozitie AS PozitieDeviz, 
                      StructuraDev.Simbol, CASE StructuraDev.Nivel WHEN 1001 THEN 'Deviz' WHEN 1008 THEN 'Lista de echipamente' ELSE '' END AS Tip, StructuraDev.Denumire, DevizGeneral_1.codStructura AS codDevizGeneral, 
                      DevizGeneral_1.Denumire AS DenumireDevizGeneral
FROM         (SELECT     DevizGeneral.codStructura, DevizListaEchipamente.codStructura AS codStructura_Deviz
                       FROM          Structura AS DevizGeneral CROSS JOIN
                                              Structura AS DevizListaEchipamente
                       WHERE      (DevizGeneral.codStructura IN (" + coduriStructuri + @")) AND (DevizListaEchipamente.codStructura IN (" + coduriStructuri + @")) AND (DevizGeneral.Nivel IN (1004, 1010)) AND 
                                              (DevizListaEchipamente.Nivel IN (1001, 1008))) AS Link_DevizGeneralStructura_Structura_Maxim INNER JOIN
                      Structura AS DevizGeneral_1 ON Link_DevizGeneralStructura_Structura_Maxim.codStructura = DevizGeneral_1.codStructura INNER JOIN
                      Structura AS StructuraInv INNER JOIN
                      Structura AS StructuraOb ON StructuraInv.codStructura = StructuraOb.codParinte INNER JOIN
                      Structura AS StructuraDev ON StructuraOb.codStructura = StructuraDev.codParinte ON 
                      Link_DevizGeneralStructura_Structura_Maxim.codStructura_Deviz = StructuraDev.codStructura LEFT OUTER JOIN
                      Link_DevizGeneralStructura_Structura ON Link_DevizGeneralStructura_Structura_Maxim.codStructura = Link_DevizGeneralStructura_Structura.codStructura AND 
                      Link_DevizGeneralStructura_Structura_Maxim.codStructura_Deviz = Link_DevizGeneralStructura_Structura.codStructura_Deviz
WHERE     (Link_DevizGeneralStructura_Structura.codDevizGeneral IS NULL)";
            // Old records of this check are deleted only after the query text is built and before
            // the new rows are filled, so reruns do not pile up.
            StergereAnterior(dr, ds);

            utilDB.FillDataTable(comSql, ds.Solutii);
            #endregion Selectarea informatiilor

            DataRow[] randuriProblematice = ds.Solutii.Select(getConditie(dr, ds));
            if (randuriProblematice.Length == 0)
            {
                dr.Detalii = string.Empty;
                dr.SolutieDefault = string.Empty;
                dr.Remediaza = false;
                return true;
            }

            string detalii = @"Urmatoarele structuri nu sunt atasate la unul sau mai multe devize generale: 
";
            dr.Detalii = detalii;
            dr.SolutieDefault = @"Remediere manuala";
            dr.Remediaza = true;
            return false;
        }

        /// <summary>
        /// Finds Resursa rows of the listed estimates with no Link_GrupResursa_Resursa row; they go
        /// into a local table and only their count matters, so Solutii is not touched.
        /// RemediereBazaDePret deletes rows through the same joins and condition.
        /// </summary>
        private bool AnalizareBazaDePret(string coduriStructuri)
        {
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + 4 + " AS " + _ds.Solutii.codCaracteristicaColumn.ColumnName + ", Resursa.codDeviz, Deviz.Denumire AS " + _ds.Solutii.DenumireDevizColumn.ColumnName + @", Resursa.Simbol, 
CASE Resursa.Tip
	WHEN 1 THEN 'Material'
	WHEN 2 THEN 'Manopera'
	WHEN 3 THEN 'Utilaj'
	WHEN 4 THEN 'Transport'
	WHEN 5 THEN 'Lista de resurse'
END AS " + _ds.Solutii.TipColumn.ColumnName + @", 
Resursa.DenumireAlternativa AS " + _ds.Solutii.DenumireColumn.ColumnName + @", Resursa.CantitateBeneficiar, 
                      " + _ds.Deviz.TableName + "." + _ds.Structura.codStructuraColumn.ColumnName + ", " + _ds.Resursa.TableName + "." + _ds.Resursa.codResursaColumn.ColumnName + @"
FROM         " + _ds.Deviz.TableName + @" INNER JOIN
                      " + _ds.Resursa.TableName + @" ON " + _ds.Deviz.TableName + "." + _ds.Deviz.codDevizColumn.ColumnName + " = " + _ds.Resursa.TableName + "." + _ds.Resursa.codDevizColumn.ColumnName + @" LEFT OUTER JOIN
                      " + _ds.Link_GrupResursa_Resursa.TableName + @" ON " + _ds.Resursa.TableName + "." + _ds.Resursa.codDevizColumn.ColumnName + " = " + _ds.Link_GrupResursa_Resursa.TableName + "." + _ds.Link_GrupResursa_Resursa.codDevizColumn.ColumnName + @" AND 
                      " + _ds.Resursa.TableName + "." + _ds.Resursa.codResursaColumn.ColumnName + " = " + _ds.Link_GrupResursa_Resursa.TableName + "." + _ds.Link_GrupResursa_Resursa.codResursaColumn.ColumnName + @"
WHERE     (" + _ds.Link_GrupResursa_Resursa.TableName + "." + _ds.Link_GrupResursa_Resursa.codGrupResursaColumn.ColumnName + " IS NULL) AND (" + _ds.Deviz.TableName + "." + _ds.Structura.codStructuraColumn.ColumnName + " IN (" + coduriStructuri + @"))";

            System.Data.DataTable dt = new DataTable();
            utilDB.FillDataTable(comSql, dt);
            #endregion Selectarea informatiilor

            int numarProblematice = dt.Rows.Count;
            if (numarProblematice == 0)
                return true;
            return false;
        }

        /// <summary>
        /// Looks only at the first query branch, for article links whose Cantitate is NULL, leaving
        /// out groups of Tip SF. Three such rows give the text "Exista 3 articole ...".
        /// </summary>
        private bool AnalizareCantitatiArticoleDeDeviz(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            FillTabelArticoleDeviz(coduriStructuri, dr, ds, @"Link_Deviz_GrupResursa.Cantitate IS NULL AND GrupResursa.Tip <> 'SF'", true);

            DataRow[] randuriProblematice = ds.Solutii.Select(getConditie(dr, ds));
            int numarProblematice = randuriProblematice.Length;
            if (numarProblematice > 0)
            {
                string detalii = @"Exista " + numarProblematice + @" articole pentru care nu s-a setat cantitatea:
";
                dr.Detalii = detalii;
                dr.SolutieDefault = @"Remediere manuala";
                dr.Remediaza = true;
                return false;
            }
            dr.Detalii = string.Empty;
            dr.SolutieDefault = string.Empty;
            dr.Remediaza = false;
            return true;
        }

        /// <summary>
        /// NULL prices count as 0, so an article is listed only when all four unit prices add up to
        /// zero. Four NULLs are listed; labour 5 with the rest NULL gives 5 and is not.
        /// </summary>
        private bool AnalizareValoriArticoleDeDeviz(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            FillTabelArticoleDeviz(coduriStructuri, dr, ds, "ISNULL(GrupResursa." + ds.GrupResursa.PretUnitarManoperaColumn.ColumnName + ", 0) + ISNULL(GrupResursa." + ds.GrupResursa.PretUnitarMaterialeColumn.ColumnName + ", 0) + ISNULL(GrupResursa." + ds.GrupResursa.PretUnitarTransportColumn.ColumnName + ", 0) + ISNULL(GrupResursa." + ds.GrupResursa.PretUnitarUtilajColumn.ColumnName + @", 0) = 0 AND GrupResursa.Tip <> 'SF'", true);

            DataRow[] randuriProblematice = ds.Solutii.Select(getConditie(dr, ds));
            int numarProblematice = randuriProblematice.Length;
            if (numarProblematice > 0)
            {
                string detalii = @"Exista " + numarProblematice + @" articole cu valoare zero:
";
                dr.Detalii = detalii;
                dr.SolutieDefault = @"Remediere manuala";
                dr.Remediaza = true;
                return false;
            }
            dr.Detalii = string.Empty;
            dr.SolutieDefault = string.Empty;
            dr.Remediaza = false;
            return true;
        }

        /// <summary>
        /// For each article, NumarListe counts its linked resources of Tip 5 and NumarResurseLista
        /// counts its linked resources of another Tip whose Sursa is L, with 0 when there are none.
        /// An article with 2 lists and 1 chosen resource is kept as a problem; 2 and 2 is removed.
        /// </summary>
        private bool AnalizareArticoleDevizCareContinListeAnexe(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + dr.codCaracteristica + @" AS codCaracteristica, Deviz.codStructura, StructuraInvestitie.Pozitie AS PozitieInvestitie, StructuraObiect.Pozitie AS PozitieObiect, 
                      StructuraDeviz.Pozitie AS PozitieDeviz, Deviz.Simbol, Deviz.Denumire AS DenumireDeviz, Liste.codDeviz, Liste.PozitieInDeviz, Liste.codGrupResursa, Liste.NrListe AS NumarListe, 
                      ISNULL(ResurseDinLista.NRResLista, 0) AS NumarResurseLista, Liste.Simbol AS SimbolGrupResursa, Liste.Denumire AS DenumireGrupResursa, Liste.UM
FROM         (SELECT     GrupResursa.codDeviz, GrupResursa.PozitieInDeviz, GrupResursa.codGrupResursa, COUNT(LGRL.codResursa) AS NrListe, 
                                              GrupResursa.DenumireAlternativa AS Denumire, GrupResursa.Simbol, GrupResursa.UM
                       FROM          GrupResursa INNER JOIN
                                              Link_GrupResursa_Resursa AS LGRL ON GrupResursa.PozitieInDeviz = LGRL.PozitieInDeviz AND 
                                              GrupResursa.codGrupResursa = LGRL.codGrupResursa AND GrupResursa.codDeviz = LGRL.codDeviz INNER JOIN
                                              Resursa AS L ON L.codResursa = LGRL.codResursa AND L.codDeviz = LGRL.codDeviz
                       WHERE      (L.Tip = 5)
                       GROUP BY GrupResursa.codDeviz, GrupResursa.PozitieInDeviz, GrupResursa.codGrupResursa, GrupResursa.DenumireAlternativa, GrupResursa.Simbol, 
                                              GrupResursa.UM) AS Liste INNER JOIN
                      Deviz ON Liste.codDeviz = Deviz.codDeviz INNER JOIN
                      Structura AS StructuraDeviz ON Deviz.codStructura = StructuraDeviz.codStructura INNER JOIN
                      Structura AS StructuraObiect ON StructuraDeviz.codParinte = StructuraObiect.codStructura INNER JOIN
                      Structura AS StructuraInvestitie ON StructuraObiect.codParinte = StructuraInvestitie.codStructura FULL OUTER JOIN
                          (SELECT     GrupResursa_1.codDeviz, GrupResursa_1.PozitieInDeviz, GrupResursa_1.codGrupResursa, COUNT(LGRRDL.codResursa) AS NRResLista
                            FROM          GrupResursa AS GrupResursa_1 INNER JOIN
                                                   Link_GrupResursa_Resursa AS LGRRDL ON GrupResursa_1.PozitieInDeviz = LGRRDL.PozitieInDeviz AND 
                                                   GrupResursa_1.codGrupResursa = LGRRDL.codGrupResursa AND GrupResursa_1.codDeviz = LGRRDL.codDeviz INNER JOIN
                                                   Resursa AS RDL ON RDL.codResursa = LGRRDL.codResursa AND RDL.codDeviz = LGRRDL.codDeviz
                            WHERE      (RDL.Tip <> 5) AND (LGRRDL.Sursa = 'L')
                            GROUP BY GrupResursa_1.codDeviz, GrupResursa_1.PozitieInDeviz, GrupResursa_1.codGrupResursa) AS ResurseDinLista ON 
                      Deviz.codDeviz = ResurseDinLista.codDeviz AND Liste.codDeviz = ResurseDinLista.codDeviz AND Liste.PozitieInDeviz = ResurseDinLista.PozitieInDeviz AND 
                      Liste.codGrupResursa = ResurseDinLista.codGrupResursa
WHERE     (Deviz.codStructura IN (" + coduriStructuri + @"))
ORDER BY PozitieInvestitie, PozitieObiect, PozitieDeviz, Liste.codDeviz, Liste.PozitieInDeviz, Liste.codGrupResursa ";

            StergereAnterior(dr, ds);
            utilDB.FillDataTable(comSql, ds.Solutii);
            #endregion Selectarea informatiilor

            // Rows whose lists are all covered are marked deleted, and Select skips deleted rows,
            // so the count below sees only the articles left.
            DataRow[] randuriOKModificatoare = ds.Solutii.Select(ds.Solutii.NumarListeColumn.ColumnName + " <= " + ds.Solutii.NumarResurseListaColumn.ColumnName);
            foreach (DataRow r in randuriOKModificatoare)
            {
                r.Delete();
            }

            DataRow[] randuriProblematice = ds.Solutii.Select(ds.Solutii.NumarListeColumn.ColumnName + " > " + ds.Solutii.NumarResurseListaColumn.ColumnName);
            if (randuriProblematice.Length == 0)
            {
                dr.Detalii = string.Empty;
                dr.SolutieDefault = string.Empty;
                dr.Remediaza = false;
                return true;
            }

            string detalii = @"Urmatoarele articole contin liste pentru care nu s-a ales materialul din lista:
";
            dr.Detalii = detalii;
            dr.SolutieDefault = @"Remediere manuala";
            dr.Remediaza = true;
            return false;
        }

        /// <summary>
        /// Passing false adds the second query branch, which lists groups of Tip NC found as
        /// codParinte in GrupResursaParinti for a group of Tip G, besides the Tip G groups
        /// themselves.
        /// </summary>
        private bool AnalizareArticoleGenerice(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            FillTabelArticoleDeviz(coduriStructuri, dr, ds, "GrupResursa.Tip = 'G'", false);

            DataRow[] randuriProblematice = ds.Solutii.Select(getConditie(dr, ds));
            int numarProblematice = randuriProblematice.Length;
            if (numarProblematice > 0)
            {
                string detalii = @"Exista " + numarProblematice + @" articole generice neincadrate:
";
                dr.Detalii = detalii;
                dr.SolutieDefault = @"Remediere manuala";
                dr.Remediaza = true;
                return false;
            }
            dr.Detalii = string.Empty;
            dr.SolutieDefault = string.Empty;
            dr.Remediaza = false;
            return true;
        }

        /// <summary>
        /// The condition is spliced, in parentheses, into the WHERE clause of each branch and may
        /// name the GrupResursa and Link_Deviz_GrupResursa tables. In the second branch GrupResursa
        /// is the group reached through GRP and Link_Deviz_GrupResursa is joined to NC, so the same
        /// condition applies there to different rows.
        /// </summary>
        private static void FillTabelArticoleDeviz(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds, string conditie, bool primulNivel)
        {
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + dr.codCaracteristica + " AS " + ds.Solutii.codCaracteristicaColumn.ColumnName + ", StructuraDeviz." + ds.Structura.codStructuraColumn.ColumnName + ", StructuraInvestitie." + ds.Structura.PozitieColumn.ColumnName + " AS " + ds.Solutii.PozitieInvestitieColumn.ColumnName + @", StructuraObiect." + ds.Structura.PozitieColumn.ColumnName + " AS " + ds.Solutii.PozitieObiectColumn.ColumnName + @", 
                      StructuraDeviz." + ds.Structura.PozitieColumn.ColumnName + " AS " + ds.Solutii.PozitieDevizColumn.ColumnName + ", StructuraDeviz." + ds.Structura.SimbolColumn.ColumnName + ", StructuraDeviz." + ds.Structura.DenumireColumn.ColumnName + " AS " + ds.Solutii.DenumireDevizColumn.ColumnName + ", Deviz." + ds.Solutii.codDevizColumn.ColumnName + ", GrupResursa." + ds.GrupResursa.codGrupResursaColumn.ColumnName + @", 
                      GrupResursa." + ds.GrupResursa.PozitieInDevizColumn.ColumnName + ", GrupResursa." + ds.GrupResursa.SimbolColumn.ColumnName + " AS " + ds.Solutii.SimbolGrupResursaColumn.ColumnName + ", GrupResursa." + ds.GrupResursa.DenumireAlternativaColumn.ColumnName + " AS " + ds.Solutii.DenumireGrupResursaColumn.ColumnName + ", GrupResursa." + ds.GrupResursa.TipColumn.ColumnName + @" 
FROM         " + ds.Deviz.TableName + @" INNER JOIN
                      " + ds.Structura.TableName + " AS StructuraDeviz ON " + ds.Deviz.TableName + "." + ds.Deviz.codStructuraColumn.ColumnName + " = StructuraDeviz." + ds.Structura.codStructuraColumn.ColumnName + @" INNER JOIN
                      " + ds.GrupResursa.TableName + " ON " + ds.Deviz.TableName + "." + ds.Deviz.codDevizColumn.ColumnName + " = " + ds.GrupResursa.TableName + "." + ds.GrupResursa.codDevizColumn.ColumnName + @" INNER JOIN
                      " + ds.Structura.TableName + " AS StructuraObiect INNER JOIN " + @"
                      " + ds.Structura.TableName + " AS StructuraInvestitie ON StructuraObiect." + ds.Structura.codParinteColumn.ColumnName + " = StructuraInvestitie." + ds.Structura.codStructuraColumn.ColumnName + " ON " + @"
                      StructuraDeviz." + ds.Structura.codParinteColumn.ColumnName + " = StructuraObiect." + ds.Structura.codStructuraColumn.ColumnName + " INNER JOIN" + @"
                      " + ds.Link_Deviz_GrupResursa.TableName + " ON " + ds.GrupResursa.TableName + "." + ds.GrupResursa.codDevizColumn.ColumnName + " = " + ds.Link_Deviz_GrupResursa.TableName + "." + ds.Link_Deviz_GrupResursa.codDevizColumn.ColumnName + " AND " + ds.GrupResursa.TableName + "." + ds.GrupResursa.PozitieInDevizColumn.ColumnName + " = " + ds.Link_Deviz_GrupResursa.TableName + "." + ds.Link_Deviz_GrupResursa.PozitieInDevizColumn.ColumnName + " AND " + ds.GrupResursa.TableName + "." + ds.GrupResursa.codGrupResursaColumn.ColumnName + " = " + ds.Link_Deviz_GrupResursa.TableName + "." + ds.Link_Deviz_GrupResursa.codGrupResursaColumn.ColumnName + @"
WHERE     (" + conditie + ") AND (StructuraDeviz." + ds.Structura.codStructuraColumn.ColumnName + " IN (" + coduriStructuri + "))";

            // The second branch repeats the estimate, object and investment joins so its rows
            // carry the same position columns as the first.
            if (!primulNivel)
                comSql += @"
                                                         UNION ALL
                                  SELECT     " + dr.codCaracteristica + " AS " + ds.Solutii.codCaracteristicaColumn.ColumnName + ", StructuraDeviz." + ds.Structura.codStructuraColumn.ColumnName + ", StructuraInvestitie." + ds.Structura.PozitieColumn.ColumnName + " AS " + ds.Solutii.PozitieInvestitieColumn.ColumnName + @", StructuraObiect." + ds.Structura.PozitieColumn.ColumnName + " AS " + ds.Solutii.PozitieObiectColumn.ColumnName + @", 
                      StructuraDeviz." + ds.Structura.PozitieColumn.ColumnName + " AS " + ds.Solutii.PozitieDevizColumn.ColumnName + ", StructuraDeviz." + ds.Structura.SimbolColumn.ColumnName + ", StructuraDeviz." + ds.Structura.DenumireColumn.ColumnName + " AS " + ds.Solutii.DenumireDevizColumn.ColumnName + ", Deviz." + ds.Solutii.codDevizColumn.ColumnName + ", NC." + ds.GrupResursa.codGrupResursaColumn.ColumnName + @", 
                      NC." + ds.GrupResursa.PozitieInDevizColumn.ColumnName + ", NC." + ds.GrupResursa.SimbolColumn.ColumnName + " AS " + ds.Solutii.SimbolGrupResursaColumn.ColumnName + ", NC." + ds.GrupResursa.DenumireAlternativaColumn.ColumnName + " AS " + ds.Solutii.DenumireGrupResursaColumn.ColumnName + ", NC." + ds.GrupResursa.TipColumn.ColumnName + @" 
FROM         " + ds.Deviz.TableName + @" INNER JOIN
                      " + ds.Structura.TableName + " AS StructuraDeviz ON " + ds.Deviz.TableName + "." + ds.Deviz.codStructuraColumn.ColumnName + " = StructuraDeviz." + ds.Structura.codStructuraColumn.ColumnName + @" INNER JOIN
                      " + ds.GrupResursa.TableName + @" NC ON " + ds.Deviz.TableName + "." + ds.Deviz.codDevizColumn.ColumnName + " = NC." + ds.GrupResursa.codDevizColumn.ColumnName + " INNER JOIN " + @"
                      " + ds.Link_Deviz_GrupResursa.TableName + " ON NC." + ds.GrupResursa.codDevizColumn.ColumnName + " = " + ds.Link_Deviz_GrupResursa.TableName + "." + ds.Link_Deviz_GrupResursa.codDevizColumn.ColumnName + @" AND 
                      NC." + ds.GrupResursa.PozitieInDevizColumn.ColumnName + " = " + ds.Link_Deviz_GrupResursa.TableName + "." + ds.Link_Deviz_GrupResursa.PozitieInDevizColumn.ColumnName + " AND NC." + ds.GrupResursa.codGrupResursaColumn.ColumnName + " = " +
                      "" + ds.Link_Deviz_GrupResursa.TableName + "." + ds.Link_Deviz_GrupResursa.codGrupResursaColumn.ColumnName + @" INNER JOIN
                      " + ds.GrupResursaParinti.TableName + " AS GRP ON NC." + ds.GrupResursa.codGrupResursaColumn.ColumnName + " = GRP." + ds.GrupResursaParinti.codParinteColumn.ColumnName + " AND NC." + ds.GrupResursaParinti.codDevizColumn.ColumnName + " = GRP." + ds.GrupResursaParinti.codDevizColumn.ColumnName + " AND " +
"NC." + ds.GrupResursa.PozitieInDevizColumn.ColumnName + " = GRP." + ds.GrupResursaParinti.PozitieInDevizColumn.ColumnName + @" INNER JOIN
                      " + ds.GrupResursa.TableName + @"            ON GRP." + ds.GrupResursaParinti.codGrupResursaColumn.ColumnName + " = " + ds.GrupResursa.TableName + "." + ds.GrupResursa.codGrupResursaColumn.ColumnName + " AND GRP." + ds.GrupResursa.codDevizColumn.ColumnName + " = " + ds.GrupResursa.TableName + "." + ds.GrupResursa.codDevizColumn.ColumnName + @"  INNER JOIN" + @"
                      " + ds.Structura.TableName + " AS StructuraObiect INNER JOIN " + @"
                      " + ds.Structura.TableName + " AS StructuraInvestitie ON StructuraObiect." + ds.Structura.codParinteColumn.ColumnName + " = StructuraInvestitie." + ds.Structura.codStructuraColumn.ColumnName + " ON " + @"
                      StructuraDeviz." + ds.Structura.codParinteColumn.ColumnName + " = StructuraObiect." + ds.Structura.codStructuraColumn.ColumnName + @" 
WHERE     (" + conditie + ") AND (NC." + ds.GrupResursa.TipColumn.ColumnName + " = 'NC') AND (StructuraDeviz." + ds.Structura.codStructuraColumn.ColumnName + " IN (" + coduriStructuri + "))";

            StergereAnterior(dr, ds);
            utilDB.FillDataTable(comSql, ds.Solutii);
            #endregion Selectarea informatiilor
        }

        /// <summary>
        /// Marks this check's Solutii rows deleted; every analysis that fills Solutii calls it
        /// first so a rerun replaces the check's records instead of adding to them.
        /// </summary>
        private static void StergereAnterior(dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            string conditie = getConditie(dr, ds);
            foreach (DataRow r in ds.Solutii.Select(conditie))
            {
                dsDiagnozaInvestitie.SolutiiRow row = (dsDiagnozaInvestitie.SolutiiRow)r;
                row.Delete();
            }
        }

        /// <summary>
        /// Gives the filter shared by the grid view, the Select calls and the deletion, for example
        /// "codCaracteristica = 7".
        /// </summary>
        private static string getConditie(dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            return ds.Solutii.codCaracteristicaColumn.ColumnName + " = " + dr.codCaracteristica;
        }

        /// <summary>
        /// One record per equipment row under a listed structure where the quantity is NULL or 0 or
        /// any of the three currency fields is NULL, even when several are missing; the parent
        /// structure supplies WBS and name, so a list without a parent is not found.
        /// </summary>
        private bool AnalizareListeEchipamente(string coduriStructuri, dsDiagnozaInvestitie.CaracteristiciRow dr, dsDiagnozaInvestitie ds)
        {
            #region Selectarea informatiilor
            string comSql = @"SELECT     " + dr.codCaracteristica + " AS " + ds.Solutii.codCaracteristicaColumn.ColumnName + @", SLE.codStructura, SO.WBS AS " + ds.Solutii.SimbolObiectColumn.ColumnName + ", SO.Denumire AS " + ds.Solutii.DenumireObiectColumn.ColumnName + ", " + @"
                      SLE.Denumire AS " + ds.Solutii.DenumireListaEchipamenteColumn.ColumnName + ", Echipament.Pozitie AS " + ds.Solutii.PozitieEchipamentColumn.ColumnName + ", Echipament.Simbol AS " + ds.Solutii.SimbolEchipamentColumn.ColumnName + @", 
                      Echipament.Denumire AS " + ds.Solutii.DenumireEchipamentColumn.ColumnName + ", Echipament.UM, Echipament.Cantitate, Echipament.Moneda, Echipament.TipValoarePiese AS " + ds.Solutii.MonedaPieseColumn.ColumnName + @", 
                      Echipament.TipValoareTransport AS " + ds.Solutii.MonedaTransportColumn.ColumnName + @"
FROM         Structura AS SLE INNER JOIN
                      Echipament ON SLE.codStructura = Echipament.codStructura INNER JOIN
                      Structura AS SO ON SLE.codParinte = SO.codStructura
WHERE     (SLE.codStructura IN (" + coduriStructuri + @")) AND ((Echipament.Cantitate IS NULL OR
                      Echipament.Cantitate = 0) OR
                      (Echipament.Moneda IS NULL) OR
                      (Echipament.TipValoarePiese IS NULL) OR
                      (Echipament.TipValoareTransport IS NULL))";

            StergereAnterior(dr, ds);
            utilDB.FillDataTable(comSql, ds.Solutii);
            #endregion Selectarea informatiilor

            DataRow[] randuriProblematice = ds.Solutii.Select(getConditie(dr, ds));
            if (randuriProblematice.Length == 0)
            {
                dr.Detalii = string.Empty;
                dr.SolutieDefault = string.Empty;
                dr.Remediaza = false;
                return true;
            }

            string detalii = @"Urmatoarele echipamente au nedefinit cantitatea, moneda, moneda piese sau moneda transport:
";
            dr.Detalii = detalii;
            dr.SolutieDefault = @"Remediere manuala";
            dr.Remediaza = true;
            return false;
        }

        private void bwDiagnoza_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {

        }

        /// <summary>
        /// Runs on the UI thread whether DoWork succeeded or threw: success enables Remediere, an
        /// error is shown, and in both cases the lower panels are refreshed and the controls
        /// re-enabled.
        /// </summary>
        private void bwDiagnoza_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (e.Error == null)
                diagnozaRealizata = true;
            else
                MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error);

            dgvDiagnoza_CurrentCellChanged(new object(), new EventArgs());
            activareDezactivareControale(true);
        }


        /// <summary>
        /// Only the form's direct children are toggled; the grids inside splitContainer1 follow it
        /// because a disabled parent disables its children.
        /// </summary>
        private void activareDezactivareControale(bool enabled)
        {
            foreach (Control ctl in this.Controls)
            {
                ctl.Enabled = enabled;
            }
        }
        #endregion Analize BackGroundWorkerd

        #region Remedieri BackGroundWorkerd
        private void bwRemediere_DoWork(object sender, DoWorkEventArgs e)
        {
            ParametriDiagnoza par = (ParametriDiagnoza)e.Argument;
            RemediereAutomata(par);
        }

        /// <summary>
        /// Picks the rows marked for remedy, flagged RemediereAutomata in the dataset and still in
        /// state Probleme; each one shows an error with its code, and the diagnosis is then started
        /// again.
        /// </summary>
        private void RemediereAutomata(ParametriDiagnoza par)
        {
            long codStructura = par._codStructura;
            dsDiagnozaInvestitie ds = par._ds;
            string coduriStructuri = par._coduriStructuri;

            string conditieFiltrare = ds.Caracteristici.RemediazaColumn.ColumnName + @" = True AND " + ds.Caracteristici.RemediereAutomataColumn.ColumnName + @" = True AND " + ds.Caracteristici.codStareColumn.ColumnName + @" = " + (int)enum_Stare.Probleme;
            foreach (DataRow r in ds.Caracteristici.Select(conditieFiltrare))
            {
                dsDiagnozaInvestitie.CaracteristiciRow sr = (dsDiagnozaInvestitie.CaracteristiciRow)r;
                enum_Caracteristici codCaracteristica = (enum_Caracteristici)sr.codCaracteristica;
                MessageBox.Show("Caz neprevazut pentru remediere automata: " + (int)codCaracteristica, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

            btnStartDiagnoza_Click(new object(), new EventArgs());
        }

        /// <summary>
        /// Raises CalculareInvestitieSolicitat for _codInvestitie; the list argument is not used.
        /// </summary>
        private void RemediereValoareInvestitie(string coduriStructuri)
        {
            CalculareInvestitieSolicitat(_codInvestitie);
        }

        /// <summary>
        /// Uses the T-SQL DELETE with a FROM join to delete only Resursa rows. With codes "12, 15"
        /// the WHERE clause ends in "(Deviz.codStructura IN (...) AND Resursa.codResursa IN (12,
        /// 15))"; with an empty list it deletes every unlinked resource of the listed estimates.
        /// </summary>
        private static void RemediereBazaDePret(string coduriStructuri, string coduriResurse)
        {
            string conditieResurse;
            if (string.IsNullOrEmpty(coduriResurse))
                conditieResurse = string.Empty;
            else
                conditieResurse = " AND Resursa.codResursa IN (" + coduriResurse + ")";

            #region Stergerea resurselor orfane
            string comSql = @"DELETE FROM Resursa
FROM         Deviz INNER JOIN
                      Resursa ON Deviz.codDeviz = Resursa.codDeviz LEFT OUTER JOIN
                      Link_GrupResursa_Resursa ON Resursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND 
                      Resursa.codResursa = Link_GrupResursa_Resursa.codResursa
WHERE     (Link_GrupResursa_Resursa.codGrupResursa IS NULL) AND (Deviz.codStructura IN (" + coduriStructuri + @")" + conditieResurse + ")";

            utilDB.executeNonQuery(comSql);
            #endregion Stergerea resurselor orfane
        }

        /// <summary>
        /// executeScalar reads the first column of the first row, so if the list holds several
        /// Nivel 100 codes the first one returned, with no ORDER BY, is used.
        /// </summary>
        private static long getCodInvestitie(string coduriStructuri)
        {
            string comSql = @"SELECT     codStructura
FROM         Structura
WHERE     (codStructura IN (" + coduriStructuri + @")) AND (Nivel = 100)";

            return Optim.getLongValue(utilDB.executeScalar(comSql));
        }

        /// <summary>
        /// A missing row or a NULL type gives 0, so an investment with no collection type is
        /// treated as type 0.
        /// </summary>
        private static long getTipColectie(long codInvestitie)
        {
            string comSql = @"SELECT     TipColectie
FROM         Structura
WHERE     (codStructura = " + codInvestitie + ")";

            object rezultat = utilDB.executeScalar(comSql);
            long tipColectie = rezultat == DBNull.Value ? 0 : Convert.ToInt64(rezultat);
            return tipColectie;
        }

        private void bwRemediere_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {

        }

        private void bwRemediere_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {

        }
        #endregion Remedieri BackGroundWorkerd

        #region metode de publicare a evenimentelor
        /// <summary>
        /// Raised by RemediereValoareInvestitie, up to 20 times in one run of
        /// btnStartDiagnoza_Click, with the investment code.
        /// </summary>
        public event CalculareInvestitie CalculareInvestitieSolicitat;

        /// <summary>
        /// Raised for the recapitulation and Tva checks, always with _codInvestitie.
        /// </summary>
        public event SelectareNod SelectareNodSolicitata;

        /// <summary>
        /// Raised once for each distinct codDevizGeneral among the chosen records.
        /// </summary>
        public event DeschidereCentralizator DeschidereCentralizatorSolicitata;

        /// <summary>
        /// Raised once per codDeviz among the chosen records.
        /// </summary>
        public event DeschidereEditorDeviz DeschidereEditorDevizSolicitata;

        /// <summary>
        /// Raised once per equipment list structure among the chosen records.
        /// </summary>
        public event DeschidereEditorListaEchipamente DeschidereEditorListaEchipamenteSolicitata;
        #endregion metode de publicare a evenimentelor

        #region delegari
        public delegate void CalculareInvestitie(long codStructuraInvestitie);

        public delegate void SelectareNod(long codStructura);

        public delegate void DeschidereCentralizator(long codStructuraCentralizator);

        /// <summary>
        /// listaPozitii keeps the positions in the order the records were read and may repeat a
        /// position that appears in several records.
        /// </summary>
        public delegate void DeschidereEditorDeviz(long codDeviz, long codStructuraDeviz, List<long> listaPozitii);

        public delegate void DeschidereEditorListaEchipamente(long codStructuraListaEchipamente, List<long> listaPozitii);
        #endregion delegari

        #region structuri suport
        /// <summary>
        /// Collects the positions of one estimate while records are grouped; codStructuraDeviz is
        /// taken from the first record seen for that estimate.
        /// </summary>
        private class parametriDeviz
        {
            public long codStructuraDeviz;
            public List<long> pozitiiSelectate;
        }

        /// <summary>
        /// Carries the inputs to bwDiagnoza_DoWork and RemediereAutomata through
        /// DoWorkEventArgs.Argument; _ds refers to the same dataset the grids are bound to.
        /// </summary>
        private class ParametriDiagnoza
        {
            public long _codStructura;
            public dsDiagnozaInvestitie _ds;
            public string _coduriStructuri;
            public long _codInvestitie;

            public ParametriDiagnoza(dsDiagnozaInvestitie ds, long codStructura, string coduriStructuri, long codInvestitie)
            {
                this._ds = ds;
                this._codStructura = codStructura;
                this._coduriStructuri = coduriStructuri;
                this._codInvestitie = codInvestitie;
            }
        }
        #endregion structuri suport

        /// <summary>
        /// A handler being attached stops DataGridView from showing its own error dialog; the
        /// errors are discarded.
        /// </summary>
        private void dgvRezultate_DataError(object sender, DataGridViewDataErrorEventArgs e)
        {

        }

        /// <summary>
        /// Catches errors such as a codStare with no Stare row in the combo column and discards
        /// them, so the default error dialog is not shown.
        /// </summary>
        private void dgvDiagnoza_DataError(object sender, DataGridViewDataErrorEventArgs e)
        {
        }
    }
}
