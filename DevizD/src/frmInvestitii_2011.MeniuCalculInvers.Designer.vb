Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiAdaugareNou_DevizGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ListaEchipamente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DosarRaportare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ComparativInvestitii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiAdaugareNou_BazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSabloaneDeProiect_SalvareCaSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSabloaneDeProiect_AdaugareSablonInMeniu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSabloaneDeProiect_PreluareParametriDeRaportare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSabloaneDeProiect_PreluareParametriDeAntet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSabloaneDeProiect_PreluareParametriDeCalcul As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_SporVizibilDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_SporConsumDeResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_SporPreturiResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ModificarePreturiResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ModificareCantitatiArticole As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ModificareConsumDeResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ResetSporConsumResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ResetSporVizibilDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ResetSporPretResurse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Antemasuratoare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieAntemasuratori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieContracte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransferInOfertare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgwPaste As System.ComponentModel.BackgroundWorker
    Friend WithEvents mpbInvestitii As GarneTo.DataSourceComponents.MultiProgressBar
    Friend WithEvents tsmiAdaugareNou_Obiecte_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Obiecte_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Obiecte_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Obiecte_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_Antemasuratoare_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Antemasuratoare_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Antemasuratoare_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Antemasuratoare_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_Devize_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Devize_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Devize_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Devize_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsmiAdaugareNou_ListaEchipamente_1 As System.Windows.Forms.ToolStripMenuItem
End Class
