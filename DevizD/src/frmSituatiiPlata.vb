' Designer-side declarations for a Windows Forms form: the controls of a tabbed screen with an
' investments tree, an attached-equipment grid, paired lei and euro amount boxes, context menus
' and a background worker, plus three state fields and four text constants. Dispose releases the
' designer's component container before the base form cleans up. Option Compare Text makes every =
' , <> and Like between strings in this file case-insensitive, so "retry" equals the Retry
' constant.
Option Compare Text

Imports System.ComponentModel
Imports DevizD.Devize
Imports HPDImportCtrl
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare
Imports PlexityHide.GTPDS
Imports PlexityHide.GTPDS.dsGlobalTipDB
Imports PlexityHide.Parametrii
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.Threading
Imports System.ComponentModel.DataAnnotations
Imports DevizD.Constante
Imports PlexityHide

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form dispose even if releasing the container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing is True) and
            ' only if the designer created a container; during finalization other managed objects
            ' may already be gone.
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
    ''' WithEvents lets any method with a matching Handles clause attach automatically; assigning a
    ''' new control to one of these fields detaches handlers from the old one and attaches them to
    ''' the new one.
    ''' </summary>
    Friend WithEvents tpDevize As TabPage
    Friend WithEvents tpEchipamente As TabPage
    Friend WithEvents trvInvestitiiEchip As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview
    Friend WithEvents dgvEchipamenteAtasate As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents pnlSumare As Panel
    ''' <summary>
    ''' The number boxes are named as lei/euro pairs for price, parts, transport and value, with a
    ''' euro rate box beside them.
    ''' </summary>
    Friend WithEvents txtCursEuro As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents lblCursEuro As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblTransportLei As Label
    Friend WithEvents txtValoareEuro As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtTransportLei As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtPieseEuro As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtPretEuro As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents lblPieseLei As Label
    Friend WithEvents txtPieseLei As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtTransportEuro As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtPretLei As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents lblTotalLei As Label
    Friend WithEvents txtValoareLei As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents lblValoareLei As Label
    ''' <summary>
    ''' A DataView filters and sorts the rows of its underlying DataTable in place, so edits made
    ''' through it change that table.
    ''' </summary>
    Friend WithEvents dvwEchipamenteDecont As DataView
    Friend WithEvents cmsTreeEchipamente As ContextMenuStrip
    Friend WithEvents tsmiAtasareListaEchipamente As ToolStripMenuItem
    Friend WithEvents tsmiDetasareListaEchipamente As ToolStripMenuItem
    Friend WithEvents tsmiEditareDecontListaEchipamente As ToolStripMenuItem
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch these controls; ProgressChanged and
    ''' RunWorkerCompleted come back on the UI thread when the worker is started from it.
    ''' </summary>
    Friend WithEvents bgwEchipamente As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmsCapTabelEchip As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' These ten columns follow the same Ofertat, Renuntat, Realizat, Rest, Adaugat sequence as the
    ''' dgvCD_col_ set below, which adds a checkbox column and a Simbol column.
    ''' </summary>
    Friend WithEvents dgvtbc_Pozitie As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Denumire As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_UM As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Ofertat As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_RenuntatAnterior As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Renuntat As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_RealizatAnterior As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Realizat As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Rest As DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Adaugat As DataGridViewTextBoxColumn
    Friend WithEvents EditareNCSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_XPNDB As DataGridViewCheckBoxColumn
    Friend WithEvents dgvCD_col_PozitieRaport As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Simbol As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_DenumireAlternativa As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_UM As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Ofertat As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_RtAntDB As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_RtDB As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_RzAntDB As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_RzDB As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Rest As DataGridViewTextBoxColumn
    Friend WithEvents dgvCD_col_Adaugat As DataGridViewTextBoxColumn
    Friend WithEvents tsmiRealizatComplet As ToolStripMenuItem

    ''' <summary>
    ''' Until assigned, this is 0, the read-only flag below is False and the date is Date.MinValue
    ''' (1 January 0001).
    ''' </summary>
    Dim _codStructura As Int64
    Dim _doarInCitire As Boolean
    Dim _dataSP As Date

    ''' <summary>
    ''' Const members are implicitly Shared. Their wording offers retry, cancel, continuing and
    ''' unlocking when no other user is connected, or continuing read-only. Under Option Compare
    ''' Text, a comparison against them ignores case.
    ''' </summary>
    Private Const Retry As String = "Retry"
    Private Const Cancel As String = "Cancel"
    Private Const ContinueAndDeblock As String = "Continua si deblocheaza (nu e niciun alt utilizator conectat)"
    Private Const ContinueReadOnly As String = "Continua in ReadOnly"

End Class
