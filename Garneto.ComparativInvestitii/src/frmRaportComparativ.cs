/*
 * Edits the ordered notes kept for one pairing of a comparison and an investment, in a window that
 * can be reopened per pair. Init loads the rows into a typed DataTable shown through a DataView
 * sorted on Pozitie. Add, paste, move and sort then change only that table. Table events and
 * explicit calls keep the Save button enabled whenever there are unsaved edits. Saving rewrites
 * the pair's rows in one transaction. A static clipboard and instance list are shared by every
 * open window, so a copy or cut in one window enables Paste in all of them.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Windows.Forms;
using Garneto.ComparativInvestitii.Properties;
using Garneto.ReportTools;
using GarneTo.Utilitare;

namespace Garneto.ComparativInvestitii
{
    public partial class frmRaportComparativ : Form
    {
        /// <summary>
        /// Holds the text of one copied note. Paste reads only LegatDe and Observatie and gives
        /// each pasted row a new position.
        /// </summary>
        class NotaRaportComparativ
        {
            public long codInvestitie;
            public long pozitie = (long)1;
            public string LegatDe = "";
            public string Observatie = "";
        }

        /// <summary>
        /// A selected grid row together with the index it will occupy after a move, so the
        /// selection can be restored once the grid is re-sorted.
        /// </summary>
        class LinieSelectataGrid
        {
            public DataGridViewRow dgvr;
            public int IndexLinie;
        }

        /// <summary>
        /// Static, so notes copied in one window can be pasted into the window of another
        /// comparison or investment.
        /// </summary>
        static List<NotaRaportComparativ> _clipboard = new List<NotaRaportComparativ>();

        private long _codComparativ;
        private long _codInvestitie;

        /// <summary>
        /// Registry behind getInstance; windows leave it when they close, or when getInstance finds
        /// them disposed.
        /// </summary>
        private static List<frmRaportComparativ> _minstances = new List<frmRaportComparativ>(); // lista de instante
        public long CodComparativ() { return _codComparativ; }
        public long CodInvestitie() { return _codInvestitie; }

        private frmRaportComparativ(long codComparativ, long codInvestitie)
        { 
            InitializeComponent();
            _codComparativ = codComparativ;
            _codInvestitie = codInvestitie;
            Init();
        }

        /// <summary>
        /// Returns the open window for this pair, or creates one, so at most one live window per
        /// pair stays registered. A disposed match is removed and replaced by a new window.
        /// </summary>
        public static frmRaportComparativ getInstance(long codStructuraComparativ, long codInvestitie)
        {
            frmRaportComparativ fm = null;

            foreach (frmRaportComparativ n in _minstances)
            {
                if (n.CodComparativ() == codStructuraComparativ && n.CodInvestitie() == codInvestitie)
                {
                    fm = n;
                }
            }

            if (fm != null)
            {
                if (fm.IsDisposed == true)
                {
                    _minstances.Remove(fm);
                    fm = null;
                }
            }

            if (fm == null)
            {
                fm = new frmRaportComparativ(codStructuraComparativ, codInvestitie);
                _minstances.Add(fm);
            }
            return fm;

        }

        /// <summary>
        /// Lists the live windows for one comparison across all its investments, skipping any that
        /// are already disposed.
        /// </summary>
        public static List<frmRaportComparativ> getInstanteCodComparativ(long codStructuraComparativ)
        {
            List<frmRaportComparativ> lfm = new List<frmRaportComparativ>();

            foreach (frmRaportComparativ n in _minstances)
            {
                if (n.CodComparativ() == codStructuraComparativ && n != null && n.IsDisposed == false)
                {
                    lfm.Add(n);
                }
            }
            return lfm;

        }

        #region init

        private void Init()
        {

            // Starts with the edit panel collapsed; its CollapsedChanged handler hides the text
            // box and save button.
            colapPanel1.Collapsed = true;

            string sql = "SELECT * FROM ComparativInvestitiiRaport WHERE codComparativ=" + _codComparativ + " AND codInvestitie=" + _codInvestitie;
            SqlDataAdapter da = new SqlDataAdapter(sql, utilDB.dataBaseConnectionString);
            // Clearing before Fill keeps rows from an earlier load from doubling up.
            _dsRaportComparativ.ComparativInvestitiiRaport.Clear();
            da.Fill(_dsRaportComparativ.ComparativInvestitiiRaport);
            
           
            // Save stays disabled after loading because the change-tracking handlers are attached
            // only at the end of Init, so Fill does not mark the table as edited.
            EnableSave(false);
            // Paste reflects the shared clipboard, which another window may already have filled.
            EnablePaste(_clipboard.Count > 0);
            
            SetariFormatare.FormateazaToolStrip(ref tsComparativ);
            // Replaces spaces with line breaks in button captions, so a caption such as "Deschide
            // raport" is split over two lines.
            foreach (ToolStripItem n in tsComparativ.Items)
            {
                if (n.GetType() == typeof(ToolStripButton) || n.GetType() == typeof(ToolStripDropDownButton))
                {
                    n.Text = n.Text.Replace(" ", "\n");
                }
            }

            SetariFormatare.FormateazaDataGridViewExport(ref dgvRaportComparativ);
            SetariFormatare.FormateazaLabel(ref lblDenumire);
            SetariFormatare.FormateazaTextBox(ref txtEditare);
            BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;

            BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;
            BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;

            // Both names come from single-value queries; the label shows the comparison on the
            // first line and the investment on the second.
            lblDenumire.Text = "Comparativ: " + utilDB.executeScalar("SELECT Denumire FROM ComparativInvestitii WHERE codComparativ=" + _codComparativ).ToString() + "\n   Investitia: " + (utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" + _codInvestitie)).ToString();

            // From here on, any add, change or delete in the table enables Save. This includes
            // changes to the internal DeSters flag.
            _dsRaportComparativ.ComparativInvestitiiRaport.RowChanging += ComparativInvestitiiRaport_RowChanging;
            _dsRaportComparativ.ComparativInvestitiiRaport.RowDeleting += ComparativInvestitiiRaport_RowDeleting;
            _dsRaportComparativ.ComparativInvestitiiRaport.TableNewRow += ComparativInvestitiiRaport_TableNewRow;
        }
        #endregion

        #region control

        /// <summary>
        /// An enabled Save button means unsaved changes. Yes saves, No discards, and Cancel keeps
        /// the window open. Unless closing is cancelled, the window leaves the instance list.
        /// </summary>
        private void frmRaportComparativ_FormClosing(object sender, FormClosingEventArgs e)
        {
            // The Save button's enabled state is the only unsaved-changes flag that is checked
            // here.
            if (tsbSalvare.Enabled == true)
            {
                switch (MessageBox.Show("Notele nu sunt salvate.\nSalvati?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1))
                {
                    case DialogResult.Yes:
                        tsbSalvare_Click(null, null);
                        _minstances.Remove(this);
                        return;
                    case DialogResult.No:
                        EnableSave(false);
                        _minstances.Remove(this);
                        return;
                    case DialogResult.Cancel:
                        e.Cancel = true;
                        return;
                }
            }
            _minstances.Remove(this);
        }

        #endregion

        #region diverse

        /// <summary>
        /// Appends a note after the current last position. With positions 1..4 the new row gets 5,
        /// and on an empty table the default 0 gives 1.
        /// </summary>
        public void AdaugaNota(string ReferitorLa)
        {
            long pozitieMax = Optim.getLongValue(_dsRaportComparativ.ComparativInvestitiiRaport.Compute("MAX(Pozitie)", ""), 0) + 1;
            _dsRaportComparativ.ComparativInvestitiiRaport.AddComparativInvestitiiRaportRow(_codComparativ, _codInvestitie, pozitieMax, ReferitorLa, "", false);
            EnableSave(true);
        }

        private void ComparativInvestitiiRaport_TableNewRow(object sender, DataTableNewRowEventArgs e)
        {
            EnableSave(true);
        }

        private void ComparativInvestitiiRaport_RowDeleting(object sender, DataRowChangeEventArgs e)
        {
            EnableSave(true);
        }

        private void ComparativInvestitiiRaport_RowChanging(object sender, DataRowChangeEventArgs e)
        {
            EnableSave(true);
        }

        /// <summary>
        /// Writing to the cell goes through the bound row, so the RowChanging handler enables Save.
        /// </summary>
        private void btnSalveazaEditarea_Click(object sender, EventArgs e)
        {
            if (dgvRaportComparativ.CurrentCell != null)
            {
                dgvRaportComparativ.CurrentCell.Value = txtEditare.Text;
            }
        }

        /// <summary>
        /// Copies the focused cell into the multiline editor, so long text can be edited there and
        /// written back with the button.
        /// </summary>
        private void dataGridView1_CurrentCellChanged(object sender, EventArgs e)
        {
            if (dgvRaportComparativ.CurrentCell != null)
            {
                txtEditare.Text = dgvRaportComparativ.CurrentCell.Value.ToString();
            }
        }
        #endregion

        #region locale
        private void colapPanel1_CollapsedChanged()
        {
            panel2.Visible = !colapPanel1.Collapsed;
            txtEditare.Visible = !colapPanel1.Collapsed;
        }

        private void tsbAdaugare_Click(object sender, EventArgs e)
        {
            AdaugaNota("");
        }

        private void tsbCut_Click(object sender, EventArgs e)
        {
            adaugaInClipboard(true, true);
        }

        private void tsbCopy_Click(object sender, EventArgs e)
        {
            adaugaInClipboard(true, false);
        }

        /// <summary>
        /// Builds the shared clipboard from the selected grid rows. The first argument clears it
        /// beforehand, and the second deletes the copied rows from the table.
        /// </summary>
        private void adaugaInClipboard(bool goloreClipboard, bool cut)
        {
            // Setting DeSters below raises RowChanging, which enables Save. A plain copy restores
            // the state captured here, so copying alone does not mark the window as edited.
            bool salvareActiva = tsbSalvare.Enabled;
            if (goloreClipboard == true) { _clipboard.Clear(); }

            // Resets the mark on every row first, so a cut deletes only the rows selected now.
            foreach (DataRow n in _dsRaportComparativ.ComparativInvestitiiRaport.Select(""))
            {
                dsComparativ.ComparativInvestitiiRaportRow row = (dsComparativ.ComparativInvestitiiRaportRow)n;
                row.DeSters = false; //se utilizeaza ce rogistul "DeSters" cu valoarea fasle, ca registru temporar. In momentul in care mut datele in clipboard, am nevoie de un registru unde sa-mi marchez acele propriatati inainte de a ma deplasa in baza de date. In momentul urmator el va primi valoarea reala prin restursurea datelor din baza de date
            }

            foreach (DataGridViewRow dgvr in dgvRaportComparativ.SelectedRows)
            {
                NotaRaportComparativ rcRow = new NotaRaportComparativ();
                rcRow.pozitie = Optim.getLongValue(dgvr.Cells[pozitieDataGridViewTextBoxColumn.Name].Value);
                rcRow.LegatDe = dgvr.Cells[legatDeDataGridViewTextBoxColumn.Name].Value.ToString();
                rcRow.Observatie = dgvr.Cells[observatieDataGridViewTextBoxColumn.Name].Value.ToString();

                dsComparativ.ComparativInvestitiiRaportRow row = (dsComparativ.ComparativInvestitiiRaportRow)((DataRowView)dgvr.DataBoundItem).Row;
                row.DeSters = cut;//se utilizeaza ce rogistul "DeSters" cu valoarea fasle, ca registru temporar. In momentul in care mut datele in clipboard, am nevoie de un registru unde sa-mi marchez acele propriatati inainte de a ma deplasa in baza de date. In momentul urmator el va primi valoarea reala prin restursurea datelor din baza de date

                _clipboard.Add(rcRow);
            }
            // Deletion runs as a second pass over the marked table rows rather than inside the
            // SelectedRows loop. Deleted rows drop out of later Select calls, so saving leaves
            // them out.
            if (cut == true)
            {
                foreach (DataRow n in _dsRaportComparativ.ComparativInvestitiiRaport.Select("DeSters=true"))
                {
                    dsComparativ.ComparativInvestitiiRaportRow row = (dsComparativ.ComparativInvestitiiRaportRow)n;
                    row.Delete();
                }
            }
            else
            {
                EnableSave(salvareActiva);
            }
            // Every live window, this one included, can now paste the new clipboard contents.
            foreach (frmRaportComparativ fm in _minstances)
            {
                if (fm.IsDisposed == false) { fm.EnablePaste(true); }
            }
        }

        /// <summary>
        /// Inserts the clipboard notes before the current row, or after the last row when there is
        /// none. With rows at 1,2,3, the current row at 2 and two notes, rows 2 and 3 move to 4 and
        /// 5, and the notes take 2 and 3.
        /// </summary>
        private void tsbPaste_Click(object sender, EventArgs e)
        {
            long pozitie = Optim.getLongValue(_dsRaportComparativ.ComparativInvestitiiRaport.Compute("MAX(Pozitie)", "")) + 1;
            if (dgvRaportComparativ.CurrentRow != null)
            {
                DataGridViewRow dgvr = dgvRaportComparativ.CurrentRow;
                pozitie = Optim.getLongValue(dgvr.Cells[pozitieDataGridViewTextBoxColumn.Name].Value);
            }

            // The shift must run before the inserts, or the new rows would share positions with
            // existing ones.
            IncrementarePozitieInGrid(pozitie, _clipboard.Count);
            foreach (NotaRaportComparativ rcRow in _clipboard)
            {
                _dsRaportComparativ.ComparativInvestitiiRaport.AddComparativInvestitiiRaportRow(_codComparativ, _codInvestitie, pozitie, rcRow.LegatDe, rcRow.Observatie, false);
                pozitie++;
            }
            // Disables Paste only in this window; the shared clipboard keeps its contents.
            EnablePaste(false);

        }

        private void EnablePaste(bool enable)
        {
            tsbPaste.Enabled = enable;
            tsmiPaste.Enabled = enable;
        }

        /// <summary>
        /// Opens a gap of NrLiniiIncrementare positions starting at PozitieStart by pushing every
        /// row at or after it further down.
        /// </summary>
        private void IncrementarePozitieInGrid(long PozitieStart, long NrLiniiIncrementare)
        {
            foreach (DataRow n in _dsRaportComparativ.ComparativInvestitiiRaport.Select("Pozitie>=" + PozitieStart))
            {
                dsComparativ.ComparativInvestitiiRaportRow row = (dsComparativ.ComparativInvestitiiRaportRow)n;
                row.Pozitie = row.Pozitie + NrLiniiIncrementare;
            }
        }

        /// <summary>
        /// Delete reuses cut and then empties the clipboard. Deleted notes cannot be pasted, and
        /// Paste is disabled in every window, which also drops anything copied earlier.
        /// </summary>
        private void tsbSterge_Click(object sender, EventArgs e)
        {
            adaugaInClipboard(true, true);
            _clipboard.Clear();
            foreach (frmRaportComparativ fm in _minstances)
            {
                if (fm.IsDisposed == false) { fm.EnablePaste(false); }
            }
        }

        /// <summary>
        /// Swaps each selected row's position with the row above it, then re-sorts and reselects
        /// the rows. A selection that already includes the first row beeps and changes nothing.
        /// </summary>
        private void tsbMoveUp_Click(object sender, EventArgs e)
        {
            List<LinieSelectataGrid> lselectat = getLiniiGridSelectate();

            if (lselectat.Count == 0 || lselectat[0].dgvr.Index == 0)
            {
                System.Media.SystemSounds.Beep.Play();
                return;
            }

            // Works from the topmost selected row down, so each row swaps into the slot the row
            // above it has just left, and a block of selected rows moves up as a unit.
            for (int i = 0; i <= lselectat.Count - 1; i++)
            {
                InverseazaPozitieLiniiGrid(lselectat[i], dgvRaportComparativ.Rows[lselectat[i].IndexLinie - 1]); //exista un DataGridView cu WrapMode=wrapMode.True astfel ca fiecare linie dintr-un DataGridView are un index si o pozitie
            }
            dgvRaportComparativ.Sort(pozitieDataGridViewTextBoxColumn, System.ComponentModel.ListSortDirection.Ascending);
            SelecteazaLiniiGrid(lselectat);
        }

        /// <summary>
        /// Mirror of move up. It is refused when the last selected row is already the bottom row.
        /// </summary>
        private void tsbMoveDown_Click(object sender, EventArgs e)
        {
            List<LinieSelectataGrid> lselectat = getLiniiGridSelectate();

            if (lselectat.Count == 0 || lselectat[lselectat.Count - 1].IndexLinie == dgvRaportComparativ.RowCount - 1)
            {
                System.Media.SystemSounds.Beep.Play();
                return;
            }
            // Works from the bottom selected row upward, for the same reason move up works from
            // the top down.
            for (int i = lselectat.Count - 1; i >= 0; i--)
            {
                InverseazaPozitieLiniiGrid(lselectat[i], dgvRaportComparativ.Rows[lselectat[i].IndexLinie + 1]);//exista un DataGridView cu WrapMode=wrapMode.True astfel ca fiecare linie dintr-un DataGridView are un index si o pozitie 
            }
            dgvRaportComparativ.Sort(pozitieDataGridViewTextBoxColumn, System.ComponentModel.ListSortDirection.Ascending);
            SelecteazaLiniiGrid(lselectat);
        }

        /// <summary>
        /// Exchanges the Pozitie values of the two bound rows, and records in the selection entry
        /// the grid index it will hold after the re-sort.
        /// </summary>
        private void InverseazaPozitieLiniiGrid(LinieSelectataGrid dgvr1, DataGridViewRow dgvr2)
        {
            dsComparativ.ComparativInvestitiiRaportRow row1 = (dsComparativ.ComparativInvestitiiRaportRow)((DataRowView)dgvr1.dgvr.DataBoundItem).Row;
            dsComparativ.ComparativInvestitiiRaportRow row2 = (dsComparativ.ComparativInvestitiiRaportRow)((DataRowView)dgvr2.DataBoundItem).Row;

            dgvRaportComparativ.BeginEdit(false);

            long pSwap = row1.Pozitie;
            dgvr1.IndexLinie = dgvr2.Index;
            row1.Pozitie = row2.Pozitie;
            row2.Pozitie = pSwap;

            dgvRaportComparativ.EndEdit();
        }

        /// <summary>
        /// Treats a row as selected when any of its cells is selected, and marks the whole row
        /// selected. Entries come in grid order, which the move handlers rely on.
        /// </summary>
        private List<LinieSelectataGrid> getLiniiGridSelectate()
        {
            List<LinieSelectataGrid> lselectat = new List<LinieSelectataGrid>();

            foreach (DataGridViewRow dgvr in dgvRaportComparativ.Rows)
            {
                bool selectat = false;
                foreach (DataGridViewCell n in dgvr.Cells)
                {
                    selectat |= n.Selected;
                }

                if (selectat)
                {
                    dgvr.Selected = true;
                    LinieSelectataGrid lsg = new LinieSelectataGrid();
                    lsg.IndexLinie = dgvr.Index;
                    lsg.dgvr = dgvr;
                    lselectat.Add(lsg);
                }
            }

            return lselectat;
        }

        /// <summary>
        /// Clears the current selection, then selects the rows at the indexes recorded during the
        /// swaps.
        /// </summary>
        private void SelecteazaLiniiGrid(List<LinieSelectataGrid> LiniiGridSelectate)
        {
            foreach (DataGridViewRow dgvr in dgvRaportComparativ.Rows)
            {
                dgvr.Selected = false;
            }
            foreach (LinieSelectataGrid n in LiniiGridSelectate)
            {
                dgvRaportComparativ.Rows[n.IndexLinie].Selected = true;
            }
        }

        /// <summary>
        /// Replaces the pair's stored rows: it deletes them all and inserts the current rows in
        /// Pozitie order, numbered from 1. Positions 2, 5 and 9 are stored as 1, 2 and 3. The
        /// in-memory positions are left as they are.
        /// </summary>
        private void tsbSalvare_Click(object sender, EventArgs e)
        {
            SqlConnection conn = new SqlConnection(utilDB.dataBaseConnectionString);
            conn.Open();

            SqlTransaction tran = conn.BeginTransaction();
            try
            {
                long pozitie = 0;
                string sql = " DELETE FROM ComparativInvestitiiRaport WHERE codComparativ=" + _codComparativ + " AND codInvestitie=" + _codInvestitie;
                utilDB.executeNonQuery(sql, ref conn, ref tran);


                foreach (DataRow n in _dsRaportComparativ.ComparativInvestitiiRaport.Select("", "Pozitie"))
                {
                    dsComparativ.ComparativInvestitiiRaportRow row = (dsComparativ.ComparativInvestitiiRaportRow)n;

                    pozitie++;
                    // The two identifiers are numbers taken from the form's fields, and the note
                    // texts are passed as parameters.
                    sql = "   INSERT INTO ComparativInvestitiiRaport        (codComparativ, codInvestitie, Pozitie, LegatDe, Observatie)    VALUES        (" + _codComparativ + ", " + _codInvestitie + ", " + pozitie + ", @LegatDe, @Observatie) ";
                    using (SqlCommand cmd = new SqlCommand(sql, conn, tran))
                    {
                        cmd.Parameters.AddWithValue("@LegatDe", row.LegatDe);
                        cmd.Parameters.AddWithValue("@Observatie", row.Observatie);
                        cmd.ExecuteNonQuery();
                    }

                }

                tran.Commit();
                // Save is disabled only after a successful commit. If any statement fails, the
                // exception leaves the finally block and Save stays enabled.
                EnableSave(false);


            }
            finally
            {
                try
                {
                    // Runs on every exit. After a commit the rollback throws and the empty catch
                    // absorbs it, so only a save that did not reach Commit is undone.
                    tran.Rollback();
                }
                catch
                {
                }
                conn.Close();
            }
        }

        /// <summary>
        /// Keeps the toolbar button and the menu item in step, and serves as the unsaved-changes
        /// flag that the closing handler reads.
        /// </summary>
        private void EnableSave(bool enable)
        {
            tsbSalvare.Enabled = enable;
            tsmiSalvare.Enabled = enable;
        }

        private void tsbIesire_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        #endregion

        /// <summary>
        /// Renumbers every row 1..n in ascending LegatDe order. The sorted DataView then shows the
        /// rows in that order, and the change counts as an unsaved edit.
        /// </summary>
        private void tsbSortareAutomataInvestitie_Click(object sender, EventArgs e)
        {

            int pozitie = 0;

            foreach (DataRow n in _dsRaportComparativ.ComparativInvestitiiRaport.Select("", _dsRaportComparativ.ComparativInvestitiiRaport.LegatDeColumn.ColumnName))
            {
                dsComparativ.ComparativInvestitiiRaportRow row = (dsComparativ.ComparativInvestitiiRaportRow)n;
                pozitie++;
                row.Pozitie = pozitie;
            }
        }

        /// <summary>
        /// The report is built from the in-memory dataset, so it includes edits that have not been
        /// saved yet.
        /// </summary>
        private void tsbDeschideRaport_Click(object sender, EventArgs e)
        {
            crRaportComparativ rep = new crRaportComparativ();
            rep.SetDataSource(_dsRaportComparativ);

            frmReportViewer.GetInstance().addReport(false, rep, "", -1, "");
        }

    }
}
