/*
 * Holds a DataGridViewExport grid together with a FiltruGridDataTable, as two public fields with
 * no logic.
 */
using System.Windows.Forms;
using GarneTo.Utilitare;


namespace Garneto.ComparativInvestitii
{
    class clsGriduriComparativ 
    {
        #region Variabile si proprietati publice

        public DataGridViewExport Grid;
        public dsComparativ.FiltruGridDataTable tabelFiltre;
        #endregion
    }
} 
