Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiAdaugareNou_ListaEchipamente_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ListaEchipamente_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ListaEchipamente_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_DosarRaportare_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DosarRaportare_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DosarRaportare_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DosarRaportare_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_ComparativInvestitii_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ComparativInvestitii_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ComparativInvestitii_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ComparativInvestitii_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_BazaDePret_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_BazaDePret_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_BazaDePret_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_BazaDePret_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_ColectieAntemasuratori_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieAntemasuratori_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieAntemasuratori_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieAntemasuratori_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_ColectieOferte_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieOferte_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieOferte_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieOferte_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_ColectieContracte_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieContracte_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieContracte_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieContracte_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_Proiect_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Proiect_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Proiect_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Proiect_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_DevizGeneral_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DevizGeneral_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DevizGeneral_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DevizGeneral_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Private WithEvents dgvProprietati As GarneTo.Utilitare.DataGridViewExport
End Class
