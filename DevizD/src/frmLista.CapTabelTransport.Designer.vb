Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmsCapTabelTransportPretDecontare As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiTransport_ValoareTotalaDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_PretDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_MonedaDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_DataPretDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_PretConvertitDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_ProcentActualizare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTransport10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiTransportSalvareSetariColoane As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_StringCalculPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_CoeficientRevizuire As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_StringCalculPretDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_StringCalculPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_CoeficientRevizuire As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_StringCalculPretDecontare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTotaluriAfiseazaColoane As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TestColoaneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTotaluri As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAfiseazaLinii As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTotaluriAfiseazaLinii As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TestLiniiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAfiseazaColoane As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dvwTotaluri As System.Data.DataView
    Friend WithEvents tsmiCalculIndexPretFraht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculIndexPretUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsListaPreturiTransport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPretulMeuTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeSelectieTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretulMeu_PeToataTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretCalculatTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalveazaInBPTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiInlocuiesteTransport As System.Windows.Forms.ToolStripMenuItem
End Class
