' Declares the controls and fields of a Windows Forms dialog and cleans up its component
' container. The fields cover grid columns, a search tool strip, a reports tab with an exporting
' grid, a double-click result constant, a file-dialog filter and a public event. Option Compare
' Text makes every string comparison in this file case-insensitive, so "ABC" = "abc" is True.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs MyBase.Dispose even if disposing the container throws, so the
        ' base form's cleanup is never skipped.
        Try
            ' The container is released only on an explicit Dispose call, and only when it was
            ' ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these columns through Handles clauses.
    ''' </summary>
    Friend WithEvents dgcolConditiiGFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolConditiiGPrFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolConditiiSFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolConditiiSPrFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolParametriiFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolParametriiPrFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSpecificatiiFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSpecificatiiPrFisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolSimbolParametrii As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDenumireParametrii As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolUMParametrii As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolFormulaParametrii As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbCautare As System.Windows.Forms.ToolStrip
    Friend WithEvents cmbOptiuni As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtCauta As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnCautare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tpRapoarte As GarneTo.Utilitare.TabPageFilled
    Friend WithEvents dgvRapoarte As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgcolDenumireRapoarte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolDescriereRapoarte As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "constante - variabile - properties"


    ''' <summary>
    ''' This is public so callers can compare a shown dialog's result against it; Retry keeps it
    ''' distinct from OK and Cancel.
    ''' </summary>
    Public Const ValoareDialogResutOnDoubleClick As Windows.Forms.DialogResult = Windows.Forms.DialogResult.Retry

    Private _returnValori As Boolean

    ''' <summary>
    ''' Shared, so one value is common to every instance of the form, unlike the per-instance
    ''' FereastraAnterioara.
    ''' </summary>
    Private Shared _lastWindowVisited As PaginaInitiala
    Private _codFisatehnica As Object
    Private _partener As Object

    Private FereastraAnterioara As PaginaInitiala

    Private Const caleRegistru As String = "\Diverse\ComponenteAnexe\"
    Private Const numeRegistru As String = "dontshow"


    Private _enabledPaste As Boolean
    Private stergOrigIR As Boolean
    Private stergOriginalFT As Boolean

    Private stergOrigP As Boolean

    ''' <summary>
    ''' Entries are description|pattern pairs, with patterns joined by semicolons; the first entry
    ''' lists all eight extensions of the five entries after it.
    ''' </summary>
    Private Const filtruOfd As String = "Toate fisierele|*.bmp;*.jpg;*.gif;*.png;*.pdf;*.doc;*.xls;*.txt" _
    & "|Imagine|*.bmp;*.jpg;*.gif;*.png|Document PDF|*.pdf|Document Word|*.doc|Foaie Excel|*.xls|Document text|*.txt"


    ''' <summary>
    ''' RaiseEvent on this event does nothing when no handler is attached.
    ''' </summary>
    Public Event AdaugareParametruSolicitata As AdaugareParametruSolicitataEventHandler

#End Region

End Class
