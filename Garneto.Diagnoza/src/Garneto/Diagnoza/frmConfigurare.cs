/*
 * Binds the upper grid to the Configurare table, with a combo that shows each TipValidare name and
 * stores its codTipValidare. The lower grid is not data-bound: it is rebuilt by hand for whichever
 * Configurare row is current, with one row per check. Ticking or clearing a check adds or removes
 * the Detalii row for that check and trigger pair. All edits act on the static data set of
 * DiagnozaInvestitie, so they stay in memory whichever button closes the form.
 */
using System;
using System.Data;
using System.IO;
using System.Windows.Forms;
using GarneTo.Utilitare;

namespace Garneto.Diagnoza
{
    /// <summary>
    /// Sets, for each trigger of the check, how it runs (visible, silent or not at all) and which
    /// checks it runs. The changes go straight into the shared data set; Salvare also writes it to
    /// the settings file that DiagnozaInvestitie reads.
    /// </summary>
    public partial class frmConfigurare : Form
    {
        private dsDiagnozaInvestitie _ds;

        public frmConfigurare()
        {
            InitializeComponent();
            this.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;

            // This is the static data set itself, not a copy, so DiagnozaInvestitie sees every
            // edit at once.
            _ds = DiagnozaInvestitie._dsDiagnozaInvestitie;

            // With auto-generation off, only the designer's columns appear; each is bound through
            // column names read from the typed tables.
            dgvConfigurare.AutoGenerateColumns = false;
            dgcolDenumireConfigurare.DataPropertyName = _ds.Configurare.DenumireColumn.ColumnName;
            dgcolTipValidare.DataSource = _ds.TipValidare;
            dgcolTipValidare.DisplayMember = _ds.TipValidare.DenumireColumn.ColumnName;
            dgcolTipValidare.ValueMember = _ds.TipValidare.codTipValidareColumn.ColumnName;
            dgcolTipValidare.DataPropertyName = _ds.Configurare.codTipValidareColumn.ColumnName;
            dgvConfigurare.DataSource = _ds.Configurare;

            // Fills the lower grid for the row that is current after binding; with no current row
            // it stays empty.
            afisareCaracteristici();
        }

        private dsDiagnozaInvestitie.ConfigurareRow configurareSelectata()
        {
            // Null while the grid is empty or the row has no bound item; callers then do nothing.
            if (dgvConfigurare.CurrentRow == null || dgvConfigurare.CurrentRow.DataBoundItem == null)
                return null;
            return (dsDiagnozaInvestitie.ConfigurareRow)((DataRowView)dgvConfigurare.CurrentRow.DataBoundItem).Row;
        }

        /// <summary>
        /// Lists every check, ticked when the selected trigger runs it (a Detalii row exists).
        /// </summary>
        private void afisareCaracteristici()
        {
            dgvCaracteristici.Rows.Clear();
            dsDiagnozaInvestitie.ConfigurareRow conf = configurareSelectata();
            if (conf == null)
                return;

            // An empty filter selects every row; the second argument sorts them by Denumire.
            foreach (DataRow r in _ds.Caracteristici.Select(string.Empty, _ds.Caracteristici.DenumireColumn.ColumnName))
            {
                dsDiagnozaInvestitie.CaracteristiciRow car = (dsDiagnozaInvestitie.CaracteristiciRow)r;
                // Detalii is keyed on the pair (codCaracteristica, codConfigurare); a row for the
                // pair means the check is ticked.
                bool verificata = _ds.Detalii.FindBycodCaracteristicacodConfigurare(car.codCaracteristica, conf.codConfigurare) != null;
                int index = dgvCaracteristici.Rows.Add(verificata, car.Denumire);
                // The tag maps the grid row back to its check in CellValueChanged, without a
                // lookup by name.
                dgvCaracteristici.Rows[index].Tag = car;
            }
        }

        private void dgvConfigurare_CurrentCellChanged(object sender, EventArgs e)
        {
            // Fires on every cell move, even within one row; rebuilding from Detalii loses
            // nothing.
            afisareCaracteristici();
        }

        /// <summary>
        /// A check box is committed at once, so CellValueChanged follows every click.
        /// </summary>
        private void dgvCaracteristici_CurrentCellDirtyStateChanged(object sender, EventArgs e)
        {
            if (dgvCaracteristici.IsCurrentCellDirty)
                dgvCaracteristici.CommitEdit(DataGridViewDataErrorContexts.Commit);
        }

        /// <summary>
        /// Ticking a check adds its Detalii row for the selected trigger; clearing it removes the row.
        /// </summary>
        private void dgvCaracteristici_CellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex != dgcolVerificare.Index)
                return;

            dsDiagnozaInvestitie.ConfigurareRow conf = configurareSelectata();
            DataGridViewRow dgvr = dgvCaracteristici.Rows[e.RowIndex];
            dsDiagnozaInvestitie.CaracteristiciRow car = dgvr.Tag as dsDiagnozaInvestitie.CaracteristiciRow;
            // If this fires while afisareCaracteristici adds the row, its Tag is not set yet, so
            // nothing is changed.
            if (conf == null || car == null)
                return;

            // A null cell value converts to false.
            bool verificata = Convert.ToBoolean(dgvr.Cells[dgcolVerificare.Index].Value);
            dsDiagnozaInvestitie.DetaliiRow det = _ds.Detalii.FindBycodCaracteristicacodConfigurare(car.codCaracteristica, conf.codConfigurare);
            // Both checks keep at most one Detalii row per pair: re-ticking an existing row or
            // clearing a missing one does nothing.
            if (verificata && det == null)
                _ds.Detalii.AddDetaliiRow(car, conf);
            else if (!verificata && det != null)
                det.Delete();
        }

        private void btnSalvare_Click(object sender, EventArgs e)
        {
            // Pushes any pending grid or combo edit into its row first, so the last change reaches
            // the file.
            dgvConfigurare.EndEdit();
            dgvCaracteristici.EndEdit();
            BindingContext[_ds.Configurare].EndCurrentEdit();

            try
            {
                if (!Directory.Exists(DiagnozaInvestitie.caleFolderSetari))
                    Directory.CreateDirectory(DiagnozaInvestitie.caleFolderSetari);
                // WriteXml writes the current rows, so rows removed with Delete are left out of
                // the file.
                _ds.WriteXml(DiagnozaInvestitie.caleFolderSetari + "\\" + DiagnozaInvestitie.denumireFisierXML);
            }
            catch (Exception ex)
            {
                // The form stays open and the edits stay in the data set, so the save can be
                // retried.
                MessageBox.Show(ex.Message + "\n" + ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop);
                return;
            }

            DialogResult = DialogResult.OK;
            Close();
        }

        private void btnInchidere_Click(object sender, EventArgs e)
        {
            // Already-made edits to the shared data set are not undone; only the file is left
            // unchanged.
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// An empty handler stops the grid's default error dialog, for example when a stored code
        /// has no matching TipValidare row.
        /// </summary>
        private void dgvConfigurare_DataError(object sender, DataGridViewDataErrorEventArgs e)
        {
        }
    }
}
