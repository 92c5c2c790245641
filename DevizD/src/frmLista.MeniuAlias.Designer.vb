Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiPretReferintaLimitareDataTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareDinBPTransport As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents PreluarePreturiDinToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciTransport_PreturiDeReferinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPreluareAliasManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAliasAutomatManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiResetareAliasManopera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAliasUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAliasUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAutomataAliasUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiResetareAliasUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAliasTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAliasTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareAutomataAliasTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiResetareAliasTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvtbcManopera_DataPret As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents dgvtbcManopera_DataDecontare As GarneTo.Utilitare.DataGridViewDateTimePickerColumn

    Public WithEvents tsmiFraht_DenumireTransport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_DenumireGrupaMateriale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvtbcFraht_DataFraht As GarneTo.Utilitare.DataGridViewDateTimePickerColumn

    Friend WithEvents dgvtbcFraht_dataFrahtDecontare As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
End Class
