' Handles the save and cancel buttons of the activity edit form, the resource grid, the rich-text
' notes toolbar, labor totals and the input filters for the numeric boxes. Much of the code
' branches on act: when it is set, one activity is edited directly; when it is Nothing, each ID in
' lsAct is loaded and changed in turn. Saving runs directly through Salvare when eUna is set;
' otherwise it copies the control values into dictionar and hands them to bgwSalvare while a modal
' progress dialog is shown. The grid handlers record currentRow and currentColumn, and
' saveButton_Click later reads them. The amFocus flags let a date picker update the other picker
' only while the user is on it.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports GarneTo.ChartControl

Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the edits and closes the form. When eUna is set, Salvare runs on the UI thread and the
    ''' form closes with OK. Otherwise the save runs on bgwSalvare, and the form's DialogResult is
    ''' not set in this handler.
    ''' </summary>
    Private Sub btnSalveaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalveaza.Click
        If eUna Then
            Salvare(Nothing, refacSimbol, Nothing)

            DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' Emptying the dictionary first means each click starts with no keys, so values left
            ' from an earlier save cannot mix with these.
            dictionar.Clear()

            ' The main window's buttons and menus are switched off before the save starts. Nothing
            ' in this handler turns them back on.
            princ.Principal.StareButoane(False)
            princ.Principal.StareMeniuri(False)

            ' Each value is stored under its control's name. The snapshot is taken here on the UI
            ' thread so the worker gets plain values: indexes, strings, dates and check states.
            dictionar.Add("cmbTipCalcul", cmbTipCalcul.SelectedIndex)
            dictionar.Add("txtDenumireActivitate", txtDenumireActivitate.Text)
            dictionar.Add("dudDurata", dudDurata.Text)
            dictionar.Add("dudProcent", dudProcent.Text)
            dictionar.Add("dtpDataInceput", dtpDataInceput.Value)
            dictionar.Add("dtpDataSfarsit", dtpDataSfarsit.Value)
            dictionar.Add("dtpDataInceputII", dtpDataInceputII.Value)
            dictionar.Add("txtEchipa", txtEchipa.Text)
            dictionar.Add("txtTotalManopera", txtTotalManopera.Text)
            dictionar.Add("txtEchipe", txtEchipe.Text)
            dictionar.Add("txtIndice", txtIndice.Text)
            dictionar.Add("cbMunc", cbMunc.Checked)
            dictionar.Add("cbEchipe", cbEchipe.Checked)
            dictionar.Add("cbI", cbI.Checked)
            dictionar.Add("cbDI1", cbDI1.Checked)
            dictionar.Add("cbProc1", cbProc1.Checked)
            ' The notes are stored as RTF rather than plain text, so fonts, alignment, bullets and
            ' pasted images are kept.
            dictionar.Add("txtNote", txtNote.Rtf)
            dictionar.Add("dtpDataInceputIII", dtpDataInceputIII.Value)
            dictionar.Add("dudProcentIII", dudProcentIII.Text)
            dictionar.Add("cbProc2", cbProc2.Checked)
            dictionar.Add("cbDI2", cbDI2.Checked)
            dictionar.Add("cbDurata", cbDurata.Checked)
            dictionar.Add("cmbAleg", cmbAleg.SelectedIndex)
            dictionar.Add("cbProc", cbProc.Checked)
            dictionar.Add("cbDI", cbDI.Checked)
            dictionar.Add("cbMan", cbMan.Checked)
            dictionar.Add("dudProcentII", dudProcentII.Text)
            ' This key is taken from the control's Name property, which follows the same key
            ' convention as the literal names above.
            dictionar.Add(cbDataFixa.Name, cbDataFixa.Checked)

            ' The progress form is built around the same worker, and its bar is reset to 0 so an
            ' earlier run's value does not show.
            princ.prog = New frmProgres(bgwSalvare, True)
            princ.prog.pbProgres.Value = 0
            ' The worker must be started before ShowDialog, because ShowDialog blocks this handler
            ' until the progress form closes. The dictionary reaches DoWork as its argument.
            bgwSalvare.RunWorkerAsync(dictionar)
            princ.prog.ShowDialog()

            ' Runs after the progress dialog has closed and processes any pending window messages
            ' before the handler returns.
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Sets Cancel as the result and then disposes the form. No changes are written here.
    ''' </summary>
    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Dispose()
    End Sub

    Private Sub dtgResurse_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgResurse.CellDoubleClick
    End Sub

    ''' <summary>
    ''' The sender is cast instead of naming a control, so the same validation can serve any
    ''' DomainUpDown this handler is attached to.
    ''' </summary>
    Private Sub dudProcent_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dud As DomainUpDown = CType(sender, DomainUpDown)

        If Not setErrordomainUpDown(dud) Then Exit Sub
    End Sub

    ''' <summary>
    ''' Opens the duration calculator for the current activity. Only an OK result replaces the
    ''' duration text; any other result leaves it as it was.
    ''' </summary>
    Private Sub btnRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmCalc As New frmCalculareDurata(act, 8, 1D)
        If frmCalc.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dudDurata.Text = frmCalc.Durata.ToString
        End If
    End Sub

    ''' <summary>
    ''' Adds a resource picked in frmResursa. The user is asked for a quantity, which defaults to 1,
    ''' and the resource is attached to act or to each activity in lsAct. CInt rounds the quantity
    ''' to an integer, using banker's rounding, so 2.5 becomes 2. Each activity is saved before the
    ''' grid row is added.
    ''' </summary>
    Private Sub tsmiAdaug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaug.Click
        Dim frmAdaugResursa As New frmResursa(ds)

        If frmAdaugResursa.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim input As New GarneTo.PMClase.InputBox("Atasati resursa", "Cantitate", "1", "", 200, True)

            If input.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not (act Is Nothing) Then
                    ' Ataseaza links the resource by ID. The entry is then looked up again by the
                    ' same ID to copy the name, type, price, unit and code from the chosen
                    ' resource, and the activity is saved.
                    act.Resurse.Ataseaza(frmAdaugResursa.ResursaSel.IDResursa, CInt(input.Value))
                    act.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).Denumire = frmAdaugResursa.ResursaSel.Denumire
                    act.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).TipResursa = frmAdaugResursa.ResursaSel.Tip
                    act.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).Pret = frmAdaugResursa.ResursaSel.Pret
                    act.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).UM = frmAdaugResursa.ResursaSel.UM
                    act.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).CodRes = frmAdaugResursa.ResursaSel.CodWindoc
                    act.Salvare(False)
                    ' Turns the resource type into the label shown in the grid's type column. A
                    ' type outside these five leaves the label empty.
                    Dim nume As String = String.Empty
                    If frmAdaugResursa.ResursaSel.Tip = TipResursa.Material Then
                        nume = "material"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Manopera Then
                        nume = "manopera"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Utilaj Then
                        nume = "utilaj"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Transport Then
                        nume = "transport"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Echipament Then
                        nume = "echipament"
                    End If
                    ' Any error from adding the row is caught and ignored. By this point the
                    ' resource is already attached and saved.
                    Try
                        dtgResurse.Rows.Add(frmAdaugResursa.ResursaSel.CodWindoc, frmAdaugResursa.ResursaSel.Denumire, nume, input.Value, frmAdaugResursa.ResursaSel.Pret, frmAdaugResursa.ResursaSel.UM)
                    Catch ex As Exception

                    End Try
                    RecalculezEchipa()
                Else
                    ' With several activities selected, each ID in lsAct is loaded from
                    ' ds.Activitate and gets the same resource and quantity, and each is saved on
                    ' its own. An empty list changes nothing, but the grid row below is still
                    ' added.
                    For i As Integer = 0 To lsAct.Count - 1
                        Dim actv As Activitate = Activitate.GetActivitate(lsAct(i), True, ds.Activitate, True, True, 99)
                        actv.Resurse.Ataseaza(frmAdaugResursa.ResursaSel.IDResursa, CInt(input.Value))
                        actv.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).Denumire = frmAdaugResursa.ResursaSel.Denumire
                        actv.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).TipResursa = frmAdaugResursa.ResursaSel.Tip
                        actv.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).Pret = frmAdaugResursa.ResursaSel.Pret
                        actv.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).UM = frmAdaugResursa.ResursaSel.UM
                        actv.Resurse(frmAdaugResursa.ResursaSel.IDResursa, True).CodRes = frmAdaugResursa.ResursaSel.CodWindoc
                        actv.Salvare(False)
                    Next
                    Dim nume As String = String.Empty
                    If frmAdaugResursa.ResursaSel.Tip = TipResursa.Material Then
                        nume = "material"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Manopera Then
                        nume = "manopera"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Utilaj Then
                        nume = "utilaj"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Transport Then
                        nume = "transport"
                    ElseIf frmAdaugResursa.ResursaSel.Tip = TipResursa.Echipament Then
                        nume = "echipament"
                    End If
                    Try
                        ' Only one grid row is added, however many activities received the
                        ' resource.
                        dtgResurse.Rows.Add(frmAdaugResursa.ResursaSel.CodWindoc, frmAdaugResursa.ResursaSel.Denumire, nume, input.Value, frmAdaugResursa.ResursaSel.Pret, frmAdaugResursa.ResursaSel.UM)
                    Catch ex As Exception

                    End Try
                    RecalculezEchipaMultiplu()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being cleared and for the one being set, so the
    ''' grid is rebound only for the checked one. Camp is hidden again after each rebind because the
    ''' columns follow the new data source.
    ''' </summary>
    Private Sub rbtNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNumeric.CheckedChanged
        If rbtNumeric.Checked Then
            dgvCampuri.DataSource = _dtNumeric
            dgvCampuri.Columns("Camp").Visible = False
        End If
    End Sub

    Private Sub rbtData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtData.CheckedChanged
        If rbtData.Checked Then
            dgvCampuri.DataSource = _dtData
            dgvCampuri.Columns("Camp").Visible = False
        End If
    End Sub

    Private Sub rbtText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtText.CheckedChanged
        If rbtText.Checked Then
            dgvCampuri.DataSource = _dtText
            dgvCampuri.Columns("Camp").Visible = False
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudDurata.ValueChanged
    End Sub

    ''' <summary>
    ''' Runs only while the start picker has focus. Without that check, setting the end date here
    ''' would fire the end handler, which would set the start date again in a loop. The end date is
    ''' worked out from the start date and the duration rounded to an integer.
    ''' </summary>
    Private Sub dtpDataInceput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataInceput.ValueChanged
        If amFocusDataInceput Then
            If Not (act Is Nothing) Then
                dtpDataSfarsit.Value = act.SetareDataSfarsit(dtpDataInceput.Value, CInt(dudDurata.Value), True)
            Else
                ' For several activities, each one computes its own end date, and the picker ends
                ' up showing the date from the last activity in lsAct.
                For i As Integer = 0 To lsAct.Count - 1
                    Dim actv As Activitate = Activitate.GetActivitate(lsAct(i), True, ds.Activitate, True, True, 99)
                    dtpDataSfarsit.Value = actv.SetareDataSfarsit(dtpDataInceput.Value, CInt(dudDurata.Value), True)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the reverse of the start handler: with False, SetareDataSfarsit works back from the end
    ''' date to a start date. Here too, only the last activity's result stays in the picker.
    ''' </summary>
    Private Sub dtpDataSfarsit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataSfarsit.ValueChanged
        If amFocusDataSfarsit Then
            If Not (act Is Nothing) Then
                dtpDataInceput.Value = act.SetareDataSfarsit(dtpDataSfarsit.Value, CInt(dudDurata.Value), False)
            Else
                For i As Integer = 0 To lsAct.Count - 1
                    Dim actv As Activitate = Activitate.GetActivitate(lsAct(i), True, ds.Activitate, True, True, 99)
                    dtpDataInceput.Value = actv.SetareDataSfarsit(dtpDataSfarsit.Value, CInt(dudDurata.Value), False)
                Next
            End If
        End If
    End Sub

    Private Sub dudDurata_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudDurata.Leave
    End Sub

    ''' <summary>
    ''' The focus flags are set on Enter and cleared on Leave. That way only a change the user makes
    ''' in a picker spreads to the other picker.
    ''' </summary>
    Private Sub dtpDataInceput_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataInceput.Enter
        amFocusDataInceput = True
    End Sub

    Private Sub dtpDataSfarsit_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataSfarsit.Enter
        amFocusDataSfarsit = True
    End Sub

    Private Sub dtpDataInceput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataInceput.Leave
        amFocusDataInceput = False
    End Sub

    Private Sub dtpDataSfarsit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDataSfarsit.Leave
        amFocusDataSfarsit = False
    End Sub

    ''' <summary>
    ''' Shows the clicked cell in valTextBox. Header clicks, where an index is -1, skip the display
    ''' logic. Only column 3, the quantity, is made editable and turns on saveButton; every other
    ''' column is shown read-only on a grey background.
    ''' </summary>
    Private Sub dtgResurse_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgResurse.CellClick
        If e.RowIndex <> -1 AndAlso e.ColumnIndex <> -1 Then
            If (e.ColumnIndex = 3) Then
                valTextBox.ReadOnly = False
                saveButton.Enabled = True
                valTextBox.BackColor = Color.White
                valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
            Else
                valTextBox.ReadOnly = True
                saveButton.Enabled = False
                valTextBox.BackColor = SystemColors.Control
                If (e.ColumnIndex = 2) Then
                    Dim smth As String = String.Empty
                    If Not (act Is Nothing) AndAlso (dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Nothing OrElse IsNumeric(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)) Then
                        ' With a single activity, column 2 is read as a numeric TipResursa value
                        ' and shown by name. Any other number leaves the text empty, and a type
                        ' name is shown as it is.
                        If CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Material Then
                            smth = "material"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Manopera Then
                            smth = "manopera"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Utilaj Then
                            smth = "utilaj"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Transport Then
                            smth = "transport"
                        ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Echipament Then
                            smth = "echipament"
                        End If
                        valTextBox.Text = smth
                    Else
                        valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
                    End If
                Else
                    valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
                End If
            End If
        End If
        ' Builds a number format with as many decimals as the numarZecimale setting. For example,
        ' a setting of 2 gives "0.00", so 12.5 in column 4 shows as "12.50".
        Dim formatz As String = "0."
        For i As Integer = 0 To CInt(frmPrincipal._setari.GetOptiune("numarZecimale")) - 1
            formatz &= "0"
        Next
        If e.ColumnIndex = 4 AndAlso e.RowIndex <> -1 Then
            valTextBox.Text = CSng(valTextBox.Text).ToString(formatz)
        End If
        ' Kept for saveButton_Click, which writes the edited value back to this cell.
        currentRow = e.RowIndex
        currentColumn = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Repeats the click logic so that moving through the grid with the keyboard also fills
    ''' valTextBox. CellEnter is raised only for real cells, so there is no check for a header
    ''' index.
    ''' </summary>
    Private Sub dtgResurse_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgResurse.CellEnter
        If (e.ColumnIndex = 3) Then
            valTextBox.ReadOnly = False
            saveButton.Enabled = True
            valTextBox.BackColor = Color.White
            valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
        Else
            valTextBox.ReadOnly = True
            saveButton.Enabled = False
            valTextBox.BackColor = SystemColors.Control
            If (e.ColumnIndex = 2) Then
                Dim smth As String = String.Empty
                If Not (act Is Nothing) AndAlso (dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Nothing OrElse IsNumeric(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)) Then
                    If CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Material Then
                        smth = "material"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Manopera Then
                        smth = "manopera"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Utilaj Then
                        smth = "utilaj"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Transport Then
                        smth = "transport"
                    ElseIf CDec(dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = TipResursa.Echipament Then
                        smth = "echipament"
                    End If
                    valTextBox.Text = smth
                Else
                    valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
                End If
            Else
                valTextBox.Text = dtgResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
            End If
        End If
        Dim formatz As String = "0."
        For i As Integer = 0 To CInt(frmPrincipal._setari.GetOptiune("numarZecimale")) - 1
            formatz &= "0"
        Next
        If e.ColumnIndex = 4 Then
            valTextBox.Text = CSng(valTextBox.Text).ToString(formatz)
        End If
        currentRow = e.RowIndex
        currentColumn = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Writes the typed quantity into the activity resource at the current row's position. This
    ''' relies on the grid rows being in the same order as act.Resurse. CDec parses the text with
    ''' the current culture. Any error, such as text that is not a number or act being Nothing when
    ''' several activities are selected, is caught, and the quantity and cell stay unchanged.
    ''' </summary>
    Private Sub saveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveButton.Click
        Try
            Dim resact As ActivitateResursa = act.Resurse(dtgResurse.CurrentRow.Index)
            Dim nculoare As Decimal = CDec(valTextBox.Text.Trim)
            resact.Cantitate = nculoare
            dtgResurse.Rows(currentRow).Cells(currentColumn).Value = nculoare.ToString
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The Delete key removes the selected resource through StergeResursa.
    ''' </summary>
    Private Sub dtgResurse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgResurse.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            StergeResursa()
        End If
    End Sub

#Region "Prelucrare note"
    ''' <summary>
    ''' A new font dialog is opened each time, and the chosen font is applied only to the selected
    ''' text.
    ''' </summary>
    Private Sub tsbFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFont.Click
        FontDialog = New FontDialog
        If (FontDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel) Then
            txtNote.SelectionFont = FontDialog.Font
        End If
    End Sub

    ''' <summary>
    ''' The three alignment buttons are kept mutually exclusive by hand: choosing one clears the
    ''' other two.
    ''' </summary>
    Private Sub tsbLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbLeft.Click
        tsbCenter.Checked = False
        tsbRight.Checked = False
        txtNote.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub tsbCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCenter.Click
        tsbRight.Checked = False
        tsbLeft.Checked = False
        txtNote.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub tsbRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRight.Click
        tsbCenter.Checked = False
        tsbLeft.Checked = False
        txtNote.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' Keeps the alignment buttons in step with the caret. SelectionFont is Nothing when the
    ''' selection spans several fonts, and in that case the buttons are left as they are.
    ''' </summary>
    Private Sub txtNote_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.SelectionChanged
        If Not (txtNote.SelectionFont Is Nothing) Then
            If (txtNote.SelectionAlignment = HorizontalAlignment.Left) Then
                tsbLeft.Checked = True
            Else
                tsbLeft.Checked = False
            End If
            If (txtNote.SelectionAlignment = HorizontalAlignment.Center) Then
                tsbCenter.Checked = True
            Else
                tsbCenter.Checked = False
            End If
            If (txtNote.SelectionAlignment = HorizontalAlignment.Right) Then
                tsbRight.Checked = True
            Else
                tsbRight.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips the button's checked state and then copies it to the selection's bullet style.
    ''' </summary>
    Private Sub tsbBullet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBullet.Click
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

    ''' <summary>
    ''' Inserts an image by putting it on the clipboard and pasting it at the start of the notes.
    ''' The clipboard is then cleared, so whatever the user had copied before is lost. Using
    ''' disposes the loaded image after the paste.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        OpenFileDialog.Filter = "Imagini (*.bmp,*.gif,*.jpg)|*.bmp;*.gif;*.jpg||"

        If OpenFileDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Using img As Image = System.Drawing.Image.FromFile(OpenFileDialog.FileName)
                Clipboard.SetImage(img)
                txtNote.SelectionStart = 0
                txtNote.Paste()
                Clipboard.Clear()
            End Using
        End If
    End Sub

#End Region

#Region "Recalculari manopera"
    ''' <summary>
    ''' Used only when a single activity is loaded. Labor figures are recomputed from the resources
    ''' only when no worker count is stored; otherwise the stored counts are shown.
    ''' </summary>
    Private Sub recalculariInitiale()
        If Not (act Is Nothing) Then
            If act.NumarMuncitoriNecesari = 0 Then
                recalculareValori()
            Else
                txtEchipa.Text = act.NumarMuncitoriNecesari
                txtTotalManopera.Text = act.NumarOreManoperaNecesare
            End If
        End If
    End Sub

    Private Sub arataAscundePanouri()

    End Sub

    ''' <summary>
    ''' Counts each labor resource as one worker and adds up their quantities as total hours, then
    ''' stores both on the activity. For example, two labor entries of 8 and 16 give 2 workers and
    ''' 24 hours. When the result is zero, the boxes show 1 and 8, but the activity keeps 0.
    ''' </summary>
    Private Sub recalculareValori()
        muncitori = 0
        totalman = 0
        For ii As Integer = 0 To act.Resurse.Count - 1
            If act.Resurse(ii).TipResursa = TipResursa.Manopera Then
                muncitori += 1
                totalman += act.Resurse(ii).Cantitate
            End If
        Next
        act.NumarMuncitoriNecesari = muncitori
        act.NumarOreManoperaNecesare = totalman

        txtIndice.Text = "1"
        If act.NumarMuncitoriNecesari = 0 Then
            txtEchipa.Text = "1"
        Else
            txtEchipa.Text = act.NumarMuncitoriNecesari
        End If

        If act.NumarOreManoperaNecesare = 0 Then
            txtTotalManopera.Text = "8"
        Else
            txtTotalManopera.Text = act.NumarOreManoperaNecesare
        End If
        txtIndice.Text = "1"
    End Sub

    Private Sub cmbTipCalcul_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipCalcul.SelectedIndexChanged
        recalculariInitiale()
    End Sub

#End Region

    ''' <summary>
    ''' Converts the duration using the project's standard hours per day, rounding up. With 8
    ''' standard hours and a duration of 20, index 0 gives ceil(20/8) = 3 and the other index gives
    ''' 20 × 8 = 160. CInt on the text throws if the box does not hold a number.
    ''' </summary>
    Private Sub cmbAleg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAleg.SelectedIndexChanged
        If Not (act Is Nothing) Then
            Dim dur As Integer
            If cmbAleg.SelectedIndex = 0 Then 'zile la ore
                dudDurata.Value = CDec(Math.Ceiling(CInt(dudDurata.Text) / ds.Proiect(0).numarOreStandard))
                dur = CInt(dudDurata.Text)
            Else 'ore la zile
                dudDurata.Value = Math.Ceiling(CDec(CInt(dudDurata.Text) * ds.Proiect(0).numarOreStandard))
                dur = CInt(Math.Ceiling(CInt(dudDurata.Text) / ds.Proiect(0).numarOreStandard))
            End If
        Else
            ' With several activities, the duration is not converted. Instead, each activity's end
            ' date is recomputed from the start date, and the picker keeps the last one.
            For i As Integer = 0 To lsAct.Count - 1
                Dim actv As Activitate = Activitate.GetActivitate(lsAct(i), True, ds.Activitate, True, True, 99)
                dtpDataSfarsit.Value = actv.SetareDataSfarsit(dtpDataInceput.Value, CInt(dudDurata.Value), True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, control keys such as Backspace, and a single comma as the decimal
    ''' separator. Any other key shows a warning and is dropped by setting Handled. For example,
    ''' typing a second comma in "12,5" is refused.
    ''' </summary>
    Private Sub txtEchipa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEchipa.KeyPress
        Dim nr As Boolean = Char.IsNumber(e.KeyChar)
        Dim esteControl As Boolean = Char.IsControl(e.KeyChar)
        If Not (esteControl) Then
            If Not (nr) Then
                If e.KeyChar <> CStr(",") OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter for the total labor hours. Char.IsNumber also accepts Unicode numeric
    ''' characters other than 0-9.
    ''' </summary>
    Private Sub txtTotalManopera_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotalManopera.KeyPress
        Dim nr As Boolean = Char.IsNumber(e.KeyChar)
        Dim esteControl As Boolean = Char.IsControl(e.KeyChar)
        If Not (esteControl) Then
            If Not (nr) Then
                If e.KeyChar <> CStr(",") OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit-and-one-comma filter for the number of teams.
    ''' </summary>
    Private Sub txtEchipe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEchipe.KeyPress
        Dim nr As Boolean = Char.IsNumber(e.KeyChar)
        Dim esteControl As Boolean = Char.IsControl(e.KeyChar)
        If Not (esteControl) Then
            If Not (nr) Then
                If e.KeyChar <> CStr(",") OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter for the index box, which recalculareValori resets to 1.
    ''' </summary>
    Private Sub txtIndice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIndice.KeyPress
        Dim nr As Boolean = Char.IsNumber(e.KeyChar)
        Dim esteControl As Boolean = Char.IsControl(e.KeyChar)
        If Not (esteControl) Then
            If Not (nr) Then
                If e.KeyChar <> CStr(",") OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter for the second teams box.
    ''' </summary>
    Private Sub txtEchipeI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEchipeI.KeyPress
        Dim nr As Boolean = Char.IsNumber(e.KeyChar)
        Dim esteControl As Boolean = Char.IsControl(e.KeyChar)
        If Not (esteControl) Then
            If Not (nr) Then
                If e.KeyChar <> CStr(",") OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter for the second index box.
    ''' </summary>
    Private Sub txtIndiceI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIndiceI.KeyPress
        Dim nr As Boolean = Char.IsNumber(e.KeyChar)
        Dim esteControl As Boolean = Char.IsControl(e.KeyChar)
        If Not (esteControl) Then
            If Not (nr) Then
                If e.KeyChar <> CStr(",") OrElse CType(sender, TextBox).Text.Contains(",") Then
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub


End Class
