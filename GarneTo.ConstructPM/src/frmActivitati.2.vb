' Builds the activities window around a Gantt control: it declares the form's controls, the state
' shared by every open instance, the per-window filtering, grouping and allocation state, and the
' constructor that wires it together. The constructor sets the thread culture to Romanian, builds
' the controls, configures the Gantt date scaler, grid, links and tooltip, and hooks the grid edit
' events and the scale-change event. All open windows share one table of modified activity dates
' and one list of instances. Several properties are plain accessors, but assigning the options or
' the filter immediately reloads the Gantt.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports System.Globalization
Imports System.ComponentModel

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region " Controale "

    Public WithEvents tsmiInsertPI As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiInsertRec As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmPasteI As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents bgwLink As System.ComponentModel.BackgroundWorker
    Public WithEvents bgwUnlink As System.ComponentModel.BackgroundWorker
    Public WithEvents bgwSimbol As System.ComponentModel.BackgroundWorker
    Public WithEvents bgwCom As System.ComponentModel.BackgroundWorker
    Public WithEvents tsmiCautare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tmrSalvare As System.Windows.Forms.Timer
    Public WithEvents bgwOutdent As System.ComponentModel.BackgroundWorker
    Public WithEvents bgwIndent As System.ComponentModel.BackgroundWorker
    Public WithEvents tsmiRecalculare As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents bgwFilare As System.ComponentModel.BackgroundWorker
    Public WithEvents lgLoad As LabelGradient.LabelGradient
    Public WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Public WithEvents ToateActivitatileDePeNivelul1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToateActivitatileDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToateActivitatilePanaLaNivelul3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToateActivitatilePanaLaNivelul4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents panAlocare As System.Windows.Forms.Panel

#End Region

#Region " Declaratii "

    ''' <summary>
    ''' Shared by every instance of the form. Its four columns are created only once, by the first
    ''' constructor call that finds the table without columns.
    ''' </summary>
    Public Shared dtModificate As New DataTable

    ''' <summary>
    ''' Each constructed window adds itself here at the end of the constructor, so the list holds
    ''' every instance created so far.
    ''' </summary>
    Private Shared _listaInstante As New List(Of frmActivitati)
    Private Shared eInInchidere As Boolean = False
    Private Shared optiuneInsumare As Boolean = True

    Private WithEvents gridGantt As PlexityHide.GTP.Grid
    Private zileLucratoare As String = ""
    Private titems As New Hashtable
    Private _printscaleFirstPage As Double = -1
    Private _printscaleNextPage As Double = -1
    Dim deschis As Boolean = False
    Dim _graficComparativ As Boolean = False

    Private _grupare As String = ""
    Friend _filtrare As String = ""
    Private _filtrareText As String = "Toate activitatile"
    Private _filtrareRaport As String = "Toate activitatile"

    ''' <summary>
    ''' Opened against the common connection string as soon as the form object is created, whereas
    ''' cnnRE starts without a connection string.
    ''' </summary>
    Private cnn As New OleDb.OleDbConnection(GarneTo.PMClase.DBUtils.ConnString)
    Private cnnRE As New OleDb.OleDbConnection

    Friend primaData As Boolean = True

    ''' <summary>
    ''' The three allocation tables are declared WithEvents, so handlers elsewhere in the class can
    ''' react to row and column changes on them.
    ''' </summary>
    Private WithEvents _dtAlocareOriginal As New PMDatasets.pmDataSet.AlocareDataTable
    Private WithEvents _dtAlocareCurent As New PMDatasets.pmDataSet.AlocareDataTable
    Private WithEvents _dtAlocareGrid As New DataTable

    ''' <summary>
    ''' Declared WithEvents, so the constructor's assignment of the dataset's Activitate table is
    ''' what attaches this form's handlers to that table.
    ''' </summary>
    Private WithEvents _dtActivitati As PMDatasets.pmDataSet.ActivitateDataTable

    Friend mesajCurent As String = String.Empty

    Friend selectate As New ArrayList


    Private salvezFaraIntrebare As Boolean = False

    Private modCreareLink As Integer = -1

    Dim inBeforeMove As Boolean = False
    Dim inStopResize As Boolean = False
    Dim inStartResize As Boolean = False
    Dim inAfterMove As Boolean = False

    Dim xPrintare As Integer = 0
    Dim yPrintare As Integer = 0

    Dim contorPdIncarcare As Integer = 0

    'Pentru Drag&Drop
    Private inMouseDown As Boolean = False

#Region "Copy - Paste"
    'Lista in care itemii selectati in ordinea lor pentru a se obtine ordinea
    'copiata la paste
    Private listaIndiciCopy As New SortedList(Of Integer, Long)

    'index-urile parintilor activitatilor selectate
    Private listaIndiciCopyParinti As New List(Of Integer)
    'asocieri linkuri vechi - linkuri copiate
    Private asocieri As New Dictionary(Of Long, Long)

    'celule selectate ale DataGridView
    Private celuleSelectate As New ArrayList
    Private eCut As Boolean = False
#End Region

    Private filling As Boolean = False

    Private blocatCheckedChanged As Boolean = False

#Region "Alocare"

    Private dgvAlocare_CellValueChanged_Activ As Boolean = True

#End Region

#End Region

#Region "Properties"

    ''' <summary>
    ''' True only when the real-time checkbox is ticked and the second panel of scGrafic is visible;
    ''' either one alone gives False.
    ''' </summary>
    Public ReadOnly Property GraficRealTime As Boolean
        Get
            If Me.chkActualizeazaRT.Checked AndAlso Not Me.scGrafic.Panel2Collapsed Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Assigning a new options object immediately pushes it into the Gantt through
    ''' IncarcaOptiuniInGantt, so a caller does not need to refresh the chart separately.
    ''' </summary>
    Public Property Setari() As PMClase.Optiuni
        Get
            Return _setari
        End Get
        Set(ByVal value As GarneTo.PMClase.Optiuni)
            _setari = value
            IncarcaOptiuniInGantt()
        End Set
    End Property

    Public Property GraficComparativ() As Boolean
        Get
            Return _graficComparativ
        End Get
        Set(ByVal value As Boolean)
            _graficComparativ = value
        End Set
    End Property

    Public ReadOnly Property DatasetLocal() As GarneTo.PMDatasets.pmDataSet
        Get
            Return currentDS
        End Get
    End Property

    Public ReadOnly Property GraficIncarcareAfisat() As Boolean
        Get
            Return Not scGrafic.Panel2Collapsed
        End Get
    End Property

    ''' <summary>
    ''' Scans every activity whose idSalvare equals 99 and reports whether at least one is flagged
    ''' critical. If no row matches, it returns False.
    ''' </summary>
    Public ReadOnly Property DrumCriticAfisat() As Boolean
        Get
            Dim gasite As Boolean = False
            For Each activitate As DataRow In PmDataSet.Activitate.Select("idSalvare=99")
                If CBool(activitate("critica")) Then
                    gasite = True
                End If
            Next
            Return gasite
        End Get
    End Property

    ''' <summary>
    ''' An empty grouping string is reported as "Fara grupare" rather than returned as an empty
    ''' string.
    ''' </summary>
    Public ReadOnly Property GrupareActuala() As String
        Get
            If _grupare <> "" Then
                Return _grupare
            Else
                Return "Fara grupare"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Setting the filter rebuilds the Gantt at once. The two text properties below only store
    ''' their values and trigger no reload.
    ''' </summary>
    Public Property FiltrareActuala() As String
        Get
            Return _filtrare
        End Get
        Set(ByVal value As String)
            _filtrare = value
            IncarcaGantt()
        End Set
    End Property

    Public Property FiltrareActualaText() As String
        Get
            Return _filtrareText
        End Get
        Set(ByVal value As String)
            _filtrareText = value
        End Set
    End Property

    Public Property FiltrareActualaRaport() As String
        Get
            Return _filtrareRaport
        End Get
        Set(ByVal value As String)
            _filtrareRaport = value
        End Set
    End Property

#End Region

#Region "Initializari"

    ''' <summary>
    ''' The culture is switched to ro-RO before InitializeComponent, so controls created there, and
    ''' later date parsing on this thread, use Romanian formats.
    ''' </summary>
    Public Sub New(ByVal cale As String, ByVal main As frmPrincipal)

        ' Code specific to the Gantt Control
        System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("ro-RO")

        InitializeComponent()

        ' This call is required to register keys
        Gantt1.RegisterRuntimeKey("YOUR_GTP_RUNTIME_KEY", "YOUR_GTP_LICENSE_ID")
        ' End code specific to the Gantt Control

        Me.main = main

        ' Paste starts disabled on this form and on the main window's menu, since the copy lists
        ' start empty.
        Me.tsmPaste.Enabled = False
        Me.tsbPaste.Enabled = False
        main.cpm_tsmiPaste.Enabled = False

        ' The scaler bounds start at the opposite ends of the date range, with the upper bound at
        ' Date.MaxValue and the lower bound at Date.MinValue.
        dref = Now.ToShortDateString()
        discaler = Date.MaxValue
        dsscaler = Date.MinValue

        currentDS = PmDataSet

        ' Passing False to CultureInfo ignores the user's regional overrides, so both date scalers
        ' show standard Romanian date formats whatever the machine settings are.
        Gantt1.DateScaler.CultureInfoDateTimeFormat = New CultureInfo("ro-RO", False).DateTimeFormat
        dateScaler1.CultureInfoDateTimeFormat = New System.Globalization.CultureInfo("ro-RO", False).DateTimeFormat

        ' Delays are in milliseconds: the tooltip appears after 2 seconds, stays up for 20
        ' seconds, and needs another 2 seconds to reappear.
        _tooltipTask = New System.Windows.Forms.ToolTip
        _tooltipTask.AutomaticDelay = 2000
        _tooltipTask.AutoPopDelay = 20000
        _tooltipTask.InitialDelay = 2000
        _tooltipTask.ReshowDelay = 2000

        Gantt1.DateScaler.ScrollButtonsVisible = False
        Gantt1.Grid.AllowRowResize = False
        ' Links drawn while the user is creating them are shown as 1-pixel blue lines.
        Gantt1.TimeItemLinks.CreationTimeItemLinkWidth = 1
        Gantt1.TimeItemLinks.CreationTimeItemLinkColor = Drawing.Color.Blue

        ' The grid is cached in a WithEvents field so its events can be handled, and it receives
        ' the grid context menu.
        Me.gridGantt = Gantt1.Grid
        Gantt1.Grid.ContextMenuStrip = cmsGrid

        ' Guarding on the column count keeps a second window from adding duplicate columns to the
        ' shared table, which would throw.
        If dtModificate.Columns.Count = 0 Then
            dtModificate.Columns.Add("idActivitate", GetType(Integer))
            dtModificate.Columns.Add("dataInceput", GetType(Date))
            dtModificate.Columns.Add("dataSfarsit", GetType(Date))
            dtModificate.Columns.Add("durata", GetType(Integer))
        End If

        ' These handlers are attached with AddHandler here, so they are active only after
        ' construction and not during InitializeComponent.
        AddHandler gridGantt.OnBeforeEditCell, AddressOf grid1_OnBeforeEditCell
        AddHandler gridGantt.OnAfterEditCell, AddressOf grid1_OnAfterEditCell
        AddHandler Gantt1.DateScaler.OnBeforeScaleOrSpanChange, AddressOf gantt1_OnBeforeScaleOrSpanChange

        _listaInstante.Add(Me)

        _dtActivitati = PmDataSet.Activitate

        ' The message-duration timer ticks every 100 ms.
        timerMesajDurata.Interval = 100

        GarneTo.Utilitare.SetariFormatare.FormateazaToolStrip(ToolStrip1)

    End Sub

#End Region

End Class
