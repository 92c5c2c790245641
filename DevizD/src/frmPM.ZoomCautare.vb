' Handles the toolbar and menu commands of the project-planning form's Gantt chart: zooming the
' date scale, searching the grid, linking and unlinking, reordering, closing gaps along links, and
' merging or splitting activities. Commands read the user's selection through
' getCoduriActivitatiSelectate, which fills a sort table and returns a code list that is spliced
' into DataTable.Select filters over _dtTask and _dtLink. Gap closing first orders tasks by
' walking the link graph from its roots, or from its sinks when _pr.tinContDS is set, and then
' moves each queued task against its linked neighbours. While it writes dates it clears the shared
' _recalculezDurata flag, which the resize handlers set. Merging and splitting run inside a SQL
' transaction, commit, and only then reload the dataset with Fill and restore the selection;
' Option Compare Text makes every string comparison here, including the link-type cases,
' case-insensitive.
Option Compare Text
Option Strict Off
Imports System.Drawing
Imports System.Windows.Forms
Imports PlexityHide.GTP
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form

#Region "proprietati"
#End Region

    ''' <summary>
    ''' Sets the flag when the user drags the start edge; AliniereSuccesor and AlinierePredecesor
    ''' clear it only while they write dates themselves and set it back afterwards.
    ''' </summary>
    Private Sub gantt1_OnTimeItem_StartValueResize(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_StartValueResize
        _recalculezDurata = True
    End Sub

    Private Sub gantt1_OnTimeItem_StopValueResize(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_StopValueResize
        _recalculezDurata = True
    End Sub


    ''' <summary>
    ''' Setting Allow to False rejects every move that would put a task's start into blocked time.
    ''' </summary>
    Private Sub gantt1_OnTimeItem_StartMovedIntoBlockedTime(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_StartMovedIntoBlockedTime
        e.Allow = False
    End Sub


    ''' <summary>
    ''' Re-applies the bar's layout from its task row whenever its length changes; the double
    ''' DirectCast requires the time item to be bound to a DataRowView over a dsGantt.TaskRow and
    ''' throws InvalidCastException otherwise.
    ''' </summary>
    Private Sub gantt1_OnTimeItem_LengthChange(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles gantt1.OnTimeItem_LengthChange
        SetTimeItemLayout(DirectCast(DirectCast(e.TimeItem.ListItemWhenDataBound, DataRowView).Row, dsGantt.TaskRow), e.TimeItem)
    End Sub

    Private Sub tsbtnExpandare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExpandare.Click
        ExpandareRestrangereGantt(True)
    End Sub

    Private Sub tsbtnRestrangere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRestrangere.Click
        ExpandareRestrangereGantt(False)
    End Sub

    ''' <summary>
    ''' Shared by the expand and collapse buttons: True expands the whole grid tree, False collapses
    ''' it.
    ''' </summary>
    Private Sub ExpandareRestrangereGantt(ByVal expandare As Boolean)
        If expandare = True Then
            gantt1.Grid.GridStructure.ExpandAll(True)
        Else
            gantt1.Grid.GridStructure.CollapseAll(False)
        End If
    End Sub

#Region "zoom"

    ''' <summary>
    ''' Holding Zoom In narrows the visible range, because semnNegativ selects the 0.9 factor in
    ''' tmrZoom_Tick.
    ''' </summary>
    Private Sub tsbtnZoomIn_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tsbtnZoomIn.MouseDown
        semnNegativ = True
        pornireTimer()
    End Sub

    ''' <summary>
    ''' Zoom Out selects the 1.1 factor, widening the visible range.
    ''' </summary>
    Private Sub tsbtnZoomOut_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tsbtnZoomOut.MouseDown
        semnNegativ = False
        pornireTimer()
    End Sub

    ''' <summary>
    ''' Applies one zoom step at once by calling the tick handler directly, so even a short click
    ''' zooms, then starts the timer so a held button keeps repeating until MouseUp.
    ''' </summary>
    Private Sub pornireTimer()
        tmrZoom_Tick(Nothing, Nothing)
        tmrZoom.Enabled = True
        Me.tmrZoom.Start()
    End Sub

    ''' <summary>
    ''' Shared by both zoom buttons; ends the repeat started in pornireTimer.
    ''' </summary>
    Private Sub tsbtnZoom_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tsbtnZoomIn.MouseUp, tsbtnZoomOut.MouseUp
        Me.tmrZoom.Stop()
        tmrZoom.Enabled = False
    End Sub

    ''' <summary>
    ''' Steps compound: two Zoom In ticks on a 10-day span give 9 days, then 8.1 days.
    ''' </summary>
    Private Sub tmrZoom_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrZoom.Tick
        If semnNegativ = True Then
            setZoom(0.9)
        Else
            setZoom(1.1)
        End If
    End Sub

    ''' <summary>
    ''' Visible span of the date scale in ticks of 100 ns; one day is 864,000,000,000 ticks.
    ''' </summary>
    Private Function getTimeSpan() As Long
        Return gantt1.DateScaler.StopTime.Subtract(gantt1.DateScaler.StartTime).Ticks
    End Function

    ''' <summary>
    ''' Rescales the span by coeficient while keeping one end fixed: normally StartTime stays and
    ''' StopTime moves, but with _pr.tinContDS set StopTime stays and StartTime moves back. Example:
    ''' 10 days × 1.1 = 11 days, so with StartTime on day 1 the new StopTime is day 12. Math.Round
    ''' yields a Double that Option Strict Off converts to Long for FromTicks.
    ''' </summary>
    Private Sub setZoom(ByVal coeficient As Double)
        Dim bigTicks As Long
        bigTicks = getTimeSpan()
        If _pr.tinContDS = False Then
            gantt1.DateScaler.StopTime = gantt1.DateScaler.StartTime.Add(TimeSpan.FromTicks(Math.Round(bigTicks * coeficient)))
        Else
            gantt1.DateScaler.StartTime = gantt1.DateScaler.StopTime.Add(-TimeSpan.FromTicks(Math.Round(bigTicks * coeficient)))
        End If
    End Sub
#End Region

#Region "searching"
    ''' <summary>
    ''' One handler for the button and the menu item; each control's visibility is flipped on its
    ''' own, so the box and both arrows show or hide together only while they start in the same
    ''' state.
    ''' </summary>
    Private Sub Cautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCautare.Click, tsmiCautare.Click
        tsbtnInainte.Visible = Not tsbtnInainte.Visible
        tsbtnInapoi.Visible = Not tsbtnInapoi.Visible
        tstxtCautare.Visible = Not tstxtCautare.Visible
    End Sub

    ''' <summary>
    ''' Focusing and selecting all text when the box appears lets the user type a new term straight
    ''' over the previous one.
    ''' </summary>
    Private Sub tstxtCautare_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstxtCautare.VisibleChanged
        If tstxtCautare.Visible = True Then
            tstxtCautare.TextBox.Focus()
            tstxtCautare.TextBox.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The back arrow searches upward; the forward arrow and Enter in the text box search downward.
    ''' </summary>
    Private Sub tsbtnInapoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnInapoi.Click
        cautaUrmatorul(enum_tipIncrenentare.UP)
    End Sub

    Private Sub tsbtnInainte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnInainte.Click
        cautaUrmatorul(enum_tipIncrenentare.DOWN)
    End Sub

    ''' <summary>
    ''' Only Enter is handled; every other key reaches the text box unchanged.
    ''' </summary>
    Private Sub tstxtCautare_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstxtCautare.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                cautaUrmatorul(enum_tipIncrenentare.DOWN)
        End Select
    End Sub

    ''' <summary>
    ''' Delegates the search to clsAddInDeviz.cautareInGrid, passing the grid, the direction, the
    ''' typed text and three message settings from SetAplVolatile.
    ''' </summary>
    Private Sub cautaUrmatorul(ByVal sens As enum_tipIncrenentare)
        clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, SetAplVolatile.EdDevCautareFaraRezultat, gantt1.Grid, sens, tstxtCautare.Text)
    End Sub
#End Region

#Region "link/unlink"
    Private Sub tsbtnLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnLink.Click, tsmiLink.Click
        LinkUnlinkActivitatiSelectate(True)
    End Sub

    Private Sub tsbtnUnlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnUnlink.Click, tsmiUnlink.Click
        LinkUnlinkActivitatiSelectate(False)
    End Sub

    ''' <summary>
    ''' Link mode chains the selected tasks that have no children, in sort order, with
    ''' finish-to-start links of zero lag; unlink mode deletes every link whose both ends are among
    ''' the selected codes.
    ''' </summary>
    Private Sub LinkUnlinkActivitatiSelectate(ByVal link As Boolean)
        Dim coduriActivitatiSelectate As String
        Dim dtTaskSortat As New dsGantt.SortareDataTable
        ' Fills dtTaskSortat with the selection and returns the codes as a list that fits inside
        ' an IN (...) filter.
        coduriActivitatiSelectate = getCoduriActivitatiSelectate(dtTaskSortat, True)
        ' The row count of the sort table decides; with fewer than two rows a warning is shown and
        ' nothing changes, in either mode.
        If dtTaskSortat.Select.Length < 2 Then
            MessageBox.Show("Selectati minim 2 activitati de pe ultimul nivel pentru a realiza sau elimina legaturi!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If link Then
            Dim lastTask As dsGantt.TaskRow = Nothing
            Dim codCurent As String
            ' Rows come out ordered by getConditieSort, so each link runs from the previous leaf
            ' in that order to the current one. Example: selected A, B, C, D where C is B's child
            ' gives links A→C and C→D, with B skipped.
            For Each drSort As dsGantt.SortareRow In dtTaskSortat.Select("", getConditieSort(dtTaskSortat))
                codCurent = drSort.codTask
                ' A task with any child row is skipped and does not break the chain.
                If DsGantt1.Task.Select(DsGantt1.Task.codParinteColumn.ColumnName & " = " & codCurent).Length = 0 Then
                    Dim drTask As dsGantt.TaskRow = _dtTask.FindBycodTask(codCurent)
                    ' No link is made for the first leaf, nor when the pair already has one;
                    ' lastTask still advances, so the chain continues past existing links.
                    If Not IsNothing(lastTask) AndAlso IsNothing(_dtLink.FindBycodPredecesorcodSuccesor(lastTask.codTask, codCurent)) Then
                        'se poate adauga link
                        Dim drLinkCurent As dsGantt.LinkRow = DsGantt1.Link.AddLinkRow(lastTask.codTask, codCurent, "FS", 0, drTask.TabelSursa)
                        ' The TableNewRow handler is invoked by hand with the added row so the new
                        ' link goes through it.
                        _dtLink_TableNewRow(_dtLink, New DataTableNewRowEventArgs(drLinkCurent))
                    End If
                    lastTask = drTask
                End If
            Next
        Else
            'elimina legaturile dintre activitatile selectate (care au si legaturi dintre ele)
            For Each drLink As dsGantt.LinkRow In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " IN (" & coduriActivitatiSelectate & ") AND " & _dtLink.codSuccesorColumn.ColumnName & " IN (" & coduriActivitatiSelectate & ")")
                ' The handler runs before Delete so it can still read the row's values, which
                ' Delete makes unreadable; Select returns an array, so deleting rows while looping
                ' over it is allowed.
                _dtLink_RowDeleted(_dtLink, New DataRowChangeEventArgs(drLink, DataRowAction.Delete))
                drLink.Delete()
            Next
        End If


    End Sub


    ''' <summary>
    ''' Closes gaps only along links whose both ends are selected; tsbtnRecalculare does the same
    ''' for all links.
    ''' </summary>
    Private Sub tsmiEliminareDecalaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminareDecalaje.Click
        EliminareDecalaje(True)
    End Sub

#Region "schimbare mod de legatura"
    ''' <summary>
    ''' Switches the chart out of link-create mode and shows the chosen item's text on the split
    ''' button.
    ''' </summary>
    Private Sub tsmiDeplasareActivitati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeplasareActivitati.Click
        gantt1.EnterLinkCreateMode(False)
        tssbtnLinkCreateMode.Text = tsmiDeplasareActivitati.Text
    End Sub

    ''' <summary>
    ''' Puts the chart into link-create mode and mirrors the item's text on the split button.
    ''' </summary>
    Private Sub tsmiCreareLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCreareLink.Click
        gantt1.EnterLinkCreateMode(True)
        tssbtnLinkCreateMode.Text = tsmiCreareLink.Text
    End Sub
#End Region

#End Region

#Region "mutare activitati"
    Private Sub tsbtnJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnJos.Click
        mutareActivitati(enum_MutarePozitie.Jos)
    End Sub

    Private Sub tsbtnSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSus.Click
        mutareActivitati(enum_MutarePozitie.Sus)
    End Sub

    ''' <summary>
    ''' Moves the selection up or down among its siblings; nothing happens with an empty selection
    ''' or when the selected tasks have different parents.
    ''' </summary>
    Private Sub mutareActivitati(ByVal sens As enum_MutarePozitie)
        Dim coduriActivitatiSelectate As String
        Dim dtTaskSortat As New dsGantt.SortareDataTable
        coduriActivitatiSelectate = getCoduriActivitatiSelectate(dtTaskSortat, False)
        If String.IsNullOrEmpty(coduriActivitatiSelectate) = False Then
            Dim codParinte As String = String.Empty
            If activitatileSelectateAuAcelasiParinte(coduriActivitatiSelectate, codParinte) Then
                ' Passes mutaPozitie the code list, the direction, the Pozitie column and a filter
                ' that selects the rows under the shared parent.
                utilControale.mutaPozitie(_dtTask, _dtTask.codTaskColumn.ColumnName, coduriActivitatiSelectate, sens, _dtTask.PozitieColumn.ColumnName, _dtTask.codParinteColumn.ColumnName & " = '" & codParinte & "'")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first selected row's parent becomes the reference; the first mismatch shows a message
    ''' and returns False, leaving codParinte unchanged. Only when every row agrees is the shared
    ''' parent written back; with no matching rows it returns True and an empty parent.
    ''' </summary>
    Private Function activitatileSelectateAuAcelasiParinte(ByVal coduriActivitatiSelectate As String, ByRef codParinte As String) As Boolean
        Dim codParinteRef As String = String.Empty
        For Each drTaskCurent As dsGantt.TaskRow In _dtTask.Select(_dtTask.codTaskColumn.ColumnName & " IN (" & coduriActivitatiSelectate & ")")
            If codParinteRef = String.Empty Then
                codParinteRef = drTaskCurent.codParinte
            ElseIf codParinteRef <> drTaskCurent.codParinte Then
                MessageBox.Show("Activitatile selectate trebuie sa aiba acelasi parinte", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Next
        codParinte = codParinteRef
        Return True
    End Function
#End Region

#Region "mutare in limita decalajelor"
    Private Sub tsbtnRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRecalculare.Click
        EliminareDecalaje(False)
    End Sub


    ''' <summary>
    ''' Closes gaps along links: with _pr.tinContDS off it starts from tasks with no predecessor and
    ''' moves successors to their earliest allowed dates; with it on it starts from tasks with no
    ''' successor and moves predecessors to their latest allowed dates. With
    ''' doarIntreActivitatileSelectate set, only links whose both ends are selected are walked.
    ''' </summary>
    Private Sub EliminareDecalaje(ByVal doarIntreActivitatileSelectate As Boolean)
        'obtin soritate activitatile
        Dim coduriActivitatiSorateSelectate As String
        Dim conditieSelectActivitatileSelectate As String
        If doarIntreActivitatileSelectate Then
            Dim dtTaskSortat As New dsGantt.SortareDataTable
            coduriActivitatiSorateSelectate = getCoduriActivitatiSelectate(dtTaskSortat, True)
            ' Built with a leading AND so it can follow another clause; for a standalone Select
            ' the prefix is removed with Replace, and an empty condition makes Select return every
            ' link.
            conditieSelectActivitatileSelectate = "AND (" & _dtLink.codPredecesorColumn.ColumnName & " IN (" & coduriActivitatiSorateSelectate & ") AND " & _dtLink.codSuccesorColumn.ColumnName & " IN (" & coduriActivitatiSorateSelectate & "))"
        Else
            coduriActivitatiSorateSelectate = String.Empty
            conditieSelectActivitatileSelectate = String.Empty
        End If
        ' obtin coduri task noduri fara succesor
        Dim OrdineTaskuri As New Queue(Of String)
        If Not _pr.tinContDS Then
            Dim arieFaraSuccesor As New List(Of String)
            ' A predecessor counts as a root when no in-scope link has it as successor; the
            ' Contains check keeps each root once even when it has many outgoing links.
            For Each drLink As dsGantt.LinkRow In _dtLink.Select(conditieSelectActivitatileSelectate.Replace("AND (", "("))
                If _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & drLink.codPredecesor & "'" & conditieSelectActivitatileSelectate).Length = 0 AndAlso arieFaraSuccesor.Contains(drLink.codPredecesor) = False Then
                    arieFaraSuccesor.Add(drLink.codPredecesor)
                End If
            Next
            For Each codTaskCurent As String In arieFaraSuccesor
                AdaugaSuccesori(codTaskCurent, conditieSelectActivitatileSelectate, OrdineTaskuri)
            Next
            ' muta dependente
            While OrdineTaskuri.Count > 0
                AliniereSuccesor(OrdineTaskuri.Dequeue)
            End While
        Else
            Dim arieFaraPredecesor As New List(Of String)
            For Each drLink As dsGantt.LinkRow In _dtLink.Select(conditieSelectActivitatileSelectate.Replace("AND (", "("))
                ' A successor counts as a sink when no in-scope link starts from it.
                If _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & drLink.codSuccesor & "'" & conditieSelectActivitatileSelectate).Length = 0 AndAlso arieFaraPredecesor.Contains(drLink.codSuccesor) = False Then
                    arieFaraPredecesor.Add(drLink.codSuccesor)
                End If
            Next
            For Each codTaskCurent As String In arieFaraPredecesor
                AdaugaPredecesori(codTaskCurent, conditieSelectActivitatileSelectate, OrdineTaskuri)
            Next
            ' muta dependente
            While OrdineTaskuri.Count > 0
                ' Aligned in the order AdaugaPredecesori queued them.
                AlinierePredecesor(OrdineTaskuri.Dequeue)
            End While
        End If
    End Sub

    ''' <summary>
    ''' Depth-first walk that queues codPredecesor and then its successors, but before each descent
    ''' checks that every in-scope predecessor of codPredecesor is already queued and returns at the
    ''' first one that is not, dropping the remaining successors. Enqueue does not check for
    ''' duplicates: links A→B, B→C and A→C walked from A give A, B, C, C when A→B is visited first,
    ''' so C is aligned twice.
    ''' </summary>
    Private Sub AdaugaSuccesori(ByVal codPredecesor As String, ByVal conditieSelectCuAnd As String, ByRef OrdineTaskuri As Queue(Of String))
        OrdineTaskuri.Enqueue(codPredecesor)
        For Each dr As dsGantt.LinkRow In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & codPredecesor & "'" & conditieSelectCuAnd)
            For Each drPred As dsGantt.LinkRow In _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & dr.codPredecesor & "'" & conditieSelectCuAnd)
                If OrdineTaskuri.Contains(drPred.codPredecesor) = False Then
                    Exit Sub
                End If
            Next
            AdaugaSuccesori(dr.codSuccesor, conditieSelectCuAnd, OrdineTaskuri)
        Next
    End Sub
    ''' <summary>
    ''' Mirror of AdaugaSuccesori going backward: it queues codSuccesor, requires every in-scope
    ''' successor of it to be queued already, then descends into each predecessor.
    ''' </summary>
    Private Sub AdaugaPredecesori(ByVal codSuccesor As String, ByVal conditieSelectCuAnd As String, ByRef OrdineTaskuri As Queue(Of String))
        OrdineTaskuri.Enqueue(codSuccesor)
        For Each dr As dsGantt.LinkRow In _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & codSuccesor & "'" & conditieSelectCuAnd)
            For Each drSucc As dsGantt.LinkRow In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & dr.codSuccesor & "'" & conditieSelectCuAnd)
                If OrdineTaskuri.Contains(drSucc.codSuccesor) = False Then
                    Exit Sub
                End If
            Next
            AdaugaPredecesori(dr.codPredecesor, conditieSelectCuAnd, OrdineTaskuri)
        Next
    End Sub
    ''' <summary>
    ''' Moves codSuccesor to the earliest dates its incoming links allow: FS and SS bound the start,
    ''' FF and SF bound the stop, each bound being the predecessor's stop or start plus intarziere
    ''' days, and the latest bound of each kind wins. Every incoming link is used here, whatever
    ''' filter the caller walked with.
    ''' </summary>
    Private Sub AliniereSuccesor(ByVal codSuccesor As String)
        'trebuiesc adaugate ori la start ori la stop 
        Dim dataDeLaCareSaAdaugStart As DateTime = DateTime.MinValue
        ' MinValue marks an end that no link constrains; Math.Max over OLE dates keeps the latest
        ' bound of each kind.
        Dim dataDeLaCareSaAdaugStop As DateTime = DateTime.MinValue
        For Each dr As dsGantt.LinkRow In _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = '" & codSuccesor & "'")
            Dim drTaskPred As dsGantt.TaskRow = _dtTask.FindBycodTask(dr.codPredecesor)
            Select Case dr.tipPrecedenta
                Case "FS"
                    ' Example: predecessor stops on day 10 with intarziere 2, so the successor may
                    ' start no earlier than day 12.
                    dataDeLaCareSaAdaugStart = DateTime.FromOADate(Math.Max(dataDeLaCareSaAdaugStart.ToOADate, drTaskPred._Stop.AddDays(dr.intarziere).ToOADate))
                Case "SS"
                    dataDeLaCareSaAdaugStart = DateTime.FromOADate(Math.Max(dataDeLaCareSaAdaugStart.ToOADate, drTaskPred.Start.AddDays(dr.intarziere).ToOADate))
                Case "FF"
                    dataDeLaCareSaAdaugStop = DateTime.FromOADate(Math.Max(dataDeLaCareSaAdaugStop.ToOADate, drTaskPred._Stop.AddDays(dr.intarziere).ToOADate))
                Case "SF"
                    dataDeLaCareSaAdaugStop = DateTime.FromOADate(Math.Max(dataDeLaCareSaAdaugStop.ToOADate, drTaskPred.Start.AddDays(dr.intarziere).ToOADate))
                Case Else
                    MessageBox.Show("Tip relatie neprevazut: " & dr.tipPrecedenta & "!" & vbNewLine & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Next

        'se poate adauga start sau stop cu valoarea dataDeLaCareSaAdaugStart si dataDeLaCareSaAdaugStop
        If dataDeLaCareSaAdaugStart <> Date.MinValue Then dataDeLaCareSaAdaugStart = _pr.getUrmatoareaZiLucratoare(dataDeLaCareSaAdaugStart)
        ' Each bound that was set is passed through _pr.getUrmatoareaZiLucratoare before use; an
        ' unset end stays MinValue.
        If dataDeLaCareSaAdaugStop <> Date.MinValue Then dataDeLaCareSaAdaugStop = _pr.getUrmatoareaZiLucratoare(dataDeLaCareSaAdaugStop)

        ' The task moves by whichever end needs the larger shift; an unset end gives a huge
        ' negative difference and never wins. The shift can be negative, so a task is pulled back
        ' as well as pushed out: bound start day 12 against a start on day 15 gives −3 days and
        ' the start becomes day 12.
        If dataDeLaCareSaAdaugStart <> Date.MinValue OrElse dataDeLaCareSaAdaugStop <> Date.MinValue Then
            Dim drTaskSucc As dsGantt.TaskRow = _dtTask.FindBycodTask(codSuccesor)
            Dim incrementStart As TimeSpan = dataDeLaCareSaAdaugStart - drTaskSucc.Start
            Dim incrementStop As TimeSpan = dataDeLaCareSaAdaugStop - drTaskSucc._Stop
            Dim increment As TimeSpan = TimeSpan.FromTicks(Math.Max(incrementStart.Ticks, incrementStop.Ticks))
            ' Cleared while the dates are written here and set back afterwards; it is the same
            ' flag the resize handlers set to True.
            _recalculezDurata = False
            ' Select Case compares by value, so equal increments take the start branch; after one
            ' end is set, _pr recomputes the other through getDataSfarsitActivitate or
            ' getDataInceputActivitate.
            Select Case increment
                Case incrementStart
                    drTaskSucc.Start = dataDeLaCareSaAdaugStart
                    _pr.getDataSfarsitActivitate(drTaskSucc)
                Case incrementStop
                    drTaskSucc._Stop = dataDeLaCareSaAdaugStop
                    _pr.getDataInceputActivitate(drTaskSucc)
            End Select
            _recalculezDurata = True
        End If

    End Sub
    ''' <summary>
    ''' Moves codPredecesor to the latest dates its outgoing links allow: FS and FF bound the stop,
    ''' SS and SF bound the start, each bound being the successor's start or stop minus intarziere
    ''' days, and the earliest bound of each kind wins.
    ''' </summary>
    Private Sub AlinierePredecesor(ByVal codPredecesor As String)
        'trebuiesc adaugate ori la start ori la stop 
        Dim dataDeLaCareSaAdaugStart As DateTime = DateTime.MaxValue
        ' MaxValue marks an end that no link constrains.
        Dim dataDeLaCareSaAdaugStop As DateTime = DateTime.MaxValue
        For Each dr As dsGantt.LinkRow In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = '" & codPredecesor & "'")
            Dim drTaskSucc As dsGantt.TaskRow = _dtTask.FindBycodTask(dr.codSuccesor)
            Select Case dr.tipPrecedenta
                Case "FS"
                    ' Example: successor starts on day 20 with intarziere 3, so the predecessor
                    ' must stop by day 17.
                    dataDeLaCareSaAdaugStop = DateTime.FromOADate(Math.Min(dataDeLaCareSaAdaugStop.ToOADate, drTaskSucc.Start.AddDays(-dr.intarziere).ToOADate))
                Case "SS"
                    dataDeLaCareSaAdaugStart = DateTime.FromOADate(Math.Min(dataDeLaCareSaAdaugStart.ToOADate, drTaskSucc.Start.AddDays(-dr.intarziere).ToOADate))
                Case "FF"
                    dataDeLaCareSaAdaugStop = DateTime.FromOADate(Math.Min(dataDeLaCareSaAdaugStop.ToOADate, drTaskSucc._Stop.AddDays(-dr.intarziere).ToOADate))
                Case "SF"
                    dataDeLaCareSaAdaugStart = DateTime.FromOADate(Math.Min(dataDeLaCareSaAdaugStart.ToOADate, drTaskSucc._Stop.AddDays(-dr.intarziere).ToOADate))
                Case Else
                    MessageBox.Show("Tip relatie neprevazut: " & dr.tipPrecedenta & "!" & vbNewLine & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Next

        'se poate adauga start sau stop cu valoarea dataDeLaCareSaAdaugStart si dataDeLaCareSaAdaugStop
        If dataDeLaCareSaAdaugStart <> Date.MaxValue Then dataDeLaCareSaAdaugStart = _pr.getAnterioaraZiLucratoare(dataDeLaCareSaAdaugStart)
        ' Each bound that was set goes through _pr.getAnterioaraZiLucratoare; an unset end stays
        ' MaxValue.
        If dataDeLaCareSaAdaugStop <> Date.MaxValue Then dataDeLaCareSaAdaugStop = _pr.getAnterioaraZiLucratoare(dataDeLaCareSaAdaugStop)

        ' The smaller, most negative shift wins; an unset end's huge positive difference never
        ' does, and equal shifts take the start branch.
        If dataDeLaCareSaAdaugStart <> Date.MaxValue OrElse dataDeLaCareSaAdaugStop <> Date.MaxValue Then
            Dim drTaskPred As dsGantt.TaskRow = _dtTask.FindBycodTask(codPredecesor)
            Dim incrementStart As TimeSpan = dataDeLaCareSaAdaugStart - drTaskPred.Start
            Dim incrementStop As TimeSpan = dataDeLaCareSaAdaugStop - drTaskPred._Stop
            Dim increment As TimeSpan = TimeSpan.FromTicks(Math.Min(incrementStart.Ticks, incrementStop.Ticks))
            _recalculezDurata = False
            Select Case increment
                Case incrementStart
                    drTaskPred.Start = dataDeLaCareSaAdaugStart
                    _pr.getDataSfarsitActivitate(drTaskPred)
                Case incrementStop
                    drTaskPred._Stop = dataDeLaCareSaAdaugStop
                    _pr.getDataInceputActivitate(drTaskPred)
            End Select
            _recalculezDurata = True
        End If

    End Sub
    ''' <summary>
    ''' Shifts each direct successor so its linked end meets the predecessor's, moving Start and
    ''' _Stop by the same amount to keep the duration; intarziere is not used and only one level
    ''' moves. Example: FS with predecessor stop day 10 and successor start day 13 shifts the
    ''' successor by −3 days.
    ''' </summary>
    Private Sub AliniereSuccesori(ByVal drPredecesor As dsGantt.TaskRow)
        Dim deplasor As TimeSpan
        For Each dr As dsGantt.LinkRow In _dtLink.Select(_dtLink.codPredecesorColumn.ColumnName & " = " & drPredecesor.codTask)
            Dim drTaskSucc As dsGantt.TaskRow = _dtTask.FindBycodTask(dr.codSuccesor)
            Select Case dr.tipPrecedenta
                Case "FS"
                    deplasor = drPredecesor._Stop - drTaskSucc.Start
                Case "SS"
                    deplasor = drPredecesor.Start - drTaskSucc.Start
                Case "FF"
                    deplasor = drPredecesor._Stop - drTaskSucc._Stop
                Case "SF"
                    deplasor = drPredecesor.Start - drTaskSucc._Stop
                Case Else
                    MessageBox.Show("Tip relatie neprevazut: " & dr.tipPrecedenta & "!" & vbNewLine & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            drTaskSucc.Start = drTaskSucc.Start.Add(deplasor)
            drTaskSucc._Stop = drTaskSucc._Stop.Add(deplasor)
        Next
    End Sub
    ''' <summary>
    ''' Same for the direct predecessors of drSuccesor, each shifted so its linked end meets the
    ''' successor's with its duration kept; drTaskSucc here holds the predecessor row.
    ''' </summary>
    Private Sub AlinierePredecesori(ByVal drSuccesor As dsGantt.TaskRow)
        Dim deplasor As TimeSpan
        For Each dr As dsGantt.LinkRow In _dtLink.Select(_dtLink.codSuccesorColumn.ColumnName & " = " & drSuccesor.codTask)
            Dim drTaskSucc As dsGantt.TaskRow = _dtTask.FindBycodTask(dr.codPredecesor)
            Select Case dr.tipPrecedenta
                Case "FS"
                    deplasor = drSuccesor.Start - drTaskSucc._Stop
                Case "SS"
                    deplasor = drSuccesor.Start - drTaskSucc.Start
                Case "FF"
                    deplasor = drSuccesor._Stop - drTaskSucc._Stop
                Case "SF"
                    deplasor = drSuccesor._Stop - drTaskSucc.Start
                Case Else
                    MessageBox.Show("Tip relatie neprevazut: " & dr.tipPrecedenta & "!" & vbNewLine & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            drTaskSucc.Start = drTaskSucc.Start.Add(deplasor)
            drTaskSucc._Stop = drTaskSucc._Stop.Add(deplasor)
        Next
    End Sub
#End Region

#Region "comasare/decomasare"

    ''' <summary>
    ''' Merges the selected activities: the dialog supplies the new indicator's name, symbol, unit
    ''' and quantity, and Comasare runs in one transaction before the form reloads.
    ''' </summary>
    Private Sub tsbtnComasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnComasare.Click, tsmiComasare.Click
        Dim coduriActivitatiSelectate As String
        Dim dtTaskSortat As New dsGantt.SortareDataTable
        coduriActivitatiSelectate = getCoduriActivitatiSelectate(dtTaskSortat, True)

        Dim coduriActivitati As String = coduriActivitatiSelectate
        ' Splitting on commas counts the codes; an empty selection still yields one element and
        ' falls through to the warning.
        If coduriActivitati.Split(CChar(",")).Length > 1 Then
            Using resursa As New frmModificareIndicator(frmModificareIndicator.tipResursa.comasareActivitati)
            If resursa.ShowDialog() = DialogResult.OK Then
                Dim denIndicator As String = resursa.txtDenumire.Text
                Dim simbolIndicator As String = resursa.txtSimbol.Text
                Dim um As String = resursa.cmbUm.Text
                ' CType throws when the quantity text is not a number.
                Dim cantitate As Decimal = CType(CType(resursa.txtCantitateInDeviz, Windows.Forms.TextBox).Text, Decimal)

                'se ruleaza comasarea in tranzactie, apoi urmeaza refresh-ul
                Dim sqlCmd As New SqlCommand
                sqlCmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
                Try
                    sqlCmd.Connection.Open()
                    sqlCmd.Transaction = sqlCmd.Connection.BeginTransaction
                    ' An exception from Comasare skips Commit and the Finally block rolls the work
                    ' back.
                    Dim dGrupNou As GrupResursa = Comasare(simbolIndicator, denIndicator, um, cantitate, coduriActivitatiSelectate, dtTaskSortat, sqlCmd)
                    sqlCmd.Transaction.Commit()

                    'la final fill, apoi selectam ce trebuie si recalculam activitatea comasata
                    SalvareEnabled = False
                    ' Fill rebuilds the tables from the database, so the selection is restored and
                    ' the merged task is found again by the deviz, group and position of the
                    ' returned GrupResursa.
                    Me.Fill()
                    SelectareActivitatiAnteriorSelectate()
                    If Not IsNothing(dGrupNou) Then
                        Dim filtruActivitateNoua As String =
                            _dtTask.codDevizColumn.ColumnName & " = " & CStr(dGrupNou._codDeviz) & " AND " & vbNewLine &
                            _dtTask.codGrupResursaColumn.ColumnName & " = " & CStr(dGrupNou._codGrupResursa) & " AND " & vbNewLine &
                            _dtTask.PozitieColumn.ColumnName & " = " & CStr(dGrupNou._PozitieInDeviz)
                        ' Indexing with (0) throws if the reload produced no matching row.
                        Dim drTaskComasare As dsGantt.TaskRow = CType(_dtTask.Select(filtruActivitateNoua)(0), dsGantt.TaskRow)
                        recalculareActivitati(drTaskComasare)
                    End If
                Finally
                    ' After a successful Commit this Rollback throws and is swallowed, so it only
                    ' undoes work when an exception came before Commit; it also swallows the error
                    ' when Open failed and no transaction exists.
                    Try : sqlCmd.Transaction.Rollback() : Catch ex As Exception : End Try
                    Try : sqlCmd.Connection.Close() : Catch ex As Exception : End Try
                End Try
            End If
            End Using
        Else
            MessageBox.Show("Pentru a putea comasa e necesar sa selectati cel putin 2 activitati de pe ultimul nivel!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub


    ''' <summary>
    ''' Splits a merged activity: Decomasare decides inside the transaction; True commits,
    ''' re-enables saving and reloads, False rolls back.
    ''' </summary>
    Private Sub tsbtnDecomasare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDecomasare.Click, tsmiDecomasare.Click
        Dim sqlCmd As New SqlCommand
        sqlCmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        Try
            sqlCmd.Connection.Open()
            sqlCmd.Transaction = sqlCmd.Connection.BeginTransaction
            If Decomasare(sqlCmd) Then
                sqlCmd.Transaction.Commit()
                SalvareEnabled = True
                Me.Fill()
                SelectareActivitatiAnteriorSelectate()
            Else
                sqlCmd.Transaction.Rollback()
            End If
        Finally
            ' The transaction is already finished after either branch, so this Rollback only takes
            ' effect after an exception and otherwise fails silently.
            Try : sqlCmd.Transaction.Rollback() : Catch ex As Exception : End Try
            Try : sqlCmd.Connection.Close() : Catch ex As Exception : End Try
        End Try
    End Sub
#End Region


End Class
