Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmsCapTabelManoperaCantitatiRealizate As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiManopera_CantitateRealizata As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_CantitateSuplimentara As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_CantitateRenuntata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManoperaGrupPreturiDecontare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelManoperaPretDecontare As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiManopera_ValoareIndecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_PretDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_MonedaDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_DataDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_PretUnitarInDecontare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_ProcentActualizare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiManopera10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiManoperaSalvareSetariColoane As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelUtilaj As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiUtilajGrupDenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelUtilajDenumire As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiUtilaj_Cod As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_DenumireAlternativa As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_UM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUtilajGrupCantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelUtilajCantitate As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiUtilaj_Cantitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUtilajGrupPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelUtilajPret As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiUtilaj_Pret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_Moneda As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_DataPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_DenumirePartener As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_PretUnitarIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_ValoareIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiUtilaj_Pondere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUtilajGrupCantitatiRealizate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsCapTabelUtilajCantitatiRealizate As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiUtilaj_CantitateRealizata As System.Windows.Forms.ToolStripMenuItem
End Class
