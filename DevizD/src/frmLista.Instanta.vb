' Keeps two shared registries of open list windows so that callers reuse the window already open
' for a source code instead of building a second one. The two `getInstance` overloads search the
' registries and, when nothing usable is found, call one of two private constructors and register
' the new window. Each constructor runs `InitializeComponent`, turns on the cell-change handler
' flags, stores its arguments in fields and calls `INIT` last. A `Disposed` handler removes each
' window from both registries. The rest of the file holds per-window state (data tables, filters,
' flags) and export worksheets that are shared by every window.
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Constructori"
    Friend WithEvents dgvtbcMaterial_ICTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_ICTPDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_CoeficientRevizuire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_PretUnitarDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_MonedaDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_FurnizorDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_codPartenerdecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Private _CalculeazaPonderi As Boolean = False
    Friend WithEvents dgvtbcMaterial_PretUnitarInDecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_ValoareIndecontare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_IndiceActualizare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbcMaterial_TipPret As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Shared, so a single value holds for every window in the process; nothing in this file sets
    ''' or reads it.
    ''' </summary>
    Public Shared _refillResurseTMP As Boolean = False

    ''' <summary>
    ''' These lists are shared by every window of this type. An entry is removed from them when its
    ''' window is disposed.
    ''' </summary>
    Private Shared lstInstanteBP As New List(Of frmLista)
    ''' <summary>
    ''' Holds list windows and also price-base windows, because the price-base `getInstance` adds to
    ''' both lists. `getInstanceIfExists_` and the list overload of `getInstance` search only this
    ''' list.
    ''' </summary>
    Private Shared lstInstanceLR As New List(Of frmLista)
    Public ReadOnly Property DenumTabelResursaTMP() As String
        Get
            Return _denumTabelResursaTMP
        End Get
    End Property
    ''' <summary>
    ''' Only price-base windows are checked, and disposed ones are skipped. A closed window for this
    ''' code does not make this return True.
    ''' </summary>
    Public Shared Function isInstanced(ByVal codBazaPret As Int64) As Boolean
        For Each frm As frmLista In lstInstanteBP
            If frm.CodStructuraSursa = codBazaPret AndAlso Not frm.IsDisposed Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Searches the price-base registry and keeps the last match, since the loop does not exit
    ''' early. The delete and the construction run only when no match exists or the match is
    ''' disposed, so reopening a live window keeps its `GrupResursa` rows. For example, code 17 runs
    ''' "DELETE FROM GrupResursa WHERE codDeviz=17" before the new window is built.
    ''' </summary>
    Public Shared Function getInstance(ByVal codBazaPret As Int64, ByVal frmListaConnectionString As String, ByVal doarInCitire As Boolean) As frmLista
        Dim instanceDex As frmLista = Nothing
        Dim frm As frmLista
        For Each frm In lstInstanteBP
            If frm.CodStructuraSursa = codBazaPret Then
                instanceDex = frm
            End If
        Next

        If instanceDex Is Nothing OrElse instanceDex.IsDisposed Then
            'ne asiguram ca elementele salvate din deviz pentru conditii generale sunt sterse.
            Dim Sql_stergereCondGen As String = "DELETE FROM GrupResursa WHERE codDeviz=" & codBazaPret
            utilDB.executeNonQuery(Sql_stergereCondGen)
            instanceDex = New frmLista(codBazaPret, frmListaConnectionString, doarInCitire)
            ' The window goes into both registries, so `isInstanced` and both lookups can find it.
            ' `eliminaInstanta` removes it from both when it is disposed.
            lstInstanceLR.Add(instanceDex)
            lstInstanteBP.Add(instanceDex)
            AddHandler instanceDex.Disposed, AddressOf eliminaInstanta
        End If
        Return instanceDex
    End Function
    ''' <summary>
    ''' Matches by reference on `_formularDeviz`, returns the first hit and does not check
    ''' `IsDisposed`. The price-base constructor leaves `_formularDeviz` unset, so passing Nothing
    ''' can return such a window.
    ''' </summary>
    Public Shared Function getInstanceIfExists_(ByVal formularDeviz As frmDeviz) As frmLista
        For Each frm As frmLista In lstInstanceLR
            If frm._formularDeviz Is formularDeviz Then
                Return frm
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Matches only on `codStructuraSursa` and ignores `codStructura`, `tipLista` and
    ''' `formularDeviz`. Because this list also holds price-base windows, it can return a price-base
    ''' window with the same code. A window built here is not added to the price-base registry, so
    ''' `isInstanced` never sees it.
    ''' </summary>
    Public Shared Function getInstance(ByVal codStructura As Int64, ByVal codStructuraSursa As Int64,
                                        ByVal formularDeviz As frmDeviz,
                                        ByVal tipLista As enum_TipEditor, ByVal sursa As enum_pornireInitialaListeResurse,
                                        ByVal frmListaConnectionString As String, ByVal doarInCitire As Boolean) As frmLista
        Dim instanceDex As frmLista = Nothing
        For Each frm As frmLista In lstInstanceLR
            If frm.CodStructuraSursa = codStructuraSursa AndAlso Not frm.IsDisposed Then
                instanceDex = frm
                Exit For
            End If
        Next

        ' Disposed windows are taken out of the registries and skipped above. When no open window
        ' matches, a new window is appended.
        If instanceDex Is Nothing OrElse instanceDex.IsDisposed Then
            instanceDex = New frmLista(codStructura, codStructuraSursa, formularDeviz, tipLista, sursa, frmListaConnectionString, doarInCitire)
            lstInstanceLR.Add(instanceDex)
            AddHandler instanceDex.Disposed, AddressOf eliminaInstanta
        End If
        Return instanceDex
    End Function
    ''' <summary>
    ''' `List.Remove` returns False when the item is absent. That makes it harmless to remove a list
    ''' window from the price-base registry it was never added to.
    ''' </summary>
    Private Shared Sub eliminaInstanta(ByVal sender As Object, ByVal e As EventArgs)
        Dim frm As frmLista = DirectCast(sender, frmLista)
        lstInstanceLR.Remove(frm)
        lstInstanteBP.Remove(frm)
    End Sub
    ''' <summary>
    ''' Builds a price-base window: `_codStructura` stays 0 and the start source is always PENSIUNI.
    ''' The handler flags are set only after `InitializeComponent`, so cell events raised while the
    ''' designer builds the grids see them as False.
    ''' </summary>
    Private Sub New(ByVal codBazaPret As Int64, ByVal frmListaConnectionString As String, ByVal doarInCitire As Boolean)
        InitializeComponent()
        _initialisedComponent = True
        _dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiUtilaj_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiTransport_CellValueChanged_HandlerEnabled = True
        Dim sursa As enum_pornireInitialaListeResurse = enum_pornireInitialaListeResurse.DeschidereInitialaListaResurse_PENSIUNI
        _tipLista = enum_TipEditor.frmBP
        _codStructuraSursa = codBazaPret
        _frmListaConnectionString = frmListaConnectionString
        _pornireInitialaListeResurse = sursa
        _doarInCitire = doarInCitire
        INIT()
    End Sub
    ''' <summary>
    ''' Builds a list window. When the caller passes PENSIUNI, the start source is read from the
    ''' registry value "DeschidereInitialaListaResurse" instead. Any other value is used as given.
    ''' </summary>
    Private Sub New(ByVal codStructura As Int64, ByVal codStructuraSursa As Int64,
                    ByVal formularDeviz As frmDeviz,
                    ByVal tipLista As enum_TipEditor, ByVal sursa As enum_pornireInitialaListeResurse,
                    ByVal frmListaConnectionString As String, ByVal doarInCitire As Boolean)
        InitializeComponent()
        _initialisedComponent = True
        _dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiUtilaj_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiTransport_CellValueChanged_HandlerEnabled = True
        Dim sursaEfectiva As enum_pornireInitialaListeResurse
        Select Case sursa
            Case enum_pornireInitialaListeResurse.DeschidereInitialaListaResurse_PENSIUNI
                Try
                    ' `CType` from Long to an enum does not check that the number is a defined
                    ' member. A stored value of 2 becomes enum value 2 whether or not it has a
                    ' name. A missing or non-numeric value throws and falls back to PENSIUNI.
                    sursaEfectiva = CType(CLng(clsFormatareCheckBox.regKey_DevizD_Value("", "DeschidereInitialaListaResurse")), enum_pornireInitialaListeResurse)
                Catch ex As Exception
                    sursaEfectiva = enum_pornireInitialaListeResurse.DeschidereInitialaListaResurse_PENSIUNI
                End Try
            Case Else
                sursaEfectiva = sursa
        End Select
        _tipLista = tipLista
        _codStructura = codStructura
        _codStructuraSursa = codStructuraSursa
        _frmListaConnectionString = frmListaConnectionString
        _pornireInitialaListeResurse = sursaEfectiva
        _formularDeviz = formularDeviz
        _doarInCitire = doarInCitire
        INIT()
    End Sub
    Private _operatiePret As String = "Pretul meu"
    ''' <summary>
    ''' Field initializers run once per window during construction. The table name is therefore
    ''' captured when the window is built, and a later reassignment of
    ''' `FrmSelectDB.denumTabelResursaTMP` does not reach this window.
    ''' </summary>
    Private _denumTabelResursaTMP As String = FrmSelectDB.denumTabelResursaTMP
    Private _valoareCodSursa_ResursaStearsa As Int64 = Constante.ValoareCodSursa_ResursaStearsa
    Private _codStructura As Int64
    Public _codStructuraSursa As Int64
    ''' <summary>
    ''' Both constructors overwrite this default, and also the one on
    ''' `_pornireInitialaListeResurse`.
    ''' </summary>
    Public _tipLista As enum_TipEditor = enum_TipEditor.frmLR
    Private _pornireInitialaListeResurse As enum_pornireInitialaListeResurse = enum_pornireInitialaListeResurse.DeschidereInitialaListaResurse_PENSIUNI
    Private _frmListaConnectionString As String
    ''' <summary>
    ''' This is the window identity that `getInstanceIfExists_` compares by reference. `WithEvents`
    ''' lets this class handle events raised by that form.
    ''' </summary>
    Public WithEvents _formularDeviz As frmDeviz
    Private _coduriDecont As String = ""
    ''' <summary>
    ''' Each window gets its own typed tables, one per resource kind (materials, labour, equipment,
    ''' transport), plus a totals table. Edits in one window do not touch another window's rows.
    ''' </summary>
    Private WithEvents _dtMateriale As New dsListaPreturi.MaterialeDataTable
    Private WithEvents _dtManopera As New dsListaPreturi.ManoperaDataTable
    Private WithEvents _dtUtilaj As New dsListaPreturi.UtilajDataTable
    Private WithEvents _dtTransport As New dsListaPreturi.TransportDataTable
    Private WithEvents _dtSumare As New dsDeviz.TotaluriDecontDataTable
    Private _doarInCitire As Boolean
#End Region

#Region "Corp: Declatrati"
    Private _initialisedComponent As Boolean = False
    ''' <summary>
    ''' The worksheets are Shared: one set exists for the whole process, and assigning one from any
    ''' window replaces it for every window.
    ''' </summary>
    Private Shared _sheetMaterial As CarlosAg.ExcelXmlWriter.Worksheet
    Private Shared _sheetFraht As CarlosAg.ExcelXmlWriter.Worksheet
    Private Shared _sheetManopera As CarlosAg.ExcelXmlWriter.Worksheet
    Private Shared _sheetUtilaj As CarlosAg.ExcelXmlWriter.Worksheet
    Private Shared _sheetTransport As CarlosAg.ExcelXmlWriter.Worksheet
    Private _nrCol As Int32

    ''' <summary>
    ''' Plain pass-through accessors to the shared worksheets; they add no checks.
    ''' </summary>
    Public Shared Property sheetMaterial() As CarlosAg.ExcelXmlWriter.Worksheet
        Get
            Return _sheetMaterial
        End Get
        Set(ByVal value As CarlosAg.ExcelXmlWriter.Worksheet)
            _sheetMaterial = value
        End Set
    End Property
    Public Shared Property sheetFraht() As CarlosAg.ExcelXmlWriter.Worksheet
        Get
            Return _sheetFraht
        End Get
        Set(ByVal value As CarlosAg.ExcelXmlWriter.Worksheet)
            _sheetFraht = value
        End Set
    End Property
    Public Shared Property sheetManopera() As CarlosAg.ExcelXmlWriter.Worksheet
        Get
            Return _sheetManopera
        End Get
        Set(ByVal value As CarlosAg.ExcelXmlWriter.Worksheet)
            _sheetManopera = value
        End Set
    End Property
    Public Shared Property sheetUtilaj() As CarlosAg.ExcelXmlWriter.Worksheet
        Get
            Return _sheetUtilaj
        End Get
        Set(ByVal value As CarlosAg.ExcelXmlWriter.Worksheet)
            _sheetUtilaj = value
        End Set
    End Property
    Public Shared Property sheetTransport() As CarlosAg.ExcelXmlWriter.Worksheet
        Get
            Return _sheetTransport
        End Get
        Set(ByVal value As CarlosAg.ExcelXmlWriter.Worksheet)
            _sheetTransport = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the worksheets, the column count belongs to each window.
    ''' </summary>
    Public Property nrCol() As Int32
        Get
            Return _nrCol
        End Get
        Set(ByVal value As Int32)
            _nrCol = value
        End Set
    End Property
#End Region

#Region "Corp: Manipulat METADATA"
    ''' <summary>
    ''' Visual Basic strings have no escape sequences, so this value holds two backslash characters
    ''' followed by the name.
    ''' </summary>
    Private _locatieRegistriSetari As String = "\\Lista Deviz"
    Public ReadOnly Property LocatieRegistriSetari() As String
        Get
            Return _locatieRegistriSetari
        End Get
    End Property
#End Region


#Region "Corp: Manipulat TABULATOARE"

    ''' <summary>
    ''' All handler flags start False. The constructors switch on the four CellValueChanged flags
    ''' after `InitializeComponent`. The CurrentCellChanged flag is left False by both constructors.
    ''' </summary>
    Private _dgvListaPreturiMateriale_CellValueChanged_HandlerEnabled As Boolean = False

    Private _ModificareAlteColoaneMaterial As Boolean = False

    Private _dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled As Boolean = False

    Private _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled As Boolean = False

    Private _ModificareAlteColoaneManopera As Boolean = False

    Private _dgvListaPreturiUtilaj_CellValueChanged_HandlerEnabled As Boolean = False

    Private _ModificareAlteColoaneUtilaj As Boolean = False

    Private _dgvListaPreturiTransport_CellValueChanged_HandlerEnabled As Boolean = False

    Private _ModificareAlteColoaneTransport As Boolean = False

    ''' <summary>
    ''' Starts at `DateTime.MinValue`, the earliest value `DateTime` can hold.
    ''' </summary>
    Private _MomentInitiereCalculare As DateTime = DateTime.MinValue
#End Region

#Region "Corp: Filtrate"
    ''' <summary>
    ''' Filter dictionaries are per window, keyed and valued by strings: one each for materials,
    ''' labour, equipment and transport, plus one for transport of materials. Filters set in one
    ''' window do not carry over to another.
    ''' </summary>
    Private filtreMaterial As New Generic.Dictionary(Of String, String)
    Private filtreManopera As New Generic.Dictionary(Of String, String)
    Private filtreUtilaj As New Generic.Dictionary(Of String, String)
    Private filtreTransport As New Generic.Dictionary(Of String, String)
    Private filtreTransportMaterial As New Generic.Dictionary(Of String, String)
#End Region

#Region "Corp: Gestionat forme: Caracteristici sau Alias"
    ''' <summary>
    ''' Both always-on-top flags start False for each new window.
    ''' </summary>
    Private _AlwaysOnTop_Caracteristici As Boolean = False

    Private _AlwaysOnTop_Alias As Boolean = False
#End Region

End Class
