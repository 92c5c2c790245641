' Sets up the activity edit form, which works in one of two modes. One constructor edits one or
' several existing activities. The other adds a new activity or a milestone. Both constructors
' follow a fixed order of steps. First InitializariComune_1 stores the dataset and the parent
' form, builds the custom-field tables and creates the controls. Next, for a single activity,
' InitializariComune_2 loads its data. Last, InitializariComune_3 configures the date pickers, the
' grid and the hours label. The shared lists of modified ids and cells are cleared each time a
' form is built, so only the latest form's changes are kept in them.
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports GarneTo.PMClase.Activitate
Imports GarneTo.PMClase.Resursa

Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Imports System.Collections.Generic

Imports PlexityHide.GTP
Imports PlexityHide.GTP.GanttChart
Imports PlexityHide.GTP.GridChartCommon
Imports PlexityHide.GTP.ProjectLoader
Imports ICSharpCode

Partial Public Class frmModificaActivitate_2011
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by all instances of the form; both constructors reset it to False after the common
    ''' initialization.
    ''' </summary>
    Public Shared deplasat As Boolean = False
    Public Shared idActModificate As New ArrayList()
    Public Shared celuleModificate As New ArrayList()

    ''' <summary>
    ''' Parses the worker-count textbox on each read, so empty or non-numeric text makes CInt throw
    ''' instead of returning a default.
    ''' </summary>
    Private Property NumarMuncitoriNecesar() As Integer
        Get
            Return CInt(txtNumarMuncitoriNecesar.Text.Trim)
        End Get
        Set(ByVal value As Integer)
            txtNumarMuncitoriNecesar.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' Parses the total labour-hours textbox with CDec; empty or non-numeric text throws.
    ''' </summary>
    Private Property TotalManopera() As Decimal
        Get
            Return CDec(txtTotalOreManoperaNecesare.Text.Trim)
        End Get
        Set(ByVal value As Decimal)
            txtTotalOreManoperaNecesare.Text = value.ToString
        End Set
    End Property

    Private _numarMuncitoriAlocatiActivitate As Integer = 1

#Region "Sub New"
    ''' <summary>
    ''' Default Constructor, used for modifying activities
    ''' </summary>
    ''' <remarks></remarks>

    Dim listaID As New List(Of Long)
    ''' <summary>
    ''' Filled in parallel with listaID by frmActivitati.Frunzele, so the same index gives a leaf
    ''' activity's id in listaID and its Gantt cell here.
    ''' </summary>
    Dim listaCELULE As New ArrayList
    Dim adaugare As Boolean = False
    Dim eInserare As Boolean = False
    Dim refacSimbol As Boolean = True
    Dim inchid As Boolean = True
    Dim blocatDeNumUpDown As Boolean = False
    Dim amFocusDataInceput As Boolean = False
    Dim amFocusDataSfarsit As Boolean = False
    Dim valid As Boolean = True
    ''' <summary>
    ''' Expects at least one id: with one id it runs the full single-activity setup, and with an
    ''' empty list the read of idActivitati(0) would throw. refacSimbol is stored before
    ''' InitializariComune_1, which forces it to False when eInserare is True.
    ''' </summary>
    Public Sub New(ByVal frmAct As frmActivitati, ByVal idActivitati As List(Of Long), ByRef dset As pmDataSet, ByVal actComp As Activitate, ByVal eInserare As Boolean, ByVal refacSimbol As Boolean, Optional ByVal idp As Integer = 0)
        _lstIdActivitati = idActivitati
        Me.refacSimbol = refacSimbol
        InitializariComune_1(frmAct, dset, eInserare, False, actComp)
        deplasat = False
        ' In multi-activity mode, the navigation, the name group and the precedence, fields and
        ' notes tabs are removed. The value editors are disabled and the per-field checkboxes are
        ' shown instead.
        If idActivitati.Count > 1 Then
            'daca sunt mai multe activitati deodata se initializeaza partial
            btnInainte.Visible = False
            btnInapoi.Visible = False
            cbOpen.Visible = False
            Me.Controls.Remove(grpDenumireActivitate)
            tbcModificActivitate.Location = New Point(8, 8)
            tbcModificActivitate.Size = New Size(563, 313)
            eUna = False
            tbcModificActivitate.TabPages.Remove(tbpPrecedenta)
            tbcModificActivitate.TabPages.Remove(tbpCampuri)
            tbcModificActivitate.TabPages.Remove(tbcNote)
            ' Only one project date is shown, either the start or the end, depending on whether
            ' the project keeps track of start (DI) or end (DS) dates.
            If _ds.Proiect(0).tinContDIDS.Equals("DI") Then
                dtpDataInceput.Value = _ds.Proiect(0).dataInceput
                cbDI.Visible = True
            Else
                dtpDataSfarsit.Value = _ds.Proiect(0).dataSfarsit
                cbDS.Visible = True
            End If
            cbDurata.Visible = True
            cbProc.Visible = True
            cbDI.Visible = _ds.Proiect(0).tinContDIDS.Equals("DI")
            cbMan.Visible = True
            cbMunc.Visible = True
            cbCantitate.Visible = True
            cbUM.Visible = True
            dudProcent.Enabled = False
            dtpDataInceput.Enabled = False
            dtpDataSfarsit.Enabled = False
            txtTotalOreManoperaNecesare.Enabled = False
            btnGetNecesarManopera.Enabled = False
            txtNumarMuncitoriNecesar.Enabled = False
            txtCantitate.Enabled = False
            txtUM.Enabled = False
            btnGetNecesarManopera.Visible = False
            btnGetDurata.Visible = False
            btnGetNumarMuncitoriNecesar.Visible = False
            txtDurata.Enabled = False
            cmbAleg.Visible = False
        Else
            eUna = True
            cbOpen.Location = New Point(88, 10)
            'in cazul in care se modifica o activitate se face un loop si se iau toate activitatile frunza din Gantt
            'Atentie, atunci cand se salveaza o act, se verifica si ca nu cumva la actualizarea datelor sa intre ca act frunza si la modificarea datelor
            Dim i As Integer = 0
            Dim actFrunza() As DataRow = CType(frmAct.PmDataSet.Activitate, DataTable).Select("codObiect = 0")

            ' Walks every root node of the Gantt grid and collects all leaf activities, so the
            ' forward/back buttons can step through them in grid order.
            For Each parent As GridNode In frmAct.Gantt1.Grid.GridStructure.RootNodes
                '21 mai 2012
                frmAct.Frunzele(CInt(parent.GetCell(0).Content.Value.ToString()), listaID, listaCELULE, parent, False, "")
            Next

            Dim idAct As Integer = CType(idActivitati(0), Integer)

            getActivitate(idAct, dset)

            If listaID.Contains(act.IDActivitate) Then
                ' If the activity is not among the leaves, pozitieCurenta keeps its existing
                ' value, and celulaCurenta is read from that position.
                pozitieCurenta = listaID.IndexOf(act.IDActivitate)
            End If
            celulaCurenta = listaCELULE(pozitieCurenta)

            _idParinte = idp
            _idActivitate = idAct

            InitializariComune_2(idAct)


        End If
        InitializariComune_3()

        txtDenumireActivitate.TabStop = True
        txtDenumireActivitate.Select()
        txtDenumireActivitate.TabIndex = 0

        txtDenumireActivitate.Focus()

        'daca sunt mai multe activitati blochez datafixa si milestone
        If idActivitati.Count > 1 Then
            cbMilestone.Enabled = False
            cbDataFixa.Enabled = False
        Else
            cbMilestone.Enabled = True
            cbDataFixa.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Constructor used for adding new activities, or branches, 
    ''' depending on eInserare parameter
    ''' </summary>
    ''' <param name="frmAct"></param>
    ''' <param name="idActivitate"></param>
    ''' <param name="dset"></param>
    ''' <param name="eInserare"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal frmAct As frmActivitati, ByVal idActivitate As Long, ByRef dset As pmDataSet, ByVal isMilestone As Boolean, ByVal actComp As Activitate, ByVal eInserare As Boolean, Optional ByVal idp As Integer = 0)
        ' Calls getActivitate before InitializariComune_1. This works because getActivitate reads
        ' the dset argument and does not use _ds, which is only assigned later.
        Me.eUna = True

        _idParinte = idp
        _idActivitate = idActivitate
        getActivitate(idActivitate, dset)
        InitializariComune_1(frmAct, dset, eInserare, True, actComp)
        ' A new milestone gets milestone formatting and loses the resources tab.
        If isMilestone Then
            cbMilestone.Checked = True
            formatareDacaMilestone()

            tbcModificActivitate.TabPages.Remove(tbpResurse)
        End If

        deplasat = False
        btnInainte.Visible = False
        btnInapoi.Visible = False
        ' Places the open checkbox, the multiple checkbox, the activity-count box and its label in
        ' one row, each 5 pixels after the previous one. For example, if cbOpen is 80 wide,
        ' cbMultipla goes to x = 9 + 80 + 5 = 94.
        cbOpen.Location = New Point(9, 10)
        cbMultipla.Location = New Point(cbOpen.Location.X + cbOpen.Width + 5, 10)
        tbNrAct.Location = New Point(cbMultipla.Location.X + cbMultipla.Width + 5, 7)
        Label34.Location = New Point(tbNrAct.Location.X + tbNrAct.Width + 5, 10)
        cbMultipla.Visible = True
        tbNrAct.Visible = True
        Label34.Visible = True

        InitializariComune_2(idActivitate)
        InitializariComune_3()

        cbMilestone.Enabled = True
    End Sub
    Private _parametriSalvare As New ParametriSalvare
    ''' <summary>
    ''' Initialize common variables
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializariComune_1(ByVal frmAct As frmActivitati, ByRef dset As pmDataSet, ByVal eInserare As Boolean, ByVal eAdaugare As Boolean, ByVal actComp As Activitate)
        _ds = dset
        _frmAct = frmAct
        Me.eInserare = eInserare

        idActModificate.Clear()
        celuleModificate.Clear()
        adaugare = eAdaugare
        ' When inserting, the symbol is never rebuilt, whatever the caller passed.
        If eInserare Then
            refacSimbol = False
        End If

        _dtText = New DataTable()
        _dtNumeric = New DataTable()
        _dtData = New DataTable()
        _dtColumnDen1 = New DataColumn("Denumire", Type.GetType("System.String"))
        _dtColumnDen1.ReadOnly = True
        _dtColumnDen2 = New DataColumn("Denumire", Type.GetType("System.String"))
        _dtColumnDen2.ReadOnly = True
        _dtColumnDen3 = New DataColumn("Denumire", Type.GetType("System.String"))
        _dtColumnDen3.ReadOnly = True
        _dtColumnCamp1 = New DataColumn("Camp", Type.GetType("System.String"))
        _dtColumnCamp2 = New DataColumn("Camp", Type.GetType("System.String"))
        _dtColumnCamp3 = New DataColumn("Camp", Type.GetType("System.String"))
        _dtColumnVal1 = New DataColumn("Valoare", Type.GetType("System.String"))
        _dtColumnVal2 = New DataColumn("Valoare", Type.GetType("System.Double"))
        _dtColumnVal3 = New DataColumn("Valoare", Type.GetType("System.DateTime"))
        _dtText.Columns.Add(_dtColumnDen1)
        _dtText.Columns.Add(_dtColumnCamp1)
        _dtText.Columns.Add(_dtColumnVal1)
        _dtNumeric.Columns.Add(_dtColumnDen2)
        _dtNumeric.Columns.Add(_dtColumnCamp2)
        _dtNumeric.Columns.Add(_dtColumnVal2)
        _dtData.Columns.Add(_dtColumnDen3)
        _dtData.Columns.Add(_dtColumnCamp3)
        _dtData.Columns.Add(_dtColumnVal3)
        InitializeComponent()
        _actComp = actComp
    End Sub
    Private Sub InitializariComune_2(ByVal idActivitate As Long)
        ' Requires cmbAleg to have at least one item; selecting index 0 on an empty list throws.
        cmbAleg.SelectedIndex = 0
        ' An id of 0 means a new activity: it gets the defaults from afizez, and no custom-field
        ' values are loaded.
        If idActivitate <> 0 Then
            AfisezInformatiiActivitate()
            UmpleValoriCampuri("text")
            UmpleValoriCampuri("numeric")
            UmpleValoriCampuri("data")
        Else
            'add new activity
            afizez()
        End If
        rbtText.Checked = True
    End Sub
    Private Sub InitializariComune_3()
        configurareDtpInceputSfarsit()
        formatareDataGridView()
        setLabelNumarOre()
    End Sub
    ''' <summary>
    ''' An id of 0 creates a new activity with NewActivitate. Any other id is loaded from the
    ''' dataset's Activitate table.
    ''' </summary>
    Private Sub getActivitate(ByVal idActivitate As Long, ByRef dset As pmDataSet)
        If idActivitate <> 0 Then
            act = Activitate.GetActivitate(idActivitate, True, dset.Activitate, True, True, 99)
        Else
            act = NewActivitate(True, dset.Activitate)
        End If
    End Sub
    ''' <summary>
    ''' Unknown type names fall back to the text table. This method appends rows, so calling it
    ''' twice for one type would list the fields twice.
    ''' </summary>
    Private Sub UmpleValoriCampuri(ByVal tip As String)
        Dim dtTemp As DataTable  'text
        Select Case tip
            Case "text"
                dtTemp = _dtText
            Case "numeric"
                dtTemp = _dtNumeric
            Case "data"
                dtTemp = _dtData
            Case Else
                dtTemp = _dtText
        End Select

        ' Looks up the activity by its composite key of activity id and save id. If there is no
        ' such row, the table stays empty.
        Dim drActAles As DataRow = _ds.Activitate.FindByidActivitateidSalvare(CInt(act.IDActivitate), act.IDSalvare)
        If Not (drActAles Is Nothing) Then

            Dim drvSet As DataRow()
            Dim drv As DataRow
            Dim drn As DataRow

            Dim i As Integer

            ' The LIKE filter matches by substring, so every field in use whose name contains the
            ' type word is selected. For example, a field named "text2" with header "Supplier"
            ' gives a row ("Supplier", "text2", the activity's text2 value).
            drvSet = _ds.Campuri.Select("denumire like '%" & tip & "%' AND utilizat = True")
            For i = 0 To drvSet.Length - 1
                drv = drvSet(i)
                drn = dtTemp.NewRow
                drn("Denumire") = drv("header")
                drn("Camp") = drv("denumire")
                ' The value is taken from the activity column with the same name as the field. In
                ' the numeric and date tables, it must be convertible to Double or DateTime.
                drn("Valoare") = drActAles(CStr(drv("denumire")))
                dtTemp.Rows.Add(drn)
            Next i

        End If
    End Sub
#End Region
End Class
