/*
 * Dialog that picks the target row for moving an article, using one of three tabs: last position,
 * a typed position, or after a selected row. The constructor restores the saved window layout,
 * then builds a read-only copy of the caller's grid with the same columns and data source, sorted
 * ascending by the caller's sorted column. Each Mutare button records its tip_mutare. The two tabs
 * that need a target row close with OK only when PozitieSelectataMutare finds one. Afterwards the
 * caller can read TipMutareSelectata and call PozitieSelectataMutare, which resolves the target
 * DataRow from the copy's current rows and selection.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using GarneTo.FormatareControale;
using GarneTo.Utilitare;

namespace Garneto.ComparativInvestitii
{
    public partial class frmModificPozitiaDeviz : Form
    {
        public enum tip_mutare
        {
            PeUltimaPozitie = 0,
            PePozitieSpecificata = 1,
            DupaArticolulSelectat = 2,
        };

        /// <summary>
        /// Set only by the button handlers; until one runs it holds 0, which is PeUltimaPozitie.
        /// </summary>
        tip_mutare _tipMutareSelectata;
        /// <summary>
        /// Cell of the calling grid; its DataGridView supplies the columns, data source and sort
        /// column for the copy, and its column name gives the structure code.
        /// </summary>
        DataGridViewCell _celulaCurenta;

        public tip_mutare TipMutareSelectata()
        {
            return _tipMutareSelectata;
        }

        /// <summary>
        /// _celulaCurenta must be assigned before setareGrid, which reads it. The saved location
        /// takes effect because the designer sets StartPosition to Manual.
        /// </summary>
        public frmModificPozitiaDeviz(ref DataGridViewCell celulaCurenta)
        {
            InitializeComponent();

            // Without this, binding the data source would add a column for every field next to the
            // copied ones.
            this.dgvArticole.AutoGenerateColumns = false;

            _celulaCurenta = celulaCurenta;

            IncarcaSetariFereastra();

            setareGrid();

            this.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;
            tpMutarePeUltimaPozitie.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;
            tpMutarePePozitiaSpecificata.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;
            tpMutarePeUltimaPozitie.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;
            txtPozitieSpecificata.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;

            // Runs after setareGrid so the formatting applies to the copied columns.
            SetariFormatare.FormateazaDataGridViewExport(ref dgvArticole);
        }

        /// <summary>
        /// Reads the rows in the copy's display order, which is the ascending sort set in
        /// setareGrid and cannot change afterwards because every copied column is NotSortable. It
        /// returns null when nothing matches or nothing is selected.
        /// </summary>
        public DataRow PozitieSelectataMutare()
        {
            DataRow drPozitieSelectata = null;

            long codStructuraCurenta = getCodStructuraCelula(_celulaCurenta);
            string sIndexStructura = "";
            // Example: a structure code of 12 selects the column "PozSF_12"; a code of 0 uses
            // plain "PozSF".
            if (codStructuraCurenta != 0)
                sIndexStructura = "_" + codStructuraCurenta;

            int poz;

            switch (_tipMutareSelectata)
            {
                case tip_mutare.PeUltimaPozitie:
                    // Se preia ultima pozitie
                    poz = dgvArticole.RowCount - 1;
                    drPozitieSelectata = ((System.Data.DataRowView)(dgvArticole.Rows[poz].DataBoundItem)).Row;

                    break;
                case tip_mutare.PePozitieSpecificata:
                    // Se cauta pozitia specificata
                    for (poz = 0; poz < dgvArticole.RowCount; poz++)
                    {
                        // Compares the cell text and the typed text after trimming both; the first
                        // row in sorted order that matches stops the loop.
                        if (((System.Data.DataRowView)(dgvArticole.Rows[poz].DataBoundItem)).Row["PozSF" + sIndexStructura].ToString().Trim() == txtPozitieSpecificata.Text.Trim())
                            break;
                    }

                    // If no row matched, the loop leaves poz equal to RowCount, so the result
                    // stays null.
                    if (poz < dgvArticole.RowCount)
                    {
                        drPozitieSelectata = ((System.Data.DataRowView)(dgvArticole.Rows[poz].DataBoundItem)).Row;
                    }

                    break;
                case tip_mutare.DupaArticolulSelectat:
                    // Se preia pozitia urmatoare liniei selectate
                    if (dgvArticole.CurrentRow != null)
                    {
                        drPozitieSelectata = ((System.Data.DataRowView)(dgvArticole.CurrentRow.DataBoundItem)).Row;
                    }
                    break;

                default:
                    MessageBox.Show("Tip mutare selectata necunoscut: " + _tipMutareSelectata.ToString());
                    break;
            }

            return drPozitieSelectata;
        }

        #region Evenimente

        /// <summary>
        /// Closes with OK without checking for a target row, unlike the other two buttons.
        /// </summary>
        private void btnMutarePeUltimaPozitie_Click(object sender, EventArgs e)
        {
            _tipMutareSelectata = tip_mutare.PeUltimaPozitie;
            DialogResult = DialogResult.OK;
            // Assigning DialogResult closes a modal form only after this handler returns, so the
            // saved location and size are still current.
            SalveazaSetariFereastra();
        }

        private void btnMutarePePozitiaSpecificata_Click(object sender, EventArgs e)
        {
            _tipMutareSelectata = tip_mutare.PePozitieSpecificata;

            // Se seteaza pozitia selectata
            if (PozitieSelectataMutare() != null)
            {
                DialogResult = DialogResult.OK;
                SalveazaSetariFereastra();
            }
        }

        private void btnMutareDupaArtSelectat_Click(object sender, EventArgs e)
        {
            _tipMutareSelectata = tip_mutare.DupaArticolulSelectat;

            // Se seteaza pozitia selectata
            if (PozitieSelectataMutare() != null)
            {
                DialogResult = DialogResult.OK;
                SalveazaSetariFereastra();
            }
        }
        #endregion

        #region Grid
        /// <summary>
        /// The DataSource check means the columns are copied only while the copy is still unbound.
        /// </summary>
        private void setareGrid()
        {
            if (this.dgvArticole.DataSource == null)
            {
                long codStructuraCurenta = getCodStructuraCelula(_celulaCurenta);

                // Se copiaza coloanele
                foreach (DataGridViewColumn coloanaOriginala in _celulaCurenta.DataGridView.Columns)
                {
                    // Building each column from the original's CellTemplate keeps the same cell
                    // type, which getCodStructuraCelula depends on.
                    DataGridViewColumn coloanaNoua = new DataGridViewColumn(coloanaOriginala.CellTemplate);
                    dgvArticole.Columns.Add(coloanaNoua);

                    coloanaNoua.Name = coloanaOriginala.Name;
                    coloanaNoua.DataPropertyName = coloanaOriginala.DataPropertyName;
                    coloanaNoua.HeaderText = coloanaOriginala.HeaderText;
                    coloanaNoua.DefaultCellStyle = coloanaOriginala.DefaultCellStyle;
                    coloanaNoua.Visible = coloanaOriginala.Visible;
                    coloanaNoua.Width = coloanaOriginala.Width;
                    // Blocks header-click sorting so the order, including which row counts as
                    // last, stays the one set by the Sort call below.
                    coloanaNoua.SortMode = DataGridViewColumnSortMode.NotSortable;
                }

                // The copy shares the caller's data source, so each row's DataRow is the same
                // object the calling grid shows and can be handed back directly. Set after the
                // columns, as Mono links the columns to the fields only then.
                this.dgvArticole.DataSource = _celulaCurenta.DataGridView.DataSource;

                // Looks up the copied column by the caller's sorted column's name, since the Sort
                // call needs a column that belongs to dgvArticole.
                dgvArticole.Sort(dgvArticole.Columns[_celulaCurenta.DataGridView.SortedColumn.Name], ListSortDirection.Ascending);
            }
        }
        #endregion

        /// <summary>
        /// A text cell takes the structure code from its column's DataPropertyName, and an image
        /// cell takes it from the column's Tag. The part after the last underscore, or the whole
        /// name if there is none, goes to Optim.getLongValue. Example: "PozSF_12" yields "12".
        /// </summary>
        public static long getCodStructuraCelula(DataGridViewCell celula)
        {
            string sDataPropertySelectat;

            if (celula.GetType() == typeof(DataGridViewTextBoxCell))
            {
                sDataPropertySelectat = celula.OwningColumn.DataPropertyName;
            }
            else if (celula.GetType() == typeof(DataGridViewImageCell))
            {
                sDataPropertySelectat = celula.OwningColumn.Tag.ToString();
            }
            else
            {
                sDataPropertySelectat = "";
            }


            long codStructuraCurenta = GarneTo.Utilitare.Optim.getLongValue(sDataPropertySelectat.Substring(sDataPropertySelectat.LastIndexOf('_') + 1));

            return codStructuraCurenta;
        }

        #region Parametrii de afisare
        /// <summary>
        /// All five values go under the same key path that IncarcaSetariFereastra reads.
        /// </summary>
        private void SalveazaSetariFereastra()
        {
            // Se salveaza pozitia
            clsFormatareCheckBox.set_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Pozitie X", this.Location.X);
            clsFormatareCheckBox.set_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Pozitie Y", this.Location.Y);

            // Se salvaza dimensiunea
            clsFormatareCheckBox.set_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Latime", this.Width);
            clsFormatareCheckBox.set_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Inaltime", this.Height);

            // Se salveaza pagina curenta
            clsFormatareCheckBox.set_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Pagina Initiala", this.tabControl1.SelectedTab.Text);
        }

        private void IncarcaSetariFereastra()
        {
            // Se citeste valoarea Location
            int X_val = GarneTo.Utilitare.Optim.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Pozitie X"), Location.X);
            int Y_val = GarneTo.Utilitare.Optim.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Pozitie Y"), Location.Y);

            // Se formeaza valoarea pentru Location
            this.Location = new System.Drawing.Point(X_val, Y_val);

            // Se citeste valoarea Size
            this.Width = GarneTo.Utilitare.Optim.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Latime"), this.Width);
            this.Height = GarneTo.Utilitare.Optim.getIntegerValue(clsFormatareCheckBox.get_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Fereastra Inaltime"), this.Height);

            // Se citeste valoarea pentru nume pagina
            string sNumePaginaCurenta = clsFormatareCheckBox.get_regKey_DevizD_Value(@"\Comparativ Investitii\Modificare Pozitie", "Pagina Initiala").ToString();
            // The loop does not break, so if two pages had the same Text the last one would be
            // selected. If none matches, the designer's first tab stays selected.
            foreach (TabPage page in this.tabControl1.TabPages)
            {
                if (page.Text == sNumePaginaCurenta)
                    this.tabControl1.SelectedTab = page;
            }
        }
        #endregion
    }
}
