' Holds the form's designer-managed state: control fields declared WithEvents so that Handles
' clauses can attach to them, several Shared fields whose values are common to every
' frmIndicatoare instance, and the Dispose override that releases the designer's component
' container. Option Compare Text makes string comparisons in this file case-insensitive, so "Abc"
' = "abc" is True.
Option Compare Text
Imports GarneTo.Utilitare.utilEdDev
Imports System.Threading
Imports System.ComponentModel
Imports GarneTo.Utilitare.FunctiiSir
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-control components such as image lists. Dispose releases it, and it stays
    ''' Nothing when the designer never created one.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private _modDeschidere As varModDeschidere
    ''' <summary>
    ''' This field is Shared, so every open instance of the form reads and writes the same value.
    ''' </summary>
    Private Shared _EnablePaste As Boolean
    Private _dvwList As DataView
    Private Shared _dtProgress As GarneTo.DataSourceComponents.DSDate.ProgressBarSourceDataTable
    Friend WithEvents tsmiInlocuire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents panFormular As System.Windows.Forms.Panel
    Friend WithEvents cmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents txtSimbol As System.Windows.Forms.TextBox
    Friend WithEvents txtDenumire As System.Windows.Forms.TextBox
    Friend WithEvents lblUM As System.Windows.Forms.Label
    Friend WithEvents lblSimbol As System.Windows.Forms.Label
    Friend WithEvents lblDenumire As System.Windows.Forms.Label
    Friend WithEvents cmsDCGenerareCoduriHASP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imglstTreeIndicatoare_2 As System.Windows.Forms.ImageList
    Friend WithEvents DCGenerareCoduriHASP50milToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiparireRetetaPdfPentruSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSincronizareDinAltIndicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSincronizareCuAcestIndicator As System.Windows.Forms.ToolStripMenuItem
#Region "Variabile locale"
    Private _tipSalvare As GarneTo.Utilitare.utilEdDev.TipSalvareIndicatoareCa
    Private _codVarianteSelectate As String
    ''' <summary>
    ''' Shared stack of Long codes. The last code pushed is the first one popped, and all instances
    ''' use this one stack.
    ''' </summary>
    Private Shared _coduriParintiTreeAnterior As Stack(Of Long)
    ''' <summary>
    ''' Each of these three Shared references holds at most one form for the whole process,
    ''' whichever instance assigns it.
    ''' </summary>
    Private Shared m_Instance As frmIndicatoare
    Private Shared m_InstanceSaveAs As frmIndicatoare
    Private Shared m_InstanceSelectVar As frmIndicatoare
    ' se declara o lista de proprietati a formularului: numar maxim de retete editabile
    Private Const _numarMaximReteteEditabile As Long = 50
#End Region
    Friend WithEvents tsbRecalculare As System.Windows.Forms.ToolStripButton

#Region "Informatii specificatie"
#End Region

    Private _codNouPaste As Long

    ''' <summary>
    ''' The event is declared with a delegate type, so every handler must match
    ''' AdaugareSolicitataEventHandler's signature.
    ''' </summary>
    Public Event AdaugareSolicitata As AdaugareSolicitataEventHandler

    Friend WithEvents dgcolImagine As DataGridViewImageColumn
    Friend WithEvents dgcolSimbol As DataGridViewTextBoxColumn
    Friend WithEvents dgcolDenumire As DataGridViewTextBoxColumn
    Friend WithEvents dgcolValoareEstimata As DataGridViewTextBoxColumn
    Friend WithEvents dgcolUM As DataGridViewTextBoxColumn
    Friend WithEvents dgcolNumarPuncte As DataGridViewTextBoxColumn
    Friend WithEvents dgcolCod As DataGridViewTextBoxColumn
    Friend WithEvents dgcolCodTree As DataGridViewTextBoxColumn
    Friend WithEvents dgcolCuloareFont As DataGridViewTextBoxColumn
    Friend WithEvents tsmiUtilizare As ToolStripMenuItem

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False during finalization, so managed
        ' components are released only in the first case. The Nothing check covers a form that has
        ' no component container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form's own cleanup runs whichever way disposing is set.
        MyBase.Dispose(disposing)
    End Sub
End Class
