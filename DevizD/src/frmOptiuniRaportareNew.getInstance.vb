' Keeps a shared list of options windows, one per structure code, and prepares each window for
' editing report settings. getInstance first reads the Structura table to work out which structure
' code the window belongs to. It then reuses the registered form for that code, or replaces it if
' it has been disposed. The constructor ties the form to an OptiuniStructura for that code and to
' its dataset, and the Load handler then runs the setup steps in a fixed order. FormClosing takes
' the form out of the shared list, so a later getInstance call creates a new one.
Imports DevizD.OptiuniStructura
Imports DevizD.DevExpress_XtraCharts
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Intermediar

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form

#Region "Controale"
#End Region

#Region "Stare obiect"
#Region "Instante curente"
    ''' <summary>
    ''' Shared by all instances and searched by _codStructura in getInstance; a form leaves the list
    ''' in FormClosing or when getInstance finds it disposed.
    ''' </summary>
    Private Shared _m_Instances As New List(Of frmOptiuniRaportareNew)

#End Region


#End Region

#Region "Atasari Evenimente"
#End Region

#Region "Constructori"
    Public Sub New(ByVal codStructura As Long, ByVal tipFereastra As enum_TipFereastraInvestitii)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        _codStructura = codStructura
        _tipFereastra = tipFereastra
        _Opt = New OptiuniStructura(codStructura)
        ' The form's dataset is the one exposed by _Opt, so the form and the options object use
        ' the same DSRapoarte data.
        DsRapoarte1 = _Opt.DSRapoarte

        SetariFormatare.FormateazaDataGridViewExport(dgvOptiuniAntet)

        ' The three editable grid columns get the background colour used for editable tables.
        dgcolPozitieElement.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolDenumireElement.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        dgcolVizibil.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub
#End Region

#Region "Proprietati publice"
    Public Shared Function getInstance(ByVal codStructura As Long, ByVal tipFereastra As enum_TipFereastraInvestitii) As frmOptiuniRaportareNew
        Dim codVal As Long
        'verific ca fereastra are capitol sau obiect
        Dim nivel As Long
        ' Reads the Nivel of the parent of codStructura, not of codStructura itself, and picks the
        ' target code from it. For example, a parent Nivel of 40 keeps codStructura; 100 uses the
        ' parent's code; 250 calls getInstance again with the parent's code; 1000 or more returns
        ' Nothing.
        nivel = _
            Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=(SELECT codParinte FROM Structura WHERE codStructura=" & codStructura & " )"))
        If nivel < 100 Then
            codVal = codStructura
        ElseIf nivel = 100 Then
            codVal = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura))
        ElseIf nivel < 1000 Then
            ' The recursion moves one level up per call and stops at the first parent whose Nivel
            ' is 100 or less.
            Return getInstance(Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructura)), tipFereastra)
        Else
            Return Nothing
        End If
        Dim uniqueInstance As frmOptiuniRaportareNew = Nothing

        ' Takes the first entry whose code matches codVal.
        For Each File_Info As frmOptiuniRaportareNew In _m_Instances
            If File_Info._codStructura = codVal Then
                uniqueInstance = File_Info
                Exit For
            End If
        Next


        If uniqueInstance Is Nothing Then
            uniqueInstance = New frmOptiuniRaportareNew(codVal, tipFereastra)
            _m_Instances.Add(uniqueInstance)
        ElseIf uniqueInstance.IsDisposed Then
            ' The disposed form is taken out of the list and a new one is added for the same code,
            ' so the list keeps one entry per code.
            _m_Instances.Remove(uniqueInstance)
            uniqueInstance = New frmOptiuniRaportareNew(codVal, tipFereastra)
            _m_Instances.Add(uniqueInstance)
        End If

        getInstance = uniqueInstance
    End Function
#End Region

#Region "Proprietati private"

#End Region

#Region "Proprietati interne"
    Private WithEvents _dtElemeteAntet As New DSRapoarte.ElementeAntetRaportDataTable

#End Region


#Region "Metode private"
    Private Sub setDataSource()

    End Sub
#End Region


#Region "Metode protected"
    Private Sub frmOptiuniRaportareNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        pagValoriText.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        pagOptiuniAntet.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Dim Cn As New Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The window title shows the Denumire of the resolved structure, read through a new
        ' connection built from utilDB's connection string.
        Dim comanda As String = "SELECT Denumire FROM Structura WHERE codStructura=" & _codStructura
        Me.Text = "Setari Rapoarte - " & utilDB.executeScalar(comanda, Cn)
        setDataSource()
        setupAdaptere()
        fillAll()
        importRanduriDefault()
        saveOptiuniLipsa()
        fillOptiuniPrototip()
        buildGridPrototip()
        ' Selects the row at index 1, the second row, so buildGridPrototip must leave at least two
        ' rows in dgvPrototip.
        dgvPrototip.Rows(1).Selected = True
    End Sub

    Private Sub frmOptiuniRaportareNew_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' remov obiectul din lista de instante DEOSEBIT FOARTE IMPORTANT!
        _m_Instances.Remove(Me)

    End Sub

    Private Sub frmOptiuniRaportareNew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        'eliberare resurse
        Me.Dispose()
        ' Disposes the form, then runs a collection of the form's own generation followed by a
        ' full collection.
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()
    End Sub

#End Region


#Region "Adaptere publice"
    ''' <summary>
    '''Adaptor pt saver de tip record
    ''' </summary>
    Public adpOptiuni As New SqlClient.SqlDataAdapter


    ''' <summary>
    '''Adaptor pt structura
    ''' </summary>
    ''' <remarks>
    ''' Fisierul asociat la Structura
    ''' </remarks>
    Public adpFisier As New SqlClient.SqlDataAdapter
    ''' <summary>
    '''adaptor pt structura si optiuni specifice structurii
    ''' </summary>
    Public adpSablonOptiuni As New SqlClient.SqlDataAdapter

    Public adpOptiuniStructura As New SqlClient.SqlDataAdapter
    Public adpValoriPosibile As New SqlClient.SqlDataAdapter
    Public adpDependenteSablonOptiuniRaportare As New SqlClient.SqlDataAdapter
#End Region

#Region "Proprietati"
    Public dgvOptiuni As System.Data.DataView = New DataView()

#End Region


#Region "Proprietati private"
    Private _codFisierPreview As Long = -1
    Private _tipFereastra As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Obiecte
    Private _ColumnChanging_modificareInterna As Boolean = False
#End Region


    Private Property coloanaSelectata As tipCelula

End Class
