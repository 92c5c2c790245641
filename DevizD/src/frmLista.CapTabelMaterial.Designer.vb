Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiReinitializareUtilaj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiIndexarePreturiUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiIndexarePreturiFrahtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsCapTabelMaterialDenumire As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelMaterialCantitate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelMaterialCantitatiRealizate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelMaterialPretDecontare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelMaterialIndiciCaen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsCapTabelMaterialPret As System.Windows.Forms.ContextMenuStrip

    Public WithEvents tsmiMaterial_Cod As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_DenumireAlternativa As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_UM As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_Cantitate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_CantitateBeneficiar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_Pret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_Moneda As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_DataPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_DenumirePartener As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_PretUnitarIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_ValoareIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_Pondere As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_CantitateRealizata As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_CantitateSuplimentara As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_CantitateRenuntata As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_GreutateTotalaDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_GrupaCAEN As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_ICPCAEN As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_ICPCAENDEcontare As System.Windows.Forms.ToolStripMenuItem
End Class
