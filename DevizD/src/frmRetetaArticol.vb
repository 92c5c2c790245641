' Declares the controls and per-instance state fields of a Windows Forms form and releases its
' designer component container when the form is disposed. Option Compare Text makes string
' comparisons with =, <, > and Like in this file ignore case. The toolbar buttons, menu items and
' grid columns are declared WithEvents so Handles clauses in the class can attach to them. The
' remaining fields hold codes, texts and flags, and instances are initialised before the
' constructor body runs.
Option Compare Text

Imports Microsoft.Office.Interop
Imports GarneTo.Utilitare.GridUtilities
Imports GarneTo.Utilitare.TextBoxUtilities
Imports GarneTo.Utilitare.ListUtilities.ValoriAtomiceListe
Imports GarneTo.Utilitare.Controale

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on the explicit dispose path (disposing True), never from
        ' a finalizer. It can be Nothing when no component needing it was created, so the check
        ' avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the Form itself and its
        ' child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Private fields are reachable only from this class, while the Friend fields further down can
    ''' be used by any code in the same assembly.
    ''' </summary>
    Private WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents panGrafic As System.Windows.Forms.Panel
    Friend WithEvents tsmiSimbolResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiDenumireResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUmResursa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsCmbZoom As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsmiUM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiAdaugareNormaVar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReinitializareVar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEliminareNormaVar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalvareNormaVar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSalvareNormaCaVar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSalvare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSalvareCa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbShowNorme As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbShowGrafic As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiGraficConsumuri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssListaCant As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ltbCantitate As GarneTo.Utilitare.LabelTextBox
    Friend WithEvents btnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiNouListaUtilaje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents tsmiInlocuire As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents dgvcolcodVarianta As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvcolSimbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvcolDenumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgvcolUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgcolNumarPuncte As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only check-box column in this group; all the other grid columns declared here
    ''' are text-box columns.
    ''' </summary>
    Private WithEvents Vizibil As System.Windows.Forms.DataGridViewCheckBoxColumn

    Friend WithEvents tsbtnCopyToClipboard As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbRecalculare As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

#Region "Declaratii Variabile"
    ''' <summary>
    ''' Public field with no property wrapper, so any caller can read or overwrite it at any time.
    ''' </summary>
    Public NumeIndex As Long

    Private _SursaEditorReteta As TipSursaEditorReteta

    Private _frmDev As frmDeviz
    Private _coduriVariante As String
    ''' <summary>
    ''' A Stack hands back values in last-in, first-out order, so Pop returns the most recently
    ''' pushed Long.
    ''' </summary>
    Private _coduriParintiTree As Stack(Of Long)

    Private _codDeviz As Long
    Private _codGrupResursa As Long
    Private _pozitieInDeviz As Long
    Private _codDevizOriginal As Long
    Private _nivel As Long
    Private _tipSursa As String
    Private _simbol As String
    Private _denumire As String
    Private _um As String
    ''' <summary>
    ''' Shared means one value for every instance of this form, so setting it in one open instance
    ''' changes it for all the others.
    ''' </summary>
    Private Shared _EnablePaste As Boolean
    ''' <summary>
    ''' SQL select-list fragment that adds a Float column named Greutate holding zero. Its leading
    ''' comma means it must be appended after at least one other column expression.
    ''' </summary>
    Private Const sqlsGreutateAlteResurse As String = ", CAST(0 AS Float) AS Greutate"

    Private _selectatDgvResurse As Boolean
    Private _amCeSalva As Boolean
    Private _SalvareEnabled As Boolean

    ''' <summary>
    ''' Created by the field initialiser, before the constructor body runs. Being WithEvents, its
    ''' events can be handled by this form.
    ''' </summary>
    Private WithEvents calculator As New Indicatoare
    Private InitialStanga As Integer
    ''' <summary>
    ''' Declared WithEvents but not instantiated here, so it stays Nothing until a form instance is
    ''' assigned; handlers attach at that assignment.
    ''' </summary>
    Private WithEvents frmIndSelVar As frmIndicatoare
    ''' <summary>
    ''' Two separate Color fields declared on one line; both start as Color.Empty until assigned.
    ''' </summary>
    Private _culoareHeaderNeeditat As Color, _culoareTextNeeditat As Color
    ''' <summary>
    ''' Fixed text constant shared by all instances; it cannot be changed at run time.
    ''' </summary>
    Private Const prefixColoana As String = "Cantitate"

#End Region

End Class
