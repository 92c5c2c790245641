/*
 * Shows the saved column configurations for one comparison type in a tree and lets the user pick,
 * add, rename or delete one. Load only starts timer1; its first tick calls Init, which refills the
 * tree's table from SQL and selects the root. Each edit writes to the database, calls Init again
 * and reselects the affected node. Choosing a node closes the dialog with OK only when its code is
 * non-zero. The caller then reads that code from codConfiguratieComparativ.
 */
using System;
using System.Linq;
using System.Windows.Forms;

using GarneTo.Utilitare;

namespace Garneto.ComparativInvestitii
{
    public partial class frmSelectSetariColoane : Form
    {
        /// <summary>
        /// Each value is stored as the Tip of new ConfiguratiiColoane rows and is compared with
        /// tree node codes. The node whose code equals the value cannot be renamed or deleted.
        /// </summary>
        public enum tipSetariColoane
        {
            comparativProiecte = 20,
            comparativDevize = 30,
            comparativArticole = 40, 
            comparativResurse = 50,
            comparativReteta = 60
        }

        tipSetariColoane _tip;

        public frmSelectSetariColoane(tipSetariColoane tip)
        {
            InitializeComponent();
            _tip = tip;
            this.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie;
        }

        private void frmSelectSetariColoane_Load(object sender, EventArgs e)
        {
            // Init runs from the timer tick instead of here, so the database work starts only
            // after Load returns.
            timer1.Enabled = true;
        }

        /// <summary>
        /// Returns the code of the currently selected node; it is meaningful once the dialog has
        /// closed with OK, when that code is non-zero.
        /// </summary>
        public long codConfiguratieComparativ()
        {
            return trvSetariColoane.SelectedDataSourceNode.codNod;
        }

        private void timer1_Tick(object sender, EventArgs e)
        {
            timer1.Enabled = false;
            Init();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            // btnOK has no DialogResult of its own, so the dialog closes only when this assignment
            // runs; a zero code leaves it open.
            if (trvSetariColoane.SelectedDataSourceNode.codNod != 0)
            {
                DialogResult = DialogResult.OK;
            }
        }

        private void Init()
        {
            // Called before the tree query, so anything it adds for this type appears in the tree.
            clsUtilitareComparativ.AdaugareDefaultConfiguratiiColoane(_tip, "Toate");

            System.Data.SqlClient.SqlConnection sqlConn = new System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString);
            System.Data.SqlClient.SqlDataAdapter SqlAdap = new System.Data.SqlClient.SqlDataAdapter("", sqlConn);

            string sqlString = clsUtilitareComparativ.getSQLFillSetariColoane(_tip);

            SqlAdap.SelectCommand.CommandText = sqlString;

            // Unbinding before clearing keeps the tree from following the table while it is
            // emptied and refilled.
            trvSetariColoane.DataSource = null;
            _dsTree.TreeViewSource.Clear();
            SqlAdap.Fill(_dsTree.TreeViewSource);


            trvSetariColoane.codParinteTop = -1;
            trvSetariColoane.DataSource = _dsTree.TreeViewSource;

            // Assumes the query returned at least one row; the first node is the root, which
            // AfterSelect treats as not choosable.
            trvSetariColoane.SelectedNode = trvSetariColoane.Nodes[0];
            trvSetariColoane.ExpandAll();

            trvSetariColoane.Select();
        }


        private void trvSetariColoane_AfterSelect(object sender, TreeViewEventArgs e)
        {
            // The root can never be chosen; rename and delete are also off for the node whose code
            // equals the type value.
            btnOK.Enabled = (e.Node != trvSetariColoane.Nodes[0]);

            selectareToolStripMenuItem.Enabled = (e.Node != trvSetariColoane.Nodes[0]);
            redenumireToolStripMenuItem.Enabled = (e.Node != trvSetariColoane.Nodes[0] && ((GarneTo.DataSourceComponents.DataSourceTreeNode)e.Node).codNod != (int)_tip);
            stergereToolStripMenuItem.Enabled = (e.Node != trvSetariColoane.Nodes[0] && ((GarneTo.DataSourceComponents.DataSourceTreeNode)e.Node).codNod != (int)_tip);
        }

        private void adaugareToolStripMenuItem_Click(object sender, EventArgs e)
        {
            frmEditNod f = new frmEditNod("Introduceti denumirea noua", "Configuratie Coloane Noua", true);
            f.SursaDateVerificareDuplicat = new frmEditNod.SurseDateVerificareDuplicat("Denumire", _dsTree.TreeViewSource.Select());
            if (f.ShowDialog() == DialogResult.OK)
            {
                System.Data.SqlClient.SqlConnection connectionDevize = new System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString);
                connectionDevize.Open();
                System.Data.SqlClient.SqlTransaction sqlTranz = connectionDevize.BeginTransaction();
                try
                {
                    System.Data.SqlClient.SqlCommand cmd = new System.Data.SqlClient.SqlCommand("", connectionDevize, sqlTranz);
                    // Uses the same command, so the new code is computed inside this transaction.
                    clsGetCod cGetCod = new clsGetCod("ConfiguratiiColoane", "codConfiguratieColoane", ref cmd);
                    cGetCod.ValoareMaxima = 50000000L;
                    cGetCod.ValoareMaxima = 100000000L;
                    long codNodNou = cGetCod.getCodMax();
                    string setariExistenta =
                        @"   INSERT INTO ConfiguratiiColoane
                                (
                                      codConfiguratieColoane
                                    , Tip
                                    , Denumire
                                )
                            VALUES
                                (
                                      " + codNodNou + @"
                                    , " + (long)_tip + @"
                                    , @Denumire
                                )";
                    // The name goes in as a parameter, and a null name becomes an empty string.
                    cmd.Parameters.AddWithValue("@Denumire", f.Denumire ?? "");
                    utilDB.executeNonQuery(setariExistenta, ref cmd);
                    sqlTranz.Commit();

                    // Reloads from the database and selects the new node, so the tree shows the
                    // stored row.
                    Init();
                    trvSetariColoane.selectNod(codNodNou, true);
                }
                finally
                {
                    // Undoes the insert if anything before Commit threw. After a successful Commit
                    // the call throws and the empty catch swallows it, so Close is still reached.
                    try { sqlTranz.Rollback(); }
                    catch { }
                    connectionDevize.Close();
                }

            }
        }

        private void redenumireToolStripMenuItem_Click(object sender, EventArgs e)
        {
            long idNod = trvSetariColoane.SelectedDataSourceNode.codNod;
            frmEditNod f = new frmEditNod("Introduceti denumirea noua", trvSetariColoane.SelectedDataSourceNode.DataSource.Denumire, true);
            // The filter leaves out the node being renamed, so keeping its current name is not
            // reported as a duplicate.
            f.SursaDateVerificareDuplicat = new frmEditNod.SurseDateVerificareDuplicat("Denumire", _dsTree.TreeViewSource.Select(@"codNod<>" + idNod));
            if (f.ShowDialog() == DialogResult.OK)
            {
                System.Data.SqlClient.SqlConnection connectionDevize = new System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString);
                connectionDevize.Open();
                System.Data.SqlClient.SqlTransaction sqlTranz = connectionDevize.BeginTransaction();
                try
                {
                    System.Data.SqlClient.SqlCommand cmd = new System.Data.SqlClient.SqlCommand("", connectionDevize, sqlTranz);
                    string sirConex = @"
                            UPDATE ConfiguratiiColoane
                            SET Denumire=@Denumire
                            WHERE codConfiguratieColoane=" + idNod;
                    cmd.Parameters.AddWithValue("@Denumire", f.Denumire ?? "");
                    utilDB.executeNonQuery(sirConex, ref cmd);
                    sqlTranz.Commit();

                    Init();
                    trvSetariColoane.selectNod(idNod, true);
                }
                finally
                {
                    try { sqlTranz.Rollback(); }
                    catch
                    {
                    }
                    connectionDevize.Close();
                }

            }
        }

        private void stergereToolStripMenuItem_Click(object sender, EventArgs e)
        {
            if (MessageBox.Show("Stergeti setarea selectata?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
            {
                long codConfiguratieColoane = trvSetariColoane.SelectedDataSourceNode.codNod;

                // The values and links for the configuration are deleted before the configuration
                // row itself.
                string sqlDel = @"DELETE FROM ValoriConfiguratiiColoane WHERE codConfiguratieColoane=" + codConfiguratieColoane;
                utilDB.executeNonQuery(sqlDel);
                sqlDel = @"DELETE FROM Link_ComparativInvestitii_ConfiguratiiColoane WHERE codConfiguratieColoane=" + codConfiguratieColoane;
                utilDB.executeNonQuery(sqlDel);
                sqlDel = @"DELETE FROM ConfiguratiiColoane WHERE codConfiguratieColoane=" + codConfiguratieColoane;
                utilDB.executeNonQuery(sqlDel);

                Init();
                // Selection falls back to the node whose code equals the type value.
                trvSetariColoane.selectNod((int)_tip, true);

            }
        }

        private void selectareToolStripMenuItem_Click(object sender, EventArgs e)
        {
            if (trvSetariColoane.SelectedDataSourceNode.codNod != 0)
            {
                DialogResult = DialogResult.OK;
            }
        }

        private void trvSetariColoane_NodeMouseDoubleClick(object sender, TreeNodeMouseClickEventArgs e)
        {
            // Reads the selected node rather than e.Node; because SelectNodeOnMouseDown is set in
            // the designer, the clicked node is already selected.
            if (trvSetariColoane.SelectedDataSourceNode.codNod != 0)
            {
                DialogResult = DialogResult.OK;
            }
        }
    }
}
