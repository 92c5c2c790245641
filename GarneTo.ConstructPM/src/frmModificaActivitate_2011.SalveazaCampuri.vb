' Moves an activity's values between the dataset, the `act` object and the form's controls.
' AfisezInformatiiActivitate fills the text boxes, date pickers and the two grids from `act`. The
' menu handlers attach or remove predecessors and resources, either on `act` or, when `act` is
' Nothing, on every activity in `_lstIdActivitati`. Salvare validates the input and writes it back
' on one of two paths chosen by `eUna`: one activity edited through the controls, or a batch
' edited from a ParametriSalvare passed as a BackgroundWorker's DoWork argument.
' NumarMuncitoriNecesar and TotalManopera are shared fields that the team recalculations reset and
' rebuild.
Imports GarneTo.PMClase
Imports GarneTo.PMClase.Utils
Imports GarneTo.PMDatasets
Imports GarneTo.Utilitare

Partial Public Class frmModificaActivitate_2011
    Inherits System.Windows.Forms.Form

#Region "Proprietati privat"

#End Region


    ''' <summary>
    ''' Copies edited values from the three tables _dtText, _dtNumeric and _dtData into the
    ''' Activitate row found by the key pair (act.IDActivitate, act.IDSalvare). Each table row gives
    ''' the column name in "Camp" and the value in "Valoare". The three loops work the same way and
    ''' differ only in the table they read.
    ''' </summary>
    Private Sub SalveazaCampuri()
        Dim r As pmDataSet.ActivitateRow
        Dim valoare As DataRow
        'Salvez textele
        r = _ds.Activitate.FindByidActivitateidSalvare(act.IDActivitate, act.IDSalvare)

        For Each valoare In _dtText.Rows
            ' The column name comes from the data, so a "Camp" value that is not a column of
            ' Activitate makes the row indexer throw.
            r.Item(CStr(valoare.Item("Camp"))) = valoare.Item("Valoare")
        Next

        'Salvez numerele
        For Each valoare In _dtNumeric.Rows
            r.Item(CStr(valoare.Item("Camp"))) = valoare.Item("Valoare")
        Next

        'Salvez datele
        For Each valoare In _dtData.Rows
            r.Item(CStr(valoare.Item("Camp"))) = valoare.Item("Valoare")
        Next
    End Sub

    'AFISARE DATE
    Private Sub AfisezInformatiiActivitate()

        txtDenumireActivitate.Text = act.Denumire

        txtNote.Rtf = act.Note

        ' The milestone box is derived from the dates alone: equal start and end dates mean a
        ' milestone.
        If (act.DataInceput = act.DataSfarsit) Then
            cbMilestone.Checked = True
        Else
            cbMilestone.Checked = False
        End If

        cbDataFixa.Checked = act.DataFixa
        txtCantitate.Text = act.Cantitate
        txtUM.Text = act.UM

        'Resurse
        dtgResurse.AutoGenerateColumns = False
        ' With AutoGenerateColumns off, only the designer columns mapped below by DataPropertyName
        ' show data, so each name must match a member of the resource items.
        dtgResurse.DataSource = act.Resurse

        dtcDenumireResursa.DataPropertyName = "Denumire"
        dtcCantitateResursa.DataPropertyName = "Cantitate"
        dtcTipResursa.DataPropertyName = "TipResursa"
        dtcUM.DataPropertyName = "UM"
        dtcPret.DataPropertyName = "Pret"
        dtcCod.DataPropertyName = "CodRes"


        'Predecesori
        dtgPrecedenta.AutoGenerateColumns = False
        dtgPrecedenta.DataSource = act.Predecesori

        dtcIDPrecedenta.DataPropertyName = "IDPredecesor"
        dtcdenumireActivitate.DataPropertyName = "Denumire"
        dtctipPrecedenta.DataPropertyName = "TipPrecedenta"
        dtcIntarziere.DataPropertyName = "Intarziere"

        ' The pickers are set first and then read back, so dataInceput and dataSfarsit hold the
        ' values the pickers actually took.
        dtpDataInceput.Value = act.DataInceput
        dtpDataSfarsit.Value = act.DataSfarsit
        dataInceput = dtpDataInceput.Value
        dataSfarsit = dtpDataSfarsit.Value

        'Calculez numarul de zile din data de inceput pana in data sfarsit EXCLUZAND ziule nelucratoare 
        'si weekendurile
        Dim ziEx As New ArrayList
        ' Equal start and end dates give 0 working days, as for a milestone; the duration box is
        ' then disabled rather than showing 0.
        Dim nrZile As Integer = CalculNumarZile(act)
        If nrZile > 0 Then
            txtDurata.Text = nrZile.ToString
        Else
            txtDurata.Enabled = False
        End If

        dudProcent.Value = act.ProcentIncheiat

        'Echipa
        If Not IsNothing(act) Then
            ' For Manual and Durata the stored team size and labour hours are shown. For Resurse
            ' they are recomputed into the shared fields, and this branch does not fill the two
            ' text boxes.
            Select Case act.TipCalcul
                Case TipCalcul.Manual, TipCalcul.Durata
                    txtNumarMuncitoriNecesar.Text = act.NumarMuncitoriNecesari
                    txtTotalOreManoperaNecesare.Text = act.NumarOreManoperaNecesare
                Case TipCalcul.Resurse
                    RecalculezEchipa()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Counts the days from DataInceput up to, but not including, DataSfarsit that
    ''' act.IsZiLucratoare accepts. For example, if it accepts Monday to Friday, a Monday start and
    ''' a Friday end count Monday through Thursday, giving 4. An end date at or before the start
    ''' gives 0.
    ''' </summary>
    Private Function CalculNumarZile(ByVal act As Activitate) As Integer
        Dim i As Integer
        Dim dataInc As Date = act.DataInceput
        Dim dataSfarsit As Date = act.DataSfarsit
        Do While dataInc < dataSfarsit
            If act.IsZiLucratoare(dataInc) Then i += 1
            dataInc = dataInc.AddDays(1)
        Loop
        Return i
    End Function

    ''' <summary>
    ''' Each Manopera resource counts as one worker and adds its Cantitate to the labour total. For
    ''' example, two labour resources with quantities 16 and 8 give 2 workers and 24 hours. With no
    ''' labour resources, both fields stay 0.
    ''' </summary>
    Private Sub RecalculezEchipa()
        NumarMuncitoriNecesar = 0
        TotalManopera = 0

        Dim i As Integer
        For i = 0 To act.Resurse.Count - 1
            If act.Resurse(i).TipResursa = TipResursa.Manopera Then
                NumarMuncitoriNecesar += 1 'nr de persoane necesare
                TotalManopera += CType(act.Resurse(i), Atasare).Cantitate 'timp de manopera necesar
            End If
        Next
    End Sub

    ''' <summary>
    ''' Variant for the multi-activity path, where act is Nothing. It reads the grid's rows instead
    ''' of act.Resurse and matches the type column against the literal "manopera", the text the
    ''' attach handler writes into that column.
    ''' </summary>
    Private Sub RecalculezEchipaMultiplu()
        NumarMuncitoriNecesar = 0
        TotalManopera = 0

        Dim i As Integer
        For i = 0 To dtgResurse.Rows.Count - 1
            If (dtgResurse.Rows(i).Cells("dtcTipResursa").Value.Equals("manopera")) Then
                NumarMuncitoriNecesar += 1
                TotalManopera += CType(dtgResurse.Rows(i).Cells("dtcCantitateResursa").Value, Decimal)
            End If
        Next
        ' Unlike RecalculezEchipa, a grid with no labour rows still reports one worker.
        If NumarMuncitoriNecesar = 0 Then
            NumarMuncitoriNecesar = 1
        End If
    End Sub

    ''' <summary>
    ''' Sets display defaults: a duration of 1 and the completion percentage from act. When the
    ''' project's tinContDIDS is "DI", the start picker takes the project start date; otherwise the
    ''' end picker takes the project end date.
    ''' </summary>
    Private Sub afizez()
        Dim i As Integer
        Dim intervaleNegative As New ArrayList
        Dim intervalePozitive As New ArrayList

        For i = 10000 To 1 Step -1
            intervaleNegative.Add(i)
            If i <= 101 Then intervalePozitive.Add(i - 1)
        Next

        txtDurata.Text = "1"
        dudProcent.Value = act.ProcentIncheiat
        If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
            dtpDataInceput.Value = _ds.Proiect.Rows(0).Item("dataInceput")
        Else
            dtpDataSfarsit.Value = _ds.Proiect.Rows(0).Item("dataSfarsit")
        End If
    End Sub

    'VALIDARI
    Private Function setErrordomainUpDown(ByVal denumireControl As DomainUpDown) As Boolean
        ' Flags the control when EsteIntreg rejects its text and returns False. On success,
        ' ErrorProvider1.Clear removes the error marks from every control on this provider, not
        ' just this one.
        If Not EsteIntreg(denumireControl.Text) Then
            ErrorProvider1.SetError(denumireControl, "Introduceti un nr")
            Return False
        Else
            ErrorProvider1.Clear()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Only the activity name is checked: blank or whitespace-only text shows a warning and returns
    ''' False; otherwise any error mark on the name box is cleared.
    ''' </summary>
    Private Function Validare() As Boolean
        If txtDenumireActivitate.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Introduceti denumirea activitatii!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ErrorProvider1.SetError(txtDenumireActivitate, "")
        End If
        Return True
    End Function

    Private Sub frmModificaActivitate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Precedences need another activity to point to, so the list form opens only when the dataset
    ''' has at least one activity row.
    ''' </summary>
    Private Sub ctmAtasezActivitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmAtasezActivitate.Click
        If _ds.Activitate.Rows.Count > 0 Then
            Dim frmPrec As New frmListaActivitati(_ds, True, _idActivitate) 'Atasarea precedentei se face cu true
            If (frmPrec.ShowDialog() = DialogResult.OK) Then
                Try
                    Dim ac As Activitate = Activitate.GetActivitate(frmPrec.IDSelectat, True, _ds.Activitate, False, True, 99)
                    ' The chosen activity becomes a predecessor with type SF_DI and zero lag. It
                    ' is then looked up by the selected ID so its display name can be set.
                    act.Predecesori.Adauga(frmPrec.IDSelectat, TipPrecedenta.SF_DI, 0)
                    act.Predecesori.Item(frmPrec.IDSelectat, True).Denumire = frmPrec.DenumireSelectata
                    dtgPrecedenta.Update()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
            ' A form shown with ShowDialog is not disposed on close, so it is disposed here
            ' whatever the dialog returned.
            frmPrec.Dispose()
        Else
            MessageBox.Show("Pentru a putea adauga precedente trebuie sa mai adaugati cel putin o activitate.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Removes the predecessor under the grid's current row. Because the grid is bound to
    ''' act.Predecesori, row i is item i; the ID is read by position and the removal is made by ID.
    ''' </summary>
    Private Sub ctmStergActivitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmStergActivitate.Click
        If dtgPrecedenta.CurrentRow Is Nothing Then Exit Sub
        Dim i As Integer = dtgPrecedenta.CurrentRow.Index

        If i = -1 Then
            Exit Sub
        Else
            Dim idPrec = act.Predecesori(i).IDPredecesor
            act.Predecesori.Remove(idPrec)
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected row, then uses the current row's index to choose which predecessor
    ''' frmModifica edits modally over this form.
    ''' </summary>
    Private Sub ctmModificPrecedenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmModificPrecedenta.Click
        If dtgPrecedenta.SelectedRows.Count > 0 Then
            'Fac prima modificare
            Dim i As Integer = dtgPrecedenta.CurrentRow.Index
            If i = -1 Then Exit Sub
            Dim frmnoua As New frmModifica(act.Predecesori(i), _ds, True, act.Denumire, False)
            frmnoua.ShowDialog(Me)
        End If
    End Sub


    ''' <summary>
    ''' Shows the resource list once, then again while its cbOpen box is checked, and stops as soon
    ''' as the dialog is not confirmed with OK. The selection lists (IDs, quantities, names, types,
    ''' prices, UMs, codes) are read at the same index i, so they must all be the same length.
    ''' </summary>
    Private Sub AtasezResursaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAtasez.Click
        Dim frmRes As New frmListaResurse(_ds, act, True)
        Dim i As Integer = 0
        Dim primaAfisare As Boolean = True

        Do While primaAfisare OrElse frmRes.cbOpen.Checked
            i = 0
            primaAfisare = False
            If frmRes.ShowDialog() <> DialogResult.OK Then Exit Do
            Do While i < frmRes.IDuriSelectate.Count
                ' Each selected resource has its own Try, so a failure is shown and the next
                ' resource is still processed.
                Try
                    If Not IsNothing(act) Then
                        ' Single activity: attach by ID and quantity, fill the attached item's
                        ' fields by looking it up by the same ID, then save with Salvare(False).
                        act.Resurse.Ataseaza(frmRes.IDuriSelectate(i), frmRes.CantitatiSelectate(i))
                        act.Resurse(frmRes.IDuriSelectate(i), True).Denumire = frmRes.DenumiriSelectate(i).ToString
                        act.Resurse(frmRes.IDuriSelectate(i), True).TipResursa = frmRes.TipuriSelectate(i)
                        act.Resurse(frmRes.IDuriSelectate(i), True).Pret = frmRes.PreturiSelectate(i)
                        act.Resurse(frmRes.IDuriSelectate(i), True).UM = frmRes.UMSelectate(i).ToString
                        act.Resurse(frmRes.IDuriSelectate(i), True).CodRes = frmRes.CoduriSelectate(i)

                        act.Salvare(False)

                        ' Converts the enum to the lowercase text shown in the grid's type column;
                        ' a type outside these five leaves the text empty.
                        Dim tip As String = String.Empty
                        If frmRes.TipuriSelectate(i) = TipResursa.Material Then
                            tip = "material"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Manopera Then
                            tip = "manopera"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Utilaj Then
                            tip = "utilaj"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Transport Then
                            tip = "transport"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Echipament Then
                            tip = "echipament"
                        End If
                        ' An unbound grid gets a row whose values follow the column order: code,
                        ' name, type, quantity, price, UM. A bound grid is set to Nothing and
                        ' rebound so it shows the changed collection.
                        If dtgResurse.DataSource Is Nothing Then
                            dtgResurse.Rows.Add(frmRes.CoduriSelectate(i), frmRes.DenumiriSelectate(i), tip, CType(frmRes.CantitatiSelectate(i), Decimal), frmRes.PreturiSelectate(i), frmRes.UMSelectate(i))
                        Else
                            dtgResurse.DataSource = Nothing
                            dtgResurse.DataSource = act.Resurse
                        End If
                        ' Team totals are refreshed after every attached resource, not once at the
                        ' end.
                        RecalculezEchipa()
                    Else
                        'atasez resursa la toate activitatile selectate
                        For j As Integer = 0 To _lstIdActivitati.Count - 1
                            Try
                                Dim actSelectata As Activitate = Activitate.GetActivitate(_lstIdActivitati.Item(j), True, _ds.Activitate, True, True, 99)
                                actSelectata.Resurse.Ataseaza(CType(frmRes.IDuriSelectate(i), Long), frmRes.CantitatiSelectate(i))
                                actSelectata.Resurse(CType(frmRes.IDuriSelectate(i), Long), True).Denumire = frmRes.DenumiriSelectate(i)
                                actSelectata.Resurse(CType(frmRes.IDuriSelectate(i), Long), True).TipResursa = frmRes.TipuriSelectate(i)
                                actSelectata.Resurse(CType(frmRes.IDuriSelectate(i), Long), True).Pret = frmRes.PreturiSelectate(i)
                                actSelectata.Resurse(CType(frmRes.IDuriSelectate(i), Long), True).UM = frmRes.UMSelectate(i)
                                actSelectata.Resurse(CType(frmRes.IDuriSelectate(i), Long), True).CodRes = frmRes.CoduriSelectate(i)
                                actSelectata.Salvare(False)
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                        Next

                        Dim tip As String = String.Empty
                        If frmRes.TipuriSelectate(i) = TipResursa.Material Then
                            tip = "material"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Manopera Then
                            tip = "manopera"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Utilaj Then
                            tip = "utilaj"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Transport Then
                            tip = "transport"
                        ElseIf frmRes.TipuriSelectate(i) = TipResursa.Echipament Then
                            tip = "echipament"
                        End If
                        ' The grid shows the shared resource once as a hand-added row. Rows.Add
                        ' throws on a grid that has a DataSource, so this path relies on the grid
                        ' being unbound.
                        dtgResurse.Rows.Add(frmRes.CoduriSelectate(i), frmRes.DenumiriSelectate(i), tip, frmRes.CantitatiSelectate(i), frmRes.PreturiSelectate(i), frmRes.UMSelectate(i))
                        RecalculezEchipaMultiplu()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                i += 1
            Loop
        Loop
        frmRes.Dispose()
    End Sub
    ''' <summary>
    ''' Removes the resource under the grid's current row. On the multi-activity path the same
    ''' position is removed from each listed activity's Resurse, so that matches the grid only when
    ''' every list holds that resource at that position.
    ''' </summary>
    Private Sub StergeResursa()
        If dtgResurse.CurrentRow Is Nothing Then Exit Sub
        Dim index As Integer = dtgResurse.CurrentRow.Index
        If index = -1 Then
            Exit Sub
        Else
            Dim idres As Long
            If Not IsNothing(act) Then
                idres = act.Resurse(index).IDResursa
                act.Resurse.Remove(idres)
            Else
                'sterg resursa comuna de la toate activitatile
                For j As Integer = 0 To _lstIdActivitati.Count - 1
                    Dim actSelectata As Activitate = Activitate.GetActivitate(_lstIdActivitati.Item(j), True, _ds.Activitate, True, True, 99)
                    idres = actSelectata.Resurse(index).IDResursa
                    actSelectata.Resurse.Remove(idres)
                    actSelectata.Salvare(False)
                Next
            End If
            ' The grid is updated the same way as when attaching: an unbound grid drops the row,
            ' and a bound grid is rebound to act.Resurse.
            If dtgResurse.DataSource Is Nothing Then
                dtgResurse.Rows.RemoveAt(index)
            Else
                dtgResurse.DataSource = Nothing
                dtgResurse.DataSource = act.Resurse
            End If
        End If
    End Sub
    Private Sub StergResursaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSterg.Click
        StergeResursa()
    End Sub

    ''' <summary>
    ''' inchid reports to the caller whether the form may close. It is set to True first and back to
    ''' False on every validation failure or early exit.
    ''' </summary>
    Private Sub Salvare(Optional ByVal bgw As System.ComponentModel.BackgroundWorker = Nothing, Optional ByVal refacSimbol As Boolean = True, Optional ByVal e As System.ComponentModel.DoWorkEventArgs = Nothing)
        Dim parametri As ParametriSalvare
        ' parametri is taken only from the worker's DoWork argument; the batch branch below reads
        ' its members.
        If Not IsNothing(e) AndAlso Not IsNothing(e.Argument) Then
            parametri = DirectCast(e.Argument, ParametriSalvare)
        Else
            parametri = Nothing
        End If

        inchid = True
        ' eUna selects the single-activity path, which reads the form's controls directly.
        If eUna Then
            If Validare() Then
                ' A blank duration defaults to "1".
                If txtDurata.Text.Equals(String.Empty) Then txtDurata.Text = "1"
                act.Denumire = txtDenumireActivitate.Text
                act.DataFixa = cbDataFixa.Checked
                Dim cantitate As Decimal
                ' Quantity must parse as a Decimal in the current culture. On failure the method
                ' exits after act's name and fixed-date flag have already been set.
                If Not Decimal.TryParse(txtCantitate.Text, cantitate) Then
                    MessageBox.Show("Introduceti o cantitate valida.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    inchid = False
                    Exit Sub
                End If
                act.Cantitate = cantitate
                act.UM = txtUM.Text
                Dim tinDI As Boolean = False
                If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then tinDI = True Else tinDI = False
                ' In "DI" mode the activity start may not precede the project start and must be a
                ' working day of the activity.
                If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
                    If CDate(_ds.Proiect.Rows(0).Item("dataInceput")) > dtpDataInceput.Value Then
                        MessageBox.Show("Data de inceput a activitatii nu poate fi inaintea datei de inceput a proiectului! (" & _ds.Proiect.Rows(0).Item("dataInceput").ToString & ")", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        inchid = False
                        Exit Sub
                    End If
                End If
                If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
                    If Not act.IsZiLucratoare(dtpDataInceput.Value) Then
                        MessageBox.Show("Alegeti ca data de inceput a activitatii o zi lucratoare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        inchid = False
                        Exit Sub
                    End If
                End If

                ' When several copies are requested, their count must be a whole number above
                ' zero.
                If cbMultipla.Checked Then
                    Dim nrAct As Integer = 0
                    Dim reusit As Boolean = Integer.TryParse(tbNrAct.Text, nrAct)
                    If Not reusit OrElse nrAct <= 0 Then
                        MessageBox.Show("Introduceti un numar mai mare decat 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        inchid = False
                        Exit Sub
                    End If
                End If

                If txtNumarMuncitoriNecesar.Text.Trim.Equals(String.Empty) Then
                    MessageBox.Show("Introduceti numarul muncitorilor din echipa.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If
                If txtTotalOreManoperaNecesare.Text.Trim.Equals(String.Empty) Then
                    MessageBox.Show("Introduceti totalul orelor de manopera necesare.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If
                ' The text is converted to a number for this comparison, so "0" stops the save and
                ' non-numeric text raises a conversion error.
                If txtNumarMuncitoriNecesar.Text.Trim = 0 Then
                    MessageBox.Show("Numarul de muncitori nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If
                ' Saves act, then, for every copy except the last, creates a new activity with the
                ' same name that the next pass saves. With tbNrAct = 3 that gives save, new, save,
                ' new, save: three activities, with act left as the third.
                If cbMultipla.Checked Then
                    For i As Integer = 0 To CInt(tbNrAct.Text) - 1
                        SalvareActivitate(TipCalcul.Manual, True, False)

                        If i < CInt(tbNrAct.Text) - 1 Then
                            act = Activitate.NewActivitate(True, _ds.Activitate)
                            act.Denumire = txtDenumireActivitate.Text
                        End If
                    Next
                Else
                    SalvareActivitate(TipCalcul.Manual, True, False)
                End If

                ' Setting DialogResult closes the modal form with OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                inchid = False
            End If
        Else
            ' The first listed activity's IsZiLucratoare is used to check the shared start date.
            ' In this branch the check runs whatever the tinContDIDS mode.
            Dim act_ As Activitate = Activitate.GetActivitate(_lstIdActivitati.Item(0), True, _ds.Activitate, True, True, 99)
            If Not act_.IsZiLucratoare(parametri.dtpDataInceput) Then
                MessageBox.Show("Alegeti ca data de inceput a activitatilor o zi lucratoare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                inchid = False
                Exit Sub
            End If
            Dim tinDI As Boolean = False
            If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then tinDI = True Else tinDI = False
            'verific sa nu se ajunga cu activitatea cu data la infainte fata de proiect
            Dim act3 As Activitate = Activitate.GetActivitate(_lstIdActivitati.Item(0), True, _ds.Activitate, True, True, 99)
            If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
                If CDate(_ds.Proiect.Rows(0).Item("dataInceput")) > parametri.dtpDataInceput Then
                    MessageBox.Show("Data de inceput a activitatii nu poate fi inaintea datei de inceput a proiectului! (" & _ds.Proiect.Rows(0).Item("dataInceput").ToString & ")", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    inchid = False
                    Exit Sub
                End If
            End If
            If _ds.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
                If Not act3.IsZiLucratoare(parametri.dtpDataInceput) Then
                    MessageBox.Show("Alegeti ca data de inceput a activitatii o zi lucratoare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    inchid = False
                    Exit Sub
                End If
            End If
            ' Labour hours are required only when cbMan says the total is being changed.
            If parametri.txtTotalManopera.Trim.Equals(String.Empty) AndAlso parametri.cbMan Then
                MessageBox.Show("Introduceti totalul orelor de manopera necesare.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inchid = False
                Exit Sub
            End If

            ' Cancellation is checked before each activity, so activities processed earlier stay
            ' saved.
            For i As Integer = 0 To _lstIdActivitati.Count - 1
                If bgw.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                Dim ac As Activitate = Activitate.GetActivitate(_lstIdActivitati.Item(i), True, _ds.Activitate, True, True, 99)
                ac.TipCalcul = TipCalcul.Manual

                'tin cont ca pot sa fi folosit un procentaj din total
                Dim totalManoperaAct As Decimal = 0, numar As Integer = 0, durataOre As Decimal = 0
                ' Labour hours come from the parameter when cbMan is checked, and otherwise from
                ' the activity's stored value. A blank or "0" parameter, or a stored 0, falls back
                ' to 8.
                If parametri.cbMan Then
                    'daca se modifica totalul manoperei li se 
                    If parametri.txtTotalManopera.Trim.Equals(String.Empty) OrElse parametri.txtTotalManopera.Trim.Equals("0") Then 'la activitatile pe calcul resurse sunt 0
                        totalManoperaAct = 8
                    Else
                        totalManoperaAct = CDec(parametri.txtTotalManopera.Trim)
                    End If
                Else
                    If ac.NumarOreManoperaNecesare = 0 Then
                        totalManoperaAct = 8
                    Else
                        totalManoperaAct = ac.NumarOreManoperaNecesare
                    End If
                End If
                ' Team size follows the same rule: from the parameter when cbMuncitori is checked,
                ' otherwise stored; blank or 0 falls back to 1.
                If parametri.cbMuncitori Then
                    If parametri.txtEchipa.Trim.Equals(String.Empty) OrElse CInt(parametri.txtEchipa.Trim) = 0 Then 'ca si mai sus
                        numar = 1
                    Else
                        numar = CInt(parametri.txtEchipa.Trim)
                    End If
                Else
                    If ac.NumarMuncitoriNecesari = 0 Then
                        numar = 1
                    Else
                        numar = ac.NumarMuncitoriNecesari
                    End If
                End If
                ' Without a BackgroundWorker, the shared fields end with the last activity's
                ' values.
                If IsNothing(bgw) Then
                    TotalManopera = totalManoperaAct
                    NumarMuncitoriNecesar = numar
                End If

                ' Duration in hours is hours per worker rounded up. For example, 20 hours with 3
                ' workers gives 6.67, rounded to 7.
                durataOre = CDec(DecimalToString(Decimal.Ceiling(totalManoperaAct / numar)))

                ' An explicit duration in days overrides that result as days times the project's
                ' standard hours per day; for example, 2 days at 8 hours gives 16 hours.
                If (parametri.cbDurata) AndAlso Not String.IsNullOrEmpty(parametri.dudDurata) Then 'da din sim 'freeze'...
                    'daca durata se modificata prevaleaza fata de numarul de muncitori si de et ore manop
                    durataOre = CDec(parametri.dudDurata) * CType(_ds.Proiect.Rows(0), pmDataSet.ProiectRow).numarOreStandard
                End If

                'modificare denumire
                If Not parametri.txtDenumireActivitate.Trim.Equals(String.Empty) Then
                    ac.Denumire = parametri.txtDenumireActivitate
                End If
                'modificare durata
                ac.DurataOre = Convert.ToInt32(Math.Ceiling(durataOre))

                'Ma asigur ca durata in zile va veni in functie de durata in ore si numar ore standard pe zi
                ac.Durata = CInt(Math.Ceiling(ac.DurataOre / _ds.Proiect(0).numarOreStandard))

                ' Hours and team size are stored as chosen above even when the duration was
                ' overridden.
                ac.NumarOreManoperaNecesare = totalManoperaAct
                ac.NumarMuncitoriNecesari = numar

                ' The start date is applied only when cbDI is checked. The end date is then
                ' counted forward ("+") from it by the rounded duration in hours.
                If parametri.cbDI Then
                    ac.DataInceput = parametri.dtpDataInceput
                    ac.DataSfarsit = ac.SetareDataSfarsit(ac.DataInceput, CInt(Math.Ceiling(durataOre)), "+", False)
                End If
                ' When the percentage is being changed, a blank value means 0.
                If parametri.cbProcent Then 'este bifat "Limitez..."
                    If parametri.dudProcent.Trim.Equals(String.Empty) Then
                        ac.ProcentIncheiat = 0
                    Else
                        ac.ProcentIncheiat = parametri.dudProcent
                    End If
                End If
                'tratez cantitatea si unitatea de masura
                If parametri.cbCantitate AndAlso Not String.IsNullOrEmpty(parametri.txtCantitate) Then
                    ' Quantity changes only when cbCantitate is checked and the text is not empty.
                    ac.Cantitate = CDec(parametri.txtCantitate)
                End If
                If parametri.cbUM Then
                    ac.UM = parametri.txtUM
                End If
                ' Notes are always overwritten, unlike the fields above, even with empty text.
                ac.Note = parametri.txtNote

                ac.Salvare(False)

                _frmAct.mesajCurent = "Salvez " & ac.Denumire & "..."
                ' Progress runs from 0 on the first activity to 100 on the last; for example, with
                ' 3 activities the second reports 1 × 100 / 2 = 50.
                Dim precent As Integer = (i * 100) / (_lstIdActivitati.Count - 1)
                bgw.ReportProgress(precent)
            Next
        End If
    End Sub 'salvezActivitatea

End Class
