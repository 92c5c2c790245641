Partial Class frmLista
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgvtbcUtilaj_SursaPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_TipUtilaj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Index3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_Spor3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_codSursa As System.Windows.Forms.DataGridViewTextBoxColumn

    '***Pregatire pentru preluarea preturilor indexate

    '1. pregatire campuri noi in grid ul de utilaje pentru preluarea  preturilor
    Friend WithEvents dgvtbcUtilaj_IndexPretReferinta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_codPretSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcUtilaj_TipPret As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents dgvtbcTransport_codResursa As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents dgvtbcTransport_PretFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_PretFrahtDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Tip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_IndexPretReferinta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Cod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_DenumireAlternativa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_StringCalculPret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_CapacitateFraht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_PretUnitarIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_ValoareIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_Pondere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_CantitateRealizata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_CantitateSuplimentara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_CantitateRenuntata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_CoeficientRevizuire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_StringCalculPretDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_PretDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_MonedaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcTransport_PretConvertitDecontare As System.Windows.Forms.DataGridViewTextBoxColumn

    '***Pregatire pentru preluarea preturilor indexate

    '1. pregatire campuri noi

    Public WithEvents tsmiUtilaj_TipPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiMaterial_TipPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiManopera_TipPret As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiTransport_TipPret As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents dgvtbcMaterial_codResursa As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents dgvtbcMaterial_IndexPretReferinta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_codPretSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_codSursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_Pret449 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_Tip As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents dgvtbcMaterial_Cod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_DenumireAlternativa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_NrOferteFavorite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_Semnificativ As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvtbcMaterial_Cantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_CantitateBeneficiar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_DenumirePartener As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_codPartener As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_PretUnitarIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_ValoareIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_ResursaTransportataSantier As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvtbcMaterial_Pondere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_CantitateRealizata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_CantitateSuplimentara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_CantitateRenuntata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_GreutateTotalaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_GrupaCAEN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_ICPCAEN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_btnICPCAENOfertare As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents dgvtbcMaterial_ICPCAENDEcontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_btnICPCAENDecontare As System.Windows.Forms.DataGridViewButtonColumn

End Class
