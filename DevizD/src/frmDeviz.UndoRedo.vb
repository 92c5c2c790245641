' Holds the editor form's expert adding of articles and list resources, its undo/redo history and
' its alias commands. Each expert add runs its database changes in one transaction, refills the
' estimate grid around the affected position and reloads the expert picker data. Undo works on
' snapshots: addUndoPoint copies every row of a per-editor table list for the current estimate
' into a dataset and stores it in _ListaActiuniUndo. _indexInTabelUndo marks the current snapshot.
' GoToUndoPoint writes a chosen snapshot back and moves that cursor. Option Compare Text makes
' string comparisons here case-insensitive, including the Sursa check against "G".
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports ClipboardValues
Imports ConstructPM.utilLic


Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "-->AdaugareExpert"
    ''' <summary>
    ''' Replaces the generic placeholder at the current estimate row with the article picked in the
    ''' expert grid. Inside one transaction it adds the article at the placeholder's Poz_0 with the
    ''' placeholder's Cnt_0 quantity, copies the quantity calculation, deletes the placeholder group
    ''' and moves the add position one past it. After that it refills the grid and loads the new
    ''' article's resource lists.
    ''' </summary>
    Private Sub AdaugareExpert_AdaugaArticol()
        ' Every expert entry point returns silently unless this setting is on.
        If Not SetariFormatare.ActiveazaISDP2010 Then Exit Sub

        frmWinDocBase.frmCronometru_startCronometrare()

        Dim randSel As dsDeviz.CautareResurseRow
        ' Needs a current cell in the expert grid and a current row in the estimate grid; either
        ' being Nothing throws before any database work.
        randSel = CType(CType(dgvAdaugareExpert.Rows(dgvAdaugareExpert.CurrentCell.RowIndex).DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)
        frmWinDocBase.frmCronometru_timpIntermediar("01. get linii griduri selectate")

        Dim rownCorp As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

        Dim Poz_0Selectat As Long
        Dim cr_0 As Long
        Dim codGrupAdaugat As Long
        Dim lst As List(Of Long)
        Dim index_fdc As Integer

        ' Poz_SF is read now and written back onto the current row after the refill, so the
        ' sub-position survives the swap.
        Dim poz_sf_randSel As String = rownCorp.Poz_SF 'se seteaza in continuare cu valoarea anterioara
        Dim cnn As SqlClient.SqlConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        ' The Finally block always attempts Rollback. After a Commit that call throws and is
        ' swallowed. On an earlier exception it undoes the partial inserts and deletes. The
        ' connection is closed in both cases.
        Dim tr As SqlClient.SqlTransaction = cnn.BeginTransaction

        Poz_0Selectat = rownCorp.Poz_0
        ' CR_0 together with Poz_0 identifies the placeholder group that is deleted below.
        cr_0 = CLng(rownCorp("CR_0"))
        codGrupAdaugat = 0
        lst = New List(Of Long)
        Dim index_sel As Integer = dgvCorpDeviz.CurrentCell.RowIndex
        index_fdc = dgvCorpDeviz.FirstDisplayedCell.RowIndex
        'parcurgere randuri selectate
        Dim simbolResursaAdd As String = randSel.Simbol
        Try
            Dim cmm As SqlClient.SqlCommand
            cmm = New SqlClient.SqlCommand("", cnn, tr)
            cmm.CommandTimeout = cnn.ConnectionTimeout



            frmWinDocBase.frmCronometru_timpIntermediar("02. initializare")


            ' The returned group code is kept for loading the new article's lists once the
            ' transaction is done.
            codGrupAdaugat = clsAddInDeviz.AdaugareInDeviz(cmm, Me.getcodDecontAdaugare, Me.getcodDevizAdaugare, _
                                                           Optim.getLongValue(randSel.Item("codResursa")), _
                                                           CType(randSel.Item("TipResursa"), enum_TipResursaSelectat), _
                                                           Poz_0Selectat, Me.getNivelAdaugare, _
                                                           Optim.getDecimalValue(rownCorp.Item("Cnt_0")), _
                                                           Me.getcodBazaPretAdaugare, False)

            frmWinDocBase.frmCronometru_timpIntermediar("03. adaugare articol in deviz")


            Dim lstCopieri As New List(Of Long)
            lstCopieri.Add(Poz_0Selectat)

            If Not lst.Contains(Poz_0Selectat) Then lst.Add(Poz_0Selectat)
            ' The copy runs before the delete because the placeholder's quantity calculation must
            ' still exist to be copied.
            utilEdDev.CopiereSirCalculCantitate(cmm, _codDeviz, Poz_0Selectat, cr_0, _codDeviz, lstCopieri)
            frmWinDocBase.frmCronometru_timpIntermediar("04. copiere sir calcul cantitate")


            utilEdDev.StergereGrupResursaDinDeviz(cmm, _codDecont, _codDeviz, Poz_0Selectat, cr_0)

            frmWinDocBase.frmCronometru_timpIntermediar("05. stergere articol generic initial")


            ' Following additions go right after the article just inserted. For example, a
            ' placeholder at Poz_0 7 gives 8.
            Me.setPozitieAdaugare = Poz_0Selectat + 1
            frmWinDocBase.frmCronometru_timpIntermediar("06. set pozitie adaugare")

            tr.Commit()
            frmWinDocBase.frmCronometru_timpIntermediar("07. commit")
        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

        'actualizare deviz - se insereaza articolul expert si se populeaza dataset-ul de expert
        Me.fillCorpDeviz(False, "Poz_0=" & Poz_0Selectat)
        frmWinDocBase.frmCronometru_timpIntermediar("08. fill corp deviz")


        ' Re-read the current row after the refill, then restore the sub-position saved before the
        ' transaction.
        rownCorp = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        rownCorp.Poz_SF = poz_sf_randSel

        fillDatasetAdaugareExpert_ListeArticol(Poz_0Selectat, codGrupAdaugat)
        frmWinDocBase.frmCronometru_timpIntermediar("09. fill liste articol <" & simbolResursaAdd & "> + resurse din prima lista")

        frmWinDocBase.frmCronometru_stopCronometrare("adaugare articol <" & simbolResursaAdd & "> in deviz")

    End Sub
    ''' <summary>
    ''' Adds the resource chosen from the current expert list to the estimate and attaches it to the
    ''' group at the current row. It then either shows the next untraversed list or returns focus to
    ''' the estimate grid.
    ''' </summary>
    Private Sub AdaugareExpert_AdaugareResursaDinLista()
        If Not SetariFormatare.ActiveazaISDP2010 Then Exit Sub

        frmWinDocBase.frmCronometru_startCronometrare()

        Dim randSel As dsDeviz.CautareResurseRow
        ' Same precondition as the article path: both grids need a current cell or row.
        randSel = CType(CType(dgvAdaugareExpert.Rows(dgvAdaugareExpert.CurrentCell.RowIndex).DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)

        Dim rownCorp As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        frmWinDocBase.frmCronometru_timpIntermediar("01. get linii griduri selectate")

        Dim Poz_0GrupRes As Long
        Dim cr_0 As Long
        Dim lst As List(Of Long)
        Dim index_sel, index_fdc As Integer

        Dim cnn As SqlClient.SqlConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Dim tr As SqlClient.SqlTransaction = cnn.BeginTransaction

        Poz_0GrupRes = rownCorp.Poz_0
        cr_0 = CLng(rownCorp("CR_0"))
        lst = New List(Of Long)

        index_sel = dgvCorpDeviz.CurrentCell.RowIndex
        index_fdc = dgvCorpDeviz.FirstDisplayedCell.RowIndex
        'parcurgere randuri selectate
        Try
            Dim cmm As SqlClient.SqlCommand
            cmm = New SqlClient.SqlCommand("", cnn, tr)
            cmm.CommandTimeout = cnn.ConnectionTimeout

            frmWinDocBase.frmCronometru_timpIntermediar("02. initializare")

            Dim Poz_SF As Long
            Dim codResursa As Long
            Dim lstCopieri As List(Of Long)

            ' The sub-position counts up with the lists already traversed. For example, two rows
            ' with ParcursAdaugare=True give 10001 + 2 = 10003.
            Poz_SF = 10001 + _dtListeArticolAdaugareExpert.Select("ParcursAdaugare=True").Length
            Dim adaugatDinListaDeMaterialeMarimiSiGrosimi As Boolean = False
            ' First creates the resource in the estimate from the list's resource code and type,
            ' then returns its code for the attach step.
            codResursa = utilEdDev.AdaugareResursaInDeviz(cmm, _codDecont, _codDeviz, randSel.codResursaDinLista, randSel.TipResursaDinLista, _
                                                getcodBazaPretAdaugare, adaugatDinListaDeMaterialeMarimiSiGrosimi)
            frmWinDocBase.frmCronometru_timpIntermediar("03. adaugare resursa in deviz")


            ' Attaches under the group at the current row, using the computed sub-position and the
            ' list's CantitateLista quantity.
            utilEdDev.AtasareResursaLaGrupResursa(cmm, _codDecont, _codDeviz, cr_0, Poz_0GrupRes, codResursa, Poz_SF, _
                                                      Optim.getDecimalValue(randSel.Item("CantitateLista")), "L", "", _
                                                      randSel.codListaResurse)
            frmWinDocBase.frmCronometru_timpIntermediar("04. atasare resursa la grup resursa")

            lstCopieri = New List(Of Long)
            lstCopieri.Add(Poz_0GrupRes)
            If Not lst.Contains(Poz_0GrupRes) Then lst.Add(Poz_0GrupRes)
            tr.Commit()
            frmWinDocBase.frmCronometru_timpIntermediar("05. commit")

            ' Runs only after a successful commit. It flags the traversed list with the highest
            ' PozitieParcurgere, and needs at least one traversed row or indexing (0) throws.
            _dtListeArticolAdaugareExpert.Select("ParcursAdaugare=True", "PozitieParcurgere DESC")(0).Item("AdaugatDinLista") = True
        Finally
            Try
                tr.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

        'reincarcarea devizului
        Me.fillCorpDeviz(False, "Poz_0=" & Poz_0GrupRes)
        frmWinDocBase.frmCronometru_timpIntermediar("06. fill corp deviz")

        'reincarcare listaArticolAdaugareExpert si selectarea celulei corespunzatoare continuarii adaugarii la randul urmator
        If _dtListeArticolAdaugareExpert.Select("ParcursAdaugare=False", "PozitieParcurgere").Length > 0 Then
            ' Untraversed lists remain, so the picker is reloaded with the next list's resources.
            fillDatasetAdaugareExpert_ResurseDinLista()
            frmWinDocBase.frmCronometru_timpIntermediar("07. fill resurse din lista")
        Else
            ' All lists are done: focus goes back to the estimate grid, and the timer's tick does
            ' the symbol-cell selection using the flag set here.
            dgvCorpDeviz.Select()
            _forteazaSelectareSimbol = True
            TimerSelectareCelulacorpDeviz.Enabled = True
        End If
        frmWinDocBase.frmCronometru_stopCronometrare("adaugare resursa din lista")

    End Sub

    ''' <summary>
    ''' Ctrl+Enter is advertised in the tooltip for the same cycling.
    ''' </summary>
    Private Sub tsbtnTipAdaugareExpert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnTipAdaugareExpert.Click
        If Not SetariFormatare.ActiveazaISDP2010 Then Exit Sub
        switchTipAdaugareExpert()
    End Sub
    Private Sub switchTipAdaugareExpert()
        If Not SetariFormatare.ActiveazaISDP2010 Then Exit Sub
        ' Each click moves Tag, image and text on to the next type: articles, materials, machinery,
        ' then articles again. A Tag that matches no case leaves the image and text unchanged, but
        ' the picker data is still reloaded.
        Select Case Optim.getIntegerValue(tsbtnTipAdaugareExpert.Tag, 0)
            Case tipFillAdaugareExpert_ArtResDir.Articole
                tsbtnTipAdaugareExpert.Tag = tipFillAdaugareExpert_ArtResDir.Materiale
                tsbtnTipAdaugareExpert.Image = My.Resources.EditorDeviz_AdaugareExpert_Material
                tsbtnTipAdaugareExpert.Text = "Expert:" & vbCrLf & "materiale"

            Case tipFillAdaugareExpert_ArtResDir.Materiale
                tsbtnTipAdaugareExpert.Tag = tipFillAdaugareExpert_ArtResDir.Utilaj
                tsbtnTipAdaugareExpert.Image = My.Resources.EditorDeviz_AdaugareExpert_Utilaj
                tsbtnTipAdaugareExpert.Text = "Expert:" & vbCrLf & "utilaje"

            Case tipFillAdaugareExpert_ArtResDir.Utilaj
                tsbtnTipAdaugareExpert.Tag = tipFillAdaugareExpert_ArtResDir.Articole
                tsbtnTipAdaugareExpert.Image = My.Resources.EditorDeviz_AdaugareExpert_Articol
                tsbtnTipAdaugareExpert.Text = "Expert:" & vbCrLf & "articole"

        End Select
        ' Built after the switch, so the tooltip always shows the newly selected type.
        tsbtnTipAdaugareExpert.ToolTipText = tsbtnTipAdaugareExpert.Text & vbCrLf & "(Ctrl+Enter)"
        'reincarcare dataset adaugare expert

        fillDatasetAdaugareExpert_resursaDirectaInDeviz()


    End Sub


    Private Sub tsbtnAdaugareArticolGeneric_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnAdaugareArticolGeneric.VisibleChanged
        ' The type button is shown only when the setting is on and the generic-add button is
        ' visible.
        Me.tsbtnTipAdaugareExpert.Visible = SetariFormatare.ActiveazaISDP2010 And tsbtnAdaugareArticolGeneric.Visible
    End Sub
    ''' <summary>
    ''' Toggles the checked state by hand. When the toggle turns expert mode on and the grid is
    ''' empty or its last row is not a generic article, a generic article is added one past the
    ''' highest position, so the expert has a placeholder to replace. On, it loads the picker data;
    ''' off, it closes the expert panel.
    ''' </summary>
    Private Sub tsbtnActivareAdaugareExpert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnActivareAdaugareExpert.Click
        tsbtnActivareAdaugareExpert.Checked = Not tsbtnActivareAdaugareExpert.Checked
        If tsbtnActivareAdaugareExpert.Checked Then
            'verificare prezenta cel putin un articol generic in deviz
            If dgvCorpDeviz.RowCount = 0 OrElse CType(CType(dgvCorpDeviz.Rows(dgvCorpDeviz.RowCount - 1).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa <> "G" Then
                Adaugare_AG(10, Me.getPozitieMaxima + 1, False, False)
            End If
        End If

        If tsbtnActivareAdaugareExpert.Checked Then
            fillDatasetAdaugareExpert_resursaDirectaInDeviz()
        Else
            inchideAdaugareExpert()
        End If
    End Sub
#End Region

#Region "Undo"


    ''' <summary>
    ''' Lists the tables a snapshot covers. Deviz tables go to the DE, FdM and Antemasuratoare
    ''' editors and Decont tables go to DF. Any other editor type gets an empty list, so nothing is
    ''' saved or restored. The order matters: restores delete from last to first and reinsert from
    ''' first to last.
    ''' </summary>
    Private Function getTabeleFillUndo() As List(Of String)
        Dim lst As New List(Of String)

        Select Case _tipEditor
            Case enum_TipEditor.DE, enum_TipEditor.FdM, enum_TipEditor.Antemasuratoare
                lst.Add("Deviz")
                lst.Add("GrupResursa")
                lst.Add("Resursa")
                lst.Add("Link_Deviz_GrupResursa")
                lst.Add("Link_GrupResursa_Resursa")
                lst.Add("GrupResursaParinti")
                lst.Add("ParametriiNC_GrupResursa")
                lst.Add("Valori_ParametriNC")
                lst.Add("Recapitulatie")
                lst.Add("Indici")

            Case enum_TipEditor.DF
                lst.Add("Link_Decont_Deviz")
                lst.Add("GrupResursaDecont")
                lst.Add("ResursaDecont")
                lst.Add("Link_Decont_GrupResursaDecont")
                lst.Add("Link_GrupResursaDecont_ResursaDecont")
                lst.Add("GrupResursaParintiDecont")
                lst.Add("ParametriiNC_GrupResursaDecont")
                lst.Add("Valori_ParametriNC_Decont")
                lst.Add("RecapitulatieDecont")
                lst.Add("IndiciDecont")

        End Select
        Return lst
    End Function

    ''' <summary>
    ''' Snapshots inside the caller's transaction, so changes that are not yet committed are
    ''' included.
    ''' </summary>
    Private Sub addUndoPoint(ByVal denumireUndoPoint As String, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim cmm As New SqlClient.SqlCommand("", cnn, tran)
        cmm.CommandTimeout = cnn.ConnectionTimeout
        addUndoPoint(denumireUndoPoint, cmm)

    End Sub
    ''' <summary>
    ''' Uses a connection that is never opened here. DataAdapter.Fill opens and closes a closed
    ''' connection itself.
    ''' </summary>
    Public Sub addUndoPoint(ByVal denumireUndoPoint As String)
        Dim cnn As New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
        Dim cmm As New SqlClient.SqlCommand("", cnn)
        cmm.CommandTimeout = cnn.ConnectionTimeout
        addUndoPoint(denumireUndoPoint, cmm)
    End Sub
    ''' <summary>
    ''' Builds one snapshot by filling a dataset table per listed table. It drops every redo point
    ''' beyond the cursor, trims the oldest points to the configured limit, then appends the
    ''' snapshot and makes it current.
    ''' </summary>
    Private Sub addUndoPoint(ByVal denumireUndoPoint As String, ByRef cmm As SqlClient.SqlCommand)
        Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmm)
        Dim lstTabeleFillUndo As List(Of String) = getTabeleFillUndo()

        Dim uup As New clsUndoDevizPoint(denumireUndoPoint, New dsUndoDeviz)
        Dim numeTabelaFillUndo As String

        For Each numeTabelaFillUndo In lstTabeleFillUndo
            With da.SelectCommand
                ' The query is assembled from the numeric estimate code. In the DF editor it is
                ' also narrowed to the current Decont.
                .CommandText = "   SELECT * " & vbCrLf & _
                               "   FROM " & numeTabelaFillUndo & " " & vbCrLf & _
                               "   WHERE codDeviz = " & _codDeviz & _
                                IIf(_tipEditor = enum_TipEditor.DF, vbCrLf & "       AND codDecont = " & _codDecont, "").ToString

            End With
            ' dsUndoDeviz holds the estimate's tables only; the DF editor's tables are added by name.
            If uup.DsUndo.Tables(numeTabelaFillUndo) Is Nothing Then uup.DsUndo.Tables.Add(numeTabelaFillUndo)
            da.Fill(uup.DsUndo.Tables(numeTabelaFillUndo))
        Next
        'stergere toate punctele de undo de dupa pozitia actuala - se sterg rand cu rand
        While _ListaActiuniUndo.Count - 1 > _indexInTabelUndo
            _ListaActiuniUndo.RemoveAt(_ListaActiuniUndo.Count - 1)
        End While
        GC.Collect()

        'stergerea punctelor de undo, cand depasesc limita
        While SetariFormatare.NrPuncteUndoSalvate >= 0 AndAlso _ListaActiuniUndo.Count > SetariFormatare.NrPuncteUndoSalvate
            _ListaActiuniUndo.RemoveAt(0)
        End While
        GC.Collect()

        'adaugarea punctului de undo
        _ListaActiuniUndo.Add(uup)
        ' The new snapshot always becomes the current point, which also re-anchors the cursor
        ' after trimming.
        _indexInTabelUndo = _ListaActiuniUndo.Count - 1
        enableUndoRedo()
        SetContextMenuStripUndoRedo()

    End Sub

    ''' <summary>
    ''' Stores the scroll row, current row and distinct selected row indexes into the current
    ''' snapshot. Calling it before a change means undoing back to that snapshot also restores the
    ''' view. It exits when there are no points or the grid has no displayed or current cell.
    ''' </summary>
    Public Sub SetCurrentRowLiniiSelectateGridPunctUndo()
        If _ListaActiuniUndo.Count = 0 Or dgvCorpDeviz.FirstDisplayedCell Is Nothing Or dgvCorpDeviz.CurrentRow Is Nothing Then Exit Sub

        Dim lstIndexLiniiSelectate As New List(Of Integer)
        Dim row As DataGridViewRow
        For Each row In dgvCorpDeviz.SelectedRows
            If Not lstIndexLiniiSelectate.Contains(row.Index) Then
                lstIndexLiniiSelectate.Add(row.Index)
            End If
        Next row

        Dim undoPoint As clsUndoDevizPoint = _ListaActiuniUndo.Item(_indexInTabelUndo)
        undoPoint.setCurrentRowSelectedIndex(dgvCorpDeviz.FirstDisplayedCell.RowIndex, dgvCorpDeviz.CurrentRow.Index, lstIndexLiniiSelectate)
    End Sub
    ''' <summary>
    ''' Empties the history; -1 means no current point, which disables both Undo and Redo.
    ''' </summary>
    Private Sub ClearUndoPoints()
        _ListaActiuniUndo.Clear()
        _indexInTabelUndo = -1
        _afiseazaMesajCaca = True
    End Sub

    ''' <summary>
    ''' Restores snapshot IndexUndoPoint in one transaction. It deletes the estimate's rows in every
    ''' listed table, then reinserts the snapshot rows. It recalculates, restores grid position and
    ''' selection, and moves the cursor.
    ''' </summary>
    Private Sub GoToUndoPoint(ByVal IndexUndoPoint As Integer)

        Dim lstTabeleFillUndo As List(Of String) = getTabeleFillUndo()

        Dim cnn As New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
        cnn.Open()
        Dim tran As SqlClient.SqlTransaction = cnn.BeginTransaction
        Dim undoPoint As clsUndoDevizPoint = _ListaActiuniUndo.Item(IndexUndoPoint)
        Try
            Dim comandaDelete As String = ""
            Dim i As Integer
            ' Deletion runs in reverse list order, the mirror of the insert order below.
            For i = lstTabeleFillUndo.Count - 1 To 0 Step -1
                comandaDelete = "   DELETE " & vbCrLf & _
                                "   FROM " & lstTabeleFillUndo(i) & " " & vbCrLf & _
                                "   WHERE codDeviz = " & _codDeviz & _
                                IIf(_tipEditor = enum_TipEditor.DF, vbCrLf & "       AND codDecont = " & _codDecont, "").ToString

                utilDB.executeNonQuery(comandaDelete, cnn, tran)
            Next
            Dim numeTabelaFillUndo As String
            For Each numeTabelaFillUndo In lstTabeleFillUndo
                Dim tabela As DataTable = undoPoint.DsUndo.Tables(numeTabelaFillUndo)
                Dim dr As DataRow
                For Each dr In tabela.Select
                    ' Rows loaded by Fill are Unchanged, and Update skips those. Marking them
                    ' Added makes it issue INSERTs. Update accepts the changes afterwards, so the
                    ' same snapshot can be restored again later.
                    dr.SetAdded()
                Next
                Dim da As New SqlClient.SqlDataAdapter
                clsImportToSQLServer.SetInsertCommandAdapter(tabela, da, numeTabelaFillUndo)
                da.InsertCommand.Connection = cnn
                da.InsertCommand.CommandTimeout = cnn.ConnectionTimeout
                da.InsertCommand.Transaction = tran
                da.Update(tabela)
            Next
            tran.Commit()
            ' Recalculation runs through the calculate button's handler, after the commit, so it
            ' sees the restored data.
            tsbtnCalcul_Click(New Object, New System.EventArgs)

            'Pozitii utile:
            '- primul rand vizibil in grid, ce sa nu sara pe pozitia aia
            '- randul sel curent
            '- pozitiile liniilor selectate

            dgvCorpDeviz.FirstDisplayedCell = dgvCorpDeviz.Rows(undoPoint.IndexPrimaLinieVizibila).Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
            ' Uses the stored row indexes in the refilled grid. The column is kept from the
            ' current first displayed cell.
            dgvCorpDeviz.CurrentCell = dgvCorpDeviz.Rows(undoPoint.IndexCurrentRow).Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
            Dim index As Integer
            For Each index In undoPoint.IndexLiniiSelectate
                dgvCorpDeviz.Rows(index).Selected = True
            Next
            ' The cursor moves only after a successful restore. An exception leaves it unchanged
            ' and the Finally rollback undoes the partial rewrite.
            _indexInTabelUndo = IndexUndoPoint
            enableUndoRedo()
            SetContextMenuStripUndoRedo()

        Finally
            Try
                tran.Rollback()
            Catch
            End Try
            cnn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Point 0 is the oldest snapshot, so Undo needs the cursor above 0 and Redo needs a point
    ''' after it. For example, with 3 points and the cursor at 0, only Redo is enabled.
    ''' </summary>
    Private Sub enableUndoRedo()
        tsbRedo.Enabled = _indexInTabelUndo < _ListaActiuniUndo.Count - 1
        tsbUndo.Enabled = _indexInTabelUndo > 0
    End Sub
    ''' <summary>
    ''' Undo items are listed newest first. Each is labelled with the action of point i and tagged
    ''' i-1, the state before that action. For example, cursor 3 gives items for points 3, 2 and 1,
    ''' tagged 2, 1 and 0. Redo items are tagged with their own index.
    ''' </summary>
    Private Sub SetContextMenuStripUndoRedo()
        cmsUndo.Items.Clear()
        For i As Integer = _indexInTabelUndo To 1 Step -1
            Dim miUndo As New ToolStripMenuItem(_ListaActiuniUndo.Item(i).Denumire)
            miUndo.Tag = i - 1
            cmsUndo.Items.Add(miUndo)
        Next
        cmsRedo.Items.Clear()
        Dim j As Integer
        For j = _indexInTabelUndo + 1 To _ListaActiuniUndo.Count - 1 Step 1
            Dim miRedo As New ToolStripMenuItem(_ListaActiuniUndo.Item(j).Denumire)
            miRedo.Tag = j
            cmsRedo.Items.Add(miRedo)
        Next

    End Sub

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        ' Relies on the Undo button being disabled at index 0 to keep the target in range.
        GoToUndoPoint(_indexInTabelUndo - 1)
    End Sub
    Private Sub tsbUndo_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbUndo.EnabledChanged
        tssUndo.Enabled = tsbUndo.Enabled
    End Sub
    Private Sub cmsUndo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsUndo.ItemClicked
        GoToUndoPoint(CInt(e.ClickedItem.Tag))
    End Sub
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        ' Relies on the Redo button being disabled at the last point to keep the target in range.
        GoToUndoPoint(_indexInTabelUndo + 1)

    End Sub
    Private Sub tsbRedo_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRedo.EnabledChanged
        tssRedo.Enabled = tsbRedo.Enabled
    End Sub
    Private Sub cmsRedo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsRedo.ItemClicked
        GoToUndoPoint(CInt(e.ClickedItem.Tag))
    End Sub

#End Region

#Region "Aliasuri"
    Private Sub tsmiPreluareAlias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreluareAlias.Click
        populeazaAliasuri(True)
    End Sub
    ''' <summary>
    ''' Reads the alias cell of the current row when a refill is requested or the alias window
    ''' already exists for this form. It shows the window only on refill; otherwise it just
    ''' refreshes the window's label.
    ''' </summary>
    Private Sub populeazaAliasuri(ByVal RefillDateAlias As Boolean)
        Dim cellDenumireCurenta As DataGridViewCell = Nothing
        If dgvCorpDeviz.CurrentRow IsNot Nothing AndAlso (RefillDateAlias OrElse frmSelectViewAlias.isInstanced(Me)) Then
            cellDenumireCurenta = dgvCorpDeviz.CurrentRow.Cells(dgvCD_col_DenumireAlternativa.Name)
        End If
        If cellDenumireCurenta IsNot Nothing Then
            Dim frm As frmSelectViewAlias = frmSelectViewAlias.getInstance(Me)
            Dim denNoua As String = cellDenumireCurenta.Value.ToString.Split(" "c)(0)
            frm.lblDenumireCurenta.Text = cellDenumireCurenta.Value.ToString
            If RefillDateAlias Then frm.Show()
            frmWinDoc.getUniqueInstance.refreshWindowList()
        End If

    End Sub
    Private Sub tsmiResetareAlias_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiResetareAlias.Click
        ' Defaults to No, so only an explicit Yes resets anything.
        If System.Windows.Forms.MessageBox.Show("Sigur ca doriti resetarea aliasurilor randurilor selectate?", _
                            "Confirmare!", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, _
                            Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Records the selection into the current snapshot before the change, so undoing restores
        ' it.
        SetCurrentRowLiniiSelectateGridPunctUndo()

        Dim modif As Boolean = False
        ' The flag is held while aliases are overwritten from Denumire and is always cleared in
        ' Finally, even if a row fails.
        Me._ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            Dim corpDevizR As dsDeviz.corpDevizRow
            For Each corpDevizR In getSelectedCorpDevizRows(False)
                corpDevizR.DenumireAlternativa = corpDevizR.Denumire
            Next
            modif = True
        Finally
            Me._ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try


        ' The undo point is added only when the loop finishes without an exception.
        If modif Then addUndoPoint("Resetare Alias")

    End Sub


#End Region

End Class
