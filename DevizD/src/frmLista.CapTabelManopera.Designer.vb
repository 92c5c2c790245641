Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    Public WithEvents tsmiFraht_PretFrahtDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_MonedaFrahtDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_dataFrahtDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_PretFrahtIndecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_ValoareFrahtInDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_ProcentActualizareFraht As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_GreutateTotala As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_Greutate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_Cod As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_DenumireAlternativa As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiFraht_UM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFrahtGrupCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelFrahtCantitate As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiFraht_Cantitate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_NrOferteFavorite As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_Semnificativ As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_ResursaTransportataSantier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelManopera As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiManoperaGrupDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelManoperaDenumire As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiManopera_Cod As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_DenumireAlternativa As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_UM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManoperaGrupCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelManoperaCantitate As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiManopera_Cantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManoperaGrupPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelManoperaPret As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiManopera_Pret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_Moneda As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_DataPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_PretUnitarIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_ValoareIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_Pondere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManoperaGrupCantitatiRealizate As System.Windows.Forms.ToolStripMenuItem
End Class
