' Groups, merges and imports activities on the activity form. Grupeaza builds a grouped copy of
' PmDataSet in which leaf activities are re-parented under generated summary rows, then shows that
' copy through currentDS. ComaseazaActivitati folds several activities into the first one,
' combining durations, quantities and resources and recording merge ratios in Comasate. ImportaRE
' finds an execution report file for the project, and ImportRaportExecutie opens one. The
' bgwOutdent handlers run Outdent on a worker thread and show progress through the shared
' mesajCurent field.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GarneTo.ConstructPM.MonthCalendar
Imports GarneTo.PMClase
Imports CrystalDecisions.ReportSource
Imports GarneTo.ConstructPM.Utilitare
Imports GarneTo.Repozitory
Imports GarneTo.PMReports
Imports GarneTo.PMDatasets

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the chosen field in _grupare. An empty field removes grouping; any other value
    ''' rebuilds the grouping from PmDataSet.
    ''' </summary>
    Public Sub Grupeaza(ByVal camp As String)
        _grupare = camp

        ' Ungrouping switches currentDS back to PmDataSet when the grouped copy is showing,
        ' reloads the Gantt and calls ActiveazaButoaneGrupare with True.
        If camp = "" Then
            If ReferenceEquals(currentDS, PmDataSet) = False Then
                CurrentDS2PMDataset()
            End If

            IncarcaGantt()
            ActiveazaButoaneGrupare(True)
            Exit Sub
        End If

        Dim numeCamp As String

        ' Custom fields whose names start with text, data or numeric take their display label from
        ' the header column of Campuri. The first matching row is read, so such a field needs a
        ' row in Campuri.
        If camp.Substring(0, 4) = "text" OrElse camp.Substring(0, 4) = "data" _
        OrElse (camp.Length > 6 AndAlso camp.Substring(0, 7) = "numeric") Then
            numeCamp = CType(currentDS.Campuri.Select("denumire='" & camp & "'")(0).Item("header"), String)
        Else
            numeCamp = camp
        End If

        ' Grouping always starts from PmDataSet, so picking a new field regroups the original data
        ' rather than an earlier grouping.
        If ReferenceEquals(currentDS, PmDataSet) = False Then
            CurrentDS2PMDataset()
        End If

        Dim CampSelect As String = String.Empty

        ' Realizari is not a column; it groups by the procentIncheiat value.
        If camp.Equals("Realizari") Then
            CampSelect = "procentIncheiat"
        Else
            CampSelect = camp
        End If

        Dim ExistaNULL As Boolean = False
        ' All changes go to a copy, which leaves PmDataSet untouched; the copy becomes currentDS
        ' at the end.
        grupareDS = CType(Me.PmDataSet.Copy, pmDataSet)

        ' tmp holds only the leaf activities and is used just to find the distinct values of the
        ' field.
        Dim tmp As pmDataSet.ActivitateDataTable = New pmDataSet.ActivitateDataTable

        ' A row counts as a parent when any idSalvare=99 row has this row's id as its codObiect.
        For Each activity As pmDataSet.ActivitateRow In grupareDS.Activitate.Select("idSalvare=99")

            Dim ActOrig = grupareDS.Activitate.Select("codObiect=" & activity.idActivitate.ToString & " AND idSalvare=99")

            ' A top-level leaf gets codObiect 1, and a parent gets -1. This lets the later filter
            ' codObiect>0 catch every leaf and skip parents and new summary rows, which have
            ' codObiect 0.
            If activity.codObiect = 0 AndAlso ActOrig.Length = 0 Then
                activity.codObiect = 1
                tmp.ImportRow(activity)

                ' Records whether any leaf has no value, so that one NULL group can be added after
                ' the value groups.
                If ExistaNULL = False AndAlso IsDBNull(activity.Item(CampSelect)) = True Then
                    ExistaNULL = True
                End If

            ElseIf ActOrig.Length = 0 Then
                tmp.ImportRow(activity)

                If ExistaNULL = False AndAlso IsDBNull(activity.Item(CampSelect)) = True Then
                    ExistaNULL = True
                End If
            Else
                activity.codObiect = -1
                Continue For
            End If
        Next

        ' One summary row is made for each entry in distinctSort.Values, in that list's order.
        Dim distinctSort As SortedList = DBUtils.Distinct(CType(tmp, DataTable), CampSelect)
        Dim idInsertatHook As Boolean = False
        Dim index As Integer = 1
        For Each item As Object In distinctSort.Values
            Dim activity_sumar = grupareDS.Activitate.NewActivitateRow()

            ' MAX(idActivitate) is computed again on each pass because the previous summary row
            ' has already been added. For example, if ids run up to 57, the summaries get 58, 59
            ' and so on.
            activity_sumar.idActivitate = CInt(grupareDS.Activitate.Compute("MAX(idActivitate)", "")) + 1
            activity_sumar.idSalvare = 99
            activity_sumar.indexInParent = index
            activity_sumar.codObiect = 0

            ' Percentages fall into three buckets. With distinct values 0, 30, 60 and 100, the
            ' result is Neincepute for 0, one Incepute-Nefinalizate row for 30 that covers both 30
            ' and 60, and Finalizate for 100. The value 60 gets no row.
            If camp = "Realizari" Then
                If CType(item, Short) > 0 AndAlso CType(item, Short) < 100 AndAlso idInsertatHook = False Then
                    activity_sumar.denumire = "Incepute-Nefinalizate"
                ElseIf CType(item, Short) = 0 Then
                    activity_sumar.denumire = "Neincepute"
                ElseIf CType(item, Short) = 100 Then
                    activity_sumar.denumire = "Finalizate"
                End If
            Else
                activity_sumar.denumire = numeCamp & ": " & item.ToString
            End If

            ' Only leaves match codObiect>0. Each matching leaf is moved under the summary row and
            ' numbered from 1 in indexInParent.
            Dim filtruSelectie As String = "codObiect>0 AND idSalvare=99 AND "

            If TypeOf item Is Double OrElse TypeOf item Is Integer OrElse TypeOf item Is Short Then

                If camp.Equals("Realizari") Then
                    ' The exact values 0 and 100 are matched with equality, using
                    ' Utils.DecimalToString to format the number.
                    If CType(item, Short) = 0 OrElse CType(item, Short) = 100 Then
                        grupareDS.Activitate.AddActivitateRow(activity_sumar)
                        filtruSelectie += (CampSelect & "=" & Utils.DecimalToString(CType(item, Decimal)))
                        Dim x As Integer = 1

                        For Each act As pmDataSet.ActivitateRow In grupareDS.Activitate.Select(filtruSelectie)

                            act.codObiect = activity_sumar.idActivitate

                            act.indexInParent = x
                            x += 1
                        Next
                    ElseIf idInsertatHook = False Then
                        grupareDS.Activitate.AddActivitateRow(activity_sumar)
                        filtruSelectie += (CampSelect & " > 0 AND " & CampSelect & " < 100 ")
                        Dim j As Integer = 1

                        For Each act As pmDataSet.ActivitateRow In grupareDS.Activitate.Select(filtruSelectie)

                            act.codObiect = activity_sumar.idActivitate

                            act.indexInParent = j
                            j += 1
                        Next

                        idInsertatHook = True
                    Else
                        ' Later values between 1 and 99 add no row. Skipping also leaves index
                        ' unchanged, so the summary positions stay consecutive.
                        Continue For
                    End If
                Else
                    grupareDS.Activitate.AddActivitateRow(activity_sumar)

                    ' Outside Realizari, camp and CampSelect are the same, so filtering on camp
                    ' gives the same result.
                    filtruSelectie += (camp & "=" & Utils.DecimalToString(CType(item, Decimal)))
                    Dim x As Integer = 1

                    For Each act As pmDataSet.ActivitateRow In grupareDS.Activitate.Select(filtruSelectie)

                        act.codObiect = activity_sumar.idActivitate

                        act.indexInParent = x
                        x += 1
                    Next
                End If
            Else
                grupareDS.Activitate.AddActivitateRow(activity_sumar)

                ' Non-numeric values are written into the filter in DataTable expression syntax.
                ' Quotes inside strings are doubled, dates go between #...#, and booleans appear
                ' as True or False.
                If TypeOf item Is String Then
                    filtruSelectie += (CampSelect & "='" & item.ToString.Replace("'", "''") & "'")
                ElseIf TypeOf item Is Date OrElse TypeOf item Is DateTime Then
                    filtruSelectie += (CampSelect & "=#" & Utils.DateToString(CType(item, Date)) & "#")
                ElseIf TypeOf item Is Boolean Then
                    filtruSelectie += (CampSelect & "=" & item.ToString)
                End If

                Dim y As Integer = 1

                For Each act As pmDataSet.ActivitateRow In grupareDS.Activitate.Select(filtruSelectie)

                    act.codObiect = activity_sumar.idActivitate

                    act.indexInParent = y
                    y += 1
                Next
            End If

            index += 1
        Next

        ' The NULL group comes last, at position index after all value groups, and it selects
        ' leaves with IS NULL.
        If ExistaNULL = True Then
            Dim activity_sumar = grupareDS.Activitate.NewActivitateRow()

            activity_sumar.idActivitate = CInt(grupareDS.Activitate.Compute("MAX(idActivitate)", "")) + 1
            activity_sumar.idSalvare = 99
            activity_sumar.indexInParent = index
            activity_sumar.codObiect = 0
            activity_sumar.denumire = numeCamp & ": NULL"

            grupareDS.Activitate.AddActivitateRow(activity_sumar)

            Dim filtruSelectie As String = "codObiect>0 AND idSalvare=99 AND " & CampSelect & " IS NULL"
            Dim x As Integer = 1

            For Each act As pmDataSet.ActivitateRow In grupareDS.Activitate.Select(filtruSelectie)

                act.codObiect = activity_sumar.idActivitate

                act.indexInParent = x
                x += 1
            Next
        End If

        ' The grouped copy is displayed, the grouping buttons are called with False, and the
        ' cursor is reset to the default.
        currentDS = grupareDS
        IncarcaGantt()
        ActiveazaButoaneGrupare(False)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Merges the activities in iduri into the first id, which is kept and renamed to ib.Value.
    ''' Quantities are summed only when insumareCantitati is set and every source has the
    ''' destination's UM. Progress goes to bgw as a percentage.
    ''' </summary>
    Private Sub ComaseazaActivitati(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal iduri As ArrayList, ByVal ib As InputBox, ByVal insumareCantitati As Boolean)
        Dim id As Integer = CInt(iduri(0))
        Dim activitate_destinatie As Activitate = Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate, True, True, 99)
        activitate_destinatie.TipCalcul = TipCalcul.DurataConstanta
        Dim durata As Integer = activitate_destinatie.DurataOre
        Dim cantitate As Decimal = activitate_destinatie.Cantitate
        Dim cantitatiIdentice As Boolean = True

        ' When the destination has any links, Cancel exits before any link, row or total is
        ' changed.
        If activitate_destinatie.Precede.Count > 0 Or activitate_destinatie.Predecesori.Count > 0 Then
            If (MsgBox("Legaturile cu celelalte activitati se vor pierde!", MsgBoxStyle.OkCancel, Nothing) = MsgBoxResult.Cancel) Then
                Exit Sub
            End If
        End If

        ' The ids are collected first and removed afterwards, because removing items from Precede
        ' while enumerating it would break the loop.
        Dim lst As ArrayList = New ArrayList

        For Each act As PredecesorActivitate In activitate_destinatie.Precede
            lst.Add(act.IDActivitate)
        Next

        For Each idLeg As Integer In lst
            activitate_destinatie.Precede.Remove(idLeg)
        Next

        lst.Clear()

        For Each act As ActivitatePredecesor In activitate_destinatie.Predecesori
            lst.Add(act.IDPredecesor)
        Next

        For Each idLeg As Integer In lst
            activitate_destinatie.Predecesori.Remove(CLng(idLeg))
        Next

        ' The destination's Precedenta rows in currentDS are also removed in both directions, so
        ' that no dataset links remain.
        For Each legatura As PMDatasets.pmDataSet.PrecedentaRow In currentDS.Precedenta.Select("idPredecesor = " & iduri(0).ToString)
            currentDS.Precedenta.Rows.Remove(legatura)
        Next

        For Each legatura As PMDatasets.pmDataSet.PrecedentaRow In currentDS.Precedenta.Select("idActivitate = " & iduri(0).ToString)
            currentDS.Precedenta.Rows.Remove(legatura)
        Next

        ' The first pass totals the durations. After one UM differs from the destination's,
        ' summing stops. For example, a destination of 10 m with sources of 5 m and 3 m gives 18;
        ' if the second source is in kg, the quantity falls back to 10 below.
        For i = 1 To iduri.Count - 1
            Dim activitate_sursa As Activitate = Activitate.GetActivitate(CType(iduri(i), Integer), True, PmDataSet.Activitate, True, False, 99)

            durata += activitate_sursa.DurataOre

            If insumareCantitati Then
                If cantitatiIdentice = True Then
                    If activitate_destinatie.UM = activitate_sursa.UM Then
                        cantitate += activitate_sursa.Cantitate
                    Else
                        cantitatiIdentice = False
                    End If
                End If
            End If
        Next

        If cantitatiIdentice = False OrElse insumareCantitati = False Then
            cantitate = activitate_destinatie.Cantitate
        End If

        ' The second pass records each source in Comasate as a share of the total duration. With
        ' durations of 16 for the destination and 8 for each of two sources, the total is 32 and
        ' each source gets 8/32 = 0.25.
        For i = 1 To iduri.Count - 1
            Dim activitate_sursa As Activitate = Activitate.GetActivitate(CType(iduri(i), Integer), True, PmDataSet.Activitate, True, False, 99)

            ' A source that was itself a merge target already has rows with parinte equal to its
            ' CodWindoc. Those ratios are scaled by its share of the total instead of adding a
            ' row. The inner check stops a duplicate source and destination pair from being added.
            If currentDS.Comasate.Select("parinte = " & activitate_sursa.CodWindoc.ToString).Length = 0 Then

                If currentDS.Comasate.Select("codWindoc = " & activitate_sursa.CodWindoc.ToString & " AND parinte = " & activitate_destinatie.CodWindoc).Length = 0 Then
                    currentDS.Comasate.BeginLoadData()
                    currentDS.Comasate.AddComasateRow(activitate_sursa.CodWindoc, activitate_destinatie.CodWindoc, activitate_sursa.DurataOre / durata)
                    currentDS.Comasate.EndLoadData()
                End If
            Else
                For Each row As DataRow In currentDS.Comasate.Select("parinte = " & activitate_sursa.CodWindoc.ToString)
                    row.Item("raport") = CDbl(row.Item("raport")) * activitate_sursa.DurataOre / durata
                Next
            End If

            ' Resources the destination already has receive the source quantity; any other
            ' resource is attached with the source's quantity.
            For Each r As ActivitateResursa In activitate_sursa.Resurse
                If activitate_destinatie.Resurse.Contains(r.IDResursa) = True Then
                    Dim resurse_destinatie As ActivitateResursa = activitate_destinatie.Resurse.Item(r.IDResursa, True)
                    resurse_destinatie.Cantitate += r.Cantitate
                Else
                    activitate_destinatie.Resurse.Ataseaza(r.IDResursa, r.Cantitate)
                End If
            Next

            Activitate.DeleteActivitate(activitate_sursa.IDActivitate, True, PmDataSet.Activitate, 99)

            ' Siblings after the deleted source, under the same parent, move up by one so
            ' indexInParent has no gap.
            For Each act As pmDataSet.ActivitateRow In currentDS.Activitate.Select("idSalvare=99 AND codObiect = " & activitate_sursa.CodObiect.ToString & " AND indexInParent > " & activitate_sursa.IndexInParent.ToString)
                act.indexInParent = act.indexInParent - 1
            Next

            For Each legatura As pmDataSet.PrecedentaRow In currentDS.Precedenta.Select("idPredecesor = " & activitate_sursa.IDActivitate.ToString)
                currentDS.Precedenta.Rows.Remove(legatura)
            Next

            For Each legatura As pmDataSet.PrecedentaRow In currentDS.Precedenta.Select("idActivitate = " & activitate_sursa.IDActivitate.ToString)
                currentDS.Precedenta.Rows.Remove(legatura)
            Next

            ' mesajCurent is set before ReportProgress so the progress handler can show it. With 4
            ' ids, i=1 reports 25 and i=3 reports 75.
            mesajCurent = "Comasez " & activitate_sursa.Denumire & "..."
            bgw.ReportProgress(CInt((i * 100) / iduri.Count))
        Next

        ' The destination is read again because the deletions above may have shifted its
        ' IndexInParent. The earlier object still holds the old position, and that fresh value is
        ' copied across below.
        Dim act_destinatie As Activitate = Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate, False, False, 99)

        activitate_destinatie.Denumire = CStr(ib.Value)
        activitate_destinatie.DurataOre = durata
        ' Duration in days is hours divided by numarOreStandard, rounded by CInt to the nearest
        ' even number on halves. For example, 36 hours at 8 per day gives 4.5, which becomes 4.
        activitate_destinatie.Durata = CInt(activitate_destinatie.DurataOre / CType(currentDS.Tables("Proiect").Rows(0).Item("numarOreStandard"), Integer))
        activitate_destinatie.Cantitate = cantitate

        ' With DI the merged activity starts at the project start and its end is counted forward.
        ' Otherwise it ends at the project end and its start is counted backward with "-".
        If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").ToString.Equals("DI") Then
            activitate_destinatie.DataInceput = CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date)
            activitate_destinatie.DataSfarsit = activitate_destinatie.SetareDataSfarsit(CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date), activitate_destinatie.DurataOre, "+", False)
        Else
            activitate_destinatie.DataSfarsit = CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date)
            activitate_destinatie.DataInceput = activitate_destinatie.SetareDataSfarsit(CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date), activitate_destinatie.DurataOre, "-", False)
        End If

        activitate_destinatie.IndexInParent = act_destinatie.IndexInParent

        activitate_destinatie.Save()

        ' When the merged activity sits under a parent object, that parent's dates are
        ' recalculated.
        If activitate_destinatie.CodObiect <> 0 Then
            RecalculeazaDateObiecte1(activitate_destinatie.CodObiect)
        End If

    End Sub

    Public Sub CoduriWBS()
        ' Opens the WBS dialog modally on currentDS, and RefaceSimbol(0) runs only when the dialog
        ' reports a change.
        Dim frm As New frmWBS(currentDS)
        frm.ShowDialog()
        If frm.Modificat Then RefaceSimbol(0)
        frm.Dispose()
    End Sub

    Public Sub ImportRaportExecutie(ByVal cale As String)
        ' The report file is deleted only when the dialog returns OK and Sterge is set.
        Dim frm As New frmRaportExecutie(cale, PmDataSet)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK AndAlso frm.Sterge = True Then
            System.IO.File.Delete(cale)
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the full path of the chosen report, or Nothing when no file matches or the dialog is
    ''' cancelled. caleRE is cleared first so an earlier choice is not returned.
    ''' </summary>
    Public Function ImportaRE() As String
        caleRE = Nothing

        Dim CodInvestitie As Integer
        ' An empty codInvestitie becomes 0, which selects matching by project name instead of by
        ' code.
        If Not PmDataSet.Proiect.Rows(0).Item("codInvestitie").ToString.Equals(String.Empty) Then
            CodInvestitie = CType(PmDataSet.Proiect.Rows(0).Item("codInvestitie"), Integer)
        Else
            CodInvestitie = 0
        End If

        Dim ui As UtilizatoriIni = UtilizatoriIni.GetInstance()

        Dim caleFisierGSE As String = ui.CaleaBDserver(ui.GetUserCurent)

        Dim lista As List(Of ComboItem) = New List(Of ComboItem)
        Dim contor As Integer = 0

        ' The last segment of the server database path is dropped and the reports folder is
        ' appended. For example, D:\Date\bd.mdb becomes D:\Date\PM\Rapoarte executie.
        caleFisierGSE = caleFisierGSE.Substring(0, caleFisierGSE.LastIndexOf("\"))
        caleFisierGSE &= "\PM\Rapoarte executie"

        If CodInvestitie > 0 Then

            ' The check counts only .mdb files starting with the code, but the list takes every
            ' file starting with it. The label keeps the text after the last # with RE expanded,
            ' so 12#RE3.mdb shows as "Raport de executie 3.mdb". TagMember keeps the real file
            ' name.
            Dim output As Integer = System.IO.Directory.GetFiles(caleFisierGSE, CodInvestitie & "*.mdb").Length

            If output > 0 Then
                For Each file As String In System.IO.Directory.GetFiles(caleFisierGSE, CodInvestitie & "*.*")
                    Dim filename As String = file.Substring(file.LastIndexOf("\") + 1)

                    filename = filename.Substring(filename.LastIndexOf("#") + 1)

                    filename = filename.Replace("RE", "Raport de executie ")

                    lista.Add(New ComboItem(contor, filename, file.Substring(file.LastIndexOf("\") + 1)))
                    contor += 1
                Next

                Dim ib As InputBox = New InputBox("Lista rapoarte executie", "Raport", lista, Nothing, 300)
                If ib.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Each ComboItem's contor equals its position in lista, and ib.Value is used
                    ' as that index.
                    caleRE = String.Concat(caleFisierGSE & "\", lista(CType(ib.Value, Integer)).TagMember.ToString).ToString
                End If
            Else
                MsgBox("Nu aveti exportat nici un raport de executie care sa corespunda proiectului!")
                Return caleRE
            End If
        Else
            ' Without a code, each .mdb is opened and kept when its first DenumireInvestitie
            ' equals the project name. A read error is swallowed, so that file is skipped, and
            ' Finally closes the connection.
            Dim output As Integer = System.IO.Directory.GetFiles(caleFisierGSE, "*.mdb").Length
            If output > 0 Then
                Dim numeProiect As String = CType(PmDataSet.Proiect.Rows(0).Item("denumireProiect"), String)

                For Each file As String In System.IO.Directory.GetFiles(caleFisierGSE, "*.mdb")

                    Dim cnnCurent As OleDb.OleDbConnection = DBUtils.ConnectionFromFile(file)
                    Dim cmdCurent As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT FIRST(DenumireInvestitie) FROM DetaliiInvObDev", cnnCurent)
                    cnnCurent.Open()

                    Try
                        Dim DenumireInvestitie As String = CType(cmdCurent.ExecuteScalar, String)

                        If DenumireInvestitie = numeProiect Then
                            lista.Add(New ComboItem(contor, file.Substring(file.LastIndexOf("\") + 1), file.Substring(file.LastIndexOf("\") + 1)))
                            contor += 1
                        End If
                    Catch ex As Exception
                    Finally
                        cnnCurent.Close()
                    End Try
                Next

                If lista.Count = 0 Then
                    MsgBox("Nu aveti exportat nici un raport de executie care sa corespunda proiectului!")
                    Return caleRE
                End If

                Dim ib As InputBox = New InputBox("Lista rapoarte executie", "Raport", lista, Nothing, 300)
                If ib.ShowDialog = Windows.Forms.DialogResult.OK Then
                    caleRE = String.Concat(caleFisierGSE & "\", lista(CType(ib.Value, Integer)).TagMember.ToString).ToString
                End If
            Else
                ' When the folder has no .mdb at all, only a message is shown and caleRE stays
                ' Nothing.
                MsgBox("Nu aveti exportat nici un raport de executie care sa corespunda proiectului!")
            End If
        End If
        Return caleRE
    End Function

    ''' <summary>
    ''' Runs on the worker thread. It clears the message and passes the id list and the event
    ''' arguments through to Outdent.
    ''' </summary>
    Private Sub bgwOutdent_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwOutdent.DoWork
        mesajCurent = String.Empty
        Dim iduri As ArrayList = CType(e.Argument, ArrayList)
        Outdent(bgwOutdent, iduri, e)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after each ReportProgress call and copies the percentage and
    ''' mesajCurent into the progress form.
    ''' </summary>
    Private Sub bgwOutdent_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwOutdent.ProgressChanged
        prog.pbProgres.Value = e.ProgressPercentage
        prog.lblMesaj.Text = mesajCurent
    End Sub

    ''' <summary>
    ''' Calls StareButoane and StareMeniuri on main with True and closes the progress form. If the
    ''' worker threw, its message is shown.
    ''' </summary>
    Private Sub bgwOutdent_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwOutdent.RunWorkerCompleted
        main.StareButoane(True)
        main.StareMeniuri(True)
        prog.Close()
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub
End Class
