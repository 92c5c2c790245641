' Implements copy, cut and paste of activity subtrees in the Gantt grid, plus helpers for
' collecting leaf activities, printing the resource load chart and running a background link job.
' Copy or Cut gathers the selected rows and their descendants into listaIndiciCopy, keyed by
' position in parent, and records the directly selected rows in listaIndiciCopyParinti.
' OrdonareAdancimeGrid then rebuilds that list around its first entry. Paste clones each entry
' with Clonare, places top-level clones next to the target and descendants under their parent's
' clone, and uses asocieri to map original ids to clone ids for parents and predecessors. The eCut
' flag set by Copy or Cut decides at paste time whether originals are renumbered away and deleted,
' and the list is emptied after one paste.
Imports System.Data.SqlClient
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets.pmDataSet
Imports Utilitare
Imports FormatareControale

Imports CrystalDecisions.CrystalReports.Engine
Imports CSLA
Imports CSLA.Validation

Imports ReportTools
Imports System.ComponentModel

Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports PMImport
Imports LabelGradient

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region "Subrutine"

#Region "Copy/Paste"


    ''' <summary>
    ''' Adds idAct and, recursively, every descendant row to lista, keyed by its indexInParent, and
    ''' selects every cell of the grid subnodes it visits. Children are counted by codObiect = idAct
    ''' in PmDataSet, while the recursion follows the grid SubNodes of c, so both must describe the
    ''' same tree. Values are checked for duplicates before adding, but SortedList.Add throws
    ''' ArgumentException if the position key is already in the list.
    ''' </summary>
    Private Sub TotiCopii(ByVal idAct As Integer, ByVal pozInParinte As Integer, ByVal c As PlexityHide.GTP.Cell, ByRef lista As SortedList(Of Integer, Long))
        Dim numar As Integer = Me.PmDataSet.Activitate.Select("codObiect=" & idAct).Length
        Dim nods As PlexityHide.GTP.GridNodes = c.GridNode.SubNodes
        Dim nodLocal As PlexityHide.GTP.GridNode
        Dim rwLocal As PMDatasets.pmDataSet.ActivitateRow

        If numar > 0 Then
            For Each nod As PlexityHide.GTP.GridNode In nods
                ' The row is read from each child node before recursing, so every subnode must be
                ' bound to a DataRowView or the .Row access fails.
                rwLocal = CType(nod.GetCell(0).Node.ListItemWhenDataBound, DataRowView).Row
                'doar daca nu inclus deja id-ul:
                If Not (lista.Values.Contains(idAct)) Then
                    For Each nodLocal In nods
                        For i As Integer = 0 To Me.Gantt1.Grid.GridStructure.Columns.Count - 1
                            nodLocal.GetCell(i).Selected = True
                        Next
                    Next
                    If Not (lista.Values.Contains(idAct)) Then
                        lista.Add(pozInParinte, idAct)
                    End If
                End If
                ' Recursion follows the tree: for A with child B with child C, lista ends with A,
                ' B and C, each under its own indexInParent.
                Me.TotiCopii(rwLocal("idActivitate"), rwLocal.indexInParent, nod.GetCell(0), lista)
            Next

        ElseIf Not (lista.Values.Contains(idAct)) Then

            For Each nodLocal In nods
                For i As Integer = 0 To Me.Gantt1.Grid.GridStructure.Columns.Count - 1
                    nodLocal.GetCell(i).Selected = True
                Next
            Next

            If Not (lista.Values.Contains(idAct)) Then
                lista.Add(pozInParinte, idAct)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds the copy list from the current grid selection and marks the cells for the clipboard;
    ''' eCut only changes the visual marking here, and the removal itself happens in Paste. Cells
    ''' marked by the previous copy are first restored to the "grid1" layout on column 2.
    ''' </summary>
    Private Function Copy(ByVal eCut As Boolean) As SortedList(Of Integer, Long)
        'parcurg grid-ul si - plecand de la parinte - adaug la lista orice celula selectata

        Dim lista As New SortedList(Of Integer, Long)
        listaIndiciCopyParinti.Clear()

        If celuleSelectate.Count > 0 Then
            Dim cellLayout As PlexityHide.GTP.CellLayout
            For Each c As PlexityHide.GTP.Cell In celuleSelectate
                cellLayout = Me.Gantt1.Grid.CellLayouts.GetFromName("grid1")
                If Not (c.Node.GetCell(2) Is Nothing) Then
                    c.Node.GetCell(2).Layout = cellLayout
                End If
            Next
            celuleSelectate.Clear()
        End If

        Dim cellLayout2 As PlexityHide.GTP.CellLayout
        Dim nods As PlexityHide.GTP.GridNodes
        Dim numar As Integer
        Dim rw As PMDatasets.pmDataSet.ActivitateRow
        ' SelectedCells holds one entry per selected cell, so a fully selected row is visited once
        ' per column; the Contains checks below keep each id once.
        For Each c As PlexityHide.GTP.Cell In Me.Gantt1.Grid.GridStructure.SelectedCells

            celuleSelectate.Add(c)
            If eCut Then
                ' Cut rows show column 2 in the "italic" layout until the next Copy or Cut resets
                ' it.
                cellLayout2 = Me.Gantt1.Grid.CellLayouts.GetFromName("italic")
                If Not (c.Node.GetCell(2) Is Nothing) Then
                    c.Node.GetCell(2).Layout = cellLayout2
                End If
            End If

            If Not (c.Node.ListItemWhenDataBound Is Nothing) Then
                rw = CType(CType(c.Node.ListItemWhenDataBound, DataRowView).Row, PMDatasets.pmDataSet.ActivitateRow)

                numar = Me.PmDataSet.Activitate.Select("codObiect=" & rw.idActivitate).Length

                nods = c.GridNode.SubNodes

                ' Each row reached through SelectedCells counts as a top-level item for Paste,
                ' which gives it the target's parent instead of looking up a cloned parent.
                If Not (listaIndiciCopyParinti.Contains(rw.idActivitate)) Then
                    listaIndiciCopyParinti.Add(rw.idActivitate)
                End If

                ' Rows with children go through TotiCopii so the whole subtree comes along; a leaf
                ' is added with its own indexInParent as key.
                If Me.PmDataSet.Activitate.Select("codObiect=" & rw.idActivitate).Length > 0 Then
                    Me.TotiCopii(rw.idActivitate, rw.indexInParent, c, lista)

                ElseIf Not lista.Values.Contains(rw.idActivitate) Then
                    lista.Add(rw.indexInParent, rw.idActivitate)

                End If

            End If

        Next

        Return lista

    End Function

    ''' <summary>
    ''' Creates a new activity in PmDataSet.Activitate and copies its scalar fields and resources
    ''' from act. CodObiect, IndexInParent and predecessors are not copied; Paste assigns them
    ''' afterwards and saves the clone, since their values depend on where it lands and which other
    ''' clones exist.
    ''' </summary>
    Private Function Clonare(ByVal act As Activitate) As Activitate
        Dim clona As Activitate = PMClase.Activitate.NewActivitate(True, Me.PmDataSet.Activitate)
        clona.CodWindoc = act.CodWindoc
        clona.Constrangere = act.Constrangere
        clona.Critica = act.Critica
        clona.DataInceput = act.DataInceput
        clona.DataSfarsit = act.DataSfarsit
        clona.Denumire = act.Denumire
        clona.Durata = act.Durata
        clona.DurataOre = act.DurataOre
        clona.IDSalvare = act.IDSalvare
        clona.Note = act.Note
        clona.NumarMuncitoriNecesari = act.NumarMuncitoriNecesari
        clona.NumarOreManoperaNecesare = act.NumarOreManoperaNecesare
        clona.ProcentAdaugat = act.ProcentAdaugat
        clona.ProcentIncheiat = act.ProcentIncheiat
        clona.procentRenuntat = act.procentRenuntat
        clona.SimbolActivitate = act.SimbolActivitate
        clona.TipCalcul = act.TipCalcul

        'resurse
        For Each actRes As ActivitateResursa In act.Resurse
            ' Ataseaza sets the resource id and quantity; the descriptive fields are then copied
            ' one by one through the indexer on the same id.
            clona.Resurse.Ataseaza(actRes.IDResursa, actRes.Cantitate)
            clona.Resurse(actRes.IDResursa, True).Denumire = actRes.Denumire
            clona.Resurse(actRes.IDResursa, True).TipResursa = actRes.TipResursa
            clona.Resurse(actRes.IDResursa, True).Pret = actRes.Pret
            clona.Resurse(actRes.IDResursa, True).UM = actRes.UM
            clona.Resurse(actRes.IDResursa, True).CodRes = actRes.CodRes
        Next

        'salvez clona la sfarsit - daca nu generez un nou IndexInParent daca se intra in conflict
        Return clona

    End Function

    ''' <summary>
    ''' Opens slot indexParinte among the children of codObiect (idSalvare 99) by shifting that slot
    ''' and every later one up by one and saving each. Example: children at 0, 1, 2 with
    ''' indexParinte 1 become 0, 2, 3, leaving 1 free for the pasted clone.
    ''' </summary>
    Private Sub RefacereIndecsiParinte(ByVal codObiect As Long, ByVal indexParinte As Integer)
        '   - parcurg copii mei: orice element ce are idx>indexParinte va fi crescut cu 1
        Dim rws() As System.Data.DataRow
        Dim rw As DataRow

        rws = Me.PmDataSet.Activitate.Select("codObiect = " & codObiect.ToString & " and idSalvare = " & 99 & "")
        For Each rw In rws
            'ajustez elementele al caror index >= indexParinte
            If CInt(rw("indexInParent")) >= indexParinte Then
                Dim actu As Activitate = PMClase.Activitate.GetActivitate(CLng(rw("idActivitate")), True, Me.PmDataSet.Activitate)
                actu.IndexInParent = actu.IndexInParent + 1
                actu.Salvare(False)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Pastes listaIndici next to the first selected bound row: eInsert places the top-level clones
    ''' right after it, otherwise after the last of its siblings. Clones become siblings of that
    ''' row, not its children. asocieri must be empty on entry; the click handlers clear it.
    ''' </summary>
    Private Sub Paste(ByVal listaIndici As SortedList(Of Integer, Long), ByVal eCut As Boolean, ByVal eInsert As Boolean)
        'vine cu o lista de id-uri si cu informatia:eCut sau Copy? 

        Dim cell As PlexityHide.GTP.Cell

        Dim curentActivitate As Activitate
        Dim editableChild As Activitate

        Dim urmIndex As Integer

        If Me.Gantt1.Grid.GridStructure.SelectedCells.Count > 0 Then

            For Each c As PlexityHide.GTP.Cell In Me.Gantt1.Grid.GridStructure.SelectedCells
                If Not (c.Node.ListItemWhenDataBound Is Nothing) Then
                    'instantiez activitatea parinte - deinemul e in memorie
                    cell = c
                    Exit For
                End If
            Next

            ' cell stays Nothing when no selected cell is bound to a row, and the paste is
            ' abandoned.
            If cell Is Nothing Then Exit Sub
            Dim rwL As PMDatasets.pmDataSet.ActivitateRow
            rwL = CType(cell.Node.ListItemWhenDataBound.Row, PMDatasets.pmDataSet.ActivitateRow)

            curentActivitate = PMClase.Activitate.GetActivitate(rwL("idActivitate"), True, Me.PmDataSet.Activitate, True)

            'vad ce index am in grid - e indexusul ultimului copil
            urmIndex = -1
            If eInsert Then
                ' Example: target at index 2 among siblings 0..4; Paste-insert starts at 3, plain
                ' Paste at MAX 4 + 1 = 5.
                urmIndex = curentActivitate.IndexInParent + 1
            Else
                urmIndex = Me.currentDS.Activitate.Compute("MAX(indexInParent)", "idSalvare = " & 99 & " AND codObiect=" & curentActivitate.CodObiect.ToString) + 1
            End If
            Dim cloneCopii As New List(Of Activitate)

            ' Entries must come parent before child: a descendant finds its parent's clone, and
            ' every predecessor its clone, through asocieri; a predecessor with no clone yet is
            ' left unlinked.
            For i As Integer = 0 To listaIndici.Count - 1

                editableChild = PMClase.Activitate.GetActivitate(listaIndici.Values(i), True, Me.PmDataSet.Activitate, True)

                ' Cut closes the gap in the original parent: the moved item and each later sibling
                ' drop by one. Example: siblings 0..3, cutting the one at 1 turns 1, 2, 3 into 0,
                ' 1, 2; the original row itself is deleted below.
                If eCut Then
                    'descresc indecsii elementelor mutate
                    Dim rws() As System.Data.DataRow
                    Dim rw As DataRow

                    rws = Me.PmDataSet.Activitate.Select("codObiect = " & editableChild.CodObiect.ToString & " and idSalvare = " & 99 & "")
                    For Each rw In rws
                        'ajustez elementele al caror index >= editableChild.IndexInParent
                        If CInt(rw("indexInParent")) >= editableChild.IndexInParent Then
                            Dim actu As Activitate = PMClase.Activitate.GetActivitate(CLng(rw("idActivitate")), True, Me.PmDataSet.Activitate)
                            actu.IndexInParent = actu.IndexInParent - 1
                            actu.Salvare(False)
                        End If

                    Next

                End If

                Dim clona As Activitate = Clonare(editableChild)

                ' Top-level items share one running urmIndex, so several pasted roots land in
                ' consecutive slots in list order, each first shifting the existing siblings up.
                If Me.listaIndiciCopyParinti.Contains(listaIndici.Values(i)) Then

                    clona.CodObiect = curentActivitate.CodObiect
                    clona.IndexInParent = urmIndex

                    RefacereIndecsiParinte(curentActivitate.CodObiect, urmIndex)
                    urmIndex += 1
                    Me.asocieri.Add(editableChild.IDActivitate, clona.IDActivitate)
                Else
                    ' A descendant keeps its old index under its parent's clone; if the parent has
                    ' no clone yet, no parent or index is assigned here and the item is not
                    ' mapped, so its own descendants are not attached either.
                    Dim indexIDAsociereParinte As Long = editableChild.CodObiect

                    If (asocieri.ContainsKey(indexIDAsociereParinte)) Then
                        clona.CodObiect = asocieri(indexIDAsociereParinte)
                        clona.IndexInParent = editableChild.IndexInParent

                        Me.asocieri.Add(editableChild.IDActivitate, clona.IDActivitate)
                    End If

                End If

                'restabilesc predecesori
                For Each pre As ActivitatePredecesor In editableChild.Predecesori
                    ' Only predecessors already cloned in this run are kept, pointing to their
                    ' clones with the same TipPrecedenta and Intarziere; links to activities
                    ' outside the copied set are dropped.
                    If Me.asocieri.ContainsKey(pre.IDPredecesor) Then
                        clona.Predecesori.Adauga(Me.asocieri(pre.IDPredecesor), pre.TipPrecedenta, pre.Intarziere)
                        clona.Predecesori(Me.asocieri(pre.IDPredecesor), False).Denumire = editableChild.Predecesori(pre.IDPredecesor, False).Denumire
                    End If
                Next


                ' The clone is saved only after its parent, index and predecessors are set.
                clona.Salvare(False)

                'sterg activitatea copiata - daca e cazul 99 - pt lucrul in lucru
                If eCut Then
                    PMClase.Activitate.DeleteActivitate(editableChild.IDActivitate, True, Me.currentDS.Activitate)
                End If

            Next

            ' listaIndici is the same list as listaIndiciCopy, so clearing it and disabling the
            ' three paste commands lets each copy be pasted once.
            Me.IncarcaGantt()
            listaIndici.Clear()

            tsmPaste.Enabled = False
            tsbPaste.Enabled = False
            Me.main.cpm_tsmiPaste.Enabled = False

            ' The filter is reapplied on the target's parent, where the clones were added.
            Filtrare(curentActivitate.CodObiect, _filtrare)
        End If

    End Sub

    ''' <summary>
    ''' eCut is stored for Paste; reordering and enabling Paste happen only when something was
    ''' collected, since OrdonareAdancimeGrid reads the first entry.
    ''' </summary>
    Public Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click, tsmCopy.Click

        eCut = False
        Me.listaIndiciCopy = Copy(False)
        If (listaIndiciCopy.Count > 0) Then
            OrdonareAdancimeGrid(Me.listaIndiciCopy)
            Me.tsmPaste.Enabled = True
            Me.tsbPaste.Enabled = True
            Me.main.cpm_tsmiPaste.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same as copy but with italic marking, and Paste will renumber and delete the originals.
    ''' </summary>
    Public Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click, tsmCut.Click

        eCut = True
        Me.listaIndiciCopy = Copy(True)
        If (listaIndiciCopy.Count > 0) Then
            Me.tsmPaste.Enabled = True
            Me.tsbPaste.Enabled = True
            Me.main.cpm_tsmiPaste.Enabled = True

            OrdonareAdancimeGrid(listaIndiciCopy)
        End If

    End Sub

    'ordonez : fiecare parinte o copii - inclusiv la nivele mai adanci
    Private Sub OrdonareAdancimeGrid(ByRef listaIndiciCopy As SortedList(Of Integer, Long))
        'iau parintele si verific daca mai avem copii in lista cu copii
        '-> ordonare ad

        Dim nextId As Long
        Dim firstId As Long
        Dim rw As Activitate
        ' Takes the first entry (smallest position key) as the root and walks breadth-first: each
        ' pass scans the other entries for those whose CodObiect equals nextId, stores them in
        ' listaIndex by IndexInParent and queues their ids.
        Dim rwRoot As Activitate = PMClase.Activitate.GetActivitate(listaIndiciCopy.Values(0), True, Me.PmDataSet.Activitate)
        nextId = rwRoot.IDActivitate
        firstId = nextId

        Dim listId As New ArrayList
        Dim listaIndex As New SortedList(Of Integer, Long)

        While True
            For i As Integer = 1 To Me.listaIndiciCopy.Count - 1
                rw = PMClase.Activitate.GetActivitate(Me.listaIndiciCopy.Values(i), True, Me.PmDataSet.Activitate)
                If rw.CodObiect = nextId Then
                    If Not (listId.Contains(rw.IDActivitate)) Then
                        listId.Add(rw.IDActivitate)
                    End If
                    listaIndex.Add(rw.IndexInParent, rw.IDActivitate)
                End If
            Next

            ' The loop ends once all non-root entries are placed, or when the queue runs dry
            ' because some entries do not descend from the root. Example: a single entry gives 0 =
            ' 0 at once; two unrelated siblings leave listaIndex empty and the list unchanged.
            If (listaIndex.Count = Me.listaIndiciCopy.Count - 1) Then
                'gata lista
                Exit While
            ElseIf (listId.Count > 0) Then
                'caut din nou rw.IDActivitate

                nextId = listId(0)
                listId.RemoveAt(0)
            Else
                'lipsa niste noduri
                Exit While

            End If

        End While

        ' The list is rebuilt from the root plus the entries reached from it, so entries not
        ' reached are dropped. Both lists are sorted by key, so the result is in IndexInParent
        ' order, not discovery order, and Add throws if the root and a descendant share an index.
        If (listaIndex.Count > 0) Then
            'golesc lista veche - o reconstruiesc acum 
            Me.listaIndiciCopy.Clear()
            Me.listaIndiciCopy.Add(rwRoot.IndexInParent, firstId)

            For i As Integer = 0 To listaIndex.Count - 1
                Me.listaIndiciCopy.Add(listaIndex.Keys(i), listaIndex.Values(i))
            Next
        End If

    End Sub


    Public Sub tsbPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbPaste.Click, tsmPaste.Click

        ' Mappings from a previous paste must not carry into this one, or clones would attach to
        ' earlier clones.
        Me.asocieri.Clear()

        If Me.listaIndiciCopy.Count > 0 Then
            Paste(Me.listaIndiciCopy, eCut, False)
        End If

    End Sub

    Public Sub tsmPasteI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmPasteI.Click

        ' Same as Paste, but the top-level clones go right after the target row.
        Me.asocieri.Clear()

        If Me.listaIndiciCopy.Count > 0 Then
            Paste(Me.listaIndiciCopy, eCut, True)
        End If

    End Sub


#End Region

    Private Sub frmActivitati_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Only when the load chart panel is shown: the lower panel keeps 54 pixels while
        ' CheckBoxHide is unchecked and collapses otherwise; the chart is then redrawn, with the
        ' first argument true only when a resource type is selected.
        If Not Me.Disposing AndAlso scIncarcare.Visible Then
            If (Not CheckBoxHide.Checked) Then
                scIncarcare.SplitterDistance = scIncarcare.Height - 54

            Else
                scIncarcare.SplitterDistance = scIncarcare.Height
            End If

            ReincarcareChart(cmbTipRes.SelectedIndex >= 0, False, False)
        End If

    End Sub

    ''' <summary>
    ''' Depth-first walk below nod that collects the column-0 cells of descendants whose
    ''' idActivitate is in listaIDuri; nod itself is not tested. Each subnode must be data-bound,
    ''' since its row is cast without a check.
    ''' </summary>
    Public Sub ParcurgereRecursivaGrid(ByVal nod As PlexityHide.GTP.GridNode, ByVal listaIDuri As ArrayList, ByRef listaCelule As ArrayList)
        If Not (nod Is Nothing) Then
            Dim nodes As PlexityHide.GTP.GridNodes = nod.SubNodes

            If (nodes.Count > 0) Then
                For Each n As PlexityHide.GTP.GridNode In nodes
                    Dim rw As DataRow = CType(n.ListItemWhenDataBound, DataRowView).Row
                    If (listaIDuri.Contains(rw("idActivitate"))) Then
                        listaCelule.Add(n.GetCell(0))
                    End If
                    ParcurgereRecursivaGrid(n, listaIDuri, listaCelule)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Collects leaf activities under idAct into lista and their column-0 cells into listaCelule,
    ''' selecting the cells when selectez is true. Children come from currentDS (idSalvare 99) and
    ''' are paired by position with nod.SubNodes, so the grid must show them in the same order and
    ''' count; column 0 must hold the child id, which is passed on as idAct.
    ''' </summary>
    Public Sub Frunzele(ByVal idAct As Integer, ByRef lista As List(Of Long), ByRef listaCelule As ArrayList, ByVal nod As PlexityHide.GTP.GridNode, ByVal selectez As Boolean, Optional ByVal _filtru As String = "")
        Dim rw() As System.Data.DataRow

        'Daca elementul are fii il caut in lista continand
        rw = Me.currentDS.Activitate.Select("codObiect = " & idAct.ToString & " and idSalvare = " & 99 & "")
        Dim nr As Integer = rw.Length

        Dim lNod As PlexityHide.GTP.GridNode

        If (nr > 0 AndAlso Not nod Is Nothing) Then
            Dim noduri As PlexityHide.GTP.GridNodes
            noduri = nod.SubNodes
            Dim index As Integer = 0
            For Each r As DataRow In rw

                ' Both branches recurse the same way; an empty filter is simply passed on as "".
                If (_filtru.Equals(String.Empty)) Then
                    Me.Frunzele(noduri(index).CellValueAsString(0), lista, listaCelule, noduri(index), selectez, "")
                Else
                    Me.Frunzele(noduri(index).CellValueAsString(0), lista, listaCelule, noduri(index), selectez, _filtru)
                End If

                index += 1
            Next
        Else
            ' Leaf reached, or nod is Nothing: idAct goes into lista, then the cells of every leaf
            ' sibling under the same parent are gathered, so siblings are covered before their own
            ' recursion reaches them; the Contains checks stop duplicates.
            If Not (lista.Contains(idAct)) Then
                lista.Add(idAct)
            End If

            If Not nod Is Nothing Then

                If Not nod.ParentNode Is Nothing Then
                    'am un parinte - ma duc la el
                    For Each lNod In nod.ParentNode.SubNodes
                        If (lNod.SubNodes.Count = 0) Then

                            If Not (listaCelule.Contains(lNod.GetCell(0))) Then
                                If _filtru.Equals(String.Empty) Then
                                    listaCelule.Add(lNod.GetCell(0))
                                Else
                                    Dim rwCurent As Object
                                    rwCurent = (lNod.ListItemWhenDataBound)
                                    If Not rwCurent Is Nothing Then

                                        Dim acCurent As PMDatasets.pmDataSet.ActivitateRow = CType(CType(rwCurent, DataRowView).Row, PMDatasets.pmDataSet.ActivitateRow)

                                        ' _filtru is appended as-is to a DataTable.Select
                                        ' expression, so it must be valid expression syntax; a
                                        ' cell is added only when its row is among the idSalvare
                                        ' 99 rows that match it. The query runs again for each
                                        ' sibling.
                                        Dim actsToAdd() As PMDatasets.pmDataSet.ActivitateRow = CType(Me.currentDS.Activitate.Select("idSalvare = " & 99 & " AND " & _filtru), PMDatasets.pmDataSet.ActivitateRow())

                                        'caut daca acCurent e in actsToAdd
                                        For Each act As PMDatasets.pmDataSet.ActivitateRow In actsToAdd
                                            If (act.idActivitate = acCurent.idActivitate) Then
                                                'este
                                                listaCelule.Add(lNod.GetCell(0))
                                                Exit For
                                            End If

                                        Next
                                    End If

                                End If
                            End If

                            If selectez Then
                                For i As Integer = 0 To Me.Gantt1.Grid.GridStructure.Columns.Count - 1
                                    lNod.GetCell(i).Selected = True
                                Next
                            End If

                        End If

                    Next
                Else
                    'daca n-are - il colorez doar pe el

                    If Not (listaCelule.Contains(nod.GetCell(0))) Then
                        ' A root without parent: only its own cell is considered, with the same
                        ' filter test as above.
                        If _filtru.Equals(String.Empty) Then
                            listaCelule.Add(nod.GetCell(0))
                        Else
                            Dim rwCurent As Object = (nod.ListItemWhenDataBound)
                            If Not rwCurent Is Nothing Then

                                Dim acCurent As PMDatasets.pmDataSet.ActivitateRow = CType(CType(rwCurent, DataRowView).Row, PMDatasets.pmDataSet.ActivitateRow)

                                Dim actsToAdd() As PMDatasets.pmDataSet.ActivitateRow = CType(Me.currentDS.Activitate.Select("idSalvare = " & 99 & " AND " & _filtru), PMDatasets.pmDataSet.ActivitateRow())

                                'caut daca acCurent e in actsToAdd
                                For Each act As PMDatasets.pmDataSet.ActivitateRow In actsToAdd
                                    If (act.idActivitate = acCurent.idActivitate) Then
                                        'este
                                        listaCelule.Add(nod.GetCell(0))
                                        Exit For
                                    End If

                                Next
                            End If
                        End If
                    End If

                    If selectez Then
                        For i As Integer = 0 To Me.Gantt1.Grid.GridStructure.Columns.Count - 1
                            nod.GetCell(i).Selected = True
                        Next
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Starts Frunzele at every root node with selection on, so the leaf rows end up selected, and
    ''' hands the collected leaf ids to ModificaActivitate when any were found.
    ''' </summary>
    Public Sub tsbPropAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPropAll.Click

        Dim nr As Integer = 0
        Dim rw() As System.Data.DataRow
        rw = Me.PmDataSet.Activitate.Select("codObiect = 0")

        Dim lista As New List(Of Long)
        Dim lstCelule As New ArrayList

        For Each nod As PlexityHide.GTP.GridNode In Gantt1.Grid.GridStructure.RootNodes
            Dim rwq As DataRow = CType(nod.ListItemWhenDataBound, DataRowView).Row
            Me.Frunzele(rwq("idActivitate"), lista, lstCelule, nod, True, "")
        Next

        If lista.Count > 0 Then
            'salvez
            ModificaActivitate(lista)
        End If
    End Sub

#Region "Listare Grafic Resurse"

    Public Sub PrintareGraficIncarcare()
        Try
            ' The grid splitter is scaled to 237 pixels per 1280 of screen width before printing;
            ' a 1920-pixel screen gives Floor(355.5) = 355.
            Dim dimensiune As Integer = CInt(Math.Floor(Screen.PrimaryScreen.Bounds.Width * 237 / 1280))
            Dim ecSch As Boolean = Gantt1.Splitter.SplitPosition <> dimensiune
            Gantt1.Splitter.SplitPosition = dimensiune

            CalculezIntervalPrintare()
            ReincarcareChart(True, True, True)

            ' Update forces any pending repaint of the chart before the preview opens.
            Chart1.Update()

            ' The page counter and print coordinates are reset before every preview run.
            contorPdIncarcare = 0
            xPrintare = 0
            yPrintare = 0

            Dim ppd As New frmPrintPreview(pdIncarcare, Nothing)
            ppd.ShowDialog()
            ppd.Dispose()

            ' Runs the Actualizeaza handler with Nothing for sender and arguments once the preview
            ' closes, so that handler must not depend on them.
            btnActualizeaza_Click(Nothing, Nothing) 'ajustez asa automat totul

        Catch ex As Exception
            ' Any failure while preparing or previewing is shown with its message and stack trace
            ' instead of propagating.
            MessageBox.Show("Eroare listare grafic incarcare." & Chr(13) & Chr(10) & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub btnListareGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListareGrafic.Click
        PrintareGraficIncarcare()
    End Sub

    Private Sub PrintPreviewDialog1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles PrintPreviewDialog1.FormClosing
        ' Restores the date scaler to the system control colors when the print preview closes.
        dateScaler1.BackColor = System.Drawing.SystemColors.Control
        dateScaler1.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub

    Public Sub tsbExtinde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExtinde.Click
        ' Expands every root node, passing True as the second Expand argument; the collapse
        ' handler below mirrors this with False.
        For Each nd As PlexityHide.GTP.GridNode In Gantt1.Grid.GridStructure.RootNodes
            nd.Expand(True, True)
        Next
    End Sub

    Public Sub tsbRestrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRestrange.Click
        For Each nd As PlexityHide.GTP.GridNode In Gantt1.Grid.GridStructure.RootNodes
            nd.Expand(False, True)
        Next
    End Sub

#End Region

    Private Sub bgwLink_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwLink.DoWork
        ' Runs on the worker thread; mesajCurent is cleared first so the progress form does not
        ' show a message left from an earlier run.
        mesajCurent = String.Empty
        Link(bgwLink, e)
    End Sub

    Private Sub bgwLink_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwLink.ProgressChanged
        ' BackgroundWorker raises this on the thread that started it, so the progress form is
        ' updated directly; the message comes from the shared mesajCurent field rather than
        ' e.UserState.
        prog.pbProgres.Value = e.ProgressPercentage
        prog.lblMesaj.Text = mesajCurent
    End Sub

    Private Sub bgwLink_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwLink.RunWorkerCompleted
        ' Buttons and menus are re-enabled and the progress form closed whether Link finished or
        ' failed; an exception thrown in DoWork arrives here as e.Error.
        Me.main.StareButoane(True)
        Me.main.StareMeniuri(True)
        prog.Close()
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub
End Class
