' Handles drag edits on the activities Gantt chart: drawing a link between two bars, and dragging
' a bar's stop or start edge. Each edit becomes changes on Activitate objects loaded from
' currentDS.Activitate, which are then saved. The first Proiect row's tinContDIDS value picks the
' scheduling direction: with "DI" a resize edits only the dragged activity directly, while the
' other path may also move a list of activities returned by OrdonareActivitatiDS. Durations are
' kept in hours and grow or shrink by NumarOreZiLucratoare for each working day the dragged edge
' crosses, with working days decided by IsZiLucratoare. After a resize, zero-length rows are
' compared with dtModificate so the user can undo moved intermediate points, and ReincarcareChart
' rebuilds the chart.
Imports Microsoft.Office.Interop
Imports PlexityHide.GTP
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region "Vechile euristici"
    'folosite pentru drag&drop activitati in diagrama gantt
    Private Sub Gantt1_OnTimeItem_LinkCreate(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_LinkCreate

        ' Runs when a link is drawn from one bar to another. The source bar becomes a start-type
        ' predecessor of the target bar, with lag 0. Clearing e.Allow refuses the link, which
        ' happens when the target has sub-activities or when adding or saving throws.
        Dim obiectPred, obiectSucc As Object
        Dim idActiv As Integer, predCode As Integer
        Dim activitate1, activitate2 As Activitate

        ' Both ids are read through the bound list's property descriptors, so each bar's row
        ' object must expose an idActivitate column. idActiv is the bar the drag started on and
        ' predCode the bar it ended on.
        obiectPred = e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound
        idActiv = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(obiectPred)

        obiectSucc = e.LinkTargetTimeItem.GanttRow.GridNode.ListItemWhenDataBound()
        predCode = e.LinkTargetTimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(obiectSucc)

        activitate1 = Activitate.GetActivitate(idActiv, True, currentDS.Activitate, False, True, 99)

        activitate2 = Activitate.GetActivitate(predCode, True, currentDS.Activitate, False, True, 99)
        ' A target that appears as codObiect of any row is a parent of other activities. Parents
        ' are refused as successors, and the link is blocked before anything is changed.
        If PmDataSet.Activitate.Select("codObiect=" & activitate2.IDActivitate).Length > 0 Then
            MessageBox.Show("Nu puteti avea ca si succesor o activitate care contine subactivitati.", "Atentie!", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Allow = False
            Exit Sub
        End If

        Try
            ' tinContDIDS chooses how the successor is rescheduled: "DI" saves through Salvare,
            ' and any other value saves through SalvareInvers. In both cases the flag passed is
            ' True only for a zero-hour activity.
            If currentDS.Proiect.Rows(0).Item("tinContDIDS").Equals("DI") Then
                activitate2.Predecesori.Adauga(idActiv, TipPrecedenta.IncepereExecutie, 0)
                If activitate2.DurataOre = 0 Then
                    activitate2.Salvare(True)
                Else
                    Console.WriteLine(DateTime.Now())
                    activitate2.Salvare(False)
                    Console.WriteLine(DateTime.Now())
                End If
            Else
                activitate2.Predecesori.Adauga(idActiv, TipPrecedenta.IncepereExecutie, 0)

                If activitate2.DurataOre = 0 Then
                    activitate2.SalvareInvers(True)
                Else
                    activitate2.SalvareInvers(False)
                End If

            End If

            ' CodObiect is used here as a Boolean, so any nonzero parent id triggers recalculating
            ' that parent's dates.
            If activitate2.CodObiect Then
                Me.RecalculeazaDateObiecte1(activitate2.CodObiect)
            End If
        Catch ex As Exception
            ' Any exception while adding the predecessor or saving is shown to the user, and the
            ' link is refused.
            MsgBox(ex.Message)
            e.Allow = False

        End Try

    End Sub

    ''' <summary>
    ''' Counts working days in the half-open range from d1 up to, but not including, d2, stepping
    ''' one calendar day per pass. E.g. d1 three days before d2, with two of those days accepted by
    ''' IsZiLucratoare, gives 2; d1 on or after d2 gives 0.
    ''' </summary>
    Public Function IntervalDiferenta(ByVal d1 As DateTime, ByVal d2 As DateTime) As Integer
        Dim nr As Integer = 0
        While d1 < d2
            If IsZiLucratoare(d1) Then
                nr += 1
            End If
            d1 = d1.AddDays(1)
        End While
        Return nr
    End Function

    ''' <summary>
    ''' Runs when the end edge of a bar is dragged; e.Diff.Days is the drag distance in whole days,
    ''' positive toward later dates. Whenever the change is applied, e.Diff is cleared afterwards,
    ''' and the chart is rebuilt from the data at the end.
    ''' </summary>
    Public Sub Gantt1_OnTimeItem_StopValueResize(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_StopValueResize

        Dim obiect As Object

        obiect = CType(e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound(), Object)
        Dim activitate1 As Activitate

        ' idActiv identifies the dragged activity, read from the idActivitate column of the bound
        ' row.
        Dim idActiv As Integer = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(obiect)

        activitate1 = Activitate.GetActivitate(idActiv, True, currentDS.Activitate, False, True, 99)

        Dim oldStart As DateTime = CType(e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("dataSfarsit", True).GetValue(obiect), DateTime)


        'VEZI DACA ACT AREOBIECTE
        If Me.currentDS.Activitate.Select("codObiect = " & activitate1.IDActivitate).Length > 0 Then
            ' An activity that is codObiect of other rows is a parent, so the resize is refused.
            ' This exit also skips the chart reload at the end.
            e.Allow = False
            Exit Sub
        End If

        'TRATARE CAZ in care dataInceput -> DI
        If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI") Then
            ' With "DI" only the dragged activity is edited here. The resize is applied only when
            ' the new stop, less one day, is not before the project start.
            Dim dataStartProiect As Date = CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date)

            If e.TimeItem.Stop.AddDays(e.Diff.Days - 1) >= dataStartProiect Then
                If e.Diff.Days <> 0 Then
                    If e.Diff.Days > 0 Then
                        ' Extending adds the days Stop through Stop+Diff-1, and each working day
                        ' among them adds its hours. E.g. Diff 2 checks Stop and Stop+1; if both
                        ' are working days and NumarOreZiLucratoare returns 8 for each, DurataOre
                        ' grows by 16.
                        For k As Integer = 0 To e.Diff.Days - 1
                            If IsZiLucratoare(e.TimeItem.Stop.AddDays(k)) Then
                                activitate1.DurataOre = activitate1.DurataOre + Me.NumarOreZiLucratoare(e.TimeItem.Stop.AddDays(k))
                            End If
                        Next
                    Else
                        ' Shrinking removes the days Stop-1 back to Stop-|Diff|. So Diff -2
                        ' subtracts the hours of Stop-1 and Stop-2, counting only those that are
                        ' working days.
                        For k As Integer = 0 To Math.Abs(e.Diff.Days) - 1
                            If Me.IsZiLucratoare(e.TimeItem.Stop.AddDays(-1 * k - 1)) Then
                                activitate1.DurataOre = activitate1.DurataOre - Me.NumarOreZiLucratoare(e.TimeItem.Stop.AddDays(-1 * k - 1))
                            End If
                        Next
                    End If
                    ' The end is not taken from the drag. It is recomputed from the unchanged
                    ' start and the new hour total, so it follows the working calendar.
                    activitate1.DataSfarsit = activitate1.SetareDataSfarsit(activitate1.DataInceput, activitate1.DurataOre, "+", False)
                    activitate1.Salvare(False)

                    If activitate1.CodObiect <> 0 Then 'sunt in vederea obiect
                        Me.RecalculeazaDateObiecte1(activitate1.CodObiect)
                    End If

                    ' The drag offset is cleared once it has been turned into saved hours and
                    ' dates.
                    e.Diff = TimeSpan.Parse("00:00:00")
                End If
            End If
        Else

            ' In this mode the project end is the bound. nrZileAdaugate counts the working days
            ' crossed in either drag direction as a positive number, which is later used to shift
            ' activities earlier.
            Dim dataSfarsitProiect As Date = CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date)
            Dim nrZileAdaugate As Integer = 0

            'aici mut activitatile ulterioare daca zilele adaugate au loc in urma
            If e.Diff.Days <> 0 Then
                If e.Diff.Days > 0 Then
                    For k As Integer = 0 To e.Diff.Days - 1
                        If IsZiLucratoare(e.TimeItem.Stop.AddDays(k)) Then
                            nrZileAdaugate += 1
                            activitate1.DurataOre = activitate1.DurataOre + Me.NumarOreZiLucratoare(e.TimeItem.Stop.AddDays(k))
                        End If
                    Next
                Else
                    For k As Integer = 0 To Math.Abs(e.Diff.Days) - 1
                        If Me.IsZiLucratoare(e.TimeItem.Stop.AddDays(-1 * k - 1)) Then
                            nrZileAdaugate += 1

                            activitate1.DurataOre = activitate1.DurataOre - Me.NumarOreZiLucratoare(e.TimeItem.Stop.AddDays(-1 * k - 1))
                        End If
                    Next
                End If


                ' While the new stop stays on or before the project end, only the dragged activity
                ' is changed. Past the end, the whole list from OrdonareActivitatiDS is pulled
                ' earlier instead.
                If e.TimeItem.Stop.AddDays(e.Diff.Days) <= dataSfarsitProiect Then
                    'nu am ajuns la final
                    Dim areSucc As Boolean = False
                    Dim succ As Activitate
                    Dim start As DateTime

                    ' Looks for the first start-to-start successor whose start falls before the
                    ' current end shifted by the drag. That successor's start then caps this
                    ' activity's end.
                    If activitate1.Precede.Count > 0 Then
                        For i As Integer = 0 To activitate1.Precede.Count - 1
                            If activitate1.Precede.Item(i).TipPrecedenta = TipPrecedenta.IncepereExecutie Then                       'Inceput - Inceput
                                succ = Activitate.GetActivitate(activitate1.Precede.Item(i).IDActivitate, True, currentDS.Activitate, False, True, 99)
                                If succ.DataInceput < (activitate1.DataSfarsit.AddDays(e.Diff.Days)) Then
                                    start = succ.DataInceput
                                    areSucc = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    If Not areSucc Then
                        activitate1.DataSfarsit = activitate1.SetareDataSfarsit(activitate1.DataInceput, activitate1.DurataOre, "+", False)
                        activitate1.Salvare(False)
                    Else
                        ' In the capped case, the working days counted from the old end over
                        ' Diff.Days, times the project's numarOreStandard, are subtracted from the
                        ' already adjusted hours. The end is then set to the successor's start.
                        ' For a negative Diff, CalculNumarZileLucratoare returns 0, so nothing
                        ' more is subtracted.
                        activitate1.DurataOre = (activitate1.DurataOre - (CalculNumarZileLucratoare(activitate1.DataSfarsit, e.Diff.Days) * CType(currentDS.Tables("Proiect").Rows(0).Item("numarOreStandard"), Integer)))
                        activitate1.DataSfarsit = start
                        activitate1.Salvare(False)
                    End If
                Else
                    'ajuns la capat
                    Dim activitati As System.Collections.ArrayList = OrdonareActivitatiDS(activitate1, CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date))
                    ' Each listed activity has its start pulled back by nrZileAdaugate working
                    ' days through CalculDataInceput, then its end recomputed. Every activity
                    ' keeps its own duration except the resized one, which takes the new total.
                    ' E.g. nrZileAdaugate 2 moves a start to the second working day before it.
                    For i As Integer = 0 To activitati.Count - 1
                        Dim ac As Activitate = Activitate.GetActivitate(CType(activitati.Item(i), InfoAct).id, True, currentDS.Activitate, False, False, 99)

                        ac.DataInceput = CalculDataInceput(ac.DataInceput, nrZileAdaugate)
                        If ac.IDActivitate = activitate1.IDActivitate Then  'pentru cea modificata pastram durata
                            ac.DurataOre = activitate1.DurataOre
                        End If
                        ac.DataSfarsit = ac.SetareDataSfarsit(ac.DataInceput, ac.DurataOre, "+", False)
                        ac.Save()
                    Next
                End If

                If activitate1.CodObiect <> 0 Then 'sunt in vederea obiect
                    Me.RecalculeazaDateObiecte1(activitate1.CodObiect)
                End If

                e.Diff = TimeSpan.Parse("00:00:00")
            End If
        End If

        ' Zero-length rows, where start equals end, are what the message calls intermediate
        ' points. They are compared by id between dtModificate and the current table, and if one
        ' has moved the user is asked whether to undo.
        Dim arRowsModificate() As DataRow
        Dim arRowsModificateAct() As DataRow
        arRowsModificate = dtModificate.Select("dataInceput = dataSfarsit")
        arRowsModificateAct = currentDS.Activitate.Select("dataInceput = dataSfarsit")
        Dim rowMod, rowModAct As DataRow

        Dim b As Boolean = False
        For Each rowMod In arRowsModificate
            For Each rowModAct In arRowsModificateAct
                ' Only points that are zero-length in both tables are compared.
                If CType(rowMod.Item("idActivitate"), Integer) = CType(rowModAct.Item("idActivitate"), Integer) Then
                    If (CType(rowMod.Item("dataInceput"), DateTime) = CType(rowModAct.Item("dataInceput"), DateTime)) Then
                        ' Exit For leaves only the inner loop, so later points in dtModificate are
                        ' still checked.
                        Exit For
                    Else
                        Dim r As DialogResult = MessageBox.Show("Data punctului intermediar s-a modificat. " & _
                        vbCrLf & "Doriti sa anulati modificarile?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If r = Windows.Forms.DialogResult.Yes Then

                            ' On Yes, every non-deleted row of dtModificate is matched by id
                            ' against the current table. Where duration or start differ, the
                            ' stored start and end are written back through an Activitate object
                            ' and saved.
                            For Each row1 As DataRow In dtModificate.Rows
                                For Each row2 As DataRow In currentDS.Activitate
                                    If row1.RowState <> DataRowState.Deleted AndAlso row2.RowState <> DataRowState.Deleted Then
                                        If CType(row1.Item("idActivitate"), Integer) = _
                                        CType(row2.Item("idActivitate"), Integer) Then
                                            If (CType(row1("durata"), Integer) = CType(row2("durata"), Integer)) And _
                                            (CType(row1("dataInceput"), DateTime) = CType(row2("dataInceput"), DateTime)) Then
                                                Exit For
                                            Else
                                                Dim act As Activitate = Activitate.GetActivitate(CType(row2.Item("idActivitate"), Integer), True, currentDS.Activitate, False, True, 99)

                                                act.DataInceput = CType(row1("dataInceput"), DateTime)
                                                act.DataSfarsit = CType(row1("dataSfarsit"), DateTime)
                                                act.Save()
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            Next

                            Exit For
                        End If
                    End If
                End If
            Next
        Next

        ' Reached on every path except the early parent refusal. The first flag is true only in
        ' real-time view with a resource selected in cmbTipRes.
        Me.ReincarcareChart(Me.GraficRealTime AndAlso Me.cmbTipRes.SelectedIndex >= 0, False, False)
    End Sub

    ''' <summary>
    ''' Walks d across intarziere working days. With "+" the current day is tested before stepping,
    ''' so d itself counts and the result is the day after the last counted one. With "-" the step
    ''' comes first, so the result is the intarziere-th working day strictly before d. E.g. "+" from
    ''' a working d with a working d+1 and intarziere 2 returns d+2; zero or less returns d
    ''' unchanged.
    ''' </summary>
    Public Function CalculZiIntarziere(ByVal d As DateTime, ByVal intarziere As Integer, ByVal semn As String) As DateTime
        While intarziere > 0
            If semn.Equals("-") Then
                d = d.AddDays(-1)
            End If
            If Me.IsZiLucratoare(d) Then
                intarziere -= 1
            End If
            If semn.Equals("+") Then
                d = d.AddDays(1)
            End If
        End While
        Return d
    End Function

    ''' <summary>
    ''' Counts how many of the intarziere calendar days starting at d, d included, are working days.
    ''' E.g. intarziere 3 where one of d, d+1 and d+2 is non-working gives 2; zero or negative
    ''' intarziere gives 0.
    ''' </summary>
    Public Function CalculNumarZileLucratoare(ByVal d As DateTime, ByVal intarziere As Integer) As Integer
        Dim n As Integer = 0
        While intarziere > 0
            If Me.IsZiLucratoare(d) Then
                n += 1
            End If
            intarziere -= 1
            d = d.AddDays(1)
        End While
        Return n
    End Function

    ''' <summary>
    ''' Returns the diff-th working day strictly before di; a diff of 0 or less returns di
    ''' unchanged. E.g. diff 1 from a day whose previous day is non-working skips back further, to
    ''' the working day before that.
    ''' </summary>
    Private Function CalculDataInceput(ByVal di As DateTime, ByVal diff As Integer) As DateTime

        While diff > 0
            di = di.AddDays(-1)
            If IsZiLucratoare(di) Then
                diff -= 1
            End If

        End While
        Return di
    End Function

    ''' <summary>
    ''' Runs when the start edge of a bar is dragged, with drag distance e.Diff.Days. Moving the
    ''' start later removes the hours of the working days left behind, and moving it earlier adds
    ''' the hours of the working days gained.
    ''' </summary>
    Private Sub Gantt1_OnTimeItem_StartValueResize(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_StartValueResize

        Dim obiect As Object
        Dim dt As DataTable = currentDS.Activitate.Copy

        obiect = CType(e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound(), Object)
        Dim activitate1 As Activitate

        Dim idActiv As Integer = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(obiect)

        activitate1 = Activitate.GetActivitate(idActiv, True, currentDS.Activitate, False, True, 99)

        Dim oldStop As DateTime = CType(e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("dataSfarsit", True).GetValue(obiect), DateTime)

        ' Activities of type Prin_Norme or Prin_Normare_Norme need the frmTipCalcul dialog first.
        ' Only a Yes answer switches the type to Neutru and saves it before continuing; any other
        ' answer refuses the drag.
        If activitate1.TipCalcul = TipCalcul.Prin_Norme OrElse activitate1.TipCalcul = TipCalcul.Prin_Normare_Norme Then
            Dim f As New frmTipCalcul
            Dim r As DialogResult = f.ShowDialog
            f.Dispose()
            If r = Windows.Forms.DialogResult.Yes Then
                activitate1.TipCalcul = TipCalcul.Neutru
                activitate1.Save()
            Else
                e.Allow = False
                Exit Sub
            End If
        End If

        'VEZI DACA ACT AREOBIECTE
        If Me.currentDS.Activitate.Select("codObiect = " & activitate1.IDActivitate).Length > 0 Then
            e.Allow = False
            Exit Sub
        End If

        'TRATARE CAZ in care dataSfarsit -> DS
        If currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DS") Then
            ' With "DS" the project end is the bound: the new start plus one day must not pass it.
            ' The change is then applied to every activity from OrdonareActivitatiDS, not only the
            ' dragged one.
            Dim dataStopProiect As Date = CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date)

            If e.TimeItem.Start.AddDays(e.Diff.Days + 1) <= dataStopProiect Then
                If e.Diff.Days <> 0 Then
                    If e.Diff.Days > 0 Then
                        ' E.g. Diff 2 subtracts the hours of Start and Start+1 where they are
                        ' working days. A negative Diff instead adds the hours of Start-1 back to
                        ' Start-|Diff|.
                        For k As Integer = 0 To e.Diff.Days - 1
                            If IsZiLucratoare(e.TimeItem.Start.AddDays(k)) Then
                                activitate1.DurataOre = activitate1.DurataOre - Me.NumarOreZiLucratoare(e.TimeItem.Start.AddDays(k))
                            End If
                        Next
                    Else
                        For k As Integer = 0 To Math.Abs(e.Diff.Days) - 1
                            If Me.IsZiLucratoare(e.TimeItem.Start.AddDays(-1 * k - 1)) Then
                                activitate1.DurataOre = activitate1.DurataOre + Me.NumarOreZiLucratoare(e.TimeItem.Start.AddDays(-1 * k - 1))
                            End If
                        Next
                    End If

                    'PENTRU CELELALTE ACTIVITATI
                    Dim activitati As ArrayList = OrdonareActivitatiDS(activitate1, CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), Date))
                    ' Unlike the end-edge case, each listed start moves by Diff calendar days
                    ' rather than working days. Each end is then recomputed on the working
                    ' calendar, and only the resized activity takes the new duration.
                    For i As Integer = 0 To activitati.Count - 1
                        Dim info As Object = activitati.Item(i)
                        Dim inf As InfoAct = CType(info, InfoAct)

                        Dim ac As Activitate = Activitate.GetActivitate(inf.id, True, currentDS.Activitate, False, False, 99)

                        ac.DataInceput = ac.DataInceput.AddDays(e.Diff.Days)
                        If ac.IDActivitate = activitate1.IDActivitate Then  'pentru cea modificata pastram durata
                            ac.DurataOre = activitate1.DurataOre
                        End If
                        ac.DataSfarsit = ac.SetareDataSfarsit(ac.DataInceput, ac.DurataOre, "+", False)
                        ac.Save()
                    Next

                    If activitate1.CodObiect <> 0 Then 'sunt in vederea obiect
                        Me.RecalculeazaDateObiecte1(activitate1.CodObiect)
                    End If

                    e.Diff = TimeSpan.Parse("00:00:00")
                End If
            End If
        Else
            ' In this mode the project start is the bound, and a start dragged before it is
            ' clamped to it.
            Dim dataStartProiect As Date = CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), Date)
            If e.TimeItem.Start.AddDays(e.Diff.Days) >= dataStartProiect Then
                ' A start dragged onto or past the stop is ignored, so this branch never produces
                ' a zero or negative span.
                If e.TimeItem.Start.AddDays(e.Diff.Days) < e.TimeItem.Stop Then
                    If e.Diff.Days <> 0 Then
                        If e.Diff.Days > 0 Then
                            For k As Integer = 0 To e.Diff.Days - 1
                                If IsZiLucratoare(e.TimeItem.Start.AddDays(k)) Then
                                    activitate1.DurataOre = activitate1.DurataOre - Me.NumarOreZiLucratoare(e.TimeItem.Start.AddDays(k))
                                End If
                            Next
                        Else
                            For k As Integer = 0 To Math.Abs(e.Diff.Days) - 1
                                If Me.IsZiLucratoare(e.TimeItem.Start.AddDays(-1 * k - 1)) Then
                                    activitate1.DurataOre = activitate1.DurataOre + Me.NumarOreZiLucratoare(e.TimeItem.Start.AddDays(-1 * k - 1))
                                End If
                            Next
                        End If
                        ' Here the start comes from the drag itself, and the end is recomputed
                        ' from the new hours.
                        activitate1.DataInceput = e.TimeItem.Start.AddDays(e.Diff.Days)
                        activitate1.DataSfarsit = activitate1.SetareDataSfarsit(activitate1.DataInceput, activitate1.DurataOre, "+", False)

                        activitate1.Save()

                        If activitate1.CodObiect <> 0 Then 'sunt in vederea obiect
                            Me.RecalculeazaDateObiecte1(activitate1.CodObiect)
                        End If

                        e.Diff = TimeSpan.Parse("00:00:00")
                    End If
                End If
            Else
                ' The hours still change by the full drag, but the start is clamped to the project
                ' start. The end is then computed from the clamped start and the new hour total.
                If e.Diff.Days <> 0 Then

                    If e.Diff.Days > 0 Then
                        For k As Integer = 0 To e.Diff.Days - 1
                            If IsZiLucratoare(e.TimeItem.Start.AddDays(k)) Then
                                activitate1.DurataOre = activitate1.DurataOre - Me.NumarOreZiLucratoare(e.TimeItem.Start.AddDays(k))
                            End If
                        Next
                    Else
                        For k As Integer = 0 To Math.Abs(e.Diff.Days) - 1
                            If Me.IsZiLucratoare(e.TimeItem.Start.AddDays(-1 * k - 1)) Then
                                activitate1.DurataOre = activitate1.DurataOre + Me.NumarOreZiLucratoare(e.TimeItem.Start.AddDays(-1 * k - 1))
                            End If
                        Next
                    End If
                    activitate1.DataInceput = dataStartProiect
                    activitate1.DataSfarsit = activitate1.SetareDataSfarsit(activitate1.DataInceput, activitate1.DurataOre, "+", False)
                    activitate1.Salvare(False)

                    If activitate1.CodObiect <> 0 Then 'sunt in vederea obiect
                        Me.RecalculeazaDateObiecte1(activitate1.CodObiect)
                    End If

                    e.Diff = TimeSpan.Parse("00:00:00")
                End If
            End If

        End If

        ' This is the same intermediate-point check as after an end-edge resize. The difference is
        ' that the undo restores a row only when its durata differs, so a moved start with an
        ' unchanged durata is left as it is.
        Dim arRowsModificate() As DataRow
        Dim arRowsModificateAct() As DataRow
        arRowsModificate = dtModificate.Select("dataInceput = dataSfarsit")
        arRowsModificateAct = currentDS.Activitate.Select("dataInceput = dataSfarsit")
        Dim rowMod, rowModAct As DataRow

        Dim b As Boolean = False
        For Each rowMod In arRowsModificate
            For Each rowModAct In arRowsModificateAct
                If CType(rowMod.Item("idActivitate"), Integer) = CType(rowModAct.Item("idActivitate"), Integer) Then
                    If (CType(rowMod.Item("dataInceput"), DateTime) = CType(rowModAct.Item("dataInceput"), DateTime)) Then
                        Exit For
                    Else
                        Dim r As DialogResult = MessageBox.Show("Data punctului intermediar s-a modificat. " & _
                        vbCrLf & "Doriti sa anulati modificarile?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If r = Windows.Forms.DialogResult.Yes Then

                            For Each row1 As DataRow In dtModificate.Rows
                                For Each row2 As DataRow In currentDS.Activitate
                                    If row1.RowState <> DataRowState.Deleted AndAlso row2.RowState <> DataRowState.Deleted Then
                                    If CType(row1.Item("idActivitate"), Integer) = _
                                    CType(row2.Item("idActivitate"), Integer) Then
                                        If CType(row1("durata"), Integer) = CType(row2("durata"), Integer) Then
                                            Exit For
                                        Else
                                            Dim act As Activitate = Activitate.GetActivitate(CType(row2.Item("idActivitate"), Integer), True, currentDS.Activitate, False, True, 99)

                                            act.DataInceput = CType(row1("dataInceput"), DateTime)
                                            act.DataSfarsit = CType(row1("dataSfarsit"), DateTime)
                                            act.Save()
                                            Exit For
                                        End If
                                    End If
                                    End If
                                Next
                            Next

                            Exit For
                        End If
                    End If
                End If
            Next
        Next
        ' Reached on every path except the two early refusals: the declined norms dialog and the
        ' parent check.
        Me.ReincarcareChart(Me.GraficRealTime AndAlso Me.cmbTipRes.SelectedIndex >= 0, False, False)
    End Sub
#End Region

End Class
