Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiPreluareAutomataPreturiUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiReferintaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualReferintaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximReferintaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuReferintaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimReferintaUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretReferintaLimitareDataUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreluareDinBPUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreluarePreturiDinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciUtilaj_PreturiDeReferinta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreluareAutomataDePreturiDinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreturiReferintaTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretActualReferintaTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMaximReferintaTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMediuReferintaTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimReferintaTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator

End Class
