/*
 * Wraps a read-only, docked DataGridViewExport in a tab page. The page also carries three values
 * from the caller: a unique identifier, a selected-lines table and the column-settings type. The
 * owner reads these back through the accessor methods. On a right-click the grid is given one of
 * two context menus, one for the column header row and one for data rows, so both menus should be
 * set before the user right-clicks.
 */
using System.Windows.Forms;
using GarneTo.Utilitare;

namespace Garneto.ComparativInvestitii
{
    public class DataGridViewTabPage : System.Windows.Forms.TabPage
    {
        public DataGridViewTabPage(string headerText, ContextMenuStrip ContextMenuStrip_CapTabel, 
            ContextMenuStrip ContextMenuStrip_Linii, string identificatorUnic, dsComparativ.liniiSelectateGridDataTable prefixNotatie,
            frmSelectSetariColoane.tipSetariColoane tipTab)
            : base()
        {
            Grid = new DataGridViewExport();
            this.Text = headerText;
            // Columns are defined by the owner rather than generated from the bound data.
            this.Grid.AutoGenerateColumns = false;
            this.Controls.Add(this.Grid);
            this.Grid.Dock = System.Windows.Forms.DockStyle.Fill;
            this.Grid.AllowUserToAddRows = false;
            this.Grid.AllowUserToOrderColumns = true;
            this.Grid.ReadOnly = true;

            this._identificatorUnic = identificatorUnic;
            _prefixNotatie = prefixNotatie;

            _tipTab = tipTab;
            SetariFormatare.FormateazaDataGridViewExport(ref Grid);
            SetContextMenuStrip_CapTabel(ContextMenuStrip_CapTabel);
            SetContextMenuStrip_Linii(ContextMenuStrip_Linii);

            Grid.CellMouseDown += new DataGridViewCellMouseEventHandler(dgv_CellMouseDown);
        }

        public DataGridViewExport Grid;

        private string _identificatorUnic;
        private dsComparativ.liniiSelectateGridDataTable _prefixNotatie;
        
        private frmSelectSetariColoane.tipSetariColoane _tipTab;


        public string IdentificatorUnic()
        {
            return _identificatorUnic;
        }
        public dsComparativ.liniiSelectateGridDataTable PrefixNotatie()
        {
            return _prefixNotatie;
        }

        public frmSelectSetariColoane.tipSetariColoane TipTab()
        {
            return _tipTab;
        }

        private ContextMenuStrip _ContextMenuStrip_CapTabel;
        public void SetContextMenuStrip_CapTabel(ContextMenuStrip meniu)
        {
            _ContextMenuStrip_CapTabel = meniu;
        }

        private ContextMenuStrip _ContextMenuStrip_Linii;
        public void SetContextMenuStrip_Linii(ContextMenuStrip meniu)
        {
            _ContextMenuStrip_Linii = meniu;
        }

        private void dgv_CellMouseDown(object sender, DataGridViewCellMouseEventArgs e)
        {
            if (e.Button == MouseButtons.Right)
            {
                // RowIndex -1 is the column header row; every data row, including its row header
                // cell, gets the row menu.
                if (e.RowIndex == -1)
                {
                    // Swapping the grid's menu on mouse down makes the menu that opens for this
                    // click match the area clicked. A null menu passed to the constructor leaves
                    // that area with no menu.
                    Grid.ContextMenuStrip = _ContextMenuStrip_CapTabel;
                }
                else
                {
                    Grid.ContextMenuStrip = _ContextMenuStrip_Linii;
                }

            }
        }
    }
}
