Partial Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Friend WithEvents dgColConfigurareSP_DataCursDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_RecapitulatiaDecont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_TVADecont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_CursEuroDecont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_DataCursDecont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_TipActualizare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_ParametriiDecont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_Ofertat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_RenuntatAnterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_Renuntat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_RealizatAnterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_Realizat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_Rest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_Adaugat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_ProcentRenuntatAnterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_ProcentRenuntat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_ProcentRealizatAnterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_ProcentRealizat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_ProcentRest As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

End Class
