' Declares the designer half of a form class: the component container and its disposal, the grid
' column and filter control fields, and per-form and shared state fields. Option Compare Text
' makes every string comparison in this file case-insensitive. The grid columns and filter
' controls are only declared here, so each stays Nothing until something creates and assigns it.
Option Compare Text

Imports GarneTo.PMClase
Imports GarneTo.Utilitare

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose itself even when disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), and
            ' only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiLblFiltruContine As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents tsmiLblFiltruIncepeContine As GarneTo.Utilitare.LabelTextBox
    ''' <summary>
    ''' These named columns sit beside the generic DataGridViewTextBoxColumn5 to 9 fields; all are
    ''' text columns except dgvtbc_Predefinit.
    ''' </summary>
    Friend WithEvents dgvtbc_codTermen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_codDictionar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_codResursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Dictionar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Resursa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Tip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_TipStr As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' As a checkbox column, this one shows a tick box per row instead of text.
    ''' </summary>
    Friend WithEvents dgvtbc_Predefinit As System.Windows.Forms.DataGridViewCheckBoxColumn

#Region "Variabile"

  Dim _tipResursa As enum_TipResursaSelectat

#End Region ' Variabile

#Region "Proprietati"

#Region "v1"

#End Region 'v1

#Region "Varibile"

  ''' <summary>
  ''' A Const is implicitly Shared, so this one message text is common to all instances.
  ''' </summary>
  Const strResursaNull As String = "Nu exista resursa cu acest simbol"

#End Region 'Varibile
#End Region ' Proprietati

#Region "Instanta"
  ''' <summary>
  ''' Being Shared, one reference serves every frmDictionare in the process, and it starts as
  ''' Nothing.
  ''' </summary>
  Private Shared _instanta As frmDictionare
#End Region 'Instanta

#Region "Variabile"
  Dim _dtDateResBifate As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
#End Region 'Variabile

#Region "Filtre"

#End Region 'Filtre

End Class
