Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Public WithEvents tsmiMaterial_ICTP As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_ICTPDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_CoeficientRevizuire As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_ValoareIndecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_PretUnitarDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_MonedaDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_dataDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_FurnizorDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_PretUnitarInDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_IndiceActualizare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelFrahtGreutate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelFrahtDenumire As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelFrahtFraht As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelFrahtFrahtDecontare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiFrahtSalvareSetariColoane As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_stringCalculFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_PretFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_MonedaFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_DataFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_MijlocTransport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_TipFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_ProprietateFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_VitezaMedieFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_CapacitateFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_PretFrahtIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_DistantaFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_ValoareFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_PondereFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_CoeficientRevizuireFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_stringCalculFrahtdecontare As System.Windows.Forms.ToolStripMenuItem
End Class
