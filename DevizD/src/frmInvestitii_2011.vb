' Declares the state of the investment window and the constructor that prepares it. Grid columns,
' working data tables and flags are fields shared by the class's handlers, and four shared fields
' each hold one form of this class. The constructor stores the window type, creates every working
' table and list, hooks the Load handler and then loads the menu XML. The Load handler is hooked
' only after the tables exist, so Load always finds them created. Option Compare Text makes string
' comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.OleDb
Imports Garneto.Utilitare
Imports System.Data.SqlClient
Imports Garneto.DTB
Imports CoreUtilities
Imports Microsoft
Imports Garneto.ConstanteBackupAutomat
Imports Garneto.ComparativInvestitii
Imports Garneto.ChartControl
Imports Garneto.DataSourceComponents
Imports Garneto.ConstructPM.Articole
Imports Garneto.Diagnoza
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles on these columns attach and detach
    ''' automatically when the field is assigned.
    ''' </summary>
    Friend WithEvents dgcolTitluProiect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolNrProiect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolTitluPlansa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolNrPlansa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolFaza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolCantitate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolUM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolValoarePunct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolPretUnitarTransportSantier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcolCantitateDemultiplicatoare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiDebifareExplicitareArticole As System.Windows.Forms.ToolStripMenuItem

    'Member
    Private Shared m_InstanceOferte As frmInvestitii_2011
    ''' <summary>
    ''' Shared fields, so each slot holds at most one form, visible to every caller of the class
    ''' rather than to a single form.
    ''' </summary>
    Private Shared m_InstanceContracte As frmInvestitii_2011
    Private Shared m_InstanceAntemasuratoare As frmInvestitii_2011
    Private Shared m_InstanceDevizGeneral As frmInvestitii_2011
    ''' <summary>
    ''' Assigned only in the constructor, before any other setup, so every later handler of this
    ''' form reads a fixed window type.
    ''' </summary>
    Private _tipFereastra As enum_TipFereastraInvestitii
    Private _lstColoane_dgvExplorer As List(Of DataGridViewColumn)
    Private _codStructuraInitial As Long
    Private _dtGridStructura As GarneTo.DataSourceComponents.DSDateGrid.TreeViewSourceDataTable
    Private _dtGridRapoarte As GarneTo.DataSourceComponents.DSDateGrid.RapoarteSourceDataTable
    Private _dtTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
    'Constante
    Private Const _PrefixDenumireButoaneColoane_Standard As String = "tsb_Standard_GrupColoane_"
    Private Const _PrefixDenumireButoaneColoane_Utilizator As String = "tsb_Utilizator_GrupColoane_"
    ''' <summary>
    ''' Becomes True only when the constructor's IncarcaXMLMeniu(False) call returns False;
    ''' otherwise it keeps its default False.
    ''' </summary>
    Private _ExitNecesarDinConstructor As Boolean
    Private Const versiuneXMLMeniuriInvestitiiCompatibil As String = "1"
    Private _dtCeluleSelectate As dsMeniuInvestitii.CeluleSelectateDataTable
    Private _EnableSchimbaNod As Boolean
    Private Const codParinteStructuraStearsa As Long = -666
    Private codParinteRecycle As Long
    Private codParinteArhiva As Long
    Private _ValoareInitialaEditare As Object
    Private _activareTimerSelectareCelula As Date
    ''' <summary>
    ''' Unlike the other Boolean flags here, this one starts True, so the handler it guards is
    ''' active until code turns it off.
    ''' </summary>
    Private _dgvInvestitiiStructura_CellValueChanged__HandlerEnabled As Boolean = True
    Private _fillGridProprietati As Boolean
    Private _dgvProprietati_CurrentCellChanged As Boolean
    ''' <summary>
    ''' Shared, so one progress table serves every open instance of this form, unlike the per-form
    ''' tables below it.
    ''' </summary>
    Private Shared _dtProgress As GarneTo.DataSourceComponents.DSDate.ProgressBarSourceDataTable

    Private _codStructura_ParinteNou As Long
    Private _codStructuraNou As Long
    Private _controlSelectat As Control
    Private _SaCopiatBazeDePret As Boolean
    Private _codStructuraFillRapoarte As Long
    ''' <summary>
    ''' Both lists are created with the field, so they are never Nothing, even before the
    ''' constructor body runs.
    ''' </summary>
    Private _listaButoaneDejaAdaugateTipRaport As New List(Of String)
    Private _listaButoaneDejaAdaugateTipCumulat As New List(Of String)
    ''' <summary>
    ''' Because of Option Compare Text, comparing a string with these constants using = ignores
    ''' case.
    ''' </summary>
    Private Const Retry As String = "Retry"
    Private Const Cancel As String = "Cancel"
    Private Const ContinueAndDeblock As String = "Continua si deblocheaza (nu e niciun alt utilizator conectat)"
    Private Const ContinueReadOnly As String = "Continua in ReadOnly"

    Private _codNodDeSelectatDupaSalvareDecont As Long

    Friend WithEvents dgColConfigurareSP_codStructura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_codStructuraDecont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_NrCrt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_DevizeOfertate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_AtasatDecont As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgColConfigurareSP_RecapitulatiaDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_TVADeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgColConfigurareSP_CursEuroDeviz As System.Windows.Forms.DataGridViewTextBoxColumn
    Private Const _PrefixDenumireButoaneColoane_Standard_ConfigurareSP As String = "tsb_Standard_GrupColoane_ConfigurareSP_"
    Private Const _PrefixDenumireButoaneColoane_Utilizator_ConfigurareSP As String = "tsb_Utilizator_GrupColoane_ConfigurareSP_"

    Private _ConfigurareSP_codSituatiePlata As Long
    Private _ConfigurareSP_dataSP As Date

    Private _ConfigurareSP_modificareDinColumnChanged As Boolean
    Private _ConfigurareSP_schimbare_codRecap_dinAtasareDecont As Boolean

    ''' <summary>
    ''' One window per window type (see getInstance). The working tables are made here and the menu
    ''' definitions are read from MeniuInvestitii.xml; when that file is of an older version the
    ''' window asks for an exit, and the first timer tick closes it.
    ''' </summary>
    Public Sub New(ByVal tipFereastra As enum_TipFereastraInvestitii)
        InitializeComponent()
        ' Stored before the tables are built and before the Load handler is hooked, so code run
        ' from Load already sees the window type.
        _tipFereastra = tipFereastra
        ' Every working table is created here, so none of them is Nothing when the Load handler
        ' runs.
        _dtTree = New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
        _dtGridStructura = New GarneTo.DataSourceComponents.DSDateGrid.TreeViewSourceDataTable
        _dtGridRapoarte = New GarneTo.DataSourceComponents.DSDateGrid.RapoarteSourceDataTable
        _dtCeluleSelectate = New dsMeniuInvestitii.CeluleSelectateDataTable
        _dtConfigurareSP_DevizeSP = New dsMeniuInvestitii.DevizeSituatiiPlataDataTable
        _lstColoane_dgvExplorer = New List(Of DataGridViewColumn)
        ' Hooked after all tables and lists exist. Load fires only when the form is first shown,
        ' not during construction.
        AddHandler Me.Load, AddressOf frmInvestitii_2011_Load
        ' If the menu XML fails to load, the constructor does not throw. It only sets the exit
        ' flag, so the form object is still created and later code must check that flag.
        If Not IncarcaXMLMeniu(False) Then
            _ExitNecesarDinConstructor = True
        End If
    End Sub
End Class
