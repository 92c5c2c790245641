Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dvwInvStructura As System.Data.DataView
    Friend WithEvents trvInvestitii As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview

    Friend WithEvents dgvInvestitiiStructura As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgvInvestitiiRapoarte As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dvwInvRapoarte As System.Data.DataView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmsInvestitii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdaugareNou As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEditare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRedenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificaPozitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiModificaSimbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGolireColectie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiArhivare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRestaurare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiBazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareRapoarte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecalculareValoareDevize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInlocuireArticoleInDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareArticoleDinDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecalcularePozitieInDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVerificareaIntegritatiiProiectului As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGenerareTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPreluareAliasuriDinDevize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSabloaneDeProiect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransferInDecontare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDeblocareInvestitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBlocareInvestitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_ColectieOferte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Proiect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Obiecte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Devize As System.Windows.Forms.ToolStripMenuItem
End Class
