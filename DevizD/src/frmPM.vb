' Declares the designer-generated half of a Windows Forms window, including the disposal override,
' the toolbar and report menu controls, an exportable allocation grid and a print document. It
' also holds private state for source and clone investment codes, grid column references, zoom,
' settings key paths, time allocations and print setup. Option Compare Text makes the file's
' string comparisons text-based, so letter case is ignored.
Option Compare Text

Imports PlexityHide.GTP

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form disposes its own resources even if disposing the
        ' component container throws.
        Try
            ' Contained components are released only on an explicit Dispose call, not during
            ' finalization, when managed objects may already be collected.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvAlocare As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents tsbtnDiagramaGantt As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnRaportIncarcare As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnRapoarte As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents tsmiListaActivitati As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFluxuri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBuget As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiC6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiC7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiC8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiC9 As System.Windows.Forms.ToolStripMenuItem

#Region "Operatii ProiectPM"
    Private _codInvestitieSursa As Int64
    Private _codInvestitieClona As Int64
    Private _codColectie As Int64
    Private _coduriStructuri As String
    Private dvwTask As DataView

#End Region

#Region "Variabile proprietate"

    Private _doarInCitire As Boolean
#End Region

    'Variabile coloane grid
    Private dgColCodActivitate, dgColSimbol, dgColDenumire, dgColDurata, dgColCantitate, dgColUM, _
            dgColOreManopera, dgColNumarMuncitori, dgColDataInceput, dgColDataSfarsit, dgColProcentRealizat As GridColumn

#Region "Menu Extra"
#End Region

#Region "Spargere buget pe activitati"
    ''' <summary>
    ''' Because this field is Shared, its value is common to every instance of this form rather than
    ''' kept per window.
    ''' </summary>
    Private Shared _EnablePaste As Boolean
#End Region

#Region "Zoom"
    Private Const procentZoom As Int32 = 10
#End Region

#Region "Actualizare DIDS"
#End Region

#Region "Setari"
    Private Const cheieSetariPM As String = "\PM2013"
    ''' <summary>
    ''' This key is built at compile time from the base key, so changing cheieSetariPM also moves
    ''' the column settings path beneath it.
    ''' </summary>
    Private Const cheieSetariPmColoane As String = cheieSetariPM & "\frmPM\Coloane"
#End Region

#Region "Alocari"
    Public res As PlexityHide.GTP.NonLinearTime.TimeResolution
    Private dref As DateTime
    Private filling, blocatCheckedChanged As Boolean
    Private dgvAlocare_CellValueChanged_Activ As Boolean

#Region "Rapoarte - proprietati tiparire"
    Private _setatiImprimanta As System.Drawing.Printing.PageSettings


    Private _proprietatiTiparire As ProprietatiTiparire
#End Region
#End Region

End Class
