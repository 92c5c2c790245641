' Handles saving an activity from this edit form, plus the form's event handlers for resources,
' dates and notes. SalvareActivitate copies the control values into the activity object `act`. It
' derives duration hours and the end date, and on insert it picks a parent code and a position
' among siblings, shifting later siblings when needed. It then rebuilds symbols and saves. When
' `act` is Nothing, the resource and date handlers apply their change to each activity in
' _lstIdActivitati. The amFocus flags make the two date pickers recompute each other only while
' the user is editing one of them.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports GarneTo.PMClase.Activitate
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dgvShortcuts
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

Partial Public Class frmModificaActivitate_2011
    Inherits Form

    ''' <summary>
    ''' Writes the form into `act` and saves it. inclusivOreManNrMunc decides whether labour hours
    ''' and worker count are copied. cuTestMilestone makes a non-milestone whose end equals its
    ''' start take one hour and end the next day. The order matters: hours come before the end date,
    ''' and the end date before that test. Parent and index are set before the symbol is rebuilt,
    ''' and the final Salvare runs before SalveazaCampuri.
    ''' </summary>
    Private Sub SalvareActivitate(ByVal tipCalculAles As TipCalcul, ByVal inclusivOreManNrMunc As Boolean, ByVal cuTestMilestone As Boolean)
        Dim actDs As pmDataSet.ActivitateRow
        act.TipCalcul = tipCalculAles

        ' OrElse keeps the empty text from reaching the numeric comparison. Any other text must
        ' convert to a number, and zero or empty becomes one worker.
        If txtNumarMuncitoriNecesar.Text.Trim() = "" OrElse txtNumarMuncitoriNecesar.Text.Trim() = 0 Then
            NumarMuncitoriNecesar = 1
        End If

        act.Durata = txtDurata.Text
        ' Working days times the project's standard hours per day. For example, 3 days at 8 hours
        ' gives 24 hours.
        act.DurataOre = act.Durata * _ds.Proiect(0).numarOreStandard

        If inclusivOreManNrMunc Then
            act.NumarOreManoperaNecesare = TotalManopera
            act.NumarMuncitoriNecesari = NumarMuncitoriNecesar
        End If

        act.DataInceput = dtpDataInceput.Value

        ' A milestone ends on its start date and carries zero duration in both days and hours.
        If cbMilestone.Checked Then
            act.DataSfarsit = act.DataInceput : act.Durata = 0 : act.DurataOre = 0
        Else
            ' Ceiling rounds partial hours up before the end date is computed. For example, 1.25
            ' days at 6 hours is 7.5, which becomes 8.
            act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, Math.Ceiling(act.DurataOre), "+", False)
        End If

        ' The activity is saved once here with the adjusted dates, and again at the end of this
        ' method.
        If cuTestMilestone AndAlso act.DataInceput = act.DataSfarsit AndAlso Not cbMilestone.Checked Then
            act.DurataOre = 1
            act.DataSfarsit = act.DataInceput.AddDays(1)
            act.Salvare(cbMilestone.Checked)
        End If

        ' A blank percent box counts as 0% complete rather than failing conversion.
        If dudProcent.Text.Trim.Equals(String.Empty) Then
            act.ProcentIncheiat = 0
        Else
            act.ProcentIncheiat = dudProcent.Text
        End If

        act.Note = txtNote.Rtf
        ' Each modified activity is recorded once, together with its current cell, and only while
        ' cbOpen is checked. The two lists grow in step.
        If Not idActModificate.Contains(act.IDActivitate) AndAlso cbOpen.Checked Then
            idActModificate.Add(act.IDActivitate)
            celuleModificate.Add(celulaCurenta)
        End If

        If _idActivitate = 0 Then 'insert
            ' Child of a known parent: the new index is one past the highest indexInParent among
            ' the parent's rows with idSalvare 99. For example, children at 1, 2 and 3 give 4. A
            ' parent with no children starts at 1.
            If _idParinte <> 0 Then
                act.CodObiect = _idParinte
                act.IndexInParent = If(_ds.Activitate.Select("codObiect=" & _idParinte.ToString()).Length > 0, CInt(_ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect=" & _idParinte.ToString())) + 1, 1)
                act.CodWindoc = PMClase.Activitate.GetCodWindocDS(_ds.Activitate)
            Else
                ' Top-level insert. This branch runs only when rows with codObiect 0 already
                ' exist; otherwise the new activity is first.
                If _ds.Activitate.Select("codObiect=0").Length > 0 Then
                    ' Append mode: take one past the highest index in the sibling group of
                    ' _actComp, or in the root group when there is no _actComp.
                    If Not Me.eInserare Then
                        Dim codObiect As Long = -1
                        If _actComp IsNot Nothing Then
                            codObiect = _actComp.CodObiect
                        Else
                            codObiect = 0
                        End If
                        act.IndexInParent = CInt(_ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect = " & codObiect)) + 1
                    Else
                        ' Insert mode: place the activity right after _actComp and move every
                        ' sibling at or past that slot down one. For example, with _actComp at 2,
                        ' the new activity takes 3 and siblings at 3 and 4 become 4 and 5.
                        act.IndexInParent = _actComp.IndexInParent + 1
                        For Each actDs In _ds.Activitate.Select("idSalvare=" & 99 & " AND indexInParent >= " & act.IndexInParent.ToString() & " AND codObiect = " & _actComp.CodObiect.ToString())
                            actDs.indexInParent += 1
                        Next
                    End If
                Else
                    '1-am inserat activitate de sus
                    act.IndexInParent = 1
                End If

                ' The new activity joins the same parent as _actComp, or the root when there is
                ' none.
                If _actComp IsNot Nothing Then
                    act.CodObiect = _actComp.CodObiect
                Else
                    act.CodObiect = 0
                End If

                act.CodWindoc = PMClase.Activitate.GetCodWindocDS(_ds.Activitate)
            End If
        End If

        ' Runs only after CodObiect and IndexInParent have their final values.
        act.RecalculeazaSimbolActivitate()

        ' Siblings at or after the new position are reloaded from _frmAct.currentDS, not from _ds.
        ' Each gets its symbol rebuilt after the shift.
        If refacSimbol Then
            For Each actDs In _frmAct.currentDS.Activitate.Select("idSalvare = " & 99 & " AND codObiect = " & act.CodObiect & " AND indexInParent >= " & act.IndexInParent)
                Dim act1 As PMClase.Activitate = PMClase.Activitate.GetActivitate(actDs.idActivitate, True, _frmAct.currentDS.Activitate, False, False, 99)
                act1.RecalculeazaSimbolActivitate()
            Next
        End If

        act.Salvare(cbMilestone.Checked)

        SalveazaCampuri()

    End Sub

    ''' <summary>
    ''' When eUna is set, saving runs directly and the dialog closes with OK. Otherwise the main
    ''' form's buttons and menus are disabled, and every control value is copied into
    ''' _parametriSalvare. The background worker then receives that snapshot instead of touching the
    ''' controls itself.
    ''' </summary>
    Private Sub btnSalveaza_Click(sender As System.Object, e As System.EventArgs) Handles btnSalveaza.Click
        If eUna Then
            Salvare(Nothing, Me.refacSimbol, Nothing)
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            _frmAct.Principal.StareButoane(False)
            _frmAct.Principal.StareMeniuri(False)

            _parametriSalvare.txtDenumireActivitate = txtDenumireActivitate.Text
            _parametriSalvare.dudDurata = txtDurata.Text
            _parametriSalvare.dudProcent = dudProcent.Text
            _parametriSalvare.dtpDataInceput = dtpDataInceput.Value
            _parametriSalvare.dtpDataSfarsit = dtpDataSfarsit.Value
            _parametriSalvare.txtEchipa = txtNumarMuncitoriNecesar.Text
            _parametriSalvare.txtTotalManopera = txtTotalOreManoperaNecesare.Text
            _parametriSalvare.cbMuncitori = cbMunc.Checked
            _parametriSalvare.cbProcent = cbProc.Checked
            _parametriSalvare.txtNote = txtNote.Rtf
            _parametriSalvare.cbDurata = cbDurata.Checked
            _parametriSalvare.cmbAleg = cmbAleg.SelectedIndex
            _parametriSalvare.cbDI = cbDI.Checked
            _parametriSalvare.cbMan = cbMan.Checked
            _parametriSalvare.cbDataFixa = cbDataFixa.Checked
            _parametriSalvare.cbCantitate = cbCantitate.Checked
            _parametriSalvare.txtCantitate = txtCantitate.Text
            _parametriSalvare.cbUM = cbUM.Checked
            _parametriSalvare.txtUM = txtUM.Text

            ' The progress form is built around bgwSalvare, and its bar is reset before the worker
            ' starts. ShowDialog then blocks until the progress form closes.
            _frmAct.prog = New frmProgres(bgwSalvare, True)

            _frmAct.prog.pbProgres.Value = 0

            bgwSalvare.RunWorkerAsync(_parametriSalvare)

            _frmAct.prog.ShowDialog()
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Cancel sets the result and disposes the form at once.
    ''' </summary>
    Private Sub btnRenunta_Click(sender As System.Object, e As System.EventArgs) Handles btnRenunta.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    Private Sub dtgResurse_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgResurse.CellDoubleClick

    End Sub

    Private Sub dudProcent_SelectedItemChanged(sender As Object, e As System.EventArgs)
        Dim dom As DomainUpDown
        dom = sender
        If Not setErrordomainUpDown(dom) Then Exit Sub
    End Sub

    ''' <summary>
    ''' Only an OK from the duration dialog replaces the duration text; cancelling leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub btnRecalculare_Click(sender As System.Object, e As System.EventArgs)
        Dim frmRecalc As New frmCalculareDurata(act, 8, 1)

        If frmRecalc.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDurata.Text = frmRecalc.Durata.ToString()
        End If
    End Sub

    ''' <summary>
    ''' After a resource is picked, a quantity is asked with a default of 1. CInt rounds it half to
    ''' even, so 2.5 becomes 2. With a single activity, the resource is attached, its details are
    ''' copied, and the activity is saved, then the team is recalculated. Otherwise each listed
    ''' activity is attached and saved separately, and one grid row is added for all of them.
    ''' </summary>
    Private Sub tsmiAdaug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaug.Click

        Dim frmRes As New frmResursa(_ds)

        Dim inputBoxNumarArt As PMClase.InputBox

        If frmRes.ShowDialog() = Windows.Forms.DialogResult.OK Then
            inputBoxNumarArt = New PMClase.InputBox("Atasati resursa", "Cantitate", "1", "", 200, True)
            If inputBoxNumarArt.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim tip As String
                If act IsNot Nothing Then
                    act.Resurse.Ataseaza(frmRes.ResursaSel.IDResursa, CInt(inputBoxNumarArt.Value))
                    act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).Denumire = frmRes.ResursaSel.Denumire
                    act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).TipResursa = frmRes.ResursaSel.Tip
                    act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).Pret = frmRes.ResursaSel.Pret
                    act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).UM = frmRes.ResursaSel.UM
                    act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).CodRes = frmRes.ResursaSel.CodWindoc
                    act.Salvare(False)
                    tip = String.Empty
                    ' Maps the resource type to its grid text. A type outside these five leaves
                    ' the text empty.
                    If frmRes.ResursaSel.Tip = TipResursa.Material Then
                        tip = "material"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Manopera Then
                        tip = "manopera"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Utilaj Then
                        tip = "utilaj"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Transport Then
                        tip = "transport"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Echipament Then
                        tip = "echipament"
                    End If
                    ' An exception from adding the grid row is ignored, so the resource stays
                    ' attached even when no row appears.
                    Try
                        dtgResurse.Rows.Add(frmRes.ResursaSel.CodWindoc, frmRes.ResursaSel.Denumire, tip, inputBoxNumarArt.Value, frmRes.ResursaSel.Pret, frmRes.ResursaSel.UM)
                    Catch ex As Exception

                    End Try
                    RecalculezEchipa()

                Else
                    For actIndex As Integer = 0 To _lstIdActivitati.Count - 1
                        ' This local act hides the form's act field, which is Nothing on this
                        ' path.
                        Dim act As Activitate = PMClase.Activitate.GetActivitate(_lstIdActivitati(actIndex), True, _ds.Activitate, True, True, 99)
                        act.Resurse.Ataseaza(frmRes.ResursaSel.IDResursa, CInt(inputBoxNumarArt.Value))
                        act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).Denumire = frmRes.ResursaSel.Denumire
                        act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).TipResursa = frmRes.ResursaSel.Tip
                        act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).Pret = frmRes.ResursaSel.Pret
                        act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).UM = frmRes.ResursaSel.UM
                        act.Resurse.Item(frmRes.ResursaSel.IDResursa, True).CodRes = frmRes.ResursaSel.CodWindoc
                        act.Salvare(False)
                    Next
                    tip = String.Empty
                    If frmRes.ResursaSel.Tip = TipResursa.Material Then
                        tip = "material"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Manopera Then
                        tip = "manopera"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Utilaj Then
                        tip = "utilaj"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Transport Then
                        tip = "transport"
                    ElseIf frmRes.ResursaSel.Tip = TipResursa.Echipament Then
                        tip = "echipament"
                    End If
                    Try
                        dtgResurse.Rows.Add(frmRes.ResursaSel.CodWindoc, frmRes.ResursaSel.Denumire, tip, inputBoxNumarArt.Value, frmRes.ResursaSel.Pret, frmRes.ResursaSel.UM)
                    Catch ex As Exception

                    End Try
                    RecalculezEchipaMultiplu()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each of the three radio handlers binds the grid to its own table and then hides the Camp
    ''' column of the new binding.
    ''' </summary>
    Private Sub rbtNumeric_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtNumeric.CheckedChanged
        If rbtNumeric.Checked Then
            dgvCampuri.DataSource = _dtNumeric
            dgvCampuri.Columns("Camp").Visible = False
        End If
    End Sub

    Private Sub rbtData_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtData.CheckedChanged
        If rbtData.Checked Then
            dgvCampuri.DataSource = _dtData
            dgvCampuri.Columns("Camp").Visible = False
        End If
    End Sub

    Private Sub rbtText_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtText.CheckedChanged
        If rbtText.Checked Then
            dgvCampuri.DataSource = _dtText
            dgvCampuri.Columns("Camp").Visible = False
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Acts only while the start picker has focus, so dates set by code elsewhere do not cascade
    ''' back. In multi-edit, each activity uses the typed duration, or its own when the box is
    ''' empty. The end picker is left with the last activity's result.
    ''' </summary>
    Private Sub dtpDataInceput_ValueChanged(sender As Object, e As System.EventArgs) Handles dtpDataInceput.ValueChanged
        Dim duration As Integer
        Dim curentAct As Activitate
        If amFocusDataInceput Then
            If act IsNot Nothing Then
                dtpDataSfarsit.Value = act.SetareDataSfarsit(dtpDataInceput.Value, Optim.getIntegerValue(txtDurata.Text), True)
            Else
                For idActIndex As Integer = 0 To _lstIdActivitati.Count - 1
                    curentAct = PMClase.Activitate.GetActivitate(_lstIdActivitati(idActIndex), True, _ds.Activitate, True, True, 99)
                    If Not String.IsNullOrEmpty(txtDurata.Text) Then
                        duration = Optim.getIntegerValue(txtDurata.Text)
                    Else
                        duration = curentAct.Durata
                    End If
                    dtpDataSfarsit.Value = curentAct.SetareDataSfarsit(dtpDataInceput.Value, duration, True)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Inverse of the start handler: the start is computed back from the end. CInt requires
    ''' txtDurata to hold a number here, unlike the start handler's integer helper.
    ''' </summary>
    Private Sub dtpDataSfarsit_ValueChanged(sender As Object, e As System.EventArgs) Handles dtpDataSfarsit.ValueChanged
        Dim curentAct As Activitate
        If amFocusDataSfarsit Then
            If act IsNot Nothing Then
                dtpDataInceput.Value = act.SetareDataSfarsit(dtpDataSfarsit.Value, CInt(txtDurata.Text), False)
            Else
                For idActIndex As Integer = 0 To _lstIdActivitati.Count - 1
                    curentAct = PMClase.Activitate.GetActivitate(_lstIdActivitati(idActIndex), True, _ds.Activitate, True, True, 99)
                    dtpDataInceput.Value = curentAct.SetareDataSfarsit(dtpDataSfarsit.Value, CInt(txtDurata.Text), False)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the project's tinContDIDS is "DI", the end follows from start plus duration. Otherwise
    ''' the start is derived from the end. Nothing happens in multi-edit.
    ''' </summary>
    Private Sub dudDurata_Leave(sender As Object, e As System.EventArgs) Handles txtDurata.Leave
        If Not IsNothing(act) Then
            If _ds.Proiect(0).tinContDIDS.Equals("DI") Then
                dtpDataSfarsit.Value = act.SetareDataSfarsit(dtpDataInceput.Value, Optim.getIntegerValue(txtDurata.Text), "+", False)
            Else
                dtpDataInceput.Value = act.SetareDataInceput(dtpDataSfarsit.Value, Optim.getIntegerValue(txtDurata.Text))
            End If
        End If
    End Sub


    ''' <summary>
    ''' These four handlers keep the focus flags true only between Enter and Leave of each picker.
    ''' </summary>
    Private Sub dtpDataInceput_Enter(sender As Object, e As System.EventArgs) Handles dtpDataInceput.Enter
        amFocusDataInceput = True
    End Sub

    Private Sub dtpDataSfarsit_Enter(sender As Object, e As System.EventArgs) Handles dtpDataSfarsit.Enter
        amFocusDataSfarsit = True
    End Sub

    Private Sub dtpDataInceput_Leave(sender As Object, e As System.EventArgs) Handles dtpDataInceput.Leave
        amFocusDataInceput = False
    End Sub

    Private Sub dtpDataSfarsit_Leave(sender As Object, e As System.EventArgs) Handles dtpDataSfarsit.Leave
        amFocusDataSfarsit = False
    End Sub

    ''' <summary>
    ''' The header row (index -1) is ignored. Only column 3 (quantity) is editable and enables
    ''' saveButton. A numeric type code in column 2 is shown as a type word. Column 4 is formatted
    ''' with the configured number of decimals. The clicked cell is remembered for saveButton.
    ''' </summary>
    Private Sub dtgResurse_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgResurse.CellClick
        Dim nrFormat As String

        If e.RowIndex <> -1 Then
            If e.ColumnIndex = 3 Then
                valTextBox.ReadOnly = False
                saveButton.Enabled = True
                valTextBox.BackColor = Color.White
                valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
            Else
                valTextBox.ReadOnly = True
                saveButton.Enabled = False
                valTextBox.BackColor = SystemColors.Control
                If e.ColumnIndex = 2 Then
                    Dim tip As String = String.Empty
                    If act IsNot Nothing AndAlso IsNumeric(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        If CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Material Then
                            tip = "material"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Manopera Then
                            tip = "manopera"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Utilaj Then
                            tip = "utilaj"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Transport Then
                            tip = "transport"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Echipament Then
                            tip = "echipament"
                        End If
                        valTextBox.Text = tip
                    Else
                        valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                    End If
                Else
                    valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                End If
            End If
        End If
        ' The format grows by one "0" per decimal. For example, numarZecimale 2 gives "0.00", so
        ' 12.5 shows as 12.50.
        nrFormat = "0."
        For contor As Integer = 0 To CInt(frmPrincipal._setari.GetOptiune("numarZecimale")) - 1
            nrFormat = nrFormat + "0"
        Next
        If e.RowIndex <> -1 AndAlso e.ColumnIndex = 4 Then
            valTextBox.Text = CSng(valTextBox.Text).ToString(nrFormat)
        End If
        currentRow = e.RowIndex
        currentColumn = e.ColumnIndex

    End Sub

    ''' <summary>
    ''' Same display logic as CellClick, but it also fires on keyboard navigation and has no
    ''' header-row check.
    ''' </summary>
    Private Sub dtgResurse_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgResurse.CellEnter
        Dim nrFormat As String

        If e.ColumnIndex = 3 Then
            valTextBox.ReadOnly = False
            saveButton.Enabled = True
            valTextBox.BackColor = Color.White
            valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        Else
            valTextBox.ReadOnly = True
            saveButton.Enabled = False
            valTextBox.BackColor = SystemColors.Control
            If e.ColumnIndex = 2 Then
                Dim tip As String = String.Empty
                If act IsNot Nothing AndAlso IsNumeric(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    If CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Material Then
                        tip = "material"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Manopera Then
                        tip = "manopera"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Utilaj Then
                        tip = "utilaj"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Transport Then
                        tip = "transport"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Echipament Then
                        tip = "echipament"
                    End If
                    valTextBox.Text = tip
                Else
                    valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                End If
            Else
                valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
            End If
        End If
        nrFormat = "0."
        For contor As Integer = 0 To CInt(frmPrincipal._setari.GetOptiune("numarZecimale")) - 1
            nrFormat = nrFormat + "0"
        Next
        If e.ColumnIndex = 4 Then
            valTextBox.Text = CSng(valTextBox.Text).ToString(nrFormat)
        End If
        currentRow = e.RowIndex
        currentColumn = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Takes the resource at the grid's current row index, so grid rows must follow the order of
    ''' act.Resurse. Any failure, such as non-numeric text or `act` being Nothing, is swallowed and
    ''' nothing changes. Only the in-memory quantity and the remembered cell are updated; Salvare is
    ''' not called here.
    ''' </summary>
    Private Sub saveButton_Click(sender As Object, e As System.EventArgs) Handles saveButton.Click

        Try
            Dim atasareTemp As ActivitateResursa = act.Resurse.Item(dtgResurse.CurrentRow.Index)
            Dim cant As Decimal
            ''salvez in act resurse
            cant = CDec(valTextBox.Text.Trim())
            atasareTemp.Cantitate = cant

            dtgResurse.Rows(currentRow).Cells(currentColumn).Value = cant.ToString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dtgResurse_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtgResurse.KeyDown
        ' The Delete key removes the selected resource through StergeResursa.
        If e.KeyCode = Keys.Delete Then
            StergeResursa()
        End If
    End Sub

    Private Sub tsbFont_Click(sender As Object, e As System.EventArgs) Handles tsbFont.Click
        FontDialog = New FontDialog
        ' Any result other than Cancel applies the chosen font to the selected text only.
        If FontDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtNote.SelectionFont = FontDialog.Font
        End If
    End Sub

    ''' <summary>
    ''' The three alignment buttons clear each other, so at most one stays checked.
    ''' </summary>
    Private Sub tsbLeft_Click(sender As Object, e As System.EventArgs) Handles tsbLeft.Click
        tsbCenter.Checked = False
        tsbRight.Checked = False

        txtNote.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub tsbCenter_Click(sender As Object, e As System.EventArgs) Handles tsbCenter.Click
        tsbRight.Checked = False
        tsbLeft.Checked = False
        txtNote.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub tsbRight_Click(sender As Object, e As System.EventArgs) Handles tsbRight.Click
        tsbCenter.Checked = False
        tsbLeft.Checked = False
        txtNote.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' SelectionFont is Nothing when the selection mixes fonts, and the buttons are then left as
    ''' they are.
    ''' </summary>
    Private Sub txtNote_SelectionChanged(sender As Object, e As System.EventArgs) Handles txtNote.SelectionChanged
        If txtNote.SelectionFont IsNot Nothing Then
            If txtNote.SelectionAlignment = HorizontalAlignment.Left Then
                tsbLeft.Checked = True
            Else
                tsbLeft.Checked = False
            End If

            If txtNote.SelectionAlignment = HorizontalAlignment.Center Then
                tsbCenter.Checked = True
            Else
                tsbCenter.Checked = False
            End If

            If txtNote.SelectionAlignment = HorizontalAlignment.Right Then
                tsbRight.Checked = True
            Else
                tsbRight.Checked = False
            End If
        End If
    End Sub

    Private Sub tsbBullet_Click(sender As Object, e As System.EventArgs) Handles tsbBullet.Click

        ' Flips the button first, then sets the bullet from its new state.
        If tsbBullet.Checked Then
            tsbBullet.Checked = False
        Else
            tsbBullet.Checked = True
        End If
        If tsbBullet.Checked Then
            txtNote.SelectionBullet = True
        Else
            txtNote.SelectionBullet = False
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' The picture reaches the notes through the clipboard, pasted at position 0. The clipboard
        ' is cleared afterwards, so anything it held before is lost. The Using block disposes the
        ' image after the paste.
        OpenFileDialog.Filter = "Imagini (*.bmp,*.gif,*.jpg)|*.bmp;*.gif;*.jpg||"
        If OpenFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then

            Using imagine As Image = Image.FromFile(OpenFileDialog.FileName)
                Clipboard.SetImage(imagine)
                txtNote.SelectionStart = 0
                txtNote.Paste()
                Clipboard.Clear()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' A stored worker count of zero triggers a recount of labour hours from the resources.
    ''' Otherwise the stored count and hours are shown unchanged.
    ''' </summary>
    Private Sub recalculariInitiale()
        If act IsNot Nothing Then
            If act.NumarMuncitoriNecesari = 0 Then
                recalculareManoperaNecesara()
            Else
                txtNumarMuncitoriNecesar.Text = act.NumarMuncitoriNecesari
                txtTotalOreManoperaNecesare.Text = act.NumarOreManoperaNecesare
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums Cantitate over labour-type resources only. For example, labour resources of 5 and 3
    ''' give 8 hours. A total of zero is displayed as 8, while the activity keeps 0.
    ''' </summary>
    Private Sub recalculareManoperaNecesara()
        TotalManopera = 0
        For indexAct As Integer = 0 To act.Resurse.Count - 1
            If act.Resurse.Item(indexAct).TipResursa = TipResursa.Manopera Then
                TotalManopera += act.Resurse.Item(indexAct).Cantitate
            End If
        Next
        act.NumarOreManoperaNecesare = TotalManopera
        If act.NumarOreManoperaNecesare = 0 Then
            txtTotalOreManoperaNecesare.Text = 8
        Else
            txtTotalOreManoperaNecesare.Text = act.NumarOreManoperaNecesare
        End If
    End Sub

    ''' <summary>
    ''' Changing the calculation type only refreshes the worker and labour-hour fields; it does not
    ''' save anything.
    ''' </summary>
    Private Sub cmbTipCalcul_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        recalculariInitiale()
    End Sub

End Class
