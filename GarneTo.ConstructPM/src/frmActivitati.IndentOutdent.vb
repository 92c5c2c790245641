' Implements the form's activity-grid operations: Indent and Outdent move selected activities one
' level deeper or shallower, and other methods add, edit and delete activities and open the
' resource, critical-path and comparative Gantt views. Indent runs on the bgwIndent background
' worker. DoWork passes the argument list to Indent, which reports progress through mesajCurent
' and ReportProgress, and RunWorkerCompleted re-enables the main window and closes the progress
' form. The hierarchy lives in the Activitate table as codObiect (the parent id) and indexInParent
' (the position among siblings), and moves and deletes shift sibling positions so no gap is left.
' ToateNodurile and OrdonareCelule can put the selected ids into grid order first.
#Region " Imports "

Imports System.ComponentModel
Imports GarneTo.PMDatasets
Imports System.Collections.Generic
Imports PlexityHide.GTP
Imports GarneTo.PMClase
Imports GarneTo.Utils


#End Region

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region "Private Properties"



#End Region

#Region "Outdent"

    ''' <summary>
    ''' Moves each listed activity up one level, so it becomes the sibling placed right after its
    ''' current parent, under the grandparent. Ids are processed in the order given, and
    ''' cancellation is checked before each item. Root activities (CodObiect 0) are left in place
    ''' but still count toward progress. Leaving early on the resource check skips the final
    ''' recalculation and link reload, and earlier items stay moved and saved.
    ''' </summary>
    Public Sub Outdent(ByVal bgw As BackgroundWorker, ByVal celuleSortate As ArrayList, ByVal e As DoWorkEventArgs)
        Dim actParinte As Long = 0
        Dim actBunic As Long = 0
        Dim celuleSelectate As ArrayList = Gantt1.Grid.GridStructure.SelectedCells
        Dim contor As Integer = 0
        For Each idCelula As Integer In celuleSortate

            If bgw.CancellationPending Then
                e.Cancel = True
                Exit For
            End If

            Dim act As Activitate = Activitate.GetActivitate(idCelula, True, PmDataSet.Activitate, True, True, 99)

            If actParinte = 0 Then
                actParinte = act.CodObiect
            End If
            If act.CodObiect > 0 Then
                Dim actParinteNoua As Activitate = Activitate.GetActivitate(act.CodObiect, True, PmDataSet.Activitate, True, True, 99)
                If actBunic = 0 Then
                    actBunic = actParinteNoua.CodObiect
                End If
                ' The current parent must hold no resources; otherwise a warning is shown and the
                ' whole run stops.
                If actParinteNoua.Resurse.Count = 0 Then

                    ' Closes the gap in the old parent's child list. Example: with children at 1,
                    ' 2, 3 and 4, outdenting 2 turns 3 and 4 into 2 and 3.
                    Dim drActNoua() As DataRow = _
                        currentDS.Activitate.Select("codObiect = " & act.CodObiect.ToString() & " AND indexInParent > " & act.IndexInParent.ToString())

                    For Each dr As DataRow In drActNoua
                        dr("indexInParent") = CInt(dr("indexInParent")) - 1
                    Next

                    ' The activity takes the slot right after its parent, and the parent's later
                    ' siblings move down to make room. Example: with the parent at 2 and its
                    ' siblings at 3 and 4, the siblings become 4 and 5 and the activity gets 3.
                    act.IndexInParent = actParinteNoua.IndexInParent + 1
                    Dim drParintePrec() As DataRow = _
                        currentDS.Activitate.Select("codObiect = " & actParinteNoua.CodObiect.ToString() _
                        & " AND indexInParent > " & actParinteNoua.IndexInParent.ToString())

                    For Each dr As DataRow In drParintePrec
                        dr("indexInParent") = CInt(dr("indexInParent")) + 1
                    Next

                    act.CodObiect = actParinteNoua.CodObiect
                    act.CodWindoc = Activitate.GetCodWindocDS(currentDS.Activitate)
                    ' Ids are copied to a list before removal, because removing from Predecesori
                    ' while enumerating it would break the enumeration. Both the moved activity
                    ' and its former parent lose all predecessor links.
                    Dim listaId As New ArrayList
                    For Each pred As ActivitatePredecesor In act.Predecesori
                        listaId.Add(pred.IDPredecesor)
                    Next
                    For Each dr As Integer In listaId
                        act.Predecesori.Remove(dr)
                    Next
                    listaId.Clear()
                    For Each pred As ActivitatePredecesor In actParinteNoua.Predecesori
                        listaId.Add(pred.IDPredecesor)
                    Next
                    For Each dr As Integer In listaId
                        actParinteNoua.Predecesori.Remove(dr)
                    Next
                    actParinteNoua.Save()
                    act.Salvare(False)
                Else
                    MessageBox.Show("Nu puteti adauga subactivitati la activitatile ce contin resurse!", "",
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            contor += 1
            mesajCurent = "Outdent activitate: " & act.Denumire
            ' The / operator yields a Double, which is converted to an integer percentage. With 3
            ' items, progress goes through 33, 67 and 100.
            bgw.ReportProgress(contor * 100 / celuleSortate.Count)

        Next
        ' Runs once after the loop, including when the loop was left by cancellation.
        RecalculeazaDateObiecte(0)
        IncarcaLinkuri()

    End Sub

    ''' <summary>
    ''' Sorts the list in place in ascending numeric order and returns the same list; every element
    ''' must convert to Double. For each position i, it swaps in any later smaller value. Example:
    ''' 3,1,2 becomes 1,3,2 and then 1,2,3.
    ''' </summary>
    Private Function Sortare(ByVal celule As ArrayList) As ArrayList
        Dim aux As Object
        For i As Integer = 0 To celule.Count - 1
            For j As Integer = i To celule.Count - 1
                If CType(celule(i), Double) > CType(celule(j), Double) Then
                    aux = celule(i)
                    celule(i) = celule(j)
                    celule(j) = aux
                End If
            Next j
        Next i
        Return celule
    End Function

    ''' <summary>
    ''' Appends the column 0 value of every node depth-first, each parent before its subnodes. A
    ''' Nothing collection adds nothing.
    ''' </summary>
    Public Sub ToateNodurile(ByVal noduri As GridNodes, ByRef toate As ArrayList)
        If noduri Is Nothing Then Exit Sub
        For Each gn As GridNode In noduri
            toate.Add(gn.GetCell(0).Content.Value)
            If gn.SubNodes.Count > 0 Then ToateNodurile(gn.SubNodes, toate)
        Next

    End Sub

    ''' <summary>
    ''' Returns the items of listaCelule in the order they appear in toate, such as the grid order
    ''' built by ToateNodurile. Items in toate must be strings. Contains compares with Equals, so a
    ''' value of another type in listaCelule is not matched, and a duplicate in toate is added once
    ''' per occurrence.
    ''' </summary>
    Public Function OrdonareCelule(ByVal listaCelule As ArrayList, ByVal toate As ArrayList) As ArrayList
        Dim listaFinala As New ArrayList
        For Each s As String In toate
            If listaCelule.Contains(s) Then listaFinala.Add(s)
        Next
        Return listaFinala
    End Function

    ''' <summary>
    ''' Runs on the worker thread; the argument must be an ArrayList of activity ids.
    ''' </summary>
    Private Sub bgwIndent_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwIndent.DoWork
        Indent(bgwIndent, CType(e.Argument, ArrayList), e)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and shows whatever message the worker last stored in mesajCurent.
    ''' </summary>
    Private Sub bgwIndent_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bgwIndent.ProgressChanged
        prog.pbProgres.Value = e.ProgressPercentage
        prog.lblMesaj.Text = mesajCurent
    End Sub

    ''' <summary>
    ''' Runs whether the work finished, was cancelled or failed; only a failure shows a message.
    ''' </summary>
    Private Sub bgwIndent_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwIndent.RunWorkerCompleted
        main.StareButoane(True)
        main.StareMeniuri(True)
        prog.Close()
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub

#End Region

#Region "Indent"


    ''' <summary>
    ''' Counts ancestors by following codObiect upward from idAct, adding one for each id that has a
    ''' row and stopping at the first id without one. The count is left in contor, and the
    ''' function's own return value is never set. The lookup has no idSalvare filter, so the first
    ''' matching row is followed. Example: idAct P has codObiect G, and G's parent id has no row, so
    ''' contor becomes 2.
    ''' </summary>
    Private Function NumarParinti(ByVal idAct As Long, ByRef contor As Integer) As Integer
        Dim dr() As DataRow = currentDS.Activitate.Select("idActivitate = " & idAct.ToString)
        If dr.Length > 0 Then
            contor += 1
            NumarParinti(CInt(dr(0)("codObiect")), contor)
        End If


    End Function

    ''' <summary>
    ''' Makes each listed activity the last child of the sibling just above it. An item at position
    ''' 1 has no sibling above it, so it is left unchanged but still counted for progress. A refusal
    ''' on depth or resources stops the run, keeps earlier items saved and skips the final
    ''' recalculation.
    ''' </summary>
    Public Sub Indent(ByVal bgw As BackgroundWorker, ByVal celuleSortate As ArrayList, ByVal e As DoWorkEventArgs)
        Dim actParinte As Long = 0
        Dim contor As Integer = 0

        For Each idCelula As Integer In celuleSortate
            If bgw.CancellationPending Then
                e.Cancel = True
                Exit For
            End If
            Dim act As Activitate = Activitate.GetActivitate(idCelula, True, PmDataSet.Activitate, True, True, 99)
            Dim numNivele As Integer = 0
            NumarParinti(act.CodObiect, numNivele)
            ' Three or more ancestors counted from the current parent block the move.
            If numNivele >= 3 Then
                MessageBox.Show("Numarul maxim de subnivele este 4.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If actParinte = 0 Then
                actParinte = act.CodObiect
            End If
            ' The sibling just above has the same parent and a position one lower; if several rows
            ' match, the last one is used.
            Dim drSurori() As DataRow = _
                currentDS.Activitate.Select("codObiect = " & act.CodObiect.ToString() & " AND indexInParent = " & _
                                            CStr(act.IndexInParent - 1).ToString())
            Dim idNouParinte As Integer = 0
            If drSurori.Length > 0 Then
                idNouParinte = CInt(drSurori(drSurori.Length - 1)("idActivitate"))
            End If

            If idNouParinte > 0 Then
                Dim actParinteNoua As Activitate = Activitate.GetActivitate(idNouParinte, True, PmDataSet.Activitate, True, True, 99)
                If actParinteNoua.Resurse.Count = 0 Then
                    act.CodObiect = actParinteNoua.IDActivitate

                    ' Because the new parent was a sibling, its CodObiect is the old parent; later
                    ' siblings there move up one place to close the gap.
                    Dim drActNoua() As DataRow = _
                        currentDS.Activitate.Select("codObiect = " & actParinteNoua.CodObiect.ToString() & " AND indexInParent > " & act.IndexInParent.ToString())

                    For Each dr As DataRow In drActNoua
                        dr("indexInParent") = CInt(dr("indexInParent")) - 1
                    Next

                    ' Appends after the new parent's existing children: with children at 1 to 3,
                    ' the activity gets 4. The maximum counts only rows with idSalvare 99, while
                    ' the existence test does not filter on it.
                    If currentDS.Activitate.Select("codObiect=" & actParinteNoua.IDActivitate.ToString()).Length > 0 Then
                        act.IndexInParent = CInt(currentDS.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & CStr(99) & " AND codObiect=" & actParinteNoua.IDActivitate.ToString())) + 1
                    Else
                        act.IndexInParent = 1
                    End If

                    act.CodWindoc = Activitate.GetCodWindocDS(currentDS.Activitate)
                    Dim listaId As New ArrayList
                    For Each pred As ActivitatePredecesor In act.Predecesori
                        listaId.Add(pred.IDPredecesor)
                    Next
                    For Each dr As Integer In listaId
                        act.Predecesori.Remove(dr)
                    Next
                    listaId.Clear()
                    For Each pred As ActivitatePredecesor In actParinteNoua.Predecesori
                        listaId.Add(pred.IDPredecesor)
                    Next
                    For Each dr As Integer In listaId
                        actParinteNoua.Predecesori.Remove(dr)
                    Next
                    actParinteNoua.Save()
                    act.Salvare(False)
                Else
                    MessageBox.Show("Nu puteti adauga subactivitati la activitatile ce contin resurse!", "",
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            contor += 1
            mesajCurent = "Indent activitate: " & act.Denumire
            bgw.ReportProgress(contor * 100 / celuleSortate.Count)
        Next
        ' Dates are recalculated only if the first item was reached, while links are reloaded
        ' whenever the method gets this far.
        If actParinte <> 0 Then
            Dim actParinteNouObj As Activitate = Activitate.GetActivitate(actParinte, True, currentDS.Activitate, False, False, 99)
            RecalculeazaDateObiecte(0)
        End If

        IncarcaLinkuri()


    End Sub

#End Region



#Region "Adauga Activitate"

    ''' <summary>
    ''' Shows the add dialog repeatedly. The first pass always runs, and later passes run only while
    ''' the previous dialog's "Adaugare repetata" box stayed checked; that box state carries over
    ''' into the next dialog, and cancelling ends the loop. After each OK, activity idparinte loses
    ''' all its successor and predecessor links and is saved, then dates are recalculated and the
    ''' view is refiltered.
    ''' </summary>
    Private Sub AdaugaActivitate(ByVal idparinte As Integer)
        Dim deschis As Boolean = True
        Dim frmModAct As frmModificaActivitate = Nothing
        Dim cbDeschis As Boolean
        While deschis OrElse (Not frmModAct Is Nothing AndAlso frmModAct.cbOpen.Checked)
            deschis = False
            cbDeschis = False
            If Not frmModAct Is Nothing Then
                cbDeschis = frmModAct.cbOpen.Checked
            End If
            frmModAct = New frmModificaActivitate(Me, 0, PmDataSet, False, Nothing, idparinte <> 0, 0)
            frmModAct.cbOpen.Text = "Adaugare repetata"
            frmModAct.cbOpen.Checked = cbDeschis
            If frmModAct.ShowDialog() = DialogResult.OK Then
                Dim actSursa As Activitate = Activitate.GetActivitate(idparinte, True, PmDataSet.Activitate, False, True, 99)
                Dim listaId As New ArrayList
                ' Ids are copied first so that Precede and Predecesori are not changed while being
                ' enumerated.
                For Each pred As PredecesorActivitate In actSursa.Precede
                    listaId.Add(pred.IDActivitate)
                Next
                For Each dr As Integer In listaId
                    actSursa.Precede.Remove(dr)
                Next
                listaId.Clear()
                For Each pred As ActivitatePredecesor In actSursa.Predecesori
                    listaId.Add(pred.IDPredecesor)
                Next
                For Each dr As Integer In listaId
                    actSursa.Predecesori.Remove(dr)
                Next
                actSursa.Salvare(False)
                RecalculeazaDateObiecte(0)
                Filtrare(0, _filtrare)
            Else
                Exit While
            End If
        End While
    End Sub

    ''' <summary>
    ''' Uses the same repeat loop, for an activity or a milestone, optionally based on act or
    ''' inserted. After each OK, the dates of act's parent are recalculated, and the view is
    ''' filtered on that parent, or on the root when act is Nothing.
    ''' </summary>
    Public Sub AdaugaActivitateDeBaza(ByVal milestone As Boolean, Optional ByVal act As Activitate = Nothing, Optional ByVal eInserare As Boolean = False)
        Dim deschis As Boolean = True
        Dim frmModAct As frmModificaActivitate = Nothing
        While deschis OrElse (Not frmModAct Is Nothing AndAlso frmModAct.cbOpen.Checked)
            deschis = False
            Dim cbDeschis As Boolean = False
            If Not frmModAct Is Nothing Then
                cbDeschis = frmModAct.cbOpen.Checked
            End If
            frmModAct = New frmModificaActivitate(Me, 0, PmDataSet, milestone, act, eInserare, 0)
            frmModAct.cbOpen.Text = "Adaugare repetata"
            frmModAct.cbOpen.Checked = cbDeschis
            If frmModAct.ShowDialog() = DialogResult.OK Then

                If Not act Is Nothing AndAlso act.CodObiect <> 0 Then
                    RecalculeazaDateObiecte1(act.CodObiect)
                End If
                If act Is Nothing Then
                    Filtrare(0, _filtrare)
                Else
                    Filtrare(act.CodObiect(), _filtrare)
                End If

            Else
                Exit While
            End If

        End While
    End Sub

#End Region

#Region "Optiuni Drum Critic"

    ''' <summary>
    ''' True clears the critical path with StergeDC, and False computes it with CalculDC; the chart
    ''' is redrawn either way.
    ''' </summary>
    Public Sub AfiseazaDrumCritic(ByVal afis As Boolean)
        If afis Then
            StergeDC()
        Else
            CalculDC()
        End If
        Gantt1.Refresh()
    End Sub

#End Region


#Region "Resurse"

    ''' <summary>
    ''' ShowDialog does not dispose the form when it closes, so the form is disposed explicitly.
    ''' </summary>
    Public Sub AfiseazaListaResurse()
        Dim frmLR As New frmListaResurse(PmDataSet, Nothing, False)
        frmLR.ShowDialog()
        frmLR.Dispose()

    End Sub


    Public Sub AdaugResursa()
        Dim frmRes As New frmResursa(PmDataSet)
        frmRes.ShowDialog()
        frmRes.Dispose()
    End Sub

#End Region

#Region "Gantt Comparativ"

    ''' <summary>
    ''' Returns False with a warning when no Salvari row is marked selectata; otherwise reloads the
    ''' Gantt chart and returns True.
    ''' </summary>
    Public Function AfiseazaGraficGanttComparativ() As Boolean

        Dim refs() As DataRow
        refs = PmDataSet.Salvari.Select("selectata = True")
        ''daca nu exista nici o referinta selectata, afisam un mesaj de avertizare
        If refs.Length = 0 Then
            MsgBox("Nu aveti salvata nici o referinta!")
            Return False
        Else
            Call IncarcaGantt()
            Return True
        End If
    End Function

#End Region

#Region " Activitati"

    ''' <summary>
    ''' The child check uses the node of the current cell celula, not idActivitate. The id bound to
    ''' that node is read through the currency manager's property descriptor, and the dialog opens
    ''' only when no row with idSalvare 99 has that id as its codObiect. Nothing happens when celula
    ''' is Nothing.
    ''' </summary>
    Private Sub ModificaActivitate(ByVal idActivitate As Long)
        If Not celula Is Nothing Then
            Dim o As Object = celula.Node.ListItemWhenDataBound
            Dim listObj As Object = celula.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties().Find("idActivitate", True).GetValue(o)

            If PmDataSet.Activitate.Select("codObiect = " & CType(listObj, String) _
                                              & " AND idSalvare = " & CStr(99) & "").Length = 0 Then
                ''daca obiectul care contine tasklinkul nu e un BO, permitem modificarea
                Dim modAct As New frmModificaActivitate(Me, idActivitate, currentDS, False, Nothing, False, 0)
                If modAct.ShowDialog() = DialogResult.OK Then
                    IncarcaGantt()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits several activities in one dialog. When exactly one was edited, its parent's dates are
    ''' recalculated, with the parent found through the row keyed by id and idSalvare 99.
    ''' </summary>
    Private Sub ModificaActivitate(ByVal idActivitati As List(Of Long))
        Dim modAct As New frmModificaActivitate_2011(Me, idActivitati, currentDS, Nothing, False, False, 0)
        modAct.cbOpen.Text = "Tine deschis"
        If modAct.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If idActivitati.Count = 1 Then
                RecalculeazaDateObiecte1(currentDS.Activitate.FindByidActivitateidSalvare(CInt(idActivitati.Item(0)), 99).codObiect)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Deletes an activity and the rows tied to it. Later siblings move up one place, Precedenta
    ''' rows where it is predecessor or successor are removed, and Comasate rows whose parinte is
    ''' its CodWindoc are removed. Any link triggers a confirmation, though the prompt counts only
    ''' successors. The fields used in the cleanup come from act, which is loaded before the delete.
    ''' </summary>
    Private Sub StergeActivitate(ByVal id As Integer)
        Dim act As Activitate = Activitate.GetActivitate(id, True, Me.currentDS.Activitate, False, True, 99)
        If act.Precede.Count > 0 OrElse act.Predecesori.Count > 0 Then
            If MsgBox("Activitatea precede " & CStr(act.Precede.Count) & " activitati." & vbCrLf & _
                   "Sunteti sigur ca doriti sa o stergeti?", MsgBoxStyle.YesNo, "Confirmare") = MsgBoxResult.Yes Then
                Activitate.DeleteActivitate(act.IDActivitate, True, Me.currentDS.Activitate, 99)
                Dim dr As pmDataSet.ActivitateRow
                Dim drPrecRowP As pmDataSet.PrecedentaRow
                Dim drPrecRowE As pmDataSet.PrecedentaRow
                Dim drComRow As pmDataSet.ComasateRow
                ' Select returns an array, so rows can be changed or removed inside the loop.
                For Each dr In Me.currentDS.Activitate.Select("idSalvare=" & CStr(99) & " AND indexInParent > " & act.IndexInParent.ToString & " AND codObiect = " & act.CodObiect.ToString())
                    dr.indexInParent -= 1
                Next
                For Each drPrecRowP In Me.currentDS.Precedenta.Select("idPredecesor = " & act.IDActivitate.ToString())
                    ' Rows.Remove drops the row instead of marking it deleted, so a later data
                    ' adapter update does not see this removal.
                    Me.currentDS.Precedenta.Rows.Remove(drPrecRowP)
                Next
                For Each drPrecRowE In Me.currentDS.Precedenta.Select("idActivitate = " & act.IDActivitate.ToString())
                    Me.currentDS.Precedenta.Rows.Remove(drPrecRowE)
                Next
                For Each drComRow In Me.currentDS.Comasate.Select("parinte = " & act.CodWindoc.ToString())
                    Me.currentDS.Comasate.Rows.Remove(drComRow)
                Next
            End If
        Else
            ' Runs the same cleanup without confirmation, since the activity has no links.
            Activitate.DeleteActivitate(act.IDActivitate, True, Me.currentDS.Activitate, 99)
            Dim dr As pmDataSet.ActivitateRow
            Dim drPrecRowP As pmDataSet.PrecedentaRow
            Dim drPrecRowE As pmDataSet.PrecedentaRow
            Dim drComRow As pmDataSet.ComasateRow
            For Each dr In Me.currentDS.Activitate.Select("idSalvare=" & CStr(99) & " AND indexInParent > " & act.IndexInParent.ToString & " AND codObiect = " & act.CodObiect.ToString())
                dr.indexInParent -= 1
            Next
            For Each drPrecRowP In Me.currentDS.Precedenta.Select("idPredecesor = " & act.IDActivitate.ToString())
                Me.currentDS.Precedenta.Rows.Remove(drPrecRowP)
            Next
            For Each drPrecRowE In Me.currentDS.Precedenta.Select("idActivitate = " & act.IDActivitate.ToString())
                Me.currentDS.Precedenta.Rows.Remove(drPrecRowE)
            Next
            For Each drComRow In Me.currentDS.Comasate.Select("parinte = " & act.CodWindoc.ToString())
                Me.currentDS.Comasate.Rows.Remove(drComRow)
            Next

        End If
    End Sub
#End Region


End Class
