' Holds the state of a Windows Forms form that is declared in several partial parts. The state is
' ArrayLists of codes, DataTables that mostly come in pairs of a resource table and a matching
' price table, copy/cut bookkeeping, grid cell styles and designer cleanup. Option Compare Text
' makes string comparisons in this file, such as = and Like, ignore case.
Option Compare Text

#Region "Imports"
Imports ADODB
Imports GarneTo.Utilitare
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    Private _arrCoduriCAENCautare As ArrayList
    Private _arrCoduriJudetUtOfertaCautare As ArrayList
    Private _arrCoduriUtilajeGrupaCautare As ArrayList
    Private _arrCoduriTransportGrupaCautare As ArrayList
    Private _arrCoduriEchipamenteGrupaCautare As ArrayList
    Private _arrCoduriMijlocTransportGrupaCautare As ArrayList
    Private _arrCoduriCORCautare As ArrayList

    Private _tblEchipamente As DataTable
    Private _tblPreturiEchipamente As DataTable
    Private _tblPreturiMaterialeListaAnexe As DataTable
    Private _tblPreturiUtilajeListaAnexe As DataTable

    Private _tblMaterialeCAEN As DataTable
    Private _tblPreturiMaterialeCAEN As DataTable
    Private _tblPreturiMatOfertaCAEN As DataTable

    Private _tblUtOfertaJudet As DataTable
    Private _tblPreturiUtOfertaJudet As DataTable

    Private _tblManoperaCOR As DataTable
    Private _tblPreturiManoperaCOR As DataTable

    Private _tblUtilaje As DataTable
    Private _tblPreturiUtilaje As DataTable

    Private _tblTransport As DataTable
    Private _tblPreturiTransport As DataTable

    Private _tblMijloaceTransport As DataTable
    Private _tblPreturiMijloaceTransport As DataTable

    ''' <summary>
    ''' The copied codes, the source list code for a cut and the node type of a copy are kept
    ''' together so a later paste can tell where the items came from.
    ''' </summary>
    Private _coduriCopy As ArrayList
    Private _codListaSursaCut As Long
    Private _tipNodCopy As Long

    Private ControlSelectat As Control

    Private _dtFiltreDisponibile As DataTable

    Private _stilString As System.Windows.Forms.DataGridViewCellStyle
    Private _stilCantitate As System.Windows.Forms.DataGridViewCellStyle
    Private _stilPret As System.Windows.Forms.DataGridViewCellStyle

    ''' <summary>
    ''' Because it is Shared, this one reference is common to every frmResurse instance instead of
    ''' belonging to each form.
    ''' </summary>
    Private Shared m_Instance As frmResurse

    Private _codJudet As Integer

#Region "variabile tree"
    Dim randulVeki As DataGridViewRow

    Private codNodSelectat As Long


    ''' <summary>
    ''' WithEvents lets methods handle these text boxes' events through Handles clauses, and
    ''' assigning a new box to the field moves those handlers to it.
    ''' </summary>
    Private WithEvents tbCur As TextBox
    Private WithEvents tbDen As TextBox
#End Region

#Region "Variabile Filtrare"

#End Region

    ''' <summary>
    ''' WithEvents lets this form handle events raised by the frmUtilizareResurse window it
    ''' references.
    ''' </summary>
    Private WithEvents _frmUtilizare As frmUtilizareResurse

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose, not during
        ' finalization, and only if the designer created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the form's own window handle and controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region


End Class
