' Handles events of the activity Gantt chart and two toolbar actions on it. After a bar is
' dragged, the move handler reads the activity bound to the bar's row, recomputes its start and
' end against the project's start or end date, working days and predecessor links, saves it,
' recalculates its parent and reloads the chart. A move that goes past a project limit is pulled
' back inside it, and the warning text is kept in the shared fields inAfterMove and textExceptieQ
' until the mouse-up handler shows it, so that handler must run after the move handler. The
' user-draw handler paints a progress line over each bar. The toolbar handlers collect the
' selected bottom-level activities and pass them to ModificaActivitate or EliminDecalaj.
Imports GarneTo.PMClase
Imports PlexityHide.GTP

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after the user drags a bar. The project's contract type picks the rule. For "DI" the
    ''' start date is checked against the project start; otherwise the stop date is checked against
    ''' the project end and predecessor links. Every path saves the activity, recalculates its
    ''' parent when CodObiect is set, and reloads the chart. The check of intermediate points at the
    ''' end runs only if the moved activity has a nonzero Durata.
    ''' </summary>
    Private Sub Gantt1_OnTimeItem_AfterMove(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_AfterMove
        Dim rowNode As System.Windows.Forms.CurrencyManager
        Dim bind As System.ComponentModel.PropertyDescriptorCollection
        Dim valoareIdActivitate As Object
        Dim filaNode As Object
        Dim result As Long
        Dim [continue] As Boolean = True
        Dim activAfterMove As Activitate, dataInceput As DateTime
        Dim filaNodeAfterMove As Object, resultAfterMove As Long
        Dim dataSfarsitPredecesor As DateTime
        Dim areDatePred2 As Boolean
        Dim durAfterMove As Integer
        Dim filaNodeActivitate As Object, resultActivitate As Long
        Dim activSelectatData As Activitate
        Dim durActivSelectata As Integer
        Dim dataSfarsitInainteDecalare As DateTime

        ' The contract type and the project dates are read from the first row of the Proiect
        ' table, so that row must exist.
        If CType(currentDS.Tables("Proiect").Rows(0).Item("tinContDIDS"), String).Equals("DI") Then 'daca contractul este de tip Durata Implicita
                'analizez daca activitatea pe care o mut nu sta initial pe data de inceput a proiectului
                If CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), DateTime) <= e.TimeItem.Start Then
                    ' The activity id is not kept on the bar itself: it is read through the
                    ' currency manager's property descriptors from the list item bound to the
                    ' bar's grid row.
                    bind = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties()
                    rowNode = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager
                    filaNode = e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound()
                    valoareIdActivitate = bind.Find("idActivitate", True).GetValue(filaNode)
                    result = CType(valoareIdActivitate, Integer)
                    activAfterMove = Activitate.GetActivitate(result, True, currentDS.Tables("Activitate"), False, True, 99)

                    ' A zero Durata clears the flag, which skips the intermediate-point check
                    ' after the save.
                    If activAfterMove.Durata = 0 Then
                        [continue] = False
                    End If

                    dataInceput = rowNode.GetItemProperties().Find("dataInceput", True).GetValue(filaNode)
                    ' Only the date part of the dropped start is kept, and it is moved to the next
                    ' working day before the end is derived from it.
                    activAfterMove.DataInceput = activAfterMove.UrmatoareaZiLucratoare(dataInceput.Date)
                    If activAfterMove.DurataOre <> 0 Then
                        ' The end is counted forward from the adjusted start by DurataOre. An
                        ' activity with zero hours gets an end equal to its start and is saved
                        ' with True instead of False.
                        activAfterMove.DataSfarsit = activAfterMove.SetareDataSfarsit(activAfterMove.DataInceput, activAfterMove.DurataOre, "+", False)
                        activAfterMove.Salvare(False)
                    Else
                        activAfterMove.DataSfarsit = activAfterMove.DataInceput
                        activAfterMove.Salvare(True)
                    End If


                    If activAfterMove.CodObiect <> 0 Then
                        RecalculeazaDateObiecte1(activAfterMove.CodObiect)
                    End If
                    ' Real-time mode is requested only when GraficRealTime is set and a resource
                    ' type is selected in cmbTipRes.
                    ReincarcareChart(GraficRealTime AndAlso cmbTipRes.SelectedIndex >= 0, False, False)

                Else
                    ' The bar was dropped before the project start. The dropped date is kept in
                    ' dataAux for the warning, and the bar is snapped back to the project start,
                    ' which becomes the activity's new start.
                    inAfterMove = True
                    dataAux = e.TimeItem.Start
                    e.TimeItem.Start = CType(currentDS.Tables("Proiect").Rows(0).Item("dataInceput"), DateTime)

                    filaNodeAfterMove = e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound()
                    rowNode = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager
                    resultAfterMove = CType(rowNode.GetItemProperties().Find("idActivitate", True).GetValue(filaNodeAfterMove), Integer)
                    activAfterMove = Activitate.GetActivitate(resultAfterMove, True, currentDS.Tables("Activitate"), False, True, 99)
                    durAfterMove = activAfterMove.Durata
                    dataInceput = CDate(rowNode.GetItemProperties().Find("dataInceput", True).GetValue(filaNodeAfterMove))
                    activAfterMove.DataInceput = e.TimeItem.Start
                    ' The message is only stored here. The mouse-up handler shows it once
                    ' inAfterMove is set.
                    textExceptieQ = "Ati mutat activitatea  '" & activAfterMove.Denumire & "' pentru a incepe pe '" & dataAux.ToShortDateString & "'." & Chr(13) & Chr(10) & _
                    "Aceasta data este inaintea datei de inceput a proiectului ('" & CDate(currentDS.Tables("Proiect").Rows(0).Item("dataInceput")).ToShortDateString & "')"
                    If activAfterMove.DurataOre <> 0 Then
                        activAfterMove.Salvare(False)
                    Else
                        activAfterMove.DataSfarsit = activAfterMove.DataInceput
                        activAfterMove.Salvare(True)
                    End If


                    If activAfterMove.CodObiect <> 0 Then
                        RecalculeazaDateObiecte1(activAfterMove.CodObiect)
                    End If
                    ReincarcareChart(GraficRealTime AndAlso cmbTipRes.SelectedIndex >= 0, False, False)

                End If
            Else
                'activitate Durata Specificata

            'verific daca exista date dupa care sa trasez flechele
            areDatePred2 = False
            ' The other contract type is checked at the bar's stop date against the project end
            ' instead of its start.
            If CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), DateTime) >= e.TimeItem.Stop Then
                    bind = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties()
                    rowNode = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager
                    filaNode = e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound()
                    valoareIdActivitate = bind.Find("idActivitate", True).GetValue(filaNode)
                    result = CType(valoareIdActivitate, Integer)
                    activAfterMove = Activitate.GetActivitate(result, True, currentDS.Tables("Activitate"), False, True, 99)

                    If activAfterMove.Durata = 0 Then
                        [continue] = False
                    End If

                    dataInceput = rowNode.GetItemProperties().Find("dataInceput", True).GetValue(filaNode)
                    ' The first EF_IS link, in list order, whose activity starts before the
                    ' dropped stop date sets the limit. For example, if the bar stops on day 10
                    ' and such an activity starts on day 8, day 8 becomes this activity's end, and
                    ' the later links are not checked.
                    If activAfterMove.Precede.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To activAfterMove.Precede.Count - 1
                            If activAfterMove.Precede.Item(i).TipPrecedenta = TipPrecedenta.EF_IS Then
                                ' This lookup goes through the typed Activitate table of
                                ' currentDS, while the others use the table looked up by name.
                                Dim Activ2 As Activitate = Activitate.GetActivitate(activAfterMove.Precede(i).IDActivitate, True, Me.currentDS.Activitate, False, True, 99)
                            If Activ2.DataInceput < e.TimeItem.Stop Then
                                dataSfarsitPredecesor = Activ2.DataInceput
                                areDatePred2 = True
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' With no limiting predecessor, the start comes from the dropped start moved to
                ' the next working day. The end is then counted forward and the activity is saved
                ' with SalvareInvers.
                If Not areDatePred2 Then
                    activAfterMove.DataInceput = activAfterMove.UrmatoareaZiLucratoare(dataInceput.Date)
                    If activAfterMove.DurataOre <> 0 Then
                        activAfterMove.DataSfarsit = activAfterMove.SetareDataSfarsit(activAfterMove.DataInceput, activAfterMove.DurataOre, "+", False)
                        activAfterMove.SalvareInvers(False)
                    Else
                        activAfterMove.DataInceput = activAfterMove.DataSfarsit
                        activAfterMove.SalvareInvers(True)
                    End If
                    ' The ToShortDateString round trip removes the time of day from the project
                    ' end, so the comparison is against midnight of that day.
                    If activAfterMove.DataSfarsit > CDate(CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), DateTime).ToShortDateString) Then
                        inAfterMove = True
                        dataAux = activAfterMove.DataSfarsit
                        ' The end is pinned to the project end and the start is counted back by
                        ' DurataOre with "-". The activity is then saved a second time with these
                        ' values.
                        activAfterMove.DataSfarsit = CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), DateTime)
                        activAfterMove.DataInceput = activAfterMove.SetareDataSfarsit(CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), DateTime), activAfterMove.DurataOre, "-", False)
                        textExceptieQ = "Ati mutat activitatea  '" & activAfterMove.Denumire & "' pentru a se finaliza la data '" & dataAux.ToShortDateString & "'. " & Chr(13) & Chr(10) & _
                                    "Aceasta data este dupa data de sfarsit a proiectului ('" & CDate(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit")).ToShortDateString & "')"
                        If activAfterMove.DurataOre <> 0 Then
                            activAfterMove.SalvareInvers(False)
                        Else
                            activAfterMove.SalvareInvers(True)
                        End If
                    End If
                Else
                    ' The end is pinned to the limiting predecessor's start and the start is
                    ' counted back from it by DurataOre. A zero-hour activity ends on its computed
                    ' start.
                    activAfterMove.DataInceput = activAfterMove.SetareDataSfarsit(dataSfarsitPredecesor, activAfterMove.DurataOre, "-", False)
                    If activAfterMove.DurataOre <> 0 Then
                        activAfterMove.DataSfarsit = dataSfarsitPredecesor
                        activAfterMove.SalvareInvers(False)
                    Else
                        activAfterMove.DataSfarsit = activAfterMove.DataInceput
                        activAfterMove.SalvareInvers(True)
                    End If
                End If
                If activAfterMove.CodObiect <> 0 Then
                    RecalculeazaDateObiecte1(activAfterMove.CodObiect)
                End If
                ReincarcareChart(GraficRealTime AndAlso cmbTipRes.SelectedIndex >= 0, False, False)
            Else
                ' The bar was dropped past the project end. The start is counted back from the
                ' project end, and the activity is saved with Salvare rather than SalvareInvers.
                ' The warning is deferred to mouse-up like the others.
                inAfterMove = True
                dataAux = e.TimeItem.Stop
                filaNodeActivitate = e.TimeItem.GanttRow.GridNode.ListItemWhenDataBound()
                rowNode = e.TimeItem.GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager
                resultActivitate = CType(rowNode.GetItemProperties().Find("idActivitate", True).GetValue(filaNodeActivitate), Integer)
                activSelectatData = Activitate.GetActivitate(resultActivitate, True, currentDS.Tables("Activitate"), False, True, 99)

                durActivSelectata = activSelectatData.Durata
                dataSfarsitInainteDecalare = CDate(rowNode.GetItemProperties().Find("dataInceput", True).GetValue(filaNodeActivitate))
                activSelectatData.DataInceput = activSelectatData.SetareDataSfarsit(CType(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit"), DateTime), activSelectatData.DurataOre, "-", False)
                textExceptieQ = "Ati mutat activitatea  '" & activSelectatData.Denumire & "' pentru a se finaliza la data '" & dataAux.ToShortDateString & "'. " & Chr(13) & Chr(10) & _
                                "Aceasta data este dupa data de sfarsit a proiectului ('" & CDate(currentDS.Tables("Proiect").Rows(0).Item("dataSfarsit")).ToShortDateString & "')"
                activSelectatData.Salvare(False)
                If activSelectatData.CodObiect <> 0 Then
                    RecalculeazaDateObiecte1(activSelectatData.CodObiect)
                End If
                ReincarcareChart(GraficRealTime AndAlso cmbTipRes.SelectedIndex >= 0, False, False)
            End If
        End If

        ' Rows whose start equals their end are zero-length points. Each one in dtModificate is
        ' compared with the same id in the Activitate table. A changed date asks the user whether
        ' to undo; on Yes, the dates from dtModificate are written back into the matching
        ' activities.
        If [continue] = True Then
            Dim ArrModificate() As System.Data.DataRow = CType(dtModificate, System.Data.DataTable).Select("dataInceput = dataSfarsit")
            Dim ArrActivitate() As System.Data.DataRow = CType(currentDS.Tables("Activitate"), System.Data.DataTable).Select("dataInceput = dataSfarsit")
            Dim row, row2 As System.Data.DataRow

            Dim StopFor As Boolean = False
            For Each row In ArrModificate
                For Each row2 In ArrActivitate
                    ' When the dates of the matching row are equal, only the inner loop ends, and
                    ' the next point in dtModificate is checked.
                    If CInt(row("idActivitate")) = CInt(row2("idActivitate")) Then
                        If Date.Compare(CDate(row("dataInceput")), CDate(row2("dataInceput"))) = 0 Then
                            Exit For
                        Else
                            If (MessageBox.Show("Data punctului intermediar s-a modificat. " & Chr(13) & Chr(10) & "Doriti sa anulati modificarile?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                                ' The undo covers every row of dtModificate, not only points. Each
                                ' row is matched by id, and only rows whose start differs are
                                ' rewritten.
                                For Each r As System.Data.DataRow In CType(dtModificate, System.Data.DataTable).Rows
                                    For Each r2 As System.Data.DataRow In currentDS.Tables("Activitate").Rows
                                        ' Deleted rows are skipped because reading field values of
                                        ' a deleted DataRow throws.
                                        If r.RowState <> DataRowState.Deleted AndAlso r2.RowState <> DataRowState.Deleted Then
                                            If CInt(r("idActivitate")) = CInt(r2("idActivitate")) Then
                                                If Date.Compare(CDate(r("dataInceput")), CDate(r2("dataInceput"))) = 0 Then
                                                    Exit For
                                                Else
                                                    Dim act1 As Activitate = Activitate.GetActivitate(CInt(r2("idActivitate")), True, currentDS.Tables("Activitate"), False, True, 99)

                                                    act1.DataInceput = CDate(r("dataInceput"))
                                                    act1.DataSfarsit = CDate(r("dataSfarsit"))


                                                    ' Both start and end are copied from the
                                                    ' dtModificate row before Save. Only the first
                                                    ' matching Activitate row is restored for each id.
                                                    act1.Save()
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    Next
                                Next
                                ' This leaves only the loop over Activitate points. The outer loop
                                ' goes on, so the question can be asked again for another changed
                                ' point, whatever the previous answer.
                                Exit For
                            End If
                        End If
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Ends the drag state and shows any warning that the move handler left. Clearing inAfterMove
    ''' makes each warning appear only once.
    ''' </summary>
    Private Sub Gantt1_OnTimeItemAreaMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gantt1.OnTimeItemAreaMouseUp
        Me.inMouseDown = False
        If Me.inAfterMove Then
            MessageBox.Show(Me.textExceptieQ, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.inAfterMove = False
        End If
    End Sub

    Private Sub Gantt1_OnTimeItem_UserDraw(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_UserDraw

        Dim procentIncheiat As Integer, w As Integer, yMijloc As Integer
        If e.TimeItem.TimeItemLayout.ExtraAddOnDraw = True Then
            Try
                ' Any failure while reading procentIncheiat or drawing is ignored, so that bar
                ' just gets no progress line.
                procentIncheiat = CInt(Fix(TryCast(e.TimeItem.ListItemWhenDataBound, System.Data.DataRowView)("procentIncheiat")))
                If procentIncheiat > 0 Then
                    w = Fix(Math.Round(e.Rect.Width * procentIncheiat / 100))
                    yMijloc = Fix(e.Rect.Top + e.Rect.Height / 2)
                    e.G.FillRectangle(System.Drawing.Brushes.Black, System.Drawing.Rectangle.FromLTRB(e.Rect.Left, yMijloc - 2, e.Rect.Left + w, yMijloc + 2))
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds a list of distinct activity ids from the selected cells and opens ModificaActivitate
    ''' for them. A cell whose activity has child rows, found through codObiect, is handed to
    ''' Frunzele instead, with the lists to fill, and the grid selection is cleared first.
    ''' </summary>
    Public Sub Proprietati()
        Dim cel As Cell
        Dim nodCopil As GridNodes
        Dim nrCopii As Integer
        Dim drNodMaster As GarneTo.PMDatasets.pmDataSet.ActivitateRow
        Dim listActivitati As List(Of Long)
        Dim listCell As ArrayList
        listActivitati = New List(Of Long)
        listCell = New ArrayList
        For Each cel In Gantt1.Grid.GridStructure.SelectedCells
            If Not CType(cel.Node.ListItemWhenDataBound, DataRowView) Is Nothing Then
                drNodMaster = CType(CType(cel.Node.ListItemWhenDataBound, DataRowView).Row, GarneTo.PMDatasets.pmDataSet.ActivitateRow)
                nrCopii = PmDataSet.Activitate.Select("codObiect=" & CStr(drNodMaster.Item("idActivitate"))).Length
                nodCopil = cel.GridNode.SubNodes
                If PmDataSet.Activitate.Select("codObiect=" & CStr(drNodMaster.Item("idActivitate"))).Length > 0 Then
                    Gantt1.Grid.GridStructure.ClearSelections()
                    Frunzele(CInt(drNodMaster.Item("idActivitate")), cel, listActivitati, listCell)
                Else
                    ' Ids already in the list are skipped, so an activity reached through several
                    ' selected cells appears once, and its cell is added only with it.
                    If Not (listActivitati.Contains(CInt(drNodMaster.Item("idActivitate")))) Then
                        listActivitati.Add(CInt(drNodMaster.Item("idActivitate")))
                        listCell.Add(cel)

                    End If
                End If
            End If
        Next
        ' Nothing is opened when the selection held no bound activity.
        If listActivitati.Count > 0 Then ModificaActivitate(listActivitati)
    End Sub

    ''' <summary>
    ''' Opens the properties of the selected activities.
    ''' </summary>
    Public Sub tsbProprietati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbProprietati.Click
        Proprietati()
    End Sub

    ''' <summary>
    ''' Gathers the selected activities that have no child rows and are not DataFixa, and passes
    ''' their distinct ids to EliminDecalaj.
    ''' </summary>
    Public Sub EliminareDecalajePredecesor()
        Dim cel As Cell
        Dim drNodMaster As System.Data.DataRowView
        Dim activRow As GarneTo.PMDatasets.pmDataSet.ActivitateRow
        Dim listaActivitati As New List(Of Integer)

        For Each cel In Gantt1.Grid.GridStructure.SelectedCells
            drNodMaster = cel.Node.ListItemWhenDataBound
            If Not drNodMaster Is Nothing Then
                activRow = CType(drNodMaster.Row, GarneTo.PMDatasets.pmDataSet.ActivitateRow)
                ' One selected activity with child rows cancels the whole action with a message,
                ' even if other selected cells qualify.
                If PmDataSet.Activitate.Select("codObiect = " & CStr(activRow.Item("idActivitate"))).Length > 0 Then
                    MsgBox("Nu puteti selecta decat activitati de pe ultimul nivel!")
                    Exit Sub
                Else
                    ' Activities with DataFixa set are left out without a message.
                    If Not activRow.DataFixa Then
                        If Not listaActivitati.Contains(CInt(activRow.Item("idActivitate"))) Then
                            listaActivitati.Add(CInt(activRow.Item("idActivitate")))
                        End If
                    End If
                End If
            End If
        Next
        ' EliminDecalaj is called only when at least one activity qualifies.
        If listaActivitati.Count > 0 Then EliminDecalaj(listaActivitati)

    End Sub

    ''' <summary>
    ''' Runs the same collection and removal as EliminareDecalajePredecesor.
    ''' </summary>
    Public Sub tsbRegrupare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRegrupare.Click
        EliminareDecalajePredecesor()
    End Sub
End Class
