' Validates the activity editor's input, derives each activity's duration in hours and days,
' writes the values onto Activitate objects and saves them. When eUna is set, the values come from
' the form's controls and go to the single activity in act; with cbMultipla checked, that activity
' is repeated as several new activities. Otherwise every activity id in lsAct is loaded and
' updated from dictionar, a set of control values keyed by control name, while the
' BackgroundWorker reports progress and can cancel the batch. A new activity is placed under
' idParinte, or after actComp as a sibling, before its symbol and its later siblings' symbols are
' recomputed. The form fields inchid, act, totalman, muncitori, nrEchipe, indiceRandament,
' idActModificate and celuleModificate are written here as shared state.
Imports GarneTo.PMClase
Imports System.ComponentModel

Partial Public Class frmModificaActivitate
    Inherits System.Windows.Forms.Form

#Region "Declarari Variabile"
    'informatiile despre activitatea modificata

    'id-ul parintelui unui activtati - pentru inserarea activitatii in pozitia dorita
    'variabile necesare pt calculul duratei activitatii

    'pentru operatia WhatIf avem nevoie ca in momentul introducerii 
    'unei noi activitatii sa vedem ce activitate este aceea dupa 
    'care trebuie introdusa activitatea
    'daca in urma salvarii ar trebuie sa se recalculeze si simbolurile
    'pentru a reinitializa datele pentru activitatea viitoare
    'pentru a aplica autofillul din foaia de lucru

#End Region

#Region "Metode"
    ''' <summary>
    ''' bgw and e are dereferenced only in the several-activities branch, so a caller taking that
    ''' branch must pass both. refacSimbol controls whether the later siblings of a saved activity
    ''' get their symbols recomputed. The duration formula is ceiling(labour hours / (workers *
    ''' teams * yield index)) in hours, then ceiling(hours / project standard hours) in days.
    ''' </summary>
    Private Sub Salvare(Optional ByVal bgw As BackgroundWorker = Nothing, Optional ByVal refacSimbol As Boolean = True, Optional ByVal e As System.ComponentModel.DoWorkEventArgs = Nothing)
        ' inchid starts True and is set False on each validation failure, so it tells whether the
        ' input was accepted. A cancelled batch and a successful save both leave it True.
        inchid = True
        ' eUna selects the single-activity path, which reads the controls directly. The other path
        ' applies dictionar to every id in lsAct.
        If eUna Then
            ' If Validare rejects the input, nothing is written and inchid is set False at the end
            ' of this branch.
            If Validare() Then
                ' A blank duration box is filled with "1" before saving.
                If dudDurata.Text.Equals(String.Empty) Then
                    dudDurata.Text = "1"
                End If
                ' The name and fixed-date flag are written onto act before the checks below, so a
                ' later rejection still leaves these two values changed on act.
                act.Denumire = txtDenumireActivitate.Text
                act.DataFixa = cbDataFixa.Checked
                'verificam daca trebuie generat simbolul explicit 
                'exista probleme cu activitatile normale, cele milestone si cele sumar
                'le generam explicit mereu 
                'cele normale le generam explicit doar daca pozitia lor este schimbata

                'pentru activitatea sumar, nu o generez in milestone
                Dim sumar As Boolean = False
                ' The project row's tinContDIDS value selects its scheduling mode. The start-date
                ' checks that follow apply only when it equals "DI".
                If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
                    sumar = True
                Else
                    sumar = False
                End If


                'verific daca data de inceput a acivitatii nu este anterioara datei de inceput a proiectului
                If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") AndAlso CDate(ds.Proiect.Rows(0)("dataInceput")) > dtpDataInceputII.Value Then
                    ' The warning shows the project's own start date, so the user sees the
                    ' earliest allowed value.
                    MessageBox.Show("Data de inceput a activitatii nu poate fi inaintea datei de inceput a proiectului! (" & ds.Proiect.Rows(0)("dataInceput").ToString & ")", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    inchid = False
                    Exit Sub
                End If

                'verific daca data de inceput a activitatii este lucrator
                If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") AndAlso act.IsZiLucratoare(dtpDataInceputII.Value) = False Then
                    ' The working-day test is delegated to the activity's IsZiLucratoare with the
                    ' chosen start date.
                    MessageBox.Show("Alegeti ca data de inceput a activitatii o zi lucratoare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    inchid = False
                    Exit Sub
                End If

                'verific daca exista date suficiente pt calculul duratei: nr ore de manopera, indice si echipa
                If cbMultipla.Checked = True Then
                    ' The copy count must parse as an Integer greater than zero. For example, "3"
                    ' passes, while "0", "-2" and "" are refused.
                    Dim nr As Integer = 0
                    Dim esteNumar As Boolean = Integer.TryParse(tbNrAct.Text, nr)
                    ' TryParse fails on an empty or non-numeric count, and zero or a negative
                    ' count is rejected explicitly.
                    If esteNumar = False OrElse nr <= 0 Then
                        MessageBox.Show("Introduceti un numar mai mare decat 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        inchid = False
                        Exit Sub
                    End If
                End If

                ' Each required field is checked in turn and the first blank one stops the save
                ' with its own message.
                If txtEchipa.Text.Trim = String.Empty Then
                    MessageBox.Show("Introduceti numarul muncitorilor din echipa.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If

                If txtTotalManopera.Text.Trim = String.Empty Then
                    MessageBox.Show("Introduceti totalul orelor de manopera necesare.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If

                If txtEchipe.Text.Trim = String.Empty Then
                    MessageBox.Show("Introduceti numarul de echipe.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If

                If txtIndice.Text.Trim = String.Empty Then
                    MessageBox.Show("Introduceti valoarea indicelui de randament.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If

                ' Workers, teams and the yield index are multiplied into the divisor of the
                ' duration formula, so a zero in any of them is refused here. Labour hours are not
                ' checked for zero: 0 hours gives a duration of 0.
                If CInt(txtEchipa.Text.Trim) = 0 Then
                    MessageBox.Show("Numarul de muncitori nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If

                If CDbl(txtEchipe.Text.Trim) = 0 Then
                    MessageBox.Show("Numarul de echipe nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If

                If CDbl(txtIndice.Text.Trim) = 0 Then
                    MessageBox.Show("Valoarea indicelui de randament nu poate fi 0.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    inchid = False
                    Exit Sub
                End If


                If cbMultipla.Checked = True Then
                    ' Each pass fills act, saves it, and then replaces act with a fresh activity,
                    ' so N copies produce N saved activities.
                    For i As Integer = 0 To CInt(tbNrAct.Text) - 1
                        ' The calculation fields are re-read from the text boxes on every pass, so
                        ' all copies get identical figures.
                        act.TipCalcul = TipCalcul.Durata
                        'salvez datele de calcul
                        totalman = CDec(txtTotalManopera.Text.Trim)
                        muncitori = CInt(txtEchipa.Text.Trim)
                        nrEchipe = CDec(txtEchipe.Text.Trim)
                        indiceRandament = CDec(txtIndice.Text.Trim)


                        'calculam durata obtinuta in ore
                        Dim durata As Decimal = Utils.DecimalToString(Math.Ceiling(totalman / (muncitori * nrEchipe * indiceRandament)))
                        ' For example, 100 labour hours with 4 workers, 2 teams and index 1.5
                        ' gives 100 / 12 = 8.33, which rounds up to 9 hours.
                        act.DurataOre = Math.Ceiling(durata)
                        ' Days are rounded up from hours. With 8 standard hours, 9 hours becomes
                        ' ceiling(1.125) = 2 days.
                        act.Durata = Math.Ceiling(act.DurataOre / ds.Proiect(0).numarOreStandard)

                        'salvam restul datelor aferente
                        act.NumarOreManoperaNecesare = totalman
                        act.NumarMuncitoriNecesari = muncitori
                        act.DataInceput = CDate(dtpDataInceputII.Value)

                        ' A milestone ends on its start date and has zero duration in both hours
                        ' and days, whatever the inputs gave.
                        If cbMilestone.Checked = True Then
                            act.DataSfarsit = act.DataInceput
                            act.Durata = 0
                            act.DurataOre = 0
                        Else
                            ' SetareDataSfarsit receives the hour count, not the day count,
                            ' counting forward ("+") from the start date.
                            act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, Math.Ceiling(durata), "+", False)
                        End If
                        ' A blank percent box is stored as 0; otherwise the box's text is
                        ' converted on assignment.
                        If dudProcentII.Text.Trim = String.Empty Then
                            act.ProcentIncheiat = 0
                        Else
                            act.ProcentIncheiat = dudProcentII.Text
                        End If

                        act.Note = txtNote.Rtf
                        'salvam id-ul activitatea modificata
                        If Not idActModificate.Contains(act.IDActivitate) Then
                            ' The id and the current cell are appended together, only when cbOpen
                            ' is checked and the id is not already listed, so here both lists grow
                            ' in step.
                            If cbOpen.Checked Then
                                idActModificate.Add(act.IDActivitate)
                                celuleModificate.Add(celulaCurenta)

                            End If
                        End If
                        ' An idAct of 0 marks a new activity, which needs a parent, a position
                        ' among its siblings and a CodWindoc. Existing activities keep theirs.
                        If idAct = 0 Then
                            'actualizam (dupa caz) id-ul copilului, index-ul in parinte si id-ul copilului
                            If idParinte <> 0 Then
                                ' Under an explicit parent, the new activity goes last among that
                                ' parent's children.
                                act.CodObiect = idParinte
                                If ds.Activitate.Select("codObiect=" & idParinte.ToString).Length > 0 Then
                                    ' The maximum position counts only rows whose idSalvare is 99.
                                    ' For example, children at positions 1, 2 and 3 give the new
                                    ' one position 4.
                                    Dim vMax As Integer = CInt(ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect=" & idParinte.ToString))
                                    act.IndexInParent = CInt(vMax) + 1
                                Else
                                    act.IndexInParent = 1
                                End If
                                ' The CodWindoc code is taken from GetCodWindocDS over the current
                                ' activity table.
                                act.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            Else
                                ' With no explicit parent, an empty top level gets position 1.
                                ' Otherwise the position depends on whether this is an insertion.
                                If ds.Activitate.Select("codObiect=0").Length > 0 Then
                                    If Not eInserare Then
                                        ' When not inserting, the activity goes after the last
                                        ' sibling in actComp's group, or after the last top-level
                                        ' activity when actComp is Nothing.
                                        Dim codObiectComp As Long = -1
                                        If Not actComp Is Nothing Then
                                            codObiectComp = actComp.CodObiect
                                        Else
                                            codObiectComp = 0
                                        End If
                                        Dim vMax As Integer = CInt(ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect = " & codObiectComp))
                                        act.IndexInParent = CInt(vMax) + 1
                                    Else
                                        ' When inserting, the new activity takes the slot right
                                        ' after actComp and every later sibling moves down one.
                                        ' For example, with actComp at 3 and siblings 1 to 5, the
                                        ' new one gets 4 and the old 4 and 5 become 5 and 6. This
                                        ' path relies on actComp being set.
                                        act.IndexInParent = actComp.IndexInParent + 1
                                        For Each row As PMDatasets.pmDataSet.ActivitateRow In ds.Activitate.Select("idSalvare=" & 99 & " AND indexInParent >= " & act.IndexInParent.ToString & " AND codObiect = " & actComp.CodObiect.ToString)
                                            row.indexInParent += 1
                                        Next
                                    End If
                                Else
                                    act.IndexInParent = 1
                                End If

                                ' The parent code is copied from actComp so that the chosen
                                ' position belongs to actComp's sibling group.
                                If Not actComp Is Nothing Then
                                    act.CodObiect = actComp.CodObiect
                                Else
                                    act.CodObiect = 0
                                End If
                                act.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            End If

                        End If


                        'intai recalculam simbolul activitatii
                        act.RecalculeazaSimbolActivitate()
                        'apoi actualizam simbolurile activitatilor care vin dupa ea
                        If refacSimbol Then
                            ' Positions are already final at this point, so recalculating every
                            ' sibling from this index onward in princ.currentDS brings their
                            ' symbols in line with any shift made above.
                            For Each row As PMDatasets.pmDataSet.ActivitateRow In princ.currentDS.Activitate.Select("idSalvare = " & 99 & " AND codObiect = " & act.CodObiect & " AND indexInParent >= " & act.IndexInParent)
                                Dim activitateCurenta As Activitate = Activitate.GetActivitate(row.idActivitate, True, princ.currentDS.Activitate, False, False, 99)
                                activitateCurenta.RecalculeazaSimbolActivitate()
                            Next
                        End If

                        'salvez activitatea
                        act.Salvare(cbMilestone.Checked)
                        ' SalveazaCampuri runs after every saved copy, not only once at the end.
                        SalveazaCampuri()
                        If i < CInt(tbNrAct.Text) - 1 Then
                            ' The next copy starts as a fresh activity that carries only the name;
                            ' its other values are set on the following pass.
                            act = Activitate.NewActivitate(True, ds.Activitate)
                            act.Denumire = txtDenumireActivitate.Text
                        End If
                    Next
                Else
                    ' This is the same sequence as one pass of the copy loop, run once for act.
                    act.TipCalcul = TipCalcul.Durata
                    'salvez datele de calcul
                    totalman = CDec(txtTotalManopera.Text.Trim)
                    muncitori = CInt(txtEchipa.Text.Trim)
                    nrEchipe = CDec(txtEchipe.Text.Trim)
                    indiceRandament = CDec(txtIndice.Text.Trim)


                    'calculam durata obtinuta in ore
                    Dim durata As Decimal = Utils.DecimalToString(Math.Ceiling(totalman / (muncitori * nrEchipe * indiceRandament)))
                    ' This uses the same rounding as above: hours are rounded up, then days are
                    ' rounded up from hours using the project's standard hours.
                    act.DurataOre = Math.Ceiling(durata)
                    act.Durata = Math.Ceiling(act.DurataOre / ds.Proiect(0).numarOreStandard)

                    'salvam restul datelor aferente
                    act.NumarOreManoperaNecesare = totalman
                    act.NumarMuncitoriNecesari = muncitori
                    act.DataInceput = CDate(dtpDataInceputII.Value)

                    ' A milestone again ends on its start date with zero durations.
                    If cbMilestone.Checked = True Then
                        act.DataSfarsit = act.DataInceput
                        act.Durata = 0
                        act.DurataOre = 0
                    Else
                        act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, Math.Ceiling(durata), "+", False)
                    End If
                    If dudProcentII.Text.Trim = String.Empty Then
                        act.ProcentIncheiat = 0
                    Else
                        act.ProcentIncheiat = dudProcentII.Text
                    End If

                    act.Note = txtNote.Rtf
                    'salvam id-ul activitatea modificata
                    If Not idActModificate.Contains(act.IDActivitate) Then
                        ' The modified id and its cell are recorded only when cbOpen is checked
                        ' and the id is new to the list.
                        If cbOpen.Checked Then
                            idActModificate.Add(act.IDActivitate)
                            celuleModificate.Add(celulaCurenta)

                        End If
                    End If
                    ' Placement runs only for a new activity, which has idAct = 0.
                    If idAct = 0 Then
                        'actualizam (dupa caz) id-ul copilului, index-ul in parinte si id-ul copilului
                        If idParinte <> 0 Then
                            act.CodObiect = idParinte
                            If ds.Activitate.Select("codObiect=" & idParinte.ToString).Length > 0 Then
                                ' This takes the last position among the parent's children with
                                ' idSalvare 99, plus one.
                                Dim vMax As Integer = CInt(ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect=" & idParinte.ToString))
                                act.IndexInParent = CInt(vMax) + 1
                            Else
                                act.IndexInParent = 1
                            End If
                            act.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                        Else
                            If ds.Activitate.Select("codObiect=0").Length > 0 Then
                                If Not eInserare Then
                                    Dim codObiectComp As Long = -1
                                    If Not actComp Is Nothing Then
                                        codObiectComp = actComp.CodObiect
                                    Else
                                        codObiectComp = 0
                                    End If
                                    Dim vMax As Integer = CInt(ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect = " & codObiectComp))
                                    act.IndexInParent = CInt(vMax) + 1
                                Else
                                    ' Inserting after actComp shifts each sibling at or after the
                                    ' new position down by one, before the symbols are rebuilt.
                                    act.IndexInParent = actComp.IndexInParent + 1
                                    For Each row As PMDatasets.pmDataSet.ActivitateRow In ds.Activitate.Select("idSalvare=" & 99 & " AND indexInParent >= " & act.IndexInParent.ToString & " AND codObiect = " & actComp.CodObiect.ToString)
                                        row.indexInParent += 1
                                    Next
                                End If
                            Else
                                act.IndexInParent = 1
                            End If

                            If Not actComp Is Nothing Then
                                act.CodObiect = actComp.CodObiect
                            Else
                                act.CodObiect = 0
                            End If
                            act.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                        End If

                    End If
                    'intai recalculam simbolul activitatii
                    act.RecalculeazaSimbolActivitate()
                    'apoi actualizam simbolurile activitatilor care vin dupa ea
                    If refacSimbol Then
                        ' Sibling symbols from the new position onward are recomputed after the
                        ' activity's own symbol, because a shift changes their numbering.
                        For Each row As PMDatasets.pmDataSet.ActivitateRow In princ.currentDS.Activitate.Select("idSalvare = " & 99 & " AND codObiect = " & act.CodObiect & " AND indexInParent >= " & act.IndexInParent)
                            Dim activitateCurenta As Activitate = Activitate.GetActivitate(row.idActivitate, True, princ.currentDS.Activitate, False, False, 99)
                            activitateCurenta.RecalculeazaSimbolActivitate()
                        Next
                    End If

                    'salvez activitatea
                    act.Salvare(cbMilestone.Checked)
                    ' SalveazaCampuri follows the activity's own save.
                    SalveazaCampuri()
                End If

                ' Setting DialogResult to OK is done only on the single-activity path. The batch
                ' path never sets it.
                DialogResult = DialogResult.OK
            Else
                ' A rejection by Validare only clears inchid; any message comes from Validare
                ' itself.
                inchid = False
            End If
        Else
            'daca sunt mai multe activitati
            'trebui sa facem in asa fel incat data de inceput nu trebuie sa fie inainte de cea a proiectului
            'in cazul in care avem activitati multiple
            Dim act As Activitate = Activitate.GetActivitate(lsAct(0), True, ds.Activitate, True, True, 99)
            ' The first activity in lsAct checks the working day of the "dtpDataInceput" value.
            ' This check runs whatever the project mode is.
            If Not act.IsZiLucratoare(dictionar("dtpDataInceput")) Then
                MessageBox.Show("Alegeti ca data de inceput a activitatilor o zi lucratoare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                inchid = False
                Exit Sub
            End If

            'pentru acele activitati definite prin DI trebuie ca datele de inceput sa puna compacteze, deci nu trebuie ca o activitate sa inceapa inaintea alteia sau 
            'inaintea startului Proiectului
            'pentru acelea definite prin DS calculul datei de sfarsit se face automat

            Dim eSumar As Boolean = False
            If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") Then
                eSumar = True
            Else
                eSumar = False
            End If

            ' act2 is the first activity again, loaded fresh, and is used only for the "DI"
            ' working-day check on "dtpDataInceputII".
            Dim act2 As Activitate = Activitate.GetActivitate(lsAct(0), True, ds.Activitate, True, True, 99)

            ' For a "DI" project, the batch start date may not fall before the project start date.
            If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") AndAlso CDate(ds.Proiect.Rows(0)("dataInceput")) > CDate(dictionar("dtpDataInceputII")) Then
                MessageBox.Show("Data de inceput a activitatii nu poate fi inaintea datei de inceput a proiectului! (" & ds.Proiect.Rows(0)("dataInceput").ToString & ")", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                inchid = False
                Exit Sub

            End If

            If ds.Proiect.Rows(0)("tinContDIDS").Equals("DI") AndAlso act2.IsZiLucratoare(CDate(dictionar("dtpDataInceputII"))) = False Then
                MessageBox.Show("Alegeti ca data de inceput a activitatii o zi lucratoare!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                inchid = False
                Exit Sub
            End If

            ' A field is required only when its checkbox in dictionar marks it for change.
            ' Unchecked fields keep each activity's own value or a default.
            If CStr(dictionar("txtEchipa")).Trim = String.Empty AndAlso CBool(dictionar("cbMunc")) = True Then
                MessageBox.Show("Introduceti numarul muncitorilor din echipa.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inchid = False
                Exit Sub
            End If

            If CStr(dictionar("txtTotalManopera")).Trim = String.Empty AndAlso CBool(dictionar("cbMan")) = True Then
                MessageBox.Show("Introduceti totalul orelor de manopera necesare.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inchid = False
                Exit Sub
            End If

            If CStr(dictionar("txtEchipe")).Trim = String.Empty AndAlso CBool(dictionar("cbEchipe")) = True Then
                MessageBox.Show("Introduceti numarul de echipe.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inchid = False
                Exit Sub
            End If

            If CStr(dictionar("txtIndice")).Trim = String.Empty AndAlso CBool(dictionar("cbI")) = True Then
                MessageBox.Show("Introduceti valoarea indicelui de randament.", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inchid = False
                Exit Sub
            End If


            ' bgw must not be Nothing here, because it is read on every pass.
            For i As Integer = 0 To lsAct.Count - 1
                'verificam daca s-a cerut anularea
                If bgw.CancellationPending = True Then
                    ' Cancellation is checked before each activity, so the activities already
                    ' saved stay saved and the rest are skipped.
                    e.Cancel = True
                    Exit Sub
                End If
                ' Each activity is loaded by id from ds.Activitate and changed in place.
                Dim actCurenta As Activitate = Activitate.GetActivitate(lsAct(i), True, ds.Activitate, True, True, 99)
                'modificam proprietatile alese
                actCurenta.TipCalcul = TipCalcul.Durata
                ' When labour hours are being changed, a blank or "0" entry becomes 8 hours. When
                ' they are not, the activity's own hours are used, with 0 also replaced by 8.
                If CBool(dictionar("cbMan")) Then
                    If CStr(dictionar("txtTotalManopera")).Trim = String.Empty OrElse (CStr(dictionar("txtTotalManopera")).Trim = "0") Then
                        totalman = 8
                    Else
                        totalman = CStr(dictionar("txtTotalManopera")).Trim
                    End If
                Else
                    If actCurenta.NumarOreManoperaNecesare = 0 Then
                        totalman = 8
                    Else
                        totalman = actCurenta.NumarOreManoperaNecesare
                    End If
                End If

                ' The workers value follows the same pattern, with 1 as the default for blank,
                ' zero or an activity value of 0.
                If CBool(dictionar("cbMunc")) Then
                    If CStr(dictionar("txtEchipa")).Trim = String.Empty OrElse CInt(CStr(dictionar("txtEchipa")).Trim) = 0 Then
                        muncitori = 1
                    Else
                        muncitori = CStr(dictionar("txtEchipa")).Trim
                    End If
                Else
                    If actCurenta.NumarMuncitoriNecesari = 0 Then
                        muncitori = 1
                    Else
                        muncitori = actCurenta.NumarMuncitoriNecesari
                    End If
                End If

                ' Teams fall back to 1, never to a stored per-activity value, so an unchecked box
                ' always computes as one team.
                If CBool(dictionar("cbEchipe")) Then
                    If CStr(dictionar("txtEchipe")).Trim = String.Empty OrElse (CStr(dictionar("txtEchipe")).Trim = "0") Then
                        nrEchipe = 1
                    Else
                        nrEchipe = dictionar("txtEchipe").ToString.Trim
                    End If
                Else
                    nrEchipe = 1
                End If

                ' The yield index also defaults to 1 when unchecked, blank or "0".
                If CBool(dictionar("cbI")) Then
                    If CStr(dictionar("txtIndice")).Trim = String.Empty OrElse (CStr(dictionar("txtIndice")).Trim = "0") Then
                        indiceRandament = 1
                    Else
                        indiceRandament = CStr(dictionar("txtIndice")).Trim
                    End If
                Else
                    indiceRandament = 1
                End If

                'calculam durata obtinuta in ore
                Dim durata As Decimal = Utils.DecimalToString(Math.Ceiling(totalman / (muncitori * nrEchipe * indiceRandament)))

                'salvam denumirea
                If Not CStr(dictionar("txtDenumireActivitate")).Trim = String.Empty Then
                    ' A blank name in dictionar leaves each activity's own name untouched.
                    actCurenta.Denumire = dictionar("txtDenumireActivitate")
                End If
                'salvam durata
                actCurenta.DurataOre = Math.Ceiling(durata)
                ' For example, with only labour hours checked at 40 and an activity holding 0
                ' workers, the divisor is 1 * 1 * 1. That gives 40 hours, which is 5 days at 8
                ' standard hours.
                actCurenta.Durata = Math.Ceiling(actCurenta.DurataOre / ds.Proiect(0).numarOreStandard)

                'salvam restul datelor aferente
                actCurenta.NumarOreManoperaNecesare = totalman
                actCurenta.NumarMuncitoriNecesari = muncitori

                ' Start and end dates change only when cbDI1 is set. Otherwise the duration
                ' changes but the stored dates are left as they were.
                If CBool(dictionar("cbDI1")) Then
                    actCurenta.DataInceput = dictionar("dtpDataInceputII")
                    'calculam data de sfarsit
                    actCurenta.DataSfarsit = actCurenta.SetareDataSfarsit(actCurenta.DataInceput, Math.Ceiling(durata), "+", False)
                End If

                ' The percent is written only when cbProc1 is set, and blank becomes 0.
                If CBool(dictionar("cbProc1")) Then
                    If CStr(dictionar("dudProcentII")).Trim = String.Empty Then
                        actCurenta.ProcentIncheiat = 0
                    Else
                        actCurenta.ProcentIncheiat = dictionar("dudProcentII")
                    End If
                End If

                ' Notes are written only while the notes page is on the form. Editing several
                ' activities removes it, so each activity keeps its own notes.
                If tbcNote.Parent IsNot Nothing Then actCurenta.Note = dictionar("txtNote")

                ' Batch saves always pass False for the milestone flag.
                actCurenta.Salvare(False)
                ' The status text names the activity being saved.
                princ.mesajCurent = "Salvez " & actCurenta.Denumire & "..."
                ' Progress is i * 100 / (count - 1). For example, with 5 activities the reports
                ' are 0, 25, 50, 75 and 100, so the last activity reports 100.
                bgw.ReportProgress((i * 100) / (lsAct.Count - 1))
            Next

        End If


    End Sub

#End Region

End Class
