' Declares the form's controls as private WithEvents fields, so methods of the class can bind to
' their events through Handles clauses; the code here only declares them and does not create,
' configure or lay them out.
Imports GarneTo.Utilitare

Partial Public Class frmEditareResursaLista
    Inherits Form

#Region " C O N T R O L S "

    Private WithEvents tcCaracteristici As TabControl
    Private WithEvents btnPrev As Button
    Private WithEvents btnNext As Button
    Private WithEvents btnApply As Button
    Private WithEvents btnOk As Button
    Private WithEvents btnCancel As Button
    ''' <summary>
    ''' The three grids share the DataGridViewExport type rather than the stock DataGridView.
    ''' </summary>
    Private WithEvents dgvCautareTotMat As DataGridViewExport
    Private WithEvents dgvCautareFav As DataGridViewExport
    Private WithEvents dgvCautareRef As DataGridViewExport
    Private WithEvents cmsCapTabelCautare As ContextMenuStrip
    ''' <summary>
    ''' None of the menu items below is attached to a ContextMenuStrip in this code.
    ''' </summary>
    Private WithEvents cmsConsultarePreturiTot As ContextMenuStrip
    Private WithEvents tsmiAdaugaOfertaLaFavorite As ToolStripMenuItem
    Private WithEvents tsmiStergeOfertaDinFavorite As ToolStripMenuItem
    Private WithEvents tsmiModificareOferta As ToolStripMenuItem
    Private WithEvents tsmiModificarePretOferta As ToolStripMenuItem
    Private WithEvents tsmiModificaPretReferinta As ToolStripMenuItem
    Private WithEvents tsmiFisaTehnicaOferta As ToolStripMenuItem
    Private WithEvents ToolStripMenuItem28 As ToolStripMenuItem
    ''' <summary>
    ''' Unlike the menu items around it, this ToolStripComboBox raises selection events, not just
    ''' Click.
    ''' </summary>
    Private WithEvents tscmbNrZecimale As ToolStripComboBox
    Private WithEvents SalveazaSetariToolStripMenuItem As ToolStripMenuItem
    Private WithEvents tsmiAdaugaOferta As ToolStripMenuItem
    Private WithEvents tsmiStergeOferta As ToolStripMenuItem
    Private WithEvents cmbDupaCriteriulFurnizor As ComboBox
    Private WithEvents tsmiListaNoua As ToolStripMenuItem
    Private WithEvents cmsFiltru As ContextMenuStrip
    Private WithEvents tsmiEliminaFiltru As ToolStripMenuItem

#End Region

End Class
