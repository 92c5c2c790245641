' Handles selection-driven work on the deviz body grid dgvCorpDeviz. It moves selected level-1
' groups past their neighbours inside one SQL transaction, then restores the selection and scroll
' position. It also re-selects rows flagged LinieSelectata and collects runs of selected rows into
' lists of ArticolDevizClipboardItem. It keeps the grid's context menus in step with the
' selection: set-value items are enabled per column of the selected cells, and EnabledChanged
' handlers roll sub-item states up into their parent items. Bulk symbol and name edits go through
' a replace dialog and add an undo point only when a cell was written; Option Compare Text makes
' the = and Select Case string tests here case-insensitive.
Option Compare Text
Imports System.ComponentModel
Imports Garneto.ClipboardValues
Imports Garneto.ClipboardValues.ClipboardComponents
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves each selected level-1 row whose Tip is not 8 past its nearest qualifying neighbour in
    ''' walk order. AdunaCuUn walks the grid bottom to top, so the neighbour is the qualifying row
    ''' below; ScadeDinUn walks top to bottom, so it is the one above. Pairs are collected first,
    ''' then each is passed to inversareGrupResursa on one connection and transaction, so all swaps
    ''' commit together. The grid is then refilled, the clipboard positions reselected, and the view
    ''' shifted ten rows when the selection reaches the visible edge.
    ''' </summary>
    Private Sub MoveSelectedRowsInDeviz(ByVal tipIncrementare As enum_tipIncrenentare)
        Dim rowIndexInceput As Integer, rowIndexSfarsit As Integer, incrementareCicla As Integer
        ' Bounds are 1-based counts; the loop reads row rowIndex - 1.
        Select Case tipIncrementare
            Case enum_tipIncrenentare.AdunaCuUn
                rowIndexInceput = dgvCorpDeviz.Rows.Count
                rowIndexSfarsit = 1
                incrementareCicla = -1
            Case enum_tipIncrenentare.ScadeDinUn
                rowIndexInceput = 1
                rowIndexSfarsit = dgvCorpDeviz.Rows.Count
                incrementareCicla = 1
        End Select
        Dim sqlConn As New SqlConnection(_EdDevizDataBaseConnectionString)
        sqlConn.Open()
        Dim sqlTran As SqlTransaction
        sqlTran = sqlConn.BeginTransaction
        ' Last qualifying row seen in walk order; it is Nothing until the first one, so the first
        ' qualifying row walked is never paired even when selected.
        Dim noduDupaCareTrebuieInserat As dsDeviz.corpDevizRow = Nothing
        Try
            ' Stays True for the whole move and is cleared in Finally, marking the selection
            ' changes made here as coming from code.
            _SelectareLiniiDinCod = True
            Dim gruriDeScambiat As New List(Of clsIstoricModoficari)
            For rowIndex As Integer = rowIndexInceput To rowIndexSfarsit Step incrementareCicla
                Dim gridDataRow As DataGridViewRow = dgvCorpDeviz.Rows(rowIndex - 1)
                Dim virtualRow As dsDeviz.corpDevizRow = DirectCast(DirectCast(gridDataRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
                If virtualRow.Tip <> 8 AndAlso virtualRow.Nivel = 1 Then
                    ' Records the pair (this Poz_0, neighbour Poz_0). The neighbour is updated
                    ' below for selected rows too, so in a run of selected rows each pairs with
                    ' the previous row of the run: walking A, B(sel), C(sel) gives (B, A) and (C,
                    ' B).
                    If gridDataRow.Selected AndAlso noduDupaCareTrebuieInserat IsNot Nothing Then
                        gruriDeScambiat.Add(New clsIstoricModoficari(Optim.getLongValue(virtualRow.Poz_0), Optim.getLongValue(noduDupaCareTrebuieInserat.Poz_0)))
                    End If
                    noduDupaCareTrebuieInserat = DirectCast(DirectCast(gridDataRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
                End If
            Next
            Try
                ' Runs before any swap, while the grid still shows the old layout; after the
                ' refill, the clipboard items' pozitieInDeviz values are read back to reselect
                ' rows.
                AddToClipboard_SelectedItems(True, ConstanteClipboardValues.TipCopiere.despartireGrup)
                For Each rowGrupAMutat As clsIstoricModoficari In gruriDeScambiat
                    inversareGrupResursa(sqlConn, sqlTran, rowGrupAMutat.ValoareVeche, rowGrupAMutat.ValoareNoua)
                Next
                ' Committed before the refill, so the grid is reloaded only after the swaps are
                ' final.
                sqlTran.Commit()

                fillCorpDeviz(False, "")

                Dim listaPozitiiSelectate As New List(Of Long)
                ' Starting minimum larger than any expected position; it stays unchanged when the
                ' clipboard is empty or did not come from the deviz.
                Dim minPozResursaTaiata As Long = 99999999999999999
                If ClipboardComponents.getClipboard.SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.deviz Then
                    For Each articolClipboardItem As ArticolDevizClipboardItem In ClipboardComponents.getClipboard.items
                        listaPozitiiSelectate.Add(articolClipboardItem.pozitieInDeviz)
                        If minPozResursaTaiata > articolClipboardItem.pozitieInDeviz Then
                            minPozResursaTaiata = articolClipboardItem.pozitieInDeviz
                        End If
                    Next
                End If
                ' Passes the collected positions, their minimum and the current first displayed
                ' row index.
                SelecteazaLiniiGrid(-1, -1, listaPozitiiSelectate, minPozResursaTaiata, dgvCorpDeviz.FirstDisplayedCell.RowIndex)
                ' When the selected row sits at the top edge (AdunaCuUn) or the bottom edge
                ' (ScadeDinUn) of the view, a new first visible index is stored and the timer is
                ' enabled to apply it.
                Select Case tipIncrementare
                    Case enum_tipIncrenentare.AdunaCuUn
                        If dgvCorpDeviz.Rows(dgvCorpDeviz.FirstDisplayedCell.RowIndex).Selected Then
                            ' Example: first displayed row 25 gives target 15; when it is below 10
                            ' the target is 0, so it never goes negative.
                            If dgvCorpDeviz.FirstDisplayedCell.RowIndex >= 10 Then
                                _rowIndexPrimaCelulaVizibila_Fill = dgvCorpDeviz.FirstDisplayedCell.RowIndex - 10
                                TimerSetarePrimaCelulaVizibila.Enabled = True
                            Else
                                _rowIndexPrimaCelulaVizibila_Fill = 0
                                TimerSetarePrimaCelulaVizibila.Enabled = True
                            End If
                        End If
                    Case enum_tipIncrenentare.ScadeDinUn
                        Dim lastRowVisible As Integer
                        ' The index one past the displayed rows can equal Rows.Count: 50 rows,
                        ' first displayed 45 and 6 displayed gives 51, clamped to 49 before
                        ' indexing Rows.
                        lastRowVisible = dgvCorpDeviz.DisplayedRowCount(False) + dgvCorpDeviz.FirstDisplayedCell.RowIndex
                        If lastRowVisible >= dgvCorpDeviz.Rows.Count Then
                            lastRowVisible = dgvCorpDeviz.Rows.Count - 1
                        End If
                        If dgvCorpDeviz.Rows(lastRowVisible).Selected Then
                            ' With 100 rows, last visible 60 moves the first visible row by +10;
                            ' last visible 95 makes 105 > 100, so the target becomes the last row,
                            ' 99.
                            If lastRowVisible + 10 <= dgvCorpDeviz.Rows.Count Then
                                _rowIndexPrimaCelulaVizibila_Fill = dgvCorpDeviz.FirstDisplayedCell.RowIndex + 10
                                TimerSetarePrimaCelulaVizibila.Enabled = True
                            Else
                                _rowIndexPrimaCelulaVizibila_Fill = dgvCorpDeviz.Rows.Count - 1
                                TimerSetarePrimaCelulaVizibila.Enabled = True
                            End If
                        End If
                End Select
            Catch ex As Exception
                ' Rolls back any swaps not yet committed, refills the grid from the data, then
                ' passes the error on.
                Try
                    sqlTran.Rollback()
                Catch
                End Try
                fillCorpDeviz(False, "")
                Throw ex
            End Try
        Finally
            ' Cleared first, so later selection events count as user input even if the rollback or
            ' close below fails.
            _SelectareLiniiDinCod = False
            Try
                ' Rollback throws once the transaction has completed, as after the Commit or the
                ' rollback above. The empty Catch absorbs that so Close still runs and an
                ' exception from the Try is not replaced.
                sqlTran.Rollback()
            Catch
            End Try
            ' Runs on every path, including after the rethrow in the Catch.
            sqlConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid selection from the LinieSelectata flag of each bound row. With
    ''' deselectareVechi, cell, row and column selections are cleared first; otherwise flagged rows
    ''' are added to whatever is already selected.
    ''' </summary>
    Private Sub selectareLiniiCorpDeviz(ByVal deselectareVechi As Boolean, ByVal coloanaVerificare As String, ByVal valoareVerificare As Object)
        If deselectareVechi Then
            For Each celula As DataGridViewCell In dgvCorpDeviz.SelectedCells
                celula.Selected = False
            Next
            For Each rand As DataGridViewRow In dgvCorpDeviz.SelectedRows
                rand.Selected = False
            Next
            For Each col As DataGridViewColumn In dgvCorpDeviz.SelectedColumns
                col.Selected = False
            Next
        End If
        Dim primaLinieVizibila_deja_setata As Boolean
        primaLinieVizibila_deja_setata = False
        For Each ultimaRandInserata As DataGridViewRow In dgvCorpDeviz.Rows
            Dim randVirtualcorpDeviz As dsDeviz.corpDevizRow = DirectCast(DirectCast(ultimaRandInserata.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            If randVirtualcorpDeviz.LinieSelectata = True Then
                ' Only the first flagged row gets the current cell, in the column of the first
                ' displayed cell, and it is set before that row is marked selected, so later
                ' flagged rows do not take it.
                If primaLinieVizibila_deja_setata = False Then
                    dgvCorpDeviz.CurrentCell = ultimaRandInserata.Cells(dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
                    primaLinieVizibila_deja_setata = True
                End If
                ultimaRandInserata.Selected = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Groups selected qualifying rows into runs. Rows qualify at level 1, or, when
    ''' inclusivResurseLista is True, when Sursa is "L". A selected row joins the current run; an
    ''' unselected qualifying row closes it; non-qualifying rows are skipped without breaking a run.
    ''' Example: qualifying rows A(sel), B(sel), C, D(sel) give [[A, B], [D]]. An empty selection
    ''' gives an empty list.
    ''' </summary>
    Private Function getGrupuriArticoleSelectate(ByVal inclusivResurseLista As Boolean) As List(Of List(Of ArticolDevizClipboardItem))
        Dim reteteCopiate As New List(Of List(Of ArticolDevizClipboardItem))
        Dim ultimaRetetaInscrisaInVector As dsDeviz.corpDevizRow = Nothing
        Dim reteta_temp As New List(Of ArticolDevizClipboardItem)
        For Each grutVeridicVirtualOldCopy As DataGridViewRow In dgvCorpDeviz.Rows
            Dim grutVeridicVirtualOld As dsDeviz.corpDevizRow = DirectCast(DirectCast(grutVeridicVirtualOldCopy.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            ' Under Option Compare Text, a Sursa of "l" also matches.
            If grutVeridicVirtualOld.Nivel = 1 OrElse (inclusivResurseLista = True AndAlso grutVeridicVirtualOld.Sursa = "L") Then
                If grutVeridicVirtualOldCopy.Selected Then
                    Dim codResursa_IN_OLD As Long = Optim.getLongValue(grutVeridicVirtualOld.Item("CR_0"))
                    Dim pozBun_IN_OLD As Long = Optim.getLongValue(grutVeridicVirtualOld.Poz_0)
                    Dim cantitateInGrupResursa As Decimal = Optim.getDecimalValue(grutVeridicVirtualOld.Item("cntDB"))
                    Dim greutateGrupResursa As Decimal = Optim.getDecimalValue(grutVeridicVirtualOld.Item("Greutate"))
                    Dim sursaInGrupResursa As String = grutVeridicVirtualOld.Sursa
                    ' Level-1 rows become a grupResursaSimpla item; the other qualifying rows ("L"
                    ' below level 1) keep their own Tip and also carry Poz_1 and codResursa.
                    If grutVeridicVirtualOld.Nivel = 1 Then
                        reteta_temp.Add(New ArticolDevizClipboardItem(_codDeviz, enum_TipResursaSelectat.grupResursaSimpla, pozBun_IN_OLD, codResursa_IN_OLD, cantitateInGrupResursa, greutateGrupResursa, sursaInGrupResursa))
                    Else
                        reteta_temp.Add(New ArticolDevizClipboardItem(_codDeviz, grutVeridicVirtualOld.Tip, pozBun_IN_OLD, codResursa_IN_OLD, grutVeridicVirtualOld.Poz_1, Optim.getLongValue(grutVeridicVirtualOld.Item("codResursa")), cantitateInGrupResursa, greutateGrupResursa, sursaInGrupResursa))
                    End If
                Else
                    ' End of a run: it is stored and a fresh list started, so the stored run is
                    ' not changed later.
                    If reteta_temp.Count > 0 Then
                        reteteCopiate.Add(reteta_temp)
                        reteta_temp = New List(Of ArticolDevizClipboardItem)
                    End If
                End If
            End If
        Next
        ' A run that reaches the last row has no unselected row after it, so it is flushed here.
        If reteta_temp.Count > 0 Then
            reteteCopiate.Add(reteta_temp)
            reteta_temp = New List(Of ArticolDevizClipboardItem)
        End If
        Return reteteCopiate
    End Function
    ''' <summary>
    ''' Uses the same run grouping as getGrupuriArticoleSelectate, but only rows with Tip 1 to 5
    ''' qualify. Each item records the CR_0 group position, Poz_0, the position from the column one
    ''' level up, codResursa, CantitateCuSpor (rather than cntDB), Greutate and Sursa.
    ''' </summary>
    Private Function getGrupuriResurseRetetaSelectate() As List(Of List(Of ArticolDevizClipboardItem))
        Dim reteteCopiate As New List(Of List(Of ArticolDevizClipboardItem))
        Dim ultimaRetetaInscrisaInVector As dsDeviz.corpDevizRow = Nothing
        Dim reteta_temp As New List(Of ArticolDevizClipboardItem)
        Dim pozGrupNormComp As Long = 0
        For Each grutVeridicVirtualOldCopy As DataGridViewRow In dgvCorpDeviz.Rows
            Dim grutVeridicVirtualOld As dsDeviz.corpDevizRow = DirectCast(DirectCast(grutVeridicVirtualOldCopy.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            If grutVeridicVirtualOld.Tip >= 1 AndAlso grutVeridicVirtualOld.Tip <= 5 Then
                If grutVeridicVirtualOldCopy.Selected Then
                    pozGrupNormComp = Optim.getLongValue(grutVeridicVirtualOld.Item("CR_0"))
                    Dim poz_norma_compusa As Long, cod_resursa As Long, poz_grup_resursa_simpla_composita As Long
                    Dim cantitateGrupResursa As Decimal, greutatePoz As Decimal
                    Dim sursa As String
                    poz_norma_compusa = Optim.getLongValue(grutVeridicVirtualOld.Item("Poz_0"))
                    cod_resursa = grutVeridicVirtualOld.codResursa
                    ' The column name is built from Nivel: a row at Nivel 3 reads "Poz_2" and
                    ' Nivel 1 reads "Poz_0", so a Poz_ column must exist for each level that
                    ' occurs.
                    poz_grup_resursa_simpla_composita = Optim.getLongValue(grutVeridicVirtualOld.Item("Poz_" & (grutVeridicVirtualOld.Nivel - 1)))
                    cantitateGrupResursa = Optim.getDecimalValue(grutVeridicVirtualOld.Item("CantitateCuSpor"))
                    greutatePoz = Optim.getDecimalValue(grutVeridicVirtualOld.Item("Greutate"))
                    sursa = grutVeridicVirtualOld.Sursa
                    reteta_temp.Add(New ArticolDevizClipboardItem(_codDeviz, grutVeridicVirtualOld.Tip, poz_norma_compusa, pozGrupNormComp, poz_grup_resursa_simpla_composita, cod_resursa, cantitateGrupResursa, greutatePoz, sursa))
                Else
                    If reteta_temp.Count > 0 Then
                        reteteCopiate.Add(reteta_temp)
                        reteta_temp = New List(Of ArticolDevizClipboardItem)
                    End If
                End If
            End If
        Next
        If reteta_temp.Count > 0 Then
            reteteCopiate.Add(reteta_temp)
            reteta_temp = New List(Of ArticolDevizClipboardItem)
        End If
        Return reteteCopiate
    End Function
    Private Sub dgvCorpDeviz_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvCorpDeviz.CellMouseDown
        ' A right click on a column header (RowIndex -1, real column) switches the grid's context
        ' menu to the column menu; this handler never switches it back.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex = -1 And e.ColumnIndex > -1 Then
            dgvCorpDeviz.ContextMenuStrip = cmsColoaneCorpDeviz
        End If
    End Sub

    Private Sub dgvCorpDeviz_RowHeightChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvCorpDeviz.RowHeightChanged
        ' Copies a height changed in the grid into InaltimeLinie, writing only when they differ so
        ' an unchanged height leaves the data row untouched.
        Dim virtualCurrentRow As dsDeviz.corpDevizRow = DirectCast(DirectCast(e.Row.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        If virtualCurrentRow.InaltimeLinie <> e.Row.Height Then
            virtualCurrentRow.InaltimeLinie = e.Row.Height
        End If
    End Sub

    Private Sub cmsDeviz_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsDeviz.Opening
        Dim vc As dsDeviz.corpDevizRow, drv As DataRowView, currentRow As DataGridViewRow
        ' Set-value items are refreshed from the current selection before the menu shows.
        ActivareMeniuriSetareValoriCeluleSelectate()

        If dgvCorpDeviz.CurrentRow IsNot Nothing Then
            currentRow = dgvCorpDeviz.CurrentRow
            drv = DirectCast(currentRow.DataBoundItem, DataRowView)
            vc = DirectCast(drv.Row, dsDeviz.corpDevizRow)
            ' Enabled only when the current row's Tip is 1 to 5, the same range
            ' getGrupuriResurseRetetaSelectate collects.
            cmnScadRes.Enabled = vc.Tip >= 1 AndAlso vc.Tip <= 5

            tsmiIncadrare.Enabled = True
        Else
            cmnScadRes.Enabled = False

            tsmiIncadrare.Enabled = False
        End If
        ' tsmiNouResursa is one item shared by two menus. It is moved into ToolStripMenuItem2 at
        ' index 1 here and back into tsmiNou at index 0 when the file menu opens, so each menu
        ' shows it while open.
        If ToolStripMenuItem2.DropDownItems.Contains(tsmiNouResursa) = False Then
            tsmiNou.DropDownItems.Remove(tsmiNouResursa)
            ToolStripMenuItem2.DropDownItems.Insert(1, tsmiNouResursa)
        End If

    End Sub

    ''' <summary>
    ''' Runs on tsmiFisier's DropDownOpening and puts tsmiNouResursa back as the first item of
    ''' tsmiNou.
    ''' </summary>
    Private Sub tsmiNou_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFisier.DropDownOpening
        If tsmiNou.DropDownItems.Contains(tsmiNouResursa) = False Then
            ToolStripMenuItem2.DropDownItems.Remove(tsmiNouResursa)
            tsmiNou.DropDownItems.Insert(0, tsmiNouResursa)
        End If
    End Sub

    ''' <summary>
    ''' Sets item visibility by editor mode, disables every set-value item, then lets each visible
    ''' selected cell enable the item for its column. An item ends up enabled only if at least one
    ''' visible selected cell lies in its column. Each Enabled change raises the EnabledChanged
    ''' handlers below, which recompute the parent items.
    ''' </summary>
    Private Sub ActivareMeniuriSetareValoriCeluleSelectate()
        ' In situatie mode only the decont quantity item is shown; in other modes the quantity,
        ' total quantity and site transport price items are shown.
        tsmiSetareCantitate.Visible = _tipEditor <> enum_TipEditor.situatie
        tsmiSetareCantitateTotala.Visible = _tipEditor <> enum_TipEditor.situatie
        tsmiSetarePretTransportSantier.Visible = _tipEditor <> enum_TipEditor.situatie
        tsmiSetareCantitateDecont.Visible = _tipEditor = enum_TipEditor.situatie
        tsmiSetareSporMaterial.Enabled = False
        tsmiSetareSporManopera.Enabled = False
        tsmiSetareSporUtilaj.Enabled = False
        tsmiSetareSporTransport.Enabled = False
        tsmiSetareIndexMaterial.Enabled = False
        tsmiSetareIndexManopera.Enabled = False
        tsmiSetareIndexUtilaj.Enabled = False
        tsmiSetareIndexTransport.Enabled = False
        tsmiSetareIndexSantier.Enabled = False
        tsmiSetareCantitate.Enabled = False

        tsmiSetareCantitateTotala.Enabled = False

        tsmiSetarePretTransportSantier.Enabled = False

        tsmiSetareCantitateDecont.Enabled = False
        tsmiSetareSimbol.Enabled = False
        tsmiSetareDenumire.Enabled = False
        tsmiSetareUM.Enabled = False
        tsmiSetareParametriiNormaCompusa.Enabled = False
        tsmiSetareNotaDeSubsol.Enabled = False
        tsmiSetareObservatiiInterne.Enabled = False
        CantitateSuplimentataToolStripMenuItem.Enabled = False
        tsmiCntRealizat.Enabled = False
        tsmiRenuntArticol.Enabled = False
        cmnInlocuire.Visible = True 'este activat pe fiecare coloana in parte

        ' Norm parameters can be set only when exactly one row is selected and its Sursa is "NC",
        ' in any case under Option Compare Text.
        If dgvCorpDeviz.SelectedRows.Count = 1 Then
            Dim temp As DataRow = DirectCast(dgvCorpDeviz.SelectedRows(0).DataBoundItem, DataRowView).Row
            If temp("Sursa").ToString = "NC" Then
                tsmiSetareParametriiNormaCompusa.Enabled = True
            End If
        End If

        For Each celula As DataGridViewCell In dgvCorpDeviz.SelectedCells
            If celula.Visible Then

                Select Case dgvCorpDeviz.Columns(celula.ColumnIndex).Name
                    Case dgvCD_col_SporDB1.Name
                        tsmiSetareSporMaterial.Enabled = True
                    Case dgvCD_col_SporDB2.Name
                        tsmiSetareSporManopera.Enabled = True
                    Case dgvCD_col_SporDB3.Name 'daca sunt sporuri
                        tsmiSetareSporUtilaj.Enabled = True
                    Case dgvCD_col_SporDB4.Name
                        tsmiSetareSporTransport.Enabled = True
                    Case dgvCD_col_IndexDB1.Name
                        tsmiSetareIndexMaterial.Enabled = True
                    Case dgvCD_col_IndexDB2.Name
                        tsmiSetareIndexManopera.Enabled = True
                    Case dgvCD_col_IndexDB3.Name
                        tsmiSetareIndexUtilaj.Enabled = True
                    Case dgvCD_col_IndexDB4.Name
                        tsmiSetareIndexTransport.Enabled = True
                    Case dgvCD_col_IndexDB7.Name
                        tsmiSetareIndexSantier.Enabled = True
                    Case dgvCD_col_cntDB.Name
                        tsmiSetareCantitate.Enabled = True
                    Case dgvCD_col_Cantitate.Name
                        tsmiSetareCantitateTotala.Enabled = True
                    Case dgvCD_col_PretUnitarTransportSantierGrupResursa.Name
                        tsmiSetarePretTransportSantier.Enabled = True
                    Case dgvCD_col_AdDB.Name
                        ' These three items need both the matching visibility toggle checked and
                        ' the situatie editor.
                        CantitateSuplimentataToolStripMenuItem.Enabled = tsmi_Vizibilitate_Suplimentat.Checked And _tipEditor = enum_TipEditor.situatie
                    Case dgvCD_col_RzDB.Name
                        tsmiCntRealizat.Enabled = tsmi_Vizibilitate_Realizat.Checked And _tipEditor = enum_TipEditor.situatie
                    Case dgvCD_col_RtDB.Name
                        tsmiRenuntArticol.Enabled = tsmi_Vizibilitate_Renuntat.Checked And _tipEditor = enum_TipEditor.situatie
                    Case dgvCD_col_Simbol.Name
                        tsmiSetareSimbol.Enabled = True
                    Case dgvCD_col_Denumire.Name, dgvCD_col_DenumireAlternativa.Name
                        tsmiSetareDenumire.Enabled = True
                    Case dgvCD_col_UM.Name
                        tsmiSetareUM.Enabled = True
                    Case dgvCD_col_NotaSubsol.Name
                        tsmiSetareNotaDeSubsol.Enabled = True
                    Case dgvCD_col_ObservatiiInterne.Name
                        tsmiSetareObservatiiInterne.Enabled = True
                End Select
            End If
        Next
    End Sub
    Private Sub tsmiSetareIndex_Subitems_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSetareIndexMaterial.EnabledChanged, tsmiSetareIndexManopera.EnabledChanged, tsmiSetareIndexUtilaj.EnabledChanged, tsmiSetareIndexTransport.EnabledChanged
        ' The parent Index item is enabled when any of the four listed sub-items is.
        tsmiSetareIndex.Enabled = tsmiSetareIndexMaterial.Enabled Or tsmiSetareIndexManopera.Enabled Or tsmiSetareIndexUtilaj.Enabled Or tsmiSetareIndexTransport.Enabled
    End Sub
    Private Sub tsmiSetareSpor_Subitems_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSetareSporMaterial.EnabledChanged, tsmiSetareSporManopera.EnabledChanged, tsmiSetareSporUtilaj.EnabledChanged, tsmiSetareSporTransport.EnabledChanged
        tsmiSetareSpor.Enabled = tsmiSetareSporMaterial.Enabled Or tsmiSetareSporManopera.Enabled Or tsmiSetareSporUtilaj.Enabled Or tsmiSetareSporTransport.Enabled
    End Sub
    ''' <summary>
    ''' Recomputes tsmiSetare from the listed items. Because tsmiSetareSpor and tsmiSetareIndex are
    ''' among the handled senders, changes in their sub-items propagate up to it as well. The
    ''' all-values and reset items follow their parent's state.
    ''' </summary>
    Private Sub tsmiSetare_Subitems_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSetareSpor.EnabledChanged, tsmiSetareIndex.EnabledChanged, tsmiSetareCantitate.EnabledChanged, tsmiSetareCantitateDecont.EnabledChanged, tsmiSetareSimbol.EnabledChanged, tsmiSetareDenumire.EnabledChanged, tsmiSetareNotaDeSubsol.EnabledChanged, tsmiSetareCantitateTotala.EnabledChanged, tsmiSetarePretTransportSantier.EnabledChanged, tsmiSetareObservatiiInterne.EnabledChanged
        tsmiSetare.Enabled = tsmiSetareSpor.Enabled Or tsmiSetareIndex.Enabled Or tsmiSetareSimbol.Enabled Or tsmiSetareDenumire.Enabled Or tsmiSetareCantitate.Enabled Or tsmiSetareCantitateTotala.Enabled Or tsmiSetarePretTransportSantier.Enabled Or tsmiSetareCantitateDecont.Enabled Or tsmiSetareNotaDeSubsol.Enabled Or tsmiSetareObservatiiInterne.Enabled

        tsmiSetareSporToate.Enabled = tsmiSetareSpor.Enabled
        tsmiResetareSporuri.Enabled = tsmiSetareSpor.Enabled

        tsmiSetareIndexToate.Enabled = tsmiSetareIndex.Enabled
        tsmiResetareIndex.Enabled = tsmiSetareIndex.Enabled
    End Sub
    Private Sub tsmiSetareSimbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetareSimbol.Click
        ' Undo bookkeeping runs before the edit. The flag marks the cell writes as external to the
        ' grid and is reset in Finally, even when the dialog or a write throws. An undo point is
        ' added only when Inlocuieste reports a write.
        SetCurrentRowLiniiSelectateGridPunctUndo()
        Dim undopoint As Boolean = False
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            undopoint = Inlocuieste(dgvCD_col_Simbol)
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        If undopoint Then addUndoPoint("Editare multipla simbol in deviz")
    End Sub
    ''' <summary>
    ''' Shows the replace dialog, seeded with "*", and applies it to the selected cells of coloana.
    ''' A search text of "*" replaces the whole value; a quoted star writes nothing; any other text
    ''' is replaced inside each value, so "Zid 20cm" with 20 → 25 gives "Zid 25cm". Returns True
    ''' when any cell was written, even if Replace left its text unchanged, and False on cancel.
    ''' </summary>
    Private Function Inlocuieste(ByVal coloana As DataGridViewColumn) As Boolean
        Dim edituriministru As Boolean = False
        Dim fr As New frmInlocuireString("*")
        If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each ce As DataGridViewCell In getCeluleSelectateByColumnName(coloana.Name)
                Select Case fr.TextDeInlocuit
                    Case "*"
                        ce.Value = fr.TextNou
                        edituriministru = True
                    Case Chr(34) & "*" & Chr(34) 'adica ""*"" 
                    Case Else
                        ' String.Replace is ordinal and case-sensitive; Option Compare Text does
                        ' not apply to it.
                        ce.Value = ce.Value.ToString.Replace(fr.TextDeInlocuit, fr.TextNou)
                        edituriministru = True
                End Select
            Next
        End If

        Return edituriministru
    End Function
    Private Sub tsmiSetareDenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSetareDenumire.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        Dim undopoint As Boolean = False
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            ' Writes go only to the cells selected in the alternative-name column.
            undopoint = Inlocuieste(dgvCD_col_DenumireAlternativa)
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        If undopoint Then addUndoPoint("Editare multipla denumire in deviz")
    End Sub
End Class
