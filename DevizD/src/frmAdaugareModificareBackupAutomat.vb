' Edits one automatic-backup schedule row in a modal dialog, either a new detached row or one
' already in a table. Show builds the form around the row, Init fills the schedule-type list and
' copies the row's values into the controls, and changing the selected type switches which option
' panels are visible. On OK, salvare writes the controls back into the same row and keeps the
' dialog open when a day-based type has no day chosen. Schedule types are matched by their display
' text, and Option Compare Text makes those Select Case matches case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.ConstanteBackupAutomat

Public Class frmAdaugareModificareBackupAutomat
    ''' <summary>
    ''' Row shared by Init, which reads it, and salvare, which writes into it directly, so the
    ''' caller sees the edits through its own reference; a Detached state marks a new schedule.
    ''' </summary>
    Private _drw As dsBackupAutomat.SalvareAutomataBazaDateRow

    ''' <summary>
    ''' Private, so the form is only created through Show.
    ''' </summary>
    Private Sub New(ByRef drw As dsBackupAutomat.SalvareAutomataBazaDateRow)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        _drw = drw

        Init()
    End Sub

    ''' <summary>
    ''' Shows the dialog modally and disposes it on close; the result is OK only after salvare has
    ''' succeeded.
    ''' </summary>
    Public Shared Function Show(ByRef drw As dsBackupAutomat.SalvareAutomataBazaDateRow) As DialogResult
        Using frmInstance As New frmAdaugareModificareBackupAutomat(drw)
            Return frmInstance.ShowDialog()
        End Using
    End Function

    Private Sub Init()
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie

        ' The list is filled in a fixed order, so index 0 is the daily type that new rows start
        ' with.
        cmbTipSalvare.Items.Add(GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic))
        cmbTipSalvare.Items.Add(GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaIntervaleRegulateDePoma))
        cmbTipSalvare.Items.Add(GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaFiecareSchimbareDeFisier))
        cmbTipSalvare.Items.Add(GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic_SelectieLuniPanaDuminica))
        cmbTipSalvare.Items.Add(GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic_SelectieOPerioadaDinZi.ToString))
        cmbTipSalvare.Items.Add(GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaDataSiOraSpecificata.ToString))

        ' Setting SelectedIndex or Text raises SelectedIndexChanged, which lays out the panels for
        ' the chosen type before the remaining fields are filled.
        If _drw.RowState = DataRowState.Detached Then
            cmbTipSalvare.SelectedIndex = 0
        Else
            Dim tipSalvareCurent As tipSalvare = CType(_drw.TipPornire, tipSalvare)
            cmbTipSalvare.Text = GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvareCurent)
            ' Both pickers get the same value; salvare later takes the date part from the first
            ' and the time part from the second.
            dtpDataPornire.Value = _drw.DataPornirePrima
            dtpOraPornire.Value = _drw.DataPornirePrima

            Select Case tipSalvareCurent
                Case tipSalvare.LaIntervaleRegulateDePoma
                    nudIntervalSalvare.Value = _drw.IntervalSalvare
                Case tipSalvare.RegulatZilnic
                Case tipSalvare.RegulatZilnic_SelectieLuniPanaDuminica

                    ' Selected days are stored as a string of digits, 1 for Monday through 7 for
                    ' Sunday, so "135" checks Monday, Wednesday and Friday; a null value leaves
                    ' every box as designed.
                    If Not _drw.IsZileSelectateSalvareNull Then
                        chkLuni.Checked = _drw.ZileSelectateSalvare.Contains(CStr(1))
                        chkMarti.Checked = _drw.ZileSelectateSalvare.Contains(CStr(2))
                        chkMiercuri.Checked = _drw.ZileSelectateSalvare.Contains(CStr(3))
                        chkJoi.Checked = _drw.ZileSelectateSalvare.Contains(CStr(4))
                        chkVineri.Checked = _drw.ZileSelectateSalvare.Contains(CStr(5))
                        chkSambata.Checked = _drw.ZileSelectateSalvare.Contains(CStr(6))
                        chkDuminica.Checked = _drw.ZileSelectateSalvare.Contains(CStr(7))
                    End If
                Case tipSalvare.RegulatZilnic_SelectieOPerioadaDinZi

                    ' Same digit encoding as above, applied to the radio buttons.
                    If Not _drw.IsZileSelectateSalvareNull Then
                        rbtLuni.Checked = _drw.ZileSelectateSalvare.Contains(CStr(1))
                        rbtMarti.Checked = _drw.ZileSelectateSalvare.Contains(CStr(2))
                        rbtMiercuri.Checked = _drw.ZileSelectateSalvare.Contains(CStr(3))
                        rbtJoi.Checked = _drw.ZileSelectateSalvare.Contains(CStr(4))
                        rbtVineri.Checked = _drw.ZileSelectateSalvare.Contains(CStr(5))
                        rbtSambata.Checked = _drw.ZileSelectateSalvare.Contains(CStr(6))
                        rbtDuminica.Checked = _drw.ZileSelectateSalvare.Contains(CStr(7))
                    End If
                Case Else

            End Select
        End If
    End Sub

    Private Sub cmbTipSalvare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipSalvare.SelectedIndexChanged
        ' The start date and time panel is shown for every type; the other three are hidden and at
        ' most one is shown again below.
        pnlDataOraPornire.Visible = True

        pnlSelectZileEfectuareCheckbox.Visible = False
        pnlSelectZileEfectuareRadiobutton.Visible = False
        pnlIntervalSalvare.Visible = False

        Select Case cmbTipSalvare.Text
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic)
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaIntervaleRegulateDePoma)
                pnlIntervalSalvare.Visible = True
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaFiecareSchimbareDeFisier)
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic_SelectieLuniPanaDuminica)
                pnlSelectZileEfectuareCheckbox.Visible = True
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic_SelectieOPerioadaDinZi)
                pnlSelectZileEfectuareRadiobutton.Visible = True
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaDataSiOraSpecificata)
                pnlDataOraPornire.Visible = True
            Case Else
        End Select

        ' Re-stacks the panels after their visibility has changed.
        AduInFata()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set, which closes the dialog, only when salvare returns True; otherwise
        ' the form stays open for correction.
        If salvare() Then DialogResult = DialogResult.OK
    End Sub

    Private Function salvare() As Boolean
        ' Commits pending changes first, so the RejectChanges further down rolls back only what
        ' this call writes.
        If _drw.RowState <> DataRowState.Detached Then _drw.AcceptChanges()

        Dim drwSalvatCorect As Boolean = True

        ' Takes the day from dtpDataPornire and the hour, minute and second from dtpOraPornire;
        ' milliseconds become zero.
        _drw.DataPornirePrima = New DateTime(dtpDataPornire.Value.Year, dtpDataPornire.Value.Month, dtpDataPornire.Value.Day, dtpOraPornire.Value.Hour, dtpOraPornire.Value.Minute, dtpOraPornire.Value.Second)
        _drw.DataPornireUltima = UtilConstanteBackupAutomat.ValoareDataIncheiat
        ' Cleared so the digit string is rebuilt from the controls and stays empty for types
        ' without day selection.
        _drw.ZileSelectateSalvare = ""

        Select Case cmbTipSalvare.Text
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic)
                _drw.TipPornire = tipSalvare.RegulatZilnic
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaIntervaleRegulateDePoma)
                _drw.TipPornire = tipSalvare.LaIntervaleRegulateDePoma
                _drw.IntervalSalvare = Optim.getLongValue(nudIntervalSalvare.Value)
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaFiecareSchimbareDeFisier)
                _drw.TipPornire = tipSalvare.LaFiecareSchimbareDeFisier
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic_SelectieLuniPanaDuminica)
                _drw.TipPornire = tipSalvare.RegulatZilnic_SelectieLuniPanaDuminica
                ' Digits are appended in weekday order, so checking Monday and Friday gives "15".
                If chkLuni.Checked Then _drw.ZileSelectateSalvare += CStr(1)
                If chkMarti.Checked Then _drw.ZileSelectateSalvare += CStr(2)
                If chkMiercuri.Checked Then _drw.ZileSelectateSalvare += CStr(3)
                If chkJoi.Checked Then _drw.ZileSelectateSalvare += CStr(4)
                If chkVineri.Checked Then _drw.ZileSelectateSalvare += CStr(5)
                If chkSambata.Checked Then _drw.ZileSelectateSalvare += CStr(6)
                If chkDuminica.Checked Then _drw.ZileSelectateSalvare += CStr(7)

                ' No day selected marks the save as failed; for a row already in a table, the
                ' values written above are rolled back further down.
                If _drw.ZileSelectateSalvare.Length = 0 Then drwSalvatCorect = False
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.RegulatZilnic_SelectieOPerioadaDinZi)
                _drw.TipPornire = tipSalvare.RegulatZilnic_SelectieOPerioadaDinZi
                If rbtLuni.Checked Then _drw.ZileSelectateSalvare += CStr(1)
                If rbtMarti.Checked Then _drw.ZileSelectateSalvare += CStr(2)
                If rbtMiercuri.Checked Then _drw.ZileSelectateSalvare += CStr(3)
                If rbtJoi.Checked Then _drw.ZileSelectateSalvare += CStr(4)
                If rbtVineri.Checked Then _drw.ZileSelectateSalvare += CStr(5)
                If rbtSambata.Checked Then _drw.ZileSelectateSalvare += CStr(6)
                If rbtDuminica.Checked Then _drw.ZileSelectateSalvare += CStr(7)

                If _drw.ZileSelectateSalvare.Length = 0 Then drwSalvatCorect = False
            Case GarneTo.Utilitare.utilDB.getValoareAfisataDinEnum(tipSalvare.LaDataSiOraSpecificata)
                _drw.TipPornire = tipSalvare.LaDataSiOraSpecificata
            Case Else
        End Select

        ' For a new row, the next run starts at the first start date. When days are selected, it
        ' is whatever getUrmatoareaZiDinSaptamana returns for the day string, with a reference one
        ' day before that start. Rows already in a table keep their run dates.
        If _drw.RowState = DataRowState.Detached Then
            _drw.DataUltimeiExecutiiEfectuate = UtilConstanteBackupAutomat.ValoareDataNeexecutat
            _drw.DataUrmatoareiExecutiiDeEfectuat = _drw.DataPornirePrima

            If _drw.ZileSelectateSalvare.Length > 0 Then
                _drw.DataUrmatoareiExecutiiDeEfectuat = UtilConstanteBackupAutomat.getUrmatoareaZiDinSaptamana(_drw.ZileSelectateSalvare, _drw.DataPornirePrima.AddDays(-1))
            End If
        End If

        ' RejectChanges restores the values committed at the top of salvare; a detached row has no
        ' such state and keeps what was written.
        If _drw.RowState <> DataRowState.Detached Then
            If drwSalvatCorect Then
                _drw.AcceptChanges()
            Else
                _drw.RejectChanges()
            End If
        End If

        Return drwSalvatCorect
    End Function

    ''' <summary>
    ''' Mono's AutoSize layout sizes the form from its Top-docked panels alone, which give it no width,
    ''' and does not hold it to its MinimumSize as Windows does: the width it was laid out at stays.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
        ' Under AutoSize, a call with BoundsSpecified.None has its incoming width replaced by the
        ' current one, so only the height follows; calls that specify bounds pass through
        ' unchanged.
        If AutoSize AndAlso specified = BoundsSpecified.None Then width = Me.Width
        MyBase.SetBoundsCore(x, y, width, height, specified)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes the modal dialog without calling salvare.
        DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Each BringToFront moves its panel to the top of the z-order, so the order of these calls
    ''' sets the final stacking, with pnlOKCancel raised last.
    ''' </summary>
    Private Sub AduInFata()
        pnlSelectZileEfectuareCheckbox.BringToFront()
        pnlSelectZileEfectuareRadiobutton.BringToFront()
        pnlIntervalSalvare.BringToFront()
        pnlOKCancel.BringToFront()
    End Sub
End Class
