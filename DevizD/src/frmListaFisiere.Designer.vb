Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiTransportAdaugare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransportStergere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculIndexPretTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiIndexarePreturiTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSeteazaFiltruColTra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaFiltruColTra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminaFiltruTotTra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiReinitializareTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents rbtFraht As System.Windows.Forms.RadioButton
    Private WithEvents rbtTransport As System.Windows.Forms.RadioButton
    Private WithEvents rbtUtilaj As System.Windows.Forms.RadioButton
    Private WithEvents rbtMateriale As System.Windows.Forms.RadioButton
    Friend WithEvents tsmiCaracteristiciTransport_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciTransport_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciUtilaj_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciUtilaj_ArticoleDeProvenienta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciFraht_Modificare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciFraht_Fraht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timCalculareSumare As System.Windows.Forms.Timer
End Class
