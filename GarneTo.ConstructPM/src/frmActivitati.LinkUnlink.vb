' Links and unlinks the activities selected in the Gantt grid, and handles the form's context-menu
' commands for adding, renaming, searching, selecting, recalculating and expanding activities.
' Link and Unlink run on a BackgroundWorker. Each first gathers the leaf activities behind the
' selected cells, then walks consecutive pairs. For each pair it adds or removes a predecessor
' entry, saves through Salvare or SalvareInvers depending on the project's tinContDIDS value,
' recalculates the parent and reports progress, and finally reloads the links. The bgwUnlink
' handlers share mesajCurent with the progress window prog and, on completion, re-enable the main
' window's buttons and menus. Most menu handlers read the activity behind the right-clicked cell
' held in celula and pass it to the add routines or dialogs.
Imports PlexityHide.GTP
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Imports System.Data.SqlClient
Imports GarneTo.PMDatasets.pmDataSet
Imports GarneTo.ConstructPM.FlowsheetFunctions.flowsheetdatasetTableAdapters
Imports GarneTo.Utilitare
Imports PlexityHide.GTP.NonLinearTime

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs on a background worker and chains the selected leaf activities in outline order, making
    ''' each one a successor of the one before it. Cancellation is honoured between pairs by setting
    ''' e.Cancel and returning before the links are reloaded.
    ''' </summary>
    Public Sub Link(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)

        ' Keyed by the activity's outline path, so the SortedDictionary enumerates activities top
        ' to bottom as they stand in the tree, whatever order the cells were selected in.
        Dim listaIduri As New SortedDictionary(Of String, ActivitateRow)
        For Each cellee As Cell In Gantt1.Grid.GridStructure.SelectedCells
            Dim coso As Object
            coso = cellee.Node.ListItemWhenDataBound
            ' A cell with no bound row stops the scan altogether, so rows from selected cells
            ' after it are not collected.
            If coso Is Nothing Then Exit For
            Dim xRow As ActivitateRow
            xRow = CType(coso, DataRowView).Row
            ' An activity counts as a leaf only if no row names it as parent through codObiect.
            ' Selecting any parent aborts the whole command before anything is changed.
            If PmDataSet.Activitate.Select("codObiect=" & xRow.idActivitate).Length > 0 Then
                MessageBox.Show("Nu puteti selecta decat activitati de pe ultimul nivel!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Several selected cells of one row yield the same row, so this keeps one entry per
            ' activity.
            If Not listaIduri.ContainsValue(xRow) Then
                Dim parentRow As ActivitateRow = PmDataSet.Activitate.FindByidActivitateidSalvare(xRow.codObiect, 99)
                ' Each level contributes its index as four digits, prepended while climbing. An
                ' activity at index 3, under a parent at 12, under a root at 1, gets 000100120003,
                ' which sorts after 000100110007. String order matches tree order while every
                ' index fits in four digits.
                Dim path As String = xRow.indexInParent.ToString("0000")
                ' The climb stops when the lookup returns Nothing, that is, when codObiect names
                ' no row, as for top-level activities.
                While Not IsNothing(parentRow)
                    path = parentRow.indexInParent.ToString("0000") & path
                    parentRow = PmDataSet.Activitate.FindByidActivitateidSalvare(parentRow.codObiect, 99)
                End While
                listaIduri.Add(path, xRow)
            End If
        Next
        ' Fewer than two distinct activities leave no pair to link.
        If listaIduri.Count < 2 Then
            MessageBox.Show("Selectati minim 2 activitati!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' isDI is true only when the first project row's tinContDIDS equals the string "DI".
            ' Any other value, including DBNull, sends every save below through SalvareInvers.
            Dim isDI As Boolean = False
            With currentDS.Proiect.Rows(0)
                If .Item("tinContDIDS").Equals("DI") Then
                    isDI = True
                Else
                    isDI = False
                End If
            End With
            ' actPrec holds the previous activity in outline order. The first iteration only
            ' primes it, so n activities give n-1 pairs.
            Dim actPrec As PMClase.Activitate = Nothing
            Dim i As Integer = 0
            For Each pereche As KeyValuePair(Of String, ActivitateRow) In listaIduri
                If bgw.CancellationPending Then  'Am o cerere de anulare si am raspuns
                    e.Cancel = True
                    Exit Sub
                End If
                Dim act As Activitate = PMClase.Activitate.GetActivitate(pereche.Value.idActivitate, True, PmDataSet.Activitate, , True)
                If Not IsNothing(actPrec) Then
                    Try
                        ' Usual case: the earlier activity becomes a predecessor of the later one,
                        ' with 1 and 0 passed to Adauga, and its name is copied onto the new entry
                        ' before saving.
                        If Not act.Predecesori.Contains(actPrec.IDActivitate) Then
                            act.Predecesori.Adauga(actPrec.IDActivitate, 1, 0)
                            act.Predecesori(actPrec.IDActivitate, True).Denumire = actPrec.Denumire
                            If isDI Then
                                act.Salvare(False)
                            Else
                                act.SalvareInvers(False)
                            End If
                        Else
                            ' Reached when the later activity already lists the earlier one; the
                            ' later activity is then added as predecessor of the earlier one,
                            ' unless that entry exists too, in which case nothing is saved.
                            If Not actPrec.Predecesori.Contains(act.IDActivitate) Then
                                actPrec.Predecesori.Adauga(act.IDActivitate, 1, 0)
                                actPrec.Predecesori(act.IDActivitate, True).Denumire = act.Denumire
                                If isDI Then
                                    actPrec.Salvare(False)
                                Else
                                    actPrec.SalvareInvers(False)
                                End If
                            End If

                        End If
                    Catch ex As Exception
                        ' An exception while adding or saving one pair is shown and swallowed, so
                        ' the loop still recalculates and moves on to the next pair.
                        MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    ' Recalculation runs for the previous activity's parent after every pair,
                    ' whether or not anything was saved.
                    RecalculeazaDateObiecte1(actPrec.CodObiect)
                    ' Here i is at least 1, so (i-1) runs from 0 to Count-2: four activities
                    ' report 0, 50 and 100. Two activities would divide by zero, so that case
                    ' reports 100 directly.
                    If listaIduri.Count - 2 = 0 Then
                        bgw.ReportProgress(100)
                    Else
                        bgw.ReportProgress((i - 1) * 100 / (listaIduri.Count - 2))
                    End If
                End If
                ' The current activity becomes the predecessor candidate for the next pair, even
                ' when this pair raised an exception.
                actPrec = act
                i += 1
            Next
            Dim obiecte As New ArrayList
            For Each pereche As KeyValuePair(Of String, ActivitateRow) In listaIduri
                Dim actDinTop As PMClase.Activitate = PMClase.Activitate.GetActivitate(pereche.Value.idActivitate, True, PmDataSet.Activitate, , True)
                Dim objVariante As Long = -1
                If actDinTop.CodObiect <> 0 And Not obiecte.Contains(actDinTop.CodObiect) Then
                    Dim act1 As Activitate = PMClase.Activitate.GetActivitate(actDinTop.CodObiect, True, currentDS.Activitate)
                    If act1.CodObiect <> objVariante Then
                        objVariante = act1.CodObiect
                    End If
                End If
                If Not obiecte.Contains(actDinTop.CodObiect) Then
                    obiecte.Add(actDinTop.CodObiect)
                End If
            Next
            ' Links are reloaded once, after all pairs; a cancelled run returns earlier and skips
            ' this.
            IncarcaLinkuri()
        End If
    End Sub

    Private Sub bgwUnlink_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwUnlink.DoWork
        ' mesajCurent is read by ProgressChanged for the progress label; clearing it here keeps
        ' text from an earlier run off the label.
        mesajCurent = String.Empty
        Unlink(bgwUnlink, e)
    End Sub

    Private Sub bgwUnlink_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwUnlink.ProgressChanged
        ' Runs on the UI thread, so the progress window's controls can be set here; the percentage
        ' comes from ReportProgress calls inside Unlink.
        prog.pbProgres.Value = e.ProgressPercentage
        prog.lblMesaj.Text = mesajCurent
    End Sub

    Private Sub bgwUnlink_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUnlink.RunWorkerCompleted
        ' Buttons and menus are re-enabled and the progress window closed on every outcome,
        ' cancellation and errors included; only an error raises a message.
        main.StareButoane(True)
        main.StareMeniuri(True)
        prog.Close()
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub

    ''' <summary>
    ''' Removes predecessor links between the selected leaf activities, pairing them in ascending id
    ''' order rather than the outline order Link uses. A link is therefore looked at only when its
    ''' two ends are adjacent in that id order.
    ''' </summary>
    Public Sub Unlink(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim idObiectProiect As New List(Of Integer)

        For Each cellee As Cell In Gantt1.Grid.GridStructure.SelectedCells
            Dim coso As Object
            coso = cellee.Node.ListItemWhenDataBound
            If coso Is Nothing Then Exit For
            Dim xRow As ActivitateRow
            xRow = CType(coso, DataRowView).Row
            ' Same leaf rule as in Link: selecting any activity that has children aborts before
            ' any change.
            If PmDataSet.Activitate.Select("codObiect=" & xRow.idActivitate).Length > 0 Then
                MessageBox.Show("Nu puteti selecta decat activitati de pe ultimul nivel!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' A List with a Contains check keeps one id per activity, since every cell of a
            ' selected row yields the same id.
            If Not idObiectProiect.Contains(xRow.idActivitate) Then
                idObiectProiect.Add(xRow.idActivitate)
            End If

        Next
        If idObiectProiect.Count < 2 Then
            MessageBox.Show("Selectati minim 2 activitati!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Numeric ascending sort: with ids 40, 7 and 15 selected, the pairs become (7,15) and
            ' (15,40).
            idObiectProiect.Sort()
            Dim isDI As Boolean = False


            With currentDS.Proiect.Rows(0)
                If .Item("tinContDIDS").Equals("DI") Then
                    isDI = True
                Else
                    isDI = False
                End If
            End With


            ' Pairs (i, i+1) for i from 0 to Count-2, with cancellation checked before each pair.
            For i As Integer = 0 To idObiectProiect.Count - 2

                If bgw.CancellationPending Then  'Am o cerere de anulare si am raspuns
                    e.Cancel = True
                    Exit Sub
                End If
                Dim act1 As Activitate = PMClase.Activitate.GetActivitate(idObiectProiect.Item(i), True, PmDataSet.Activitate, , True)
                Dim act2 As Activitate = PMClase.Activitate.GetActivitate(idObiectProiect.Item(i + 1), True, PmDataSet.Activitate, , True)

                ' The later-id activity is checked first; the reverse direction is checked only
                ' when that link is absent, so at most one link is removed per pair.
                If act2.Predecesori.Contains(act1.IDActivitate) Then    ' verific precedente

                    act2.Predecesori.Remove(act1.IDActivitate)

                    If isDI Then
                        act2.Salvare(False)
                    Else
                        act2.SalvareInvers(False)
                    End If

                Else
                    If act1.Predecesori.Contains(act2.IDActivitate) Then
                        act1.Predecesori.Remove(act2.IDActivitate)
                        If isDI Then
                            act1.Salvare(False)
                        Else
                            act1.SalvareInvers(False)
                        End If
                    End If
                End If

                ' The parent of act1 is recalculated for every pair, even when neither direction
                ' held a link.
                RecalculeazaDateObiecte1(act1.CodObiect)
                ' Here i starts at 0, so three activities report 0 then 100. Two activities would
                ' give a zero divisor and report 100 directly.
                If idObiectProiect.Count - 2 = 0 Then
                    bgw.ReportProgress(100)
                Else
                    bgw.ReportProgress(i * 100 / (idObiectProiect.Count - 2))
                End If
            Next

            Dim obiecte As New ArrayList

            For i As Integer = 0 To idObiectProiect.Count - 2

                Dim actDinTop As Activitate = PMClase.Activitate.GetActivitate(idObiectProiect.Item(i), True, PmDataSet.Activitate, , True)
                Dim actDinTop1 As Activitate = PMClase.Activitate.GetActivitate(idObiectProiect.Item(i + 1), True, PmDataSet.Activitate, , True)
                Dim objVariante As Long = -1
                If actDinTop1.CodObiect <> 0 And Not obiecte.Contains(actDinTop1.CodObiect) Then
                    Dim act1 As Activitate = PMClase.Activitate.GetActivitate(actDinTop1.CodObiect, True, currentDS.Activitate)
                    If act1.CodObiect <> objVariante Then
                        objVariante = act1.CodObiect
                    End If
                End If
                If Not obiecte.Contains(actDinTop1.CodObiect) Then
                    obiecte.Add(actDinTop1.CodObiect)
                End If

            Next
            ' Reloaded once after all pairs, and skipped when the run is cancelled.
            IncarcaLinkuri()

        End If

    End Sub

    Private Sub tsmiPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not celula Is Nothing Then
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            ' The id is read through the bound list's property descriptor named idActivitate.
            ' Find's second argument True makes the name match case-insensitive.
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            AdaugaActivitateDeBaza(True, act)
        Else
            AdaugaActivitateDeBaza(True, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With a right-clicked cell, the base activity is added with reference to that activity,
    ''' otherwise with none. The first argument False sets this apart from the intermediate-point
    ''' commands, which pass True.
    ''' </summary>
    Private Sub AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugaActivitateBazaToolStripMenuItem.Click
        Dim codObiect As Long = 0
        If Not celula Is Nothing Then   '!!!!!! Utilizatorul a dat click dreapta pe proiect
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            ' A cell without a bound row ends the command here without adding anything.
            If cso Is Nothing Then Exit Sub
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            codObiect = act.CodObiect
            AdaugaActivitateDeBaza(False, act)
        Else
            AdaugaActivitateDeBaza(False, Nothing)
        End If
    End Sub

    Private Sub AdaugaSubactivitateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugaActivitateToolStripMenuItem.Click
        If Not celula Is Nothing Then
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            ' Subactivities are refused for an activity that already holds resources. Without a
            ' right-clicked cell the command does nothing.
            If act.Resurse.Count = 0 Then
                AdaugaActivitate(id)
            Else
                MessageBox.Show("Nu puteti adauga subactivitati la activitatile ce contin resurse!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The recurrent-activity dialog gets the clicked activity's parent code (0 when no cell was
    ''' clicked) and -1 as position. After OK, a nonzero parent is recalculated, and the view is
    ''' filtered on that code in every OK case, including 0.
    ''' </summary>
    Private Sub AdaugareRecurentaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRecurent.Click
        Dim codObiect As Long = 0
        Dim result As System.Windows.Forms.DialogResult
        If Not celula Is Nothing Then
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            codObiect = act.CodObiect
            Dim frm As New AddActRec(PmDataSet, act.CodObiect, -1)
            result = frm.ShowDialog
        Else
            Dim frm As New AddActRec(PmDataSet, 0, -1)
            result = frm.ShowDialog
        End If
        If codObiect <> 0 Then
            If result = System.Windows.Forms.DialogResult.OK Then
                Dim actNew As PMClase.Activitate = PMClase.Activitate.GetActivitate(codObiect, True, currentDS.Activitate, , False)
                RecalculeazaDateObiecte1(codObiect)
            End If
        End If
        If result = System.Windows.Forms.DialogResult.OK Then
            Filtrare(codObiect)
        End If
    End Sub

    Private Sub AdaugarePunctIntermediarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPI.Click
        If Not celula Is Nothing Then
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            AdaugaActivitateDeBaza(True, act)
        Else
            AdaugaActivitateDeBaza(True, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Insert variant of the base-activity add: with a clicked cell it passes True as the third
    ''' argument; without one it falls back to the same call as the plain add.
    ''' </summary>
    Private Sub tsmiInsertAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInsertAB.Click
        Dim codObiect As Long = 0
        If Not celula Is Nothing Then   '!!!!!! Utilizatorul a dat click dreapta pe proiect
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            codObiect = act.CodObiect
            AdaugaActivitateDeBaza(False, act, True)
        Else
            AdaugaActivitateDeBaza(False, Nothing)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Insert variant of the intermediate-point add, mirroring tsmiInsertAB_Click with True as the
    ''' first argument.
    ''' </summary>
    Private Sub tsmiInsertPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInsertPI.Click
        If Not celula Is Nothing Then
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            AdaugaActivitateDeBaza(True, act, True)
        Else
            AdaugaActivitateDeBaza(True, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Like the recurrent add, except that the dialog also receives the clicked activity's
    ''' IndexInParent in place of -1. Recalculation and filtering both happen only after OK.
    ''' </summary>
    Private Sub tsmiInsertRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInsertRec.Click
        Dim codObiect As Long = 0
        Dim result As System.Windows.Forms.DialogResult
        If Not celula Is Nothing Then
            Dim cso As Object = celula.Node.ListItemWhenDataBound
            Dim id As Integer = CType(celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, PmDataSet.Activitate)
            codObiect = act.CodObiect
            Dim frm As New AddActRec(PmDataSet, act.CodObiect, act.IndexInParent)
            result = frm.ShowDialog
        Else
            Dim frm As New AddActRec(PmDataSet, 0, -1)
            result = frm.ShowDialog
        End If
        If result = System.Windows.Forms.DialogResult.OK Then
            If codObiect <> 0 Then
                Dim actNew As PMClase.Activitate = PMClase.Activitate.GetActivitate(codObiect, True, currentDS.Activitate, , False)
                RecalculeazaDateObiecte1(codObiect)
            End If
            Filtrare(codObiect)
        End If

    End Sub

    Private Sub Gantt1_OnTimeItem_Move(ByVal aGantt As PlexityHide.GTP.Gantt, ByVal e As PlexityHide.GTP.TimeItemEventArgs) Handles Gantt1.OnTimeItem_Move
        Console.WriteLine("se misca")
    End Sub

    ''' <summary>
    ''' The search form is shown modeless and given this form, so the grid stays usable while it is
    ''' open.
    ''' </summary>
    Private Sub tsmiCautare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCautare.Click
        Dim frmC As New frmCautare(Me)
        frmC.Show()
    End Sub

    ''' <summary>
    ''' Selects every column's cell on each visible node. Nodes hidden under collapsed parents are
    ''' not added to the selection that Link and Unlink read.
    ''' </summary>
    Private Sub tsmiSelectareTotala_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSelectareTotala.Click
        For Each node As GridNode In Gantt1.Grid.GridStructure.VisibleNodes
            For i As Integer = 0 To Gantt1.Grid.Columns.Count - 1
                node.GetCell(i).Selected = True
            Next
        Next

    End Sub

    ''' <summary>
    ''' Expects a context-menu cell whose Gantt row has at least one time item in layer 0. That item
    ''' is focused, the activity id is read through the item's own row node, and the symbol is
    ''' rebuilt for the activity's parent via RefaceSimbol.
    ''' </summary>
    Private Sub tsmiRecalculare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRecalculare.Click
        If Not celula Is Nothing Then
            'Celula o avem de catre contextMenu.................
            Dim gr As GanttRow
            gr = Gantt.GanttRowFromGridNode(celula.Node)
            Gantt1.FocusedTimeItem = gr.Layers(0).TimeItems(0)

            Dim cso As Object = gr.Layers(0)(0).GanttRow.GridNode.ListItemWhenDataBound
            Dim id As Integer = CType(gr.Layers(0)(0).GanttRow.GridNode.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find("idActivitate", True).GetValue(cso), Integer)
            Dim act As Activitate = PMClase.Activitate.GetActivitate(CLng(id), True, currentDS.Activitate, , True)

            RefaceSimbol(act.CodObiect)

        End If

    End Sub

    Private Sub tsmiRedenumire_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRedenumire.Click
        ' Both guards return silently when no cell has focus or its node has no bound row.
        If IsNothing(Gantt1.Grid.GridStructure.FocusedCell) Then Exit Sub
        If Gantt1.Grid.GridStructure.FocusedCell.Node.ListItemWhenDataBound Is Nothing Then Exit Sub
        Dim drow As ActivitateRow = CType(CType(Gantt1.Grid.GridStructure.FocusedCell.Node.ListItemWhenDataBound, DataRowView).Row, ActivitateRow)
        Dim ferestra As New GarneTo.Utilitare.frmEditNod("Redenumire activitate", drow.denumire)
        If ferestra.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The new name is written only to the bound ActivitateRow; no save call is made here.
            drow.denumire = ferestra.Denumire
        End If
    End Sub

    'Expand Collapse
    Public Sub ToateActivitatileDePeNivelul1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToateActivitatileDePeNivelul1ToolStripMenuItem.Click
        ' Each root node gets Expand(False, True), the argument pair the deeper commands below use
        ' for the deepest level they reach.
        For Each nd As GridNode In Gantt1.Grid.GridStructure.RootNodes
            nd.GetCell(0).Node.Expand(False, True)
        Next
    End Sub


    Public Sub ToateActivitatileDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToateActivitatileDeToolStripMenuItem.Click

        ' Roots get Expand(True, False) and their direct children Expand(False, True). In all four
        ' expand commands, nodes above the target level get the first pair and nodes at it get the
        ' second.
        For Each nd As GridNode In Gantt1.Grid.GridStructure.RootNodes
            nd.GetCell(0).Node.Expand(True, False)
            For Each nd2 As GridNode In nd.SubNodes
                nd2.GetCell(0).Node.Expand(False, True)
            Next
        Next
    End Sub

    Public Sub ToateActivitatilePanaLaNivelul3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToateActivitatilePanaLaNivelul3ToolStripMenuItem.Click

        ' Same pattern with three nested levels over SubNodes.
        For Each nd1 As GridNode In Gantt1.Grid.GridStructure.RootNodes
            nd1.GetCell(0).Node.Expand(True, False)
            For Each nd2 As GridNode In nd1.SubNodes
                nd2.GetCell(0).Node.Expand(True, False)
                For Each nd3 As GridNode In nd2.SubNodes
                    nd3.GetCell(0).Node.Expand(False, True)
                Next
            Next
        Next
    End Sub

    Public Sub ToateActivitatilePanaLaNivelul4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToateActivitatilePanaLaNivelul4ToolStripMenuItem.Click
        ' Same pattern with four nested levels over SubNodes.
        For Each nd1 As GridNode In Gantt1.Grid.GridStructure.RootNodes
            nd1.GetCell(0).Node.Expand(True, False)
            For Each nd2 As GridNode In nd1.SubNodes
                nd2.GetCell(0).Node.Expand(True, False)
                For Each nd3 As GridNode In nd2.SubNodes
                    nd3.GetCell(0).Node.Expand(True, False)
                    For Each nd4 As GridNode In nd3.SubNodes
                        nd4.GetCell(0).Node.Expand(False, True)
                    Next
                Next
            Next
        Next

    End Sub

    Private Sub btnActualizeazaAlocare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fillTabelAlocareMuncitori()
    End Sub

    Private Sub fillTabelAlocareMuncitori()
        ' Does nothing while res is TimeResolution.Unknown. Otherwise the correspondence is filled
        ' before the current allocation table is read, and the grid table is filled and then
        ' refreshed.
        If res <> TimeResolution.Unknown Then
            fillCorespondenta()

            getTabelAlocareCurent()
            fillTabelGridAlocare()
            refreshGrid()
        End If
    End Sub



End Class
