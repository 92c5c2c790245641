' Handles copy, cut and sort actions for the resources form. Copy fills the shared clipboard
' object with one item per selected grid row, holding a resource type and a code, then turns on
' paste for source 5. Copy and cut from the menu also store the selected codes and node type in
' form fields (_coduriCopy, _tipNodCopy, eCut, _codListaSursaCut) for other code in the class to
' read. Sorting sets the sort-mode fields and rebuilds the resource tree with its AfterSelect
' handler detached, then reselects the node that was selected before.
Imports System.Data.SqlClient
Imports Garneto.ClipboardValues
Imports GarneTo.Utilitare
Imports Garneto.Diagnosticare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Fields"
#End Region

    ''' <summary>
    ''' The clipboard is cleared and all paste disabled before the node type is checked, so an
    ''' unsupported node ends with an empty clipboard and paste off. The node type decides two
    ''' things at once: the resource type stored in each clipboard item, and the bound column whose
    ''' value becomes the item's code.
    ''' </summary>
    Private Sub cmnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnCopy.Click
        Dim coloana As String = ""

        Dim objClipboard As Garneto.ClipboardValues.ClipboardComponents
        objClipboard = Garneto.ClipboardValues.ClipboardComponents.getClipboard
        objClipboard.clearClipboard()

        clsCopyPaste.disableAllPaste()

        Dim tipResursa As GarneTo.Utilitare.enum_TipResursaSelectat

        Select Case treeResurse.GetTipNod
            Case TipNodTree.Echipamente, TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                tipResursa = 6
                coloana = "codEchipament"
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje
                Dim codListaResurse As Long
                ' List nodes have no fixed resource type. Node type 21 reads the material list
                ' code, and every other type reads the utility list code.
                If treeResurse.GetTipNod = 21 Then
                    codListaResurse = Me.codListaResurseMaterialReal
                Else
                    codListaResurse = Me.codListaResurseUtilajReal
                End If

                ' The list's stored Tip column decides the resource type. If it matches none of
                ' the four cases, coloana stays "" and the row loop reads a column with that empty
                ' name.
                Dim sel As String = "SELECT Tip FROM ListaResurse WHERE codListaResurse=" & codListaResurse
                Dim conn As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
                ' The scalar result is converted implicitly to the enum type, so the following
                ' Select compares numeric enum values.
                tipResursa = utilDB.executeScalar(sel, conn)
                Select Case tipResursa
                    Case enum_TipResursaSelectat.Material
                        tipResursa = enum_TipResursaSelectat.Material
                        coloana = "codMaterial"
                    Case enum_TipResursaSelectat.Manopera
                        tipResursa = enum_TipResursaSelectat.Manopera
                        coloana = "codManopera"
                    Case enum_TipResursaSelectat.Utilaj
                        tipResursa = enum_TipResursaSelectat.Utilaj
                        coloana = "codUtilaj"
                    Case enum_TipResursaSelectat.Transport
                        tipResursa = enum_TipResursaSelectat.Transport
                        coloana = "codTransport"
                End Select
            Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                tipResursa = 1
                coloana = "codMaterial"
            Case TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri
                tipResursa = 11
                coloana = "codMaterialOferta"
            Case TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                tipResursa = 12
                coloana = "codUtilajOferta"
            Case TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                tipResursa = 2
                coloana = "codManopera"
            Case TipNodTree.UtilajeGrupa
                tipResursa = 3
                coloana = "codUtilaj"
            Case TipNodTree.TransportGrupa
                tipResursa = 4
                coloana = "codTransport"
            Case Else
                MessageBox.Show("Acest tip de resursa nu poate fi copiat!!!", "Eroare")
                Exit Sub
        End Select

        ' All rows are scanned for Selected instead of using SelectedRows, so items are added in
        ' grid display order. Each row's DataBoundItem must be a DataRowView, and its code is read
        ' through Optim.getLongValue. Every item gets 0 as its last argument.
        For Each rowVal As DataGridViewRow In dgvResurse.Rows()
            If rowVal.Selected Then
                Dim dRow As DataRow = CType(rowVal.DataBoundItem, DataRowView).Row
                objClipboard.items.Add(New Garneto.ClipboardValues.ArticolResursaSursaClipboardItem(tipResursa, GarneTo.Utilitare.Optim.getLongValue(dRow.Item(coloana)), 0))
            End If
        Next
        ' Count converts to Boolean, so paste for source 5 is enabled only when at least one
        ' selected row was added.
        If objClipboard.items.Count Then
            clsCopyPaste.enablePasteBySource(5)
            objClipboard.SursaCopiere = 5
        End If
    End Sub

    ''' <summary>
    ''' Copies the whole current list as a single clipboard item of type 5 carrying the list code,
    ''' not its rows. One item is always added, so paste for source 5 is always enabled here.
    ''' </summary>
    Private Sub tsmiCopyTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopyTree.Click
        Dim objClipboard As Garneto.ClipboardValues.ClipboardComponents
        objClipboard = Garneto.ClipboardValues.ClipboardComponents.getClipboard
        objClipboard.clearClipboard()

        clsCopyPaste.disableAllPaste()

        Dim codListaResurse As Long
        ' The same rule as in cmnCopy_Click: type 21 means the material list code, anything else
        ' the utility list code.
        If treeResurse.GetTipNod = 21 Then
            codListaResurse = Me.codListaResurseMaterialReal
        Else
            codListaResurse = Me.codListaResurseUtilajReal
        End If

        objClipboard.items.Add(New Garneto.ClipboardValues.ArticolResursaSursaClipboardItem(5, codListaResurse, 0))
        If objClipboard.items.Count Then
            clsCopyPaste.enablePasteBySource(5)
            objClipboard.SursaCopiere = 5
        End If
    End Sub

    Private Sub tsmiSortareCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSortareCod.Click
        sortListe(True)
    End Sub

    Private Sub tsmiSortareDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSortareDen.Click
        sortListe(False)
    End Sub

    ''' <summary>
    ''' Maps the selected node type to a list kind: 0 for articles, 1 for materials, 3 for
    ''' utilities. Any other node type sorts nothing, but the wait cursor is still shown and reset.
    ''' </summary>
    Private Sub sortListe(ByVal dupaCod As Boolean)
        Me.Cursor = Cursors.WaitCursor

        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListeAnexeArticole, TipNodTree.ListaArticole
                sortListe(dupaCod, 0)
            Case TipNodTree.ListeAnexeMateriale, TipNodTree.ListaMateriale
                sortListe(dupaCod, 1)
            Case TipNodTree.ListeAnexeUtilaje, TipNodTree.ListaUtilaje
                sortListe(dupaCod, 3)
        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The selected node code is saved first because the tree is cleared and rebuilt below, which
    ''' loses the current selection.
    ''' </summary>
    Private Sub sortListe(ByVal dupaCod As Boolean, ByVal tipLista As Long)
        Dim codNodSel As Long = Me.treeResurse.GetCodNod
        Dim ordonareNoduri As String = Me.treeResurse.OrdonareNoduriInParinte

        ' Detached so that clearing and refilling the tree does not run the selection handler for
        ' every node change. It is attached again just before selectNod, so that call runs with
        ' the handler in place.
        RemoveHandler Me.treeResurse.AfterSelect, AddressOf treeResurse_AfterSelect

        ' All three sort fields are set together, although only the one that matches tipLista is
        ' passed on below.
        If dupaCod Then
            tipSortareListeMat = SortareTree.codLista
            tipSortareListeUti = SortareTree.codListaUti
            tipSortareListeArt = SortareTree.codListaArt
        Else
            tipSortareListeMat = SortareTree.Denumire
            tipSortareListeUti = SortareTree.Denumire
            tipSortareListeArt = SortareTree.Denumire
        End If

        ' The backing table is emptied and the base tree refilled before the sorted child lists
        ' are added under it. Skipping the Clear would add the rebuilt nodes next to the old ones.
        _tblTreeResurse.Clear()
        fillTree()

        Select Case tipLista
            Case 0
                addTreeCopiiListeAnexeArticole(tipSortareListeArt)
            Case 1
                addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
            Case 3
                addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)
        End Select

        AddHandler Me.treeResurse.AfterSelect, AddressOf treeResurse_AfterSelect

        Me.treeResurse.selectNod(codNodSel, True)
    End Sub

    ''' <summary>
    ''' Runs the normal clipboard copy first, then records the selected codes again for this form.
    ''' eCut = False marks the stored codes as a copy, not a move. If cmnCopy_Click shows its error
    ''' and returns, this method still goes on to the node-type cases below.
    ''' </summary>
    Private Sub tsmiCopyMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCopyMat.Click
        cmnCopy_Click(sender, e)
        eCut = False
        _tipNodCopy = treeResurse.GetTipNod

        Select Case treeResurse.GetTipNod
            Case 11, 111
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                ' Node types 11 and 111 are both stored as 111, so later code sees one type for
                ' equipment.
                _tipNodCopy = 111
                _coduriCopy.Clear()
                ' SelectedRows is used here, so the order of _coduriCopy can differ from the order
                ' of the clipboard items, which follow display order.
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codEchipament").Value)
                Next
            ' Each case reuses one ArrayList, creating it only on first use and clearing it so
            ' codes from an earlier copy or cut do not carry over. The column name read from each
            ' row must exist in the grid for that node type.
            Case 3, 31, 311, 21
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codMaterial").Value)
                Next
            Case 9, 91, 911, 9111
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codMaterialOferta").Value)
                Next
            Case 10, 101, 1011
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codUtilajOferta").Value)
                Next
            Case 4, 41, 411
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codManopera").Value)
                Next
            Case 51, 81
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codUtilaj").Value)
                Next
            Case 7
            Case 6
        End Select
    End Sub

    ''' <summary>
    ''' Cut does not touch the shared clipboard or the paste state. It only records the codes, sets
    ''' eCut = True, and shows the rows in italics to mark them.
    ''' </summary>
    Private Sub tsmiCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCut.Click
        eCut = True
        _tipNodCopy = treeResurse.GetTipNod

        Select Case _tipNodCopy
            Case 11, 111
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codEchipament").Value)
                    ' A new italic Font is built from the grid's font for each cut row. The style
                    ' stays on the row until something else resets it.
                    row.DefaultCellStyle.Font = New Font(dgvResurse.Font, FontStyle.Italic)
                Next
            Case 3, 31, 311, 21
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codMaterial").Value)
                    row.DefaultCellStyle.Font = New Font(dgvResurse.Font, FontStyle.Italic)
                Next
                ' The source list code is stored only when cutting from node type 21 (material
                ' list) or 81 (utility list), so later code can tell which list the rows came
                ' from. For other node types _codListaSursaCut keeps whatever value it had before.
                If _tipNodCopy = 21 Then
                    _codListaSursaCut = Me.codListaResurseMaterialReal
                End If
            Case 9, 91, 911, 9111
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codMaterialOferta").Value)
                    row.DefaultCellStyle.Font = New Font(dgvResurse.Font, FontStyle.Italic)
                Next
            Case 10, 101, 1011
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codUtilajOferta").Value)
                    row.DefaultCellStyle.Font = New Font(dgvResurse.Font, FontStyle.Italic)
                Next
            Case 4, 41, 411
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codManopera").Value)
                    row.DefaultCellStyle.Font = New Font(dgvResurse.Font, FontStyle.Italic)
                Next
            Case 51, 81
                If _coduriCopy Is Nothing Then
                    _coduriCopy = New ArrayList
                End If
                _coduriCopy.Clear()
                For Each row As DataGridViewRow In Me.dgvResurse.SelectedRows
                    _coduriCopy.Add(row.Cells.Item("codUtilaj").Value)
                    row.DefaultCellStyle.Font = New Font(dgvResurse.Font, FontStyle.Italic)
                Next
                If _tipNodCopy = 81 Then
                    _codListaSursaCut = Me.codListaResurseUtilajReal
                End If
            Case 7
            Case 6
        End Select
    End Sub

End Class
