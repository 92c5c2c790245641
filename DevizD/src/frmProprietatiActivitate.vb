' Edits one Gantt task: Fill copies a TaskRow into the form's controls, and the public properties
' read and write those controls. The precedence tab and the resources tab are each built only when
' first needed and rebuilt after every Fill, on local DataTables that back the grids. Salvare
' writes edited precedence rows back into the shared link table, and then the OK, back and forward
' buttons raise their events. The two date pickers derive each other through the project's
' calendar, and _InFill stops that while Fill is loading. The constructor must run before Fill,
' and Fill before anything else is used.
Option Compare Text

Imports GarneTo.Utilitare
Public Class frmProprietatiActivitate
#Region " Proprietati "

    ''' <summary>
    ''' Set by Fill. Structure-sourced tasks ("S") get -1 in the three deviz codes, which makes
    ''' InitializareCodDevizCodGrupResursaPozitieInDeviz skip narrowing the resource reports.
    ''' </summary>
    Private _codStructura As Int64
    Private _codDeviz As Int64
    Private _codGrupResursa As Int64
    Private _PozitieInDeviz As Int64

    ''' <summary>
    ''' Key of the edited task. It filters links by successor in fillPrecedenta and forms half of
    ''' the composite link key in Salvare.
    ''' </summary>
    Private _codActivitateString As String
    Private _tabelSursa As String

    ''' <summary>
    ''' Lazy-load flags, reset by Fill, so a form reused for another task reloads both tabs instead
    ''' of showing the previous task's rows.
    ''' </summary>
    Private _incarcatTabPrecedenta As Boolean = False
    Private _incarcatTabResurse As Boolean = False

    ''' <summary>
    ''' Local tables behind dtgPrecedenta and dtgResurse. Their columns are added once, on first
    ''' fill, and only their rows are cleared on later reloads.
    ''' </summary>
    Private _dtPrecedenta As New DataTable
    Private _dtResurse As New DataTable

    ''' <summary>
    ''' Shared dataset tables handed in by the constructor. Salvare changes _dtLink rows in place.
    ''' </summary>
    Private _dtTask As dsGantt.TaskDataTable
    Private _dtLink As dsGantt.LinkDataTable

    ''' <summary>
    ''' Project object that supplies the working-day functions, the tinContDS mode flag and
    ''' numarOreStandard.
    ''' </summary>
    Private _pr As ProiectPM

    Public ReadOnly Property CodActivitate() As String
        Get
            Return _codActivitateString
        End Get
    End Property

    Public Property Simbol() As String
        Get
            Return txtSimbolActivitate.Text
        End Get
        Set(ByVal value As String)
            txtSimbolActivitate.Text = value
        End Set
    End Property

    Public Property Denumire() As String
        Get
            Return txtDenumireActivitate.Text
        End Get
        Set(ByVal value As String)
            txtDenumireActivitate.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The getter passes the picker value through _pr.getUrmatoareaZiLucratoare, so the date read
    ''' back can differ from the one shown. The setter writes the raw value.
    ''' </summary>
    Public Property DataInceput() As Date
        Get
            Return _pr.getUrmatoareaZiLucratoare(dtpDataInceput.Value)
        End Get
        Set(ByVal value As Date)
            dtpDataInceput.Value = value
        End Set
    End Property

    Public Property DataSfarsit() As Date
        Get
            Return _pr.getUrmatoareaZiLucratoare(dtpDataSfarsit.Value)
        End Get
        Set(ByVal value As Date)
            dtpDataSfarsit.Value = value
        End Set
    End Property

    Public Property ProcentRealizat() As Decimal
        Get
            Return dudProcent.Value
        End Get
        Set(ByVal value As Decimal)
            dudProcent.Value = value
        End Set
    End Property

    Public Property PunctIntermediar() As Boolean
        Get
            Return cbMilestone.Checked
        End Get
        Set(ByVal value As Boolean)
            cbMilestone.Checked = value
        End Set
    End Property

    Public Property DataFixa() As Boolean
        Get
            Return cbDataFixa.Checked
        End Get
        Set(ByVal value As Boolean)
            cbDataFixa.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' The text is parsed with CDec and written with CStr, both using the current culture, so the
    ''' round trip keeps the user's decimal separator.
    ''' </summary>
    Public Property Cantitate() As Decimal
        Get
            Return CDec(txtCantitate.Text)
        End Get
        Set(ByVal value As Decimal)
            txtCantitate.Text = CStr(value)
        End Set
    End Property

    Public Property UM() As String
        Get
            Return txtUM.Text
        End Get
        Set(ByVal value As String)
            txtUM.Text = value
        End Set
    End Property

    Public Property OreManoperaNecesare() As Decimal
        Get
            Return CDec(txtTotalOreManoperaNecesare.Text)
        End Get
        Set(ByVal value As Decimal)
            txtTotalOreManoperaNecesare.Text = CStr(value)
        End Set
    End Property

    ''' <summary>
    ''' Reports zero whenever the team size is zero, whatever the duration box shows, so the date
    ''' recalculations then use a zero duration.
    ''' </summary>
    Public Property DurataZile() As Decimal
        Get
            If NumarMuncitoriEchipa = 0 Then
                Return Decimal.Zero
            End If

            Return CDec(txtDurata.Text)
        End Get
        Set(ByVal value As Decimal)
            txtDurata.Text = CStr(value)
        End Set
    End Property

    ''' <summary>
    ''' CInt accepts decimal text and rounds it with banker's rounding, so "2.5" gives 2.
    ''' </summary>
    Public Property NumarMuncitoriEchipa() As Integer
        Get
            Dim i As Integer
            i = CInt(txtNumarMuncitoriNecesar.Text)
            Return i
        End Get
        Set(ByVal value As Integer)
            txtNumarMuncitoriNecesar.Text = CStr(value)
        End Set
    End Property

#End Region ' Proprietati

#Region " Evenimente Publice "

    ''' <summary>
    ''' Raised only after Salvare has pushed precedence edits into _dtLink.
    ''' </summary>
    Public Event OKClicked()
    Public Event InapoiClicked()
    Public Event InainteClicked()

#End Region 'Evenimente Publice

    ''' <summary>
    ''' Stores the shared tables and the project. Then it collapses either the Denumire or the
    ''' Simbol panel according to the shared ProiectPM.elementeAfisare setting, and any other value
    ''' leaves both panels visible.
    ''' </summary>
    Public Sub New(ByRef dtTask As dsGantt.TaskDataTable, ByRef dtLink As dsGantt.LinkDataTable, ByVal pr As ProiectPM)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _dtTask = dtTask
        _dtLink = dtLink
        _pr = pr

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Select Case ProiectPM.elementeAfisare
            Case ProiectPM.enum_elementeAfisare.Simbol
                scSimbolDenumire.Panel2Collapsed = True
            Case ProiectPM.enum_elementeAfisare.Denumire
                scSimbolDenumire.Panel1Collapsed = True
        End Select
    End Sub

    ''' <summary>
    ''' True while Fill loads values, so the date pickers' ValueChanged handlers do not recompute
    ''' and overwrite the dates just loaded from the task.
    ''' </summary>
    Dim _InFill As Boolean = False
    Public Sub Fill(ByVal idActivitate As String, ByVal drTask As dsGantt.TaskRow)
        _InFill = True

        _codActivitateString = idActivitate

        ' Option Compare Text makes these matches case-insensitive. An unknown source only shows
        ' an error, and loading continues with the previous task's codes left unchanged.
        Select Case drTask.TabelSursa
            Case "S"    'Suntem in cazul in care activitatea provine din structura
                _codStructura = drTask.codStructura
                _codDeviz = -1
                _codGrupResursa = -1
                _PozitieInDeviz = -1
                ' The symbol can be edited only for activities that come from a deviz.
                Me.txtSimbolActivitate.Enabled = False
            Case "GR"   'Suntem in cazul in care activitatea provine dintr-un deviz
                _codStructura = drTask.codStructura
                _codDeviz = drTask.codDeviz
                _codGrupResursa = drTask.codGrupResursa
                _PozitieInDeviz = drTask.Pozitie
                Me.txtSimbolActivitate.Enabled = True
            Case Else
                MessageBox.Show("Sursa necunoscuta: " & drTask.TabelSursa & "." & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select

        _tabelSursa = drTask.TabelSursa
        Me.Simbol = drTask.SimbolBD
        Me.Denumire = drTask.DenumireBD
        Me.DataInceput = drTask.Start
        Me.DataSfarsit = drTask._Stop
        Me.ProcentRealizat = drTask.ProcentRealizat
        Me.PunctIntermediar = drTask.IsMileStone
        Me.DataFixa = drTask.DataFixa
        Me.Cantitate = drTask.Cantitate
        Me.UM = drTask.UM
        Me.OreManoperaNecesare = drTask.OreManoperaUtilizator
        Me.DurataZile = drTask.DurataZile
        Me.NumarMuncitoriEchipa = drTask.NumarMuncitoriUtilizator

        ' Exactly one picker is editable. When tinContDS is set, the user edits the end date and
        ' the start is derived from it (see dtpDataSfarsit_ValueChanged), and when it is clear the
        ' reverse applies.
        Me.dtpDataInceput.Enabled = Not _pr.tinContDS
        Me.dtpDataSfarsit.Enabled = _pr.tinContDS

        ' Reset here so that the next tab selection rebuilds the grids for this task.
        _incarcatTabPrecedenta = False
        _incarcatTabResurse = False

        ' Called directly because reselecting the tab that is already current raises no event, and
        ' this loads that tab at once.
        tbcModificActivitate_SelectedIndexChanged(Me.tbcModificActivitate, New EventArgs)

        _InFill = False
    End Sub

    Public Sub selectTabResurse()
        tbcModificActivitate.SelectedTab = tbpResurse
    End Sub

#Region " Precedenta "

    ''' <summary>
    ''' Dispatches on the tab name, and each branch loads its grid only once per Fill.
    ''' </summary>
    Private Sub tbcModificActivitate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcModificActivitate.SelectedIndexChanged
        Select Case tbcModificActivitate.SelectedTab.Name
            Case tbpPrecedenta.Name
                fillPrecedentaIfEmpty()
            Case tbpResurse.Name
                fillResurseIfEmpty()
        End Select
    End Sub

#Region " Precedenta "

    Private Sub fillPrecedentaIfEmpty()
        If Not _incarcatTabPrecedenta Then
            fillPrecedenta()
        End If
    End Sub

    ''' <summary>
    ''' Lists every link whose successor is this task, and looks up each predecessor task by code to
    ''' get its symbol and names. The filter compares the successor code as a quoted string literal.
    ''' </summary>
    Private Sub fillPrecedenta()
        _dtPrecedenta.Clear()
        If _dtPrecedenta.Columns.Count = 0 Then
            addColoaneDtPrecedentaLocal()
        End If

        'Luam toate precedentele primitivului curent
        Dim drLink As dsGantt.LinkRow
        Dim drTask As dsGantt.TaskRow

        For Each drLink In _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & _codActivitateString & "'")
            drTask = _dtTask.FindBycodTask(drLink.codPredecesor)

            addRowDtPrecedentaLocal(drLink.codPredecesor, drTask.Simbol, drTask.Denumire, drTask.DenumireBD, drLink.tipPrecedenta, drLink.intarziere)
        Next

        'Setam sursa de date a gridului, dar numai daca aceasta nu a fost deja initializata
        If IsNothing(Me.dtgPrecedenta.DataSource) Then
            Me.dtgPrecedenta.DataSource = _dtPrecedenta
        End If

        _incarcatTabPrecedenta = True
    End Sub

    Private Sub addColoaneDtPrecedentaLocal()
        _dtPrecedenta.Columns.Add(_dtLink.codPredecesorColumn.ColumnName, _dtLink.codPredecesorColumn.DataType)
        _dtPrecedenta.Columns.Add(_dtTask.SimbolColumn.ColumnName, _dtTask.SimbolColumn.DataType)
        _dtPrecedenta.Columns.Add(_dtTask.DenumireColumn.ColumnName, _dtTask.DenumireColumn.DataType)
        _dtPrecedenta.Columns.Add(_dtTask.DenumireBDColumn.ColumnName, _dtTask.DenumireBDColumn.DataType)
        _dtPrecedenta.Columns.Add(_dtLink.tipPrecedentaColumn.ColumnName, _dtLink.tipPrecedentaColumn.DataType)
        _dtPrecedenta.Columns.Add(_dtLink.intarziereColumn.ColumnName, _dtLink.intarziereColumn.DataType)
    End Sub

    Private Sub addRowDtPrecedentaLocal(ByVal codPredecesor As String, ByVal Simbol As String, ByVal Denumire As String, ByVal DenumireBD As String, ByVal TipPrecedenta As String, ByVal intarziere As Integer)
        Dim dr As DataRow
        dr = _dtPrecedenta.NewRow()

        dr(_dtLink.codPredecesorColumn.ColumnName) = codPredecesor
        dr(_dtTask.SimbolColumn.ColumnName) = Simbol
        dr(_dtTask.DenumireColumn.ColumnName) = Denumire
        dr(_dtTask.DenumireBDColumn.ColumnName) = DenumireBD
        dr(_dtLink.tipPrecedentaColumn.ColumnName) = TipPrecedenta
        dr(_dtLink.intarziereColumn.ColumnName) = intarziere

        _dtPrecedenta.Rows.Add(dr)
        ' AcceptChanges leaves the row Unchanged, so a later edit marks it Modified. An edited row
        ' that was still Added would stay Added and be skipped by Salvare.
        dr.AcceptChanges()
    End Sub

    Private Sub ctmPrecedenta_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctmPrecedenta.Opening
        ' The edit item is enabled only when the grid has a current row.
        ctmModificPrecedenta.Enabled = Not IsNothing(Me.dtgPrecedenta.CurrentRow)
    End Sub

    Private Sub ctmModificPrecedenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmModificPrecedenta.Click
        Dim drvDGV As DataGridViewRow = Me.dtgPrecedenta.CurrentRow

        If IsNothing(drvDGV) Then
            Exit Sub
        End If

        ' The grid is bound to a DataTable, so each bound item is a DataRowView.
        Dim dr As DataRow = CType(drvDGV.DataBoundItem, DataRowView).Row

        ' Passes the predecessor's DenumireBD, this activity's current name from the text box, and
        ' the link type and delay, all read through the Optim converters.
        Dim frm As New frmModifica(Optim.getStringValue(dr(_dtTask.DenumireBDColumn.ColumnName)), Me.txtDenumireActivitate.Text, _
                                   Optim.getStringValue(dr(_dtLink.tipPrecedentaColumn.ColumnName)), Optim.getIntegerValue(dr(_dtLink.intarziereColumn.ColumnName)))
        ' Copies this form's TopMost so the dialog is not hidden behind a form kept on top.
        frm.TopMost = TopMost
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Any OK assignment marks the row Modified, even when the values are unchanged, and
            ' Salvare then writes it.
            dr(_dtLink.tipPrecedentaColumn.ColumnName) = frm.TipPrecedenta
            dr(_dtLink.intarziereColumn.ColumnName) = frm.intarziere
        End If
        frm.Dispose()
    End Sub

    Private Sub dtgPrecedenta_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgPrecedenta.CellDoubleClick
        ' Header cells report index -1 and are ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            ctmModificPrecedenta_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub btnSalveaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalveaza.Click
        ' Saves before raising OKClicked, so handlers already see the updated links.
        Salvare()

        RaiseEvent OKClicked()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        ' Discards unsaved edits in _dtPrecedenta. Edits already pushed by earlier back or forward
        ' clicks stay in _dtLink.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnInapoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInapoi.Click
        Salvare()

        RaiseEvent InapoiClicked()
    End Sub

    Private Sub btnInainte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInainte.Click
        Salvare()

        RaiseEvent InainteClicked()
    End Sub

    Private Sub Salvare()
        ' Without a loaded precedence tab there can be no edits to save.
        If Not _incarcatTabPrecedenta Then
            Exit Sub
        End If

        ' Only Modified rows are written, found by predecessor code plus this task as successor.
        ' Rows stay Modified afterwards, so a later Salvare writes the same values again.
        For Each drPredecesor As DataRow In _dtPrecedenta.Select
            Select Case drPredecesor.RowState
                Case DataRowState.Modified
                    Dim drLink As dsGantt.LinkRow = _dtLink.FindBycodPredecesorcodSuccesor(Optim.getStringValue(drPredecesor(_dtLink.codPredecesorColumn.ColumnName)), _codActivitateString)
                    drLink.tipPrecedenta = CStr(drPredecesor(_dtLink.tipPrecedentaColumn.ColumnName))
                    drLink.intarziere = CInt(drPredecesor(_dtLink.intarziereColumn.ColumnName))
            End Select
        Next

    End Sub

#End Region ' Precedenta 

#End Region ' Precedenta 

    Private Sub cbIntotdeaunaDeasupra_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIntotdeaunaDeasupra.CheckedChanged
        ' Also decides, through ctmModificPrecedenta_Click, whether the edit dialog opens on top.
        TopMost = cbIntotdeaunaDeasupra.Checked
    End Sub

    Private Sub dtpDataInceput_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataInceput.ValueChanged
        ' Changing the start recomputes the end only when the start is the editable date. Setting
        ' DataSfarsit then triggers dtpDataSfarsit_ValueChanged, which exits because tinContDS is
        ' clear, so the two handlers do not loop.
        If _InFill Then Exit Sub
        If _pr.tinContDS Then Exit Sub

        ' Uses the calendar-adjusted start and DurataZile, which is zero when there are no
        ' workers.
        Me.DataSfarsit = _pr.getDataSfarsitActivitate(DataInceput, DurataZile)
    End Sub

    Private Sub dtpDataSfarsit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataSfarsit.ValueChanged
        If _InFill Then Exit Sub
        ' Mirror of the start handler, and it runs only when the end date is the editable one.
        If Not _pr.tinContDS Then Exit Sub

        Me.DataInceput = _pr.getDataInceputActivitate(DurataZile, DataSfarsit)
    End Sub

#Region " Calcule manopera "

    Private Sub btnGetNecesarManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetNecesarManopera.Click
        calculNecesarManopera()
    End Sub

    ''' <summary>
    ''' Sums the Cantitate of every labour row and divides the sum by the activity quantity. For
    ''' example, labour rows of 12 and 8 with a quantity of 5 give 20 / 5 = 4.
    ''' </summary>
    Private Sub calculNecesarManopera()
        fillResurseIfEmpty() 'Completam tabela de resurse (in cazul in care aceasta nu a fost completata pana acum)

        Dim OreManopera As Decimal = 0
        Dim dr As DataRow

        ' The filter matches the "Manopera" label that fillResurse gives to the rows of report 7.
        For Each dr In _dtResurse.Select("Tip = 'Manopera'")
            OreManopera = OreManopera + Optim.getDecimalValue(dr.Item("Cantitate"))
        Next

        OreManopera = OreManopera / Me.Cantitate
        OreManoperaNecesare = OreManopera
    End Sub

    Private Sub btnGetDurata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDurata.Click
        calculDurataZile()
    End Sub

    ''' <summary>
    ''' Hours divided by workers and by the standard day, rounded up. For example, 40 hours, 2
    ''' workers and 8 standard hours give 2.5, which becomes 3 days. With zero workers it sets zero
    ''' and skips the division.
    ''' </summary>
    Private Sub calculDurataZile()
        If NumarMuncitoriEchipa = 0 Then
            DurataZile = Decimal.Zero
        Else
            DurataZile = Math.Ceiling(OreManoperaNecesare / NumarMuncitoriEchipa / _pr.numarOreStandard)
        End If
    End Sub

    Private Sub btnGetNumarMuncitoriNecesar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetNumarMuncitoriNecesar.Click
        calculNumarMuncitori()
    End Sub

    ''' <summary>
    ''' Each labour row counts as one worker, and with no labour rows the count is 0, which also
    ''' makes DurataZile read zero.
    ''' </summary>
    Private Sub calculNumarMuncitori()
        fillResurseIfEmpty() 'Completam tabela de resurse (in cazul in care aceasta nu a fost completata pana acum)

        Dim NumarMuncitori As Integer
        Dim dr As DataRow

        For Each dr In _dtResurse.Select("Tip = 'Manopera'")
            NumarMuncitori += 1
        Next

        NumarMuncitoriEchipa = NumarMuncitori
    End Sub

#End Region ' Calcule manopera

#Region " Resurse "

    Private Sub fillResurseIfEmpty()
        If Not _incarcatTabResurse Then
            fillResurse()
        End If
    End Sub

    ''' <summary>
    ''' Reuses one utilsRapoarte for reports 6 to 9. For each report it loads that report's options
    ''' into _DSRap, fills the table with the first options row, and copies the result. The table is
    ''' then merged into _dtResurse with a type label. If anything throws, the cursor is still
    ''' restored and _incarcatTabResurse stays false, so the next access retries the load.
    ''' </summary>
    Private Sub fillResurse()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim dtMateriale As DSRapoarte.Tabel_C6DataTable
            Dim dtManopera As DSRapoarte.Tabel_C7DataTable
            Dim dtUtilaje As DSRapoarte.Tabel_C8DataTable
            Dim dtTransport As DSRapoarte.Tabel_C9DataTable

            Dim urMateriale As New utilsRapoarte(_codStructura, _codStructura)

            ' For deviz-sourced tasks, this limits the reports to the task's deviz, resource
            ' groups and position before any fill runs.
            InitializareCodDevizCodGrupResursaPozitieInDeviz(urMateriale)
            Optiuni.FillParametriRapoarte(False, _codStructura, 6, urMateriale._DSRap)
            urMateriale.fill_C6(getLinieOptiuniRaportare(urMateriale._DSRap))
            ' Copied because every later fill reuses the same dataset.
            dtMateriale = CType(urMateriale._DSRap.Tabel_C6.Copy, DSRapoarte.Tabel_C6DataTable)

            Optiuni.FillParametriRapoarte(False, _codStructura, 7, urMateriale._DSRap)
            urMateriale.fill_C7(getLinieOptiuniRaportare(urMateriale._DSRap))
            dtManopera = CType(urMateriale._DSRap.Tabel_C7.Copy, DSRapoarte.Tabel_C7DataTable)

            Optiuni.FillParametriRapoarte(False, _codStructura, 8, urMateriale._DSRap)
            urMateriale.fill_C8(getLinieOptiuniRaportare(urMateriale._DSRap))
            dtUtilaje = CType(urMateriale._DSRap.Tabel_C8.Copy, DSRapoarte.Tabel_C8DataTable)

            Optiuni.FillParametriRapoarte(False, _codStructura, 9, urMateriale._DSRap)
            urMateriale.fill_C9(getLinieOptiuniRaportare(urMateriale._DSRap))
            dtTransport = CType(urMateriale._DSRap.Tabel_C9.Copy, DSRapoarte.Tabel_C9DataTable)

            _dtResurse.Clear()
            If _dtResurse.Columns.Count = 0 Then
                adaugareColoaneDtResurse()
            End If

            For Each drMateriale As DSRapoarte.Tabel_C6Row In dtMateriale.Select
                ' Only materials carry a real codResursa, and the other types get 0. Transport
                ' uses Greutate as its quantity.
                adaugareRandDtResurse(CLng(drMateriale.Item("codResursa")), drMateriale.DenumireTehnologic, "Material", drMateriale.Cantitate, CDec(drMateriale.Item("PretTotal")), drMateriale.UMTehnologic)
            Next
            For Each drManopera As DSRapoarte.Tabel_C7Row In dtManopera.Select
                adaugareRandDtResurse(0, drManopera.Denumire, "Manopera", drManopera.Cantitate, CDec(drManopera.Item("PretTotal")), drManopera.UM)
            Next
            For Each drUtilaj As DSRapoarte.Tabel_C8Row In dtUtilaje.Select
                adaugareRandDtResurse(0, drUtilaj.Denumire, "Utilaj", drUtilaj.Cantitate, CDec(drUtilaj.Item("PretTotal")), drUtilaj.UM)
            Next
            For Each drTransport As DSRapoarte.Tabel_C9Row In dtTransport.Select
                adaugareRandDtResurse(0, drTransport.Denumire, "Transport", drTransport.Greutate, CDec(drTransport.Item("PretTotal")), CStr(drTransport.Item("UM")))
            Next

            Me.dtgResurse.DataSource = _dtResurse
            Me.dtgResurse.Columns("codResursa").Visible = False
            ' The format is "N" plus the configured number of decimals, for example "N2".
            Me.dtgResurse.Columns("Cantitate").DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimaleCantitate
            Me.dtgResurse.Columns("Cantitate").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.dtgResurse.Columns("Pret").DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretTotal
            Me.dtgResurse.Columns("Pret").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            utilControale.SetColumnWidth(Me.dtgResurse, New List(Of String), True)

            _incarcatTabResurse = True
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub InitializareCodDevizCodGrupResursaPozitieInDeviz(ByRef UR As utilsRapoarte)
        ' Structure-sourced tasks carry -1 in all three codes and keep the reports unfiltered.
        If _codDeviz <= 0 AndAlso _codGrupResursa <= 0 AndAlso _PozitieInDeviz <= 0 Then Exit Sub

        UR._codDeviz = _codDeviz
        ' The list starts with the task's own group and then adds its children under the same
        ' deviz and position. For example, group 15 with children 21 and 22 gives "15, 21, 22".
        Dim coduriGrupResursa As String = _codGrupResursa.ToString

        Dim cmd As String = "SELECT     codGrupResursa" & vbCrLf & _
                            "FROM         GrupResursaParinti" & vbCrLf & _
                            "WHERE     (codDeviz = " & _codDeviz & ") AND (codParinte = " & _codGrupResursa & _
                            ") AND (PozitieInDeviz = " & _PozitieInDeviz & ")"
        Dim dt As New DataTable
        utilDB.FillDataTable(cmd, dt)

        Dim dr As DataRow
        For Each dr In dt.Select
            coduriGrupResursa &= ", " & dr.Item("codGrupResursa").ToString
        Next

        UR._coduriGrupResursa = coduriGrupResursa
        UR._PozitieInDeviz = _PozitieInDeviz
    End Sub

    Private Shared Function getLinieOptiuniRaportare(ByVal dsRap As DSRapoarte) As DSRapoarte.OptiuniRaportareRow
        ' Expects FillParametriRapoarte to leave at least one options row, because an empty table
        ' makes the (0) index throw.
        Return CType(dsRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
    End Function

    ''' <summary>
    ''' These column names are the literals used by fillResurse, the grid formatting and the labour
    ''' filters.
    ''' </summary>
    Private Sub adaugareColoaneDtResurse()
        _dtResurse.Columns.Add("codResursa", Type.GetType("System.Int64"))
        _dtResurse.Columns.Add("Denumire", Type.GetType("System.String"))
        _dtResurse.Columns.Add("Tip", Type.GetType("System.String"))
        _dtResurse.Columns.Add("Cantitate", Type.GetType("System.Decimal"))
        _dtResurse.Columns.Add("Pret", Type.GetType("System.Decimal"))
        _dtResurse.Columns.Add("UM", Type.GetType("System.String"))
    End Sub

    Private Sub adaugareRandDtResurse(ByVal codResursa As Int64, ByVal Denumire As String, ByVal Tip As String, ByVal Cantitate As Decimal, ByVal Pret As Decimal, ByVal UM As String)
        Dim dr As DataRow
        dr = _dtResurse.NewRow()

        dr("codResursa") = codResursa
        dr("Denumire") = Denumire
        dr("Tip") = Tip
        dr("Cantitate") = Cantitate
        dr("Pret") = Pret
        dr("UM") = UM

        ' Rows stay Added, and nothing reads their RowState.
        _dtResurse.Rows.Add(dr)
    End Sub

#End Region ' Resurse

End Class
