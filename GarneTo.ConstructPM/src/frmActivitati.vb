' Holds the disposal logic and the fields of a Windows Forms form class. The fields are
' designer-managed controls (an allocation grid, three checkboxes and a label), project datasets,
' Date and TimeSpan values, Cell and GridNode references from the PlexityHide.GTP library, and
' string paths. Dispose is the only member with logic; each field starts at its type's default
' until something assigns it.
Imports PlexityHide.GTP
Imports PlexityHide.GTP.GanttProject
Imports PlexityHide.GTP.DateScaler
Imports PlexityHide.GTP.NonLinearTime
Imports GarneTo.PMDatasets.pmDataSet
Imports System
Imports System.Data
Imports System.Threading
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is released only on an explicit dispose, when disposing is True
        ' and the container exists; on the finalizer path managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case, after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents tsmiRedenumire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSelectareTotala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvAlocare As Global.GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents cbNecesar As System.Windows.Forms.CheckBox
    Friend WithEvents cbAlocat As System.Windows.Forms.CheckBox
    Friend WithEvents cbDiferenta As System.Windows.Forms.CheckBox
    Friend WithEvents lblAlocare As System.Windows.Forms.Label

    Public caleBDAplicationData As String
    Public stringSalvareFisier As String
    Public modificareDateProiect As Boolean
    ''' <summary>
    ''' All five Dates stay at Date.MinValue until assigned.
    ''' </summary>
    Private discaler As Date, dsscaler As Date, dref As Date, dfinalprint As Date, dstartprint As Date
    Dim saveDateStart As Date
    Dim saveDateStop As Date
    Public celula As Cell
    Private nod As GridNode
    Private primapagina As Boolean, antet As Boolean
    Dim printscaler As TimeSpan
    Public SalvareProiect As Boolean
    Private durata As Integer
    Private _setari As PMClase.Optiuni
    Private nrColoane As Integer
    Public grupareDS As PMDatasets.pmDataSet
    Public currentDS As PMDatasets.pmDataSet
    Private _tooltipTask As ToolTip
    Public caleRE As String
    Public caleRapExecutie As String
    Dim linkGantt As TimeItemLink
    Private tipRE As String
    Public tinContDIDS As String
    Public diGantt As Date, dsGantt As Date
    Private main As frmPrincipal

    Public prog As frmProgres
    Private spanCurent As TimeSpan
    Private ultimaValoare As String
    Private ultimaCelula As Cell

    Private cTemp As Cell
    Private actUtil As PMClase.Activitate

    Private dataAux As Date
    Private textExceptieQ As String
    Public res As PlexityHide.GTP.NonLinearTime.TimeResolution


End Class
