/*
 * Pairs a DataGridViewCell with a foreground and background Color in three public fields that the
 * constructor sets; the constructor only reads its ref parameter.
 */
using System.Windows.Forms;
using System.Drawing;

namespace Garneto.ComparativInvestitii
{
    class clsCeluleComparativ
    {
        public DataGridViewCell Celula;
        public Color Stil_ForeColor;
        public Color Stil_BackColor;

        public clsCeluleComparativ(ref DataGridViewCell celula, Color stil_ForeColor, Color stil_BackColor)
        {
            Celula = celula;
            Stil_ForeColor = stil_ForeColor;
            Stil_BackColor = stil_BackColor;
        }
    }
}
