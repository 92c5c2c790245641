Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiConfigurareSP_SeteazaTipActualizare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_SeteazaAltiParametrii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_CalculInvers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsConfigurareSP As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnConfigurareSP_AutosizeColoane As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnConfigurareSP_Salvare As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsGrupuriColoaneConfigurareSP As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbConfigurareGrupuriColoaneConfigurareSP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDiverse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSeparator400 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiConsultaSeturiDeCoeficienti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnListaResurse As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiConsulta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_ResetareToateSporuri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculInvers_Separator200 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCalculInvers_Separator201 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_Sablon_Sablon_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdaugareNou_SablonDG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgwArhivare As System.ComponentModel.BackgroundWorker
    Friend WithEvents sfdWxportStructura As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsmiRecalculareSimbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConsultaBazaDePret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConfigurareSP_EditareAvansata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSecuritate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSecuritate_SetareDrepturi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSecuritate_FinalizareInvestitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSecuritate_DefinalizareInvestitie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents clpcInvestitii As GarneTo.Utilitare.ColapPanelCautare
    Friend WithEvents tsbAfiseazaOfertele As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiDGprincipal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsRapoarte As System.Windows.Forms.ContextMenuStrip
End Class
