Imports GarneTo.Utilitare

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiPretMediuFavoriteTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPretMinimFavoriteTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiPretFavoriteLimitareDataTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciUtilaj_PreturiFavorite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCaracteristiciTransport_PreturiFavorite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnOptiuniCalculare As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents cmsOptiuniCalculare As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCalculeazaInLei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCalculeazaInEuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvtbcUtilaj_DataPret As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents dgvtbcUtilaj_DataPretDecontare As GarneTo.Utilitare.DataGridViewDateTimePickerColumn
    Friend WithEvents tsmiCaracteristiciUtilaj_FurnizoriDeUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvtbcManopera_codResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Tip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Cod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_DenumireAlternativa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_PretUnitarIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_ValoareIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_Pondere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_CantitateRealizata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_CantitateSuplimentara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_cantitateRenuntata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_PretDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_MonedaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_PretUnitarInDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_ValoareInDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_ProcentActualizare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_codSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_IndexPretReferinta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_codPretSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcManopera_TipPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_codResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Tip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Pret449 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Cod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_DenumireAlternativa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_StringCalculPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_DenumirePartener As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_PretUnitarIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_ValoareIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Pondere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_cantitateRealizata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_CantitateSuplimentara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_CantitateRenuntata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_CoeficientRevizuire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_StringCalculPretDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_PretDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_MonedaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_PretUnitarInDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_ValoareTotalaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_ProcentActualizare As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
