' Sets up a form for editing one activity or a batch of activities from a pmDataSet, and moves
' their values between the dataset and the form's controls. The list constructor edits one
' activity or switches to batch mode; the other constructor serves a single activity and sets
' adaugare to True. Both constructors build three small tables (text, numeric, date) that
' UmpleValoriCampuri fills from the used custom fields in ds.Campuri and that SalveazaCampuri
' writes back to the activity row by column name. AfisezInformatiiActivitate loads an existing
' activity into the controls and afizez seeds defaults for a new one. The context-menu handlers
' edit the activity's predecessor list in place.
#Region "Imports"

Imports GarneTo.PMClase
Imports GarneTo.PMDatasets
Imports GarneTo.ConstructPM.Miscellaneous
Imports GarneTo.ConstructPM.Utilitare
Imports Kennedy.ManagedHooks

#End Region

Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

#Region " Declaratii "

    ''' <summary>
    ''' With more than one ID the form runs in batch mode and skips all per-activity loading; with
    ''' exactly one ID that activity is loaded, and ID 0 means a new activity.
    ''' </summary>
    Public Sub New(ByVal princ As frmActivitati, ByVal idActivitati As List(Of Long), ByRef dset As pmDataSet, ByVal actComp As Activitate, ByVal eInserare As Boolean, ByVal refacSimbol As Boolean, Optional ByVal idp As Integer = 0)

        lsAct = idActivitati
        ds = dset
        Me.princ = princ
        Me.eInserare = eInserare
        ' Empties the modified-ID and modified-cell lists so each edit session starts with no
        ' recorded changes.
        idActModificate.Clear()
        celuleModificate.Clear()
        adaugare = False
        Me.refacSimbol = refacSimbol
        ' Inserting always turns symbol rebuilding off, whatever refacSimbol was passed as.
        If eInserare Then
            Me.refacSimbol = False
        End If

        ' The three tables share the column names Denumire/Camp/Valoare so UmpleValoriCampuri can
        ' fill any of them the same way; only the Valoare type differs (String, Double, DateTime),
        ' so each grid edits with its own type. A read-only DataColumn still accepts a value on a
        ' row that is not yet added, which is how Denumire gets filled.
        _dtText = New DataTable
        _dtNumeric = New DataTable
        _dtData = New DataTable
        _dtColumnDen1 = New DataColumn("Denumire", Type.GetType("System.String")) ' atentionare: daca se va edita celula se va modifica si denumirea !!
        _dtColumnDen1.ReadOnly = True
        _dtColumnDen2 = New DataColumn("Denumire", Type.GetType("System.String")) ' atentionare: daca se va edita celula se va modifica si denumirea !!
        _dtColumnDen2.ReadOnly = True
        _dtColumnDen3 = New DataColumn("Denumire", Type.GetType("System.String")) ' atentionare: daca se va edita celula se va modifica si denumirea !!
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

        Me.InitializeComponent()
        Me.actComp = actComp
        Me.deplasat = False

        ' Combo indexes can only be set once InitializeComponent has created and filled the
        ' combos.
        cmbAleg.SelectedIndex = 0
        cmbAleg1.SelectedIndex = 1
        cmbAleg2.SelectedIndex = 0
        If idActivitati.Count > 1 Then
            btnInainte.Visible = False
            btnInapoi.Visible = False
            cbOpen.Visible = False
            ' Batch mode drops GroupBox3, moves the tab control into its space and removes the
            ' tabs for predecessors, fields and notes, which only make sense for one activity.
            Me.Controls.Remove(Me.GroupBox3)
            Me.tbcModificActivitate.Location = New Point(8, 8)
            Me.tbcModificActivitate.Size = New Size(563, 313)
            Me.pnlII.Size = New Size(535, 222)
            Me.Panel3.Visible = False
            eUna = False
            'scoatem din tabcontrol pagina de legaturi/rezultate. si pagina de cmapuri
            tbcModificActivitate.TabPages.Remove(tbpPrecedenta)
            tbcModificActivitate.TabPages.Remove(tbpCampuri)
            tbcModificActivitate.TabPages.Remove(tbcNote)

            pnlI.Visible = False
            pnlII.Visible = True
            pnlIII.Visible = False
            ' tinContDIDS decides whether the schedule is driven by start ("DI") or end dates; the
            ' matching picker is seeded from the project's start or end date and its check box is
            ' shown.
            If ds.Proiect(0).tinContDIDS.Equals("DI") Then
                dtpDataInceput.Value = ds.Proiect(0).dataInceput
                dtpDataInceputII.Value = dtpDataInceput.Value
                dtpDataInceputIII.Value = dtpDataInceput.Value
                cbDI.Visible = True
            Else
                dtpDataSfarsit.Value = ds.Proiect(0).dataSfarsit

                cbDS.Visible = True
            End If
            ' Every value editor below starts disabled and the check boxes are shown, so in batch
            ' mode no value is editable until its box is ticked.
            cbDurata.Visible = True
            cbProc.Visible = True
            cbProc1.Visible = True
            cbProc2.Visible = True
            cbDI1.Visible = True
            cbDI2.Visible = True
            cbMan.Visible = True
            cbMunc.Visible = True
            cbEchipe.Visible = True
            cbEchipe1.Visible = True
            cbI.Visible = True
            cbI1.Visible = True

            dudDurata.Enabled = False
            dudProcent.Enabled = False
            dtpDataInceput.Enabled = False
            dtpDataSfarsit.Enabled = False
            dudProcentII.Enabled = False
            dudProcentIII.Enabled = False
            dtpDataInceputII.Enabled = False
            dtpDataInceputIII.Enabled = False
            txtTotalManopera.Enabled = False
            btnRefresh.Enabled = False
            txtEchipa.Enabled = False
            txtEchipe.Enabled = False
            txtIndice.Enabled = False
            bGet.Visible = False
            tbRezultat.Visible = False
            cmbAleg2.Visible = False
            bGet1.Visible = False
            tbRezultat1.Visible = False
            cmbAleg1.Visible = False
            txtEchipeI.Enabled = False
            txtIndiceI.Enabled = False
        Else
            eUna = True
            Me.cbOpen.Location = New Point(88, 10)
            Dim i As Integer = 0
            Dim rw() As DataRow = princ.PmDataSet.Activitate.Select("codObiect = 0")
            ' Each root node of the Gantt grid is passed to princ.Frunzele together with listaID
            ' and listaCELULE; the two lists are then used as parallel lists, the same index
            ' giving an activity ID and its cell.
            For Each nodexx As PlexityHide.GTP.GridNode In princ.Gantt1.Grid.GridStructure.RootNodes
                princ.Frunzele(CInt(nodexx.GetCell(0).Content.Value.ToString), listaID, listaCELULE, nodexx, False, "")
            Next
            ' Only the first ID matters in single mode; 0 creates a fresh activity in
            ' dset.Activitate instead of loading one.
            Dim id As Integer = CType(idActivitati.Item(0), Integer)
            If id <> 0 Then
                act = Activitate.GetActivitate(id, True, dset.Activitate, True, True, 99)
            Else : act = Activitate.NewActivitate(True, dset.Activitate) : End If
            ' If the activity is not in listaID, pozitieCurenta keeps its earlier value and that
            ' position's cell becomes current.
            If listaID.Contains(act.IDActivitate) Then
                pozitieCurenta = listaID.IndexOf(act.IDActivitate)
            End If
            celulaCurenta = CType(listaCELULE.Item(pozitieCurenta), PlexityHide.GTP.Cell)

            idParinte = idp
            idAct = id
            If Not act Is Nothing Then
                ' The TipCalcul enum value is used directly as the combo index, so the combo items
                ' must stay in enum order.
                cmbTipCalcul.SelectedIndex = CType(act.TipCalcul, Integer)
            Else
                cmbTipCalcul.SelectedIndex = 0
            End If
            If id <> 0 Then
                AfisezInformatiiActivitate()
                UmpleValoriCampuri("text")
                UmpleValoriCampuri("numeric")
                UmpleValoriCampuri("data")
            Else
                afizez()
            End If
            rbtText.Checked = True
        End If
        arataAscundePanouri()
        ' In a start-driven project the end picker is locked, otherwise the start picker is, so
        ' only the driving date can be typed in.
        If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
            dtpDataSfarsit.Enabled = False
        Else
            dtpDataInceput.Enabled = False
        End If
        Dim strA As New System.Windows.Forms.DataGridViewCellStyle()
        ' Builds a .NET numeric format from the decimal-places option, e.g. option "2" gives "N2",
        ' which shows 1234.5 as 1,234.50 in an English culture; the price column also gets a grey
        ' background.
        strA.Format = "N" + frmPrincipal._setari.GetOptiune("numarZecimale")
        strA.NullValue = Nothing
        strA.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
        Me.dtcPret.DefaultCellStyle = strA


        Dim strA1 As New System.Windows.Forms.DataGridViewCellStyle()
        strA1.Format = "N" + frmPrincipal._setari.GetOptiune("numarZecimale")
        strA1.NullValue = Nothing
        Me.dtcCantitateResursa.DefaultCellStyle = strA1

        ' The label shows the project's standard hours per day, e.g. 8 gives "(O zi = 8 ore
        ' lucratoare)"; two other labels copy the same text.
        Me.Label8.Text = "(O zi = " & ds.Proiect(0).numarOreStandard & " ore lucratoare)"
        Me.Label31.Text = Label8.Text
        Me.Label33.Text = Label8.Text

        txtDenumireActivitate.TabStop = True
        txtDenumireActivitate.Select()
        txtDenumireActivitate.TabIndex = 0
        txtDenumireActivitate.Focus()
        ' Milestone and fixed-date flags can only be changed when a single activity is edited.
        If idActivitati.Count > 1 Then
            cbMilestone.Enabled = False
            cbDataFixa.Enabled = False
        Else
            cbMilestone.Enabled = True
            cbDataFixa.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the list constructor, the activity is loaded before InitializeComponent and
    ''' refacSimbol is changed only when inserting; a milestone disables calculation type, duration
    ''' and percent and removes the resources tab.
    ''' </summary>
    Public Sub New(ByVal princ As frmActivitati, ByVal idActivitate As Long, ByRef dset As pmDataSet, ByVal isMilestone As Boolean, ByVal actComp As Activitate, ByVal eInserare As Boolean, Optional ByVal idp As Integer = 0)
        eUna = True
        Me.princ = princ
        Me.eInserare = eInserare
        idActModificate.Clear()
        celuleModificate.Clear()
        adaugare = True
        If eInserare Then
            refacSimbol = False
        End If

        If idActivitate <> 0 Then
            act = Activitate.GetActivitate(idActivitate, True, dset.Activitate, True, True, 99)
        Else : act = Activitate.NewActivitate(True, dset.Activitate) : End If
        _dtText = New DataTable
        _dtNumeric = New DataTable
        _dtData = New DataTable
        _dtColumnDen1 = New DataColumn("Denumire", Type.GetType("System.String")) ' atentionare: daca se va edita celula se va modifica si denumirea !!
        _dtColumnDen1.ReadOnly = True
        _dtColumnDen2 = New DataColumn("Denumire", Type.GetType("System.String")) 'dam RO sa umple pe urma valorile in toate gridurile !
        _dtColumnDen2.ReadOnly = True
        _dtColumnDen3 = New DataColumn("Denumire", Type.GetType("System.String")) 'dam RO sa umple pe urma valorile in toate gridurile !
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
        idParinte = idp
        idAct = idActivitate
        ds = dset
        InitializeComponent()

        Me.actComp = actComp
        If isMilestone Then
            Me.cbMilestone.Checked = True
            Me.cmbTipCalcul.Enabled = False  'DACA E MILESTON NU LE LUAM IN CALCUL
            dudDurata.Enabled = False
            dudProcent.Enabled = False
            Me.tbcModificActivitate.TabPages.Remove(Me.tbpResurse)
        End If
        Me.deplasat = False
        Me.btnInainte.Visible = False
        Me.btnInapoi.Visible = False

        ' Lays out the row left to right with 5-pixel gaps; e.g. a 60-pixel-wide cbOpen at X=9
        ' puts cbMultipla at X=74, and tbNrAct at Y=7 lines up its text with the check boxes at
        ' Y=10.
        cbOpen.Location = New Point(9, 10)
        cbMultipla.Location = New Point(cbOpen.Location.X + cbOpen.Width + 5, 10)
        tbNrAct.Location = New Point(cbMultipla.Location.X + cbMultipla.Width + 5, 7)
        Label34.Location = New Point(tbNrAct.Location.X + tbNrAct.Width + 5, 10)
        cbMultipla.Visible = True
        tbNrAct.Visible = True
        Label34.Visible = True
        cmbAleg.SelectedIndex = 0
        cmbAleg1.SelectedIndex = 1
        cmbAleg2.SelectedIndex = 0
        If Not act Is Nothing Then
            cmbTipCalcul.SelectedIndex = CType(act.TipCalcul, Integer)
        Else
            cmbTipCalcul.SelectedIndex = 0
        End If
        ' Existing activities load their data and custom fields; ID 0 gets defaults from afizez
        ' instead.
        If idActivitate <> 0 Then
            AfisezInformatiiActivitate()
            UmpleValoriCampuri("text")
            UmpleValoriCampuri("numeric")
            UmpleValoriCampuri("data")
        Else
            afizez()
        End If
        arataAscundePanouri()
        If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
            dtpDataSfarsit.Enabled = False
        Else
            dtpDataInceput.Enabled = False
        End If
        rbtText.Checked = True
        Dim strA As New System.Windows.Forms.DataGridViewCellStyle()
        strA.Format = "N" + frmPrincipal._setari.GetOptiune("numarZecimale")
        strA.NullValue = Nothing
        strA.BackColor = Color.FromArgb(&HE0, &HE0, &HE0)
        Me.dtcPret.DefaultCellStyle = strA
        Dim strA1 As New System.Windows.Forms.DataGridViewCellStyle()
        strA1.Format = "N" + frmPrincipal._setari.GetOptiune("numarZecimale")
        strA1.NullValue = Nothing
        Me.dtcCantitateResursa.DefaultCellStyle = strA1
        Me.Label8.Text = "(O zi = " & ds.Proiect(0).numarOreStandard & " ore lucratoare)"
        Me.cbMilestone.Enabled = True
    End Sub
    ''' <summary>
    ''' Any tip other than "numeric" or "data" fills the text table.
    ''' </summary>
    Private Sub UmpleValoriCampuri(ByVal tip As String)
        Dim _dt As DataTable
        Select Case tip
            Case "text" : _dt = _dtText
            Case "numeric" : _dt = _dtNumeric
            Case "data" : _dt = _dtData
            Case Else : _dt = _dtText
        End Select
        Dim rowSql As DataRow
        ' The activity row is found by the pair (idActivitate, idSalvare); if it is missing, the
        ' table stays as it was.
        Dim rwAct As DataRow = ds.Activitate.FindByidActivitateidSalvare(CInt(act.IDActivitate), act.IDSalvare)
        If Not rwAct Is Nothing Then
            ' A field is taken when its denumire contains tip and utilizat is true, e.g. a field
            ' named "numeric2" goes into the numeric table and its value is read from the activity
            ' column of the same name.
            For Each row As DataRow In ds.Campuri.Select("denumire like '%" & tip & "%' AND utilizat = True")
                rowSql = _dt.NewRow
                rowSql("Denumire") = row("header")
                rowSql("Camp") = row("denumire")
                rowSql("Valoare") = rwAct(CStr(row("denumire")))
                ' Rows are appended without clearing the table, so each call adds to the rows
                ' already present.
                _dt.Rows.Add(rowSql)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Writes each table row's Valoare into the activity column named by Camp; it expects the
    ''' activity row to be present in ds.Activitate.
    ''' </summary>
    Private Sub SalveazaCampuri()
        Dim rwAct As DataRow = ds.Activitate.FindByidActivitateidSalvare(CInt(act.IDActivitate), act.IDSalvare)
        For Each row As DataRow In _dtText.Rows
            rwAct(CStr(row("Camp"))) = row("Valoare")
        Next
        For Each row As DataRow In _dtNumeric.Rows
            rwAct(CStr(row("Camp"))) = row("Valoare")
        Next
        For Each row As DataRow In _dtData.Rows
            rwAct(CStr(row("Camp"))) = row("Valoare")
        Next
    End Sub
    Private Sub AfisezInformatiiActivitate()
        txtDenumireActivitate.Text = act.Denumire
        txtNote.Rtf = act.Note
        ' Equal start and end dates are treated as a milestone.
        If act.DataInceput = act.DataSfarsit Then
            cbMilestone.Checked = True
        Else
            cbMilestone.Checked = False
        End If
        cbDataFixa.Checked = act.DataFixa
        ' AutoGenerateColumns is off, so only the designer columns appear, each bound through
        ' DataPropertyName to the property of the same name on the Resurse or Predecesori items.
        dtgResurse.AutoGenerateColumns = False
        dtgResurse.DataSource = act.Resurse
        dtcDenumireResursa.DataPropertyName = "Denumire"
        dtcCantitateResursa.DataPropertyName = "Cantitate"
        dtcTipResursa.DataPropertyName = "TipResursa"
        dtcUM.DataPropertyName = "UM"
        dtcPret.DataPropertyName = "Pret"
        dtcCod.DataPropertyName = "CodRes"

        dtgPrecedenta.AutoGenerateColumns = False
        dtgPrecedenta.DataSource = act.Predecesori
        dtcIDPrecedenta.DataPropertyName = "IDPredecesor"
        dtcdenumireActivitate.DataPropertyName = "Denumire"
        dtctipPrecedenta.DataPropertyName = "TipPrecedenta"
        dtcIntarziere.DataPropertyName = "Intarziere"

        dtpDataInceput.Value = act.DataInceput
        dtpDataInceputII.Value = act.DataInceput
        dtpDataInceputIII.Value = act.DataInceput
        dtpDataSfarsit.Value = act.DataSfarsit
        ' The original dates are kept as read back from the pickers, so they carry any adjustment
        ' the pickers made.
        dataInceput = dtpDataInceput.Value
        dataSfarsit = dtpDataSfarsit.Value
        Dim l As New ArrayList
        ' A duration of zero working days cannot be edited, so the duration box is disabled
        ' instead of being set to 0.
        Dim NumarZL As Integer = CalculNumarZile(act)
        If NumarZL > 0 Then
            dudDurata.Value = NumarZL
        Else
            dudDurata.Enabled = False
        End If
        dudProcent.Value = CDec(act.ProcentIncheiat)
        dudProcentII.Value = CDec(act.ProcentIncheiat)
        dudProcentIII.Value = CDec(act.ProcentIncheiat)
        If Not act Is Nothing Then
            ' Labour-based activities show their stored worker and hour counts; resource-based
            ' ones recompute them from the attached labour resources.
            If act.TipCalcul = TipCalcul.Manopera Then
                Me.txtEchipa.Text = CStr(act.NumarMuncitoriNecesari)
                Me.txtTotalManopera.Text = CStr(act.NumarOreManoperaNecesare)
            ElseIf act.TipCalcul = TipCalcul.Resurse Then
                Me.RecalculezEchipa()
            End If
        Else
            Me.cmbTipCalcul.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Counts working days by stepping one day at a time from the start while still before the end,
    ''' so the end day counts only if the end time is later in that day. E.g. Mon 08:00 to Wed 08:00
    ''' checks Mon and Tue (2 if both work days); with the end at Wed 17:00, Wed is also checked
    ''' (3). Equal dates give 0.
    ''' </summary>
    Private Function CalculNumarZile(ByVal act As Activitate) As Integer
        Dim nrZile As Integer = 0
        Dim stii As DateTime = act.DataInceput
        Dim stsf As DateTime = act.DataSfarsit
        While stii < stsf
            If act.IsZiLucratoare(stii) Then
                nrZile += 1
            End If
            stii = stii.AddDays(1)
        End While
        Return nrZile
    End Function
    ''' <summary>
    ''' Each labour resource counts as one worker and adds its Cantitate to the labour total; e.g.
    ''' two labour resources of 8 and 16 give 2 workers and 24. Only the "I" text boxes are updated.
    ''' </summary>
    Private Sub RecalculezEchipa()
        muncitori = 0
        totalman = 0
        For i As Integer = 0 To act.Resurse.Count - 1
            If act.Resurse(i).TipResursa = TipResursa.Manopera Then
                muncitori += 1
                totalman += CType(act.Resurse(i), Atasare).Cantitate
            End If
        Next
        txtEchipaI.Text = CStr(muncitori)
        txtTotalManoperaI.Text = CStr(totalman)
    End Sub

    ''' <summary>
    ''' Reads the grid rows instead of act.Resurse, matching a labour row by the type cell's value
    ''' being the string "manopera".
    ''' </summary>
    Private Sub RecalculezEchipaMultiplu()
        muncitori = 0
        totalman = 0
        For i As Integer = 0 To dtgResurse.Rows.Count - 1
            If dtgResurse.Rows(i).Cells("dtcTipResursa").Value.Equals("manopera") Then
                muncitori += 1
                totalman += CDec(dtgResurse.Rows(i).Cells("dtcCantitateResursa").Value)
            End If
        Next
        ' The team box shows at least 1 even with no labour rows, while txtEchipaI keeps the real
        ' count, which can be 0.
        If muncitori = 0 Then
            Me.txtEchipa.Text = "1"
        Else
            Me.txtEchipa.Text = muncitori.ToString
        End If
        txtEchipaI.Text = muncitori.ToString
        txtTotalManopera.Text = Utils.DecimalToString(totalman)
        Me.txtTotalManoperaI.Text = Utils.DecimalToString(totalman)
        Me.txtEchipeI.Text = String.Empty
        Me.txtIndiceI.Text = "1"
    End Sub
    Private Sub afizez()
        Dim l As New ArrayList
        Dim m As New ArrayList
        For i As Integer = 10000 To 1 Step -1
            l.Add(i)
            If i <= 101 Then
                m.Add(i - 1)
            End If
        Next
        ' Defaults for a new activity: one day's duration, the activity's completion percent and
        ' one team.
        dudDurata.Value = 1
        dudProcent.Value = CDec(act.ProcentIncheiat)
        Me.txtEchipe.Text = "1"
        ' Only the driving date is seeded from the project, the start date in a start-driven
        ' project and the end date otherwise.
        If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
            dtpDataInceput.Value = CDate(ds.Proiect.Rows(0)("dataInceput"))
            dtpDataInceputII.Value = dtpDataInceput.Value
            dtpDataInceputIII.Value = dtpDataInceput.Value
        Else
            dtpDataSfarsit.Value = CDate(ds.Proiect.Rows(0)("dataSfarsit"))
        End If
    End Sub

    ''' <summary>
    ''' Returns False and marks the control when its text is not a whole number; on success
    ''' ErrorProvider.Clear removes every error on the form, not only this control's.
    ''' </summary>
    Private Function setErrordomainUpDown(ByVal denumireControl As DomainUpDown) As Boolean
        If Not Utils.EsteIntreg(denumireControl.Text) Then
            ErrorProvider1.SetError(denumireControl, "Introduceti un nr")
            Return False
        Else
            ErrorProvider1.Clear()
            Return True
        End If
    End Function

    Private Function Validare() As Boolean
        ' A name made only of spaces counts as empty; on success only the name's error marker is
        ' cleared.
        If txtDenumireActivitate.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti denumirea activitatii!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ErrorProvider1.SetError(txtDenumireActivitate, "")
            Return True
        End If
    End Function
#End Region


    Private Sub frmModificaActivitate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

#Region " ContextMenu Precedenta "
    Private Sub ctmAtasezActivitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmAtasezActivitate.Click
        ' At least one activity row must exist before a predecessor can be chosen; the dialog
        ' receives the current activity's ID.
        If ds.Activitate.Rows.Count > 0 Then
            Dim frmListaActivitati As New frmListaActivitati(ds, True, Me.idAct)

            If frmListaActivitati.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim act2 As Activitate
                Try
                    act2 = Activitate.GetActivitate(frmListaActivitati.IDSelectat, True, ds.Activitate, False, True, 99)
                    ' The chosen activity is added as a finish-to-start predecessor with zero lag,
                    ' then its display name is copied from the dialog onto the new entry.
                    act.Predecesori.Adauga(CLng(frmListaActivitati.IDSelectat), TipPrecedenta.FS, 0)
                    act.Predecesori(CLng(frmListaActivitati.IDSelectat), True).Denumire = frmListaActivitati.DenumireSelectata
                    Me.dtgPrecedenta.Update()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
            frmListaActivitati.Dispose()
        Else
            MessageBox.Show("Pentru a putea adauga precedente trebuie sa mai adaugati cel putin o activitate.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ctmStergActivitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmStergActivitate.Click
        If dtgPrecedenta.CurrentRow IsNot Nothing Then
            ' The grid is bound to act.Predecesori, so a row index is also that predecessor's
            ' index in the list; Remove is then given the predecessor's ID.
            Dim index As Integer = Me.dtgPrecedenta.CurrentRow.Index
            If index = -1 Then Exit Sub
            Dim idAct As Long = act.Predecesori(index).IDPredecesor
            act.Predecesori.Remove(idAct)

        End If
    End Sub


    Private Sub ctmModificPrecedenta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmModificPrecedenta.Click
        'Daca am selectat activitatea pt care vrem sa modificam precedenta
        If Me.dtgPrecedenta.SelectedRows.Count > 0 Then
            ' The edit needs a selected row but takes the current row's index, then opens
            ' frmModifica modally on that predecessor.
            Dim index As Integer = Me.dtgPrecedenta.CurrentRow.Index
            If index = -1 Then Exit Sub
            Dim frm As New frmModifica(act.Predecesori.Item(index), ds, True, act.Denumire, False)
            frm.ShowDialog(Me)
        End If
    End Sub

#End Region

End Class
