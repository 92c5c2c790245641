Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    Friend WithEvents TimerSelectareCelulaProprietati As System.Windows.Forms.Timer
    Friend WithEvents dgvtbcNumeColoanaGrid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcBifat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvtbcDenumireProprietate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcValoare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiAdaugareNou_DecontInvestitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DecontInvestitie_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DecontInvestitie_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DecontInvestitie_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_DecontInvestitie_n As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbParentFolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnHideReports As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnHideTree As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAutoSizeColumns As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnHideProperties As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsGrupuriColoane As System.Windows.Forms.ToolStrip
    Friend WithEvents cmsConsultaGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiConsultaRecapitulatie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaCursEuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaBeneficiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaExecutant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaProiectant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaSubcontractant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaUM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEditeazaRecapitulatie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaCPV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaCatagoriiDeLucrari As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecalculareValoareSituatiiPlata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbConfigurareGrupuriColoane As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsButoaneStandard As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvConfigurareSP As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents pbrConfigurareSP As System.Windows.Forms.ProgressBar
    Friend WithEvents bgwConfigurareSP As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerConfigurareSP As System.Windows.Forms.Timer
    Friend WithEvents cmsConfigurareSP_Optiuni As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiConfigurareSP_AtaseazaDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_DetaseazaDeviz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_ConsultaRecapitulatii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_ProcentTVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_ConsultaCursEuro As System.Windows.Forms.ToolStripMenuItem
End Class
