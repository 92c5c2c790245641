' Handles pasting clipboard articles into the estimate grid at a position the user picks (above,
' below, replacing the current row, or at the end), then selects the new rows.
' PasteArticoleInDeviz works out a starting position, calls IncrementarePozitieInDeviz to open a
' gap of one slot per clipboard item, and then fills the gap. Items copied from another estimate
' are pasted by the bgwPaste worker. Items from catalog, LPF, analysis or N1 sources are inserted
' directly inside a transaction. The renumbering rewrites every position-keyed row through
' INSERT…SELECT plus DELETE, and updates clipboard items that point at moved positions.
Option Compare Text

Imports GarneTo.ClipboardValues
Imports GarneTo.ClipboardValues.ConstanteClipboardValues

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Variabile"



#End Region
#Region "Paste articole IN deviz"
    ''' <summary>
    ''' Returns the distinct, sorted positions of the rows it inserted synchronously. The
    ''' deviz-source path and unlisted sources return an empty list, so callers skip selection for
    ''' them.
    ''' </summary>
    Private Function PasteArticoleInDeviz(ByVal LocatiePasteSpecial As GarneTo.ClipboardValues.ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial, ByVal sender As System.Object, ByVal e As System.EventArgs) As List(Of Long)
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor


            ' All four flags are always True here and are only passed on to clsPasteInDeviz.
            Dim addMod_cuModificareOrd, addMod_pastereGrup, addMod_CalculRentabilitateArticol, addMod_AdaugaSerieNoua As Boolean
            addMod_pastereGrup = True
            addMod_cuModificareOrd = True
            addMod_CalculRentabilitateArticol = True
            addMod_AdaugaSerieNoua = True
            Dim newClipboard As GarneTo.ClipboardValues.ClipboardComponents = GarneTo.ClipboardValues.ClipboardComponents.getClipboard
            Dim Cn As New Data.SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
            Dim ListaInsertataInDeviz As New List(Of GarneTo.ClipboardValues.ArticolDevizClipboardItem)
            ' This is the upper end of the range that gets shifted: one above what
            ' getPozitieMaxima returns.
            Dim pozitieMaximaIncrementareInDeviz As Long = getPozitieMaxima() + 1
            Dim PozitieMinimaIncrementareInDeviz As Long
            Me.SetCurrentRowLiniiSelectateGridPunctUndo()
            Select Case LocatiePasteSpecial
                Case ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.SubPozitia 'subpozitia
                    If dgvCorpDeviz.CurrentRow Is Nothing Then 'daca nu 
                        PozitieMinimaIncrementareInDeviz = 1
                    ElseIf dgvCorpDeviz.CurrentRow.Index >= 0 Then 'daca gridul contine randuri
                        ' Below the current row: the gap starts right after its Poz_0. For
                        ' example, Poz_0 5 gives a start of 6.
                        PozitieMinimaIncrementareInDeviz = GarneTo.Utilitare.Optim.getLongValue(CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.corpDevizRow).Poz_0) + 1
                    Else
                        PozitieMinimaIncrementareInDeviz = pozitieMaximaIncrementareInDeviz
                    End If
                Case ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.DeasupraPozitie 'deasupra pozitie
                    If dgvCorpDeviz.CurrentRow Is Nothing Then 'daca nu 
                        PozitieMinimaIncrementareInDeviz = 1
                    ElseIf dgvCorpDeviz.CurrentRow.Index >= 0 Then 'daca gridul contine randuri
                        ' Above the current row: the gap starts at its own Poz_0, so the current
                        ' row is pushed down.
                        PozitieMinimaIncrementareInDeviz = GarneTo.Utilitare.Optim.getLongValue(CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.corpDevizRow).Poz_0)
                    Else
                        PozitieMinimaIncrementareInDeviz = pozitieMaximaIncrementareInDeviz
                    End If
                Case ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.InlocuirePozitie 'inlocuire pozitie
                    'pozitia vechiului articol
                    If dgvCorpDeviz.CurrentRow Is Nothing Then 'daca nu 
                        PozitieMinimaIncrementareInDeviz = 1
                    ElseIf dgvCorpDeviz.CurrentRow.Index >= 0 Then 'daca gridul contine randuri
                        ' The position is read before ctmStergArticol_Click acts on the current
                        ' row.
                        PozitieMinimaIncrementareInDeviz = GarneTo.Utilitare.Optim.getLongValue(CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.corpDevizRow).Poz_0)
                    Else
                        PozitieMinimaIncrementareInDeviz = pozitieMaximaIncrementareInDeviz
                    End If
                    Call ctmStergArticol_Click(sender, e)
                Case ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.UltimaPozitie 'ultima pozitie
                    If dgvCorpDeviz.CurrentRow Is Nothing Then 'daca nu 
                        PozitieMinimaIncrementareInDeviz = 1
                    Else
                        ' Any existing current row sends the paste past the last position,
                        ' whatever row is selected.
                        PozitieMinimaIncrementareInDeviz = pozitieMaximaIncrementareInDeviz
                    End If
            End Select

            Select Case newClipboard.SursaCopiere
                Case ConstanteClipboardValues.SursaResursaCopiata.SursaDeviz  'lucrare categorie
                    Dim ceste As GarneTo.ClipboardValues.ArticolDevizClipboardItem = newClipboard.item(0)
                    ' If the source estimate no longer exists in Deviz, paste is disabled and the
                    ' form state is refreshed instead of pasting.
                    If GarneTo.Utilitare.Optim.getLongValue(GarneTo.Utilitare.utilDB.executeScalar("SELECT COUNT(*) FROM Deviz WHERE codDeviz=" & ceste.codDeviz.ToString, Cn)) = 0 Then
                        EnablePaste = False
                        frmDeviz_Activated(New Object, New EventArgs)
                        MessageBox.Show("Devizul din care ati copiat articolele a fost inchis. Pentru a putea lipi articolele de deviz va trebui sa redeschideti devizul si sa copiati din nou articolele dorite")
                    Else

                        ' While a previous paste is still running on the worker, nothing is done
                        ' and an empty list is returned.
                        If Me.bgwPaste.IsBusy = False Then
                            Cn.Open()
                            Dim trn As SqlClient.SqlTransaction = Cn.BeginTransaction
                            Dim cmm As New SqlClient.SqlCommand("", Cn, trn)
                            ' The command timeout reuses the connection timeout value, since
                            ' shifting large estimates can run many statements.
                            cmm.CommandTimeout = Cn.ConnectionTimeout
                            ' The gap is opened on the same transaction that is handed to the
                            ' worker, so shift and insert share one unit of work.
                            IncrementarePozitieInDeviz(cmm, PozitieMinimaIncrementareInDeviz, pozitieMaximaIncrementareInDeviz, newClipboard.items.Count)

                            _dtProgress = New GarneTo.DataSourceComponents.DSDate.ProgressBarSourceDataTable
                            ' Two bar rows are set up, indexed 0 and 1, both scaled 0 to 100. The
                            ' first is labelled for articles.
                            _dtProgress.AddProgressBarSourceRow(0, 20, "Articol", 150, 0, 0, 100, "Green", "Silver")
                            _dtProgress.AddProgressBarSourceRow(1, 20, "", 150, 0, 0, 100, "Green", "Silver")
                            frmWinDoc.getUniqueInstance.MultiProgressBar1.dataSource = _dtProgress

                            Dim PasteInDevizObject As New clsPasteInDeviz( _
                                        cmm, newClipboard, _codDeviz, _codDecont, _tipEditor, _
                                        PozitieMinimaIncrementareInDeviz, addMod_cuModificareOrd, addMod_pastereGrup, _
                                        addMod_CalculRentabilitateArticol, addMod_AdaugaSerieNoua)
                            ' The open connection, transaction and command go to the worker along
                            ' with the start position. They are not committed or closed in this
                            ' method.
                            Me.bgwPaste.RunWorkerAsync(PasteInDevizObject)
                        End If
                        Return New List(Of Long)
                    End If

                Case ConstanteClipboardValues.SursaResursaCopiata.SursaCatalog, ConstanteClipboardValues.SursaResursaCopiata.sursaLPF, ConstanteClipboardValues.SursaResursaCopiata.SursaAnaliza, ConstanteClipboardValues.SursaResursaCopiata.SursaN1
                    Cn.Open()
                    Dim trn As SqlClient.SqlTransaction = Cn.BeginTransaction
                    Try
                        Dim cmm As New SqlClient.SqlCommand("", Cn, trn)
                        cmm.CommandTimeout = Cn.ConnectionTimeout
                        IncrementarePozitieInDeviz(cmm, PozitieMinimaIncrementareInDeviz, pozitieMaximaIncrementareInDeviz, newClipboard.items.Count)
                        For Each ceste As GarneTo.ClipboardValues.ArticolResursaSursaClipboardItem In newClipboard.items
                            ' Each item is inserted at the current head of the gap. A result of 0
                            ' is treated as a failed insert.
                            Dim pozInDevizRezultat As Long = clsAddInDeviz.AdaugareInDeviz(cmm, _codDecont, _codDeviz, ceste.codResursa, ceste.tipResursa, PozitieMinimaIncrementareInDeviz, 1, ceste.cantitate, codBazaPret, False)
                            If pozInDevizRezultat = 0 Then
                                ' A failed item closes one slot of the gap: positions from the
                                ' start up to the widened maximum move down by one. Example: start
                                ' 6, 3 items, maximum 11. The first item fails, so 6..14 shift
                                ' down, rows that sat at 9 move to 8, and the maximum becomes 10.
                                ' Slots 6 and 7 stay reserved for the remaining two items.
                                IncrementarePozitieInDeviz(cmm, PozitieMinimaIncrementareInDeviz, pozitieMaximaIncrementareInDeviz + newClipboard.items.Count, -1)
                                pozitieMaximaIncrementareInDeviz -= 1
                            Else
                                ListaInsertataInDeviz.Add(New ArticolDevizClipboardItem(_codDeviz, ceste.tipResursa, PozitieMinimaIncrementareInDeviz, pozInDevizRezultat, Decimal.Zero, Decimal.Zero, ceste.cantitate.ToString))
                                ' Only a successful insert advances the head of the gap.
                                PozitieMinimaIncrementareInDeviz += 1
                            End If
                        Next
                        trn.Commit()
                    Finally
                        Try
                            ' If Commit already ran, the Rollback call throws and the empty Catch
                            ' swallows it. If an exception came earlier, it undoes the whole shift
                            ' and insert.
                            trn.Rollback()
                        Catch
                        End Try
                        Cn.Close()
                        ' The refresh, undo point and clipboard clearing run even when the paste
                        ' fails, so the grid reflects whatever the database holds.
                        fillCorpDeviz(False, "")
                        SetSaveRequired = True
                        Me.addUndoPoint("Paste articole")
                        newClipboard.clearClipboard()
                        clsCopyPaste.disableAllPaste()
                        Me.frmDeviz_Activated(New Object, New EventArgs)
                    End Try
            End Select
            Dim listaPozitii As New List(Of Long)

            For Each ArticolInserat As GarneTo.ClipboardValues.ArticolDevizClipboardItem In ListaInsertataInDeviz
                ' Duplicate positions are dropped, then the list is sorted so index 0 is the
                ' lowest new position, which callers pass on as the first row.
                If listaPozitii.Contains(ArticolInserat.pozitieInDeviz) = False Then
                    listaPozitii.Add(ArticolInserat.pozitieInDeviz)
                End If
            Next
            listaPozitii.Sort()
            PasteArticoleInDeviz = listaPozitii
        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' A parameterless overload that always returns a new empty list.
    ''' </summary>
    Private Shared Function PasteArticoleInDeviz() As List(Of Long)
        Dim listaPozitii As New List(Of Long)
        Return listaPozitii
    End Function

#Region "Meniu Poate sa fie meniu contextual, meniu principal, bara de acces rapid"

    Private Sub tsmiPasteDeasupraPozitiei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPasteDeasupraPozitiei.Click
        Dim lstNewPozitii As List(Of Long) = PasteArticoleInDeviz(ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.DeasupraPozitie, sender, e)
        If lstNewPozitii.Count > 0 Then
            ' The new positions are selected, passing the first displayed row index so the view
            ' stays where it was.
            Me.SelecteazaLiniiGrid(-1, -1, lstNewPozitii, lstNewPozitii(0), Me.dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        End If
        ' The three position modes act as a radio group: the chosen one is checked and the other
        ' two cleared. Replace does not change them.
        tsmiPasteDeasupraPozitiei.Checked = True
        tsmiPasteUltimaPozitie.Checked = False
        tsmiPasteSubPozitie.Checked = False
    End Sub

    Private Sub tsmiPasteUltimaPozitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPasteUltimaPozitie.Click
        Dim lstNewPozitii As List(Of Long) = PasteArticoleInDeviz(ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.UltimaPozitie, sender, e)
        If lstNewPozitii.Count > 0 Then
            ' For an end-of-estimate paste, the last grid row index is passed instead of the first
            ' displayed one.
            Me.SelecteazaLiniiGrid(-1, -1, lstNewPozitii, lstNewPozitii(0), Me.dgvCorpDeviz.Rows.Count - 1)
        End If
        tsmiPasteDeasupraPozitiei.Checked = False
        tsmiPasteUltimaPozitie.Checked = True
        tsmiPasteSubPozitie.Checked = False
    End Sub

    Private Sub tsmiPasteSubPozitie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPasteSubPozitie.Click
        Dim lstNewPozitii As List(Of Long) = PasteArticoleInDeviz(ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.SubPozitia, sender, e)
        If lstNewPozitii.Count > 0 Then
            Me.SelecteazaLiniiGrid(-1, -1, lstNewPozitii, lstNewPozitii(0), Me.dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        End If
        tsmiPasteDeasupraPozitiei.Checked = False
        tsmiPasteUltimaPozitie.Checked = False
        tsmiPasteSubPozitie.Checked = True
    End Sub

    Private Sub tsmiPasteInlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPasteInlocuire.Click
        Dim lstNewPozitii As List(Of Long) = PasteArticoleInDeviz(ConstanteClipboardValues.PasteSpecialDeviz.PozitiePasteSpecial.InlocuirePozitie, sender, e)
        If lstNewPozitii.Count > 0 Then
            Me.SelecteazaLiniiGrid(-1, -1, lstNewPozitii, lstNewPozitii(0), Me.dgvCorpDeviz.FirstDisplayedCell.RowIndex)
        End If
    End Sub

    Private Sub ctmPaste_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPaste.EnabledChanged
        ' Mirrors the context menu's enabled state onto the toolbar button, the main menu item and
        ' all four positional paste items, so toggling ctmPaste enables or disables every paste
        ' entry point together.
        tsb___Paste.Enabled = ctmPaste.Enabled
        PasteToolStripMenuItem.Enabled = ctmPaste.Enabled
        tsmiPasteDeasupraPozitiei.Enabled = ctmPaste.Enabled
        tsmiPasteUltimaPozitie.Enabled = ctmPaste.Enabled
        tsmiPasteSubPozitie.Enabled = ctmPaste.Enabled
        tsmiPasteInlocuire.Enabled = ctmPaste.Enabled
    End Sub
#End Region

    ''' <summary>
    ''' Marks grid rows whose Poz_0 and CR_0 match an item's pozitieInDeviz and codGrupResursa.
    ''' Every row is compared with every item. With setareCurentCell, the current cell follows each
    ''' match, so the last matching row in grid order ends up current. The list is read, not
    ''' changed.
    ''' </summary>
    Private Sub selectArticole(ByRef listaArticole As List(Of GarneTo.ClipboardValues.ArticolDevizClipboardItem), ByVal deselectare As Boolean, ByVal setareCurentCell As Boolean)
        If deselectare Then
            For Each cell As DataGridViewCell In Me.dgvCorpDeviz.SelectedCells
                cell.Selected = False
            Next
            For Each row As DataGridViewRow In Me.dgvCorpDeviz.SelectedRows
                row.Selected = False
            Next
        End If

        Dim drw As GarneTo.Utilitare.dsDeviz.corpDevizRow
        For Each row As DataGridViewRow In Me.dgvCorpDeviz.Rows
            drw = CType(CType(row.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.corpDevizRow)
            For Each item As ArticolDevizClipboardItem In listaArticole
                If GarneTo.Utilitare.Optim.getLongValue(drw.Poz_0) = item.pozitieInDeviz AndAlso _
                   GarneTo.Utilitare.Optim.getLongValue(drw("CR_0")) = item.codGrupResursa Then
                    If setareCurentCell Then Me.dgvCorpDeviz.CurrentCell = row.Cells(Me.dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)
                    row.Selected = True
                End If
            Next
        Next
    End Sub
#End Region

    Public Sub IncrementarePozitieInDeviz(ByRef cmm As SqlClient.SqlCommand, ByVal pozitieMinimaIncrementare As Long, ByVal pozitieMaximaIncrementare As Long, ByVal ValoareIncrement As Long)
        ' The field flag chooses between the UPDATE-based renumbering and the copy-and-delete one
        ' below. Both take the same range and increment.
        If _IncrementarePozitieInDevizCuModificare_codGrupResursa Then
            Me.IncrementarePozitieInDeviz_UpdatePozitieInDeviz(cmm, pozitieMinimaIncrementare, pozitieMaximaIncrementare, ValoareIncrement)
        Else
            Me.IncrementarePozitieInDeviz_InsertIntoSelect(cmm, pozitieMinimaIncrementare, pozitieMaximaIncrementare, ValoareIncrement)
        End If
    End Sub
    Public Sub IncrementarePozitieInDeviz_InsertIntoSelect(ByRef cmm As SqlClient.SqlCommand, ByVal pozitieMinimaIncrementare As Long, ByVal pozitieMaximaIncrementare As Long, ByVal ValoareIncrement As Long)
        Dim cmd, insertStr, selectStr As String
        Dim lstTabeleInIncrementarePozitieDeviz As String = getTabeleInsertCopyPaste(_tipEditor)
        Dim lstTabeleInIncrementarePozitieDeviz_Delete As String = inversareSubItemuri(lstTabeleInIncrementarePozitieDeviz, ", ")
        ' For a positive increment, positions run from the top of the range down to the minimum.
        ' Each row then moves into a slot already vacated, and never onto a row not yet moved.
        ' Example: min 6, max 11, increment 3 moves 11→14, 10→13 … 6→9.
        Dim startPoz As Long = pozitieMinimaIncrementare, endpois As Long = pozitieMaximaIncrementare
        Dim increPoz As Long = -1
        ' A negative increment reverses the walk to go upward from the minimum, for the same
        ' reason: each target slot has already been emptied.
        If ValoareIncrement < 0 Then
            startPoz = pozitieMaximaIncrementare
            endpois = pozitieMinimaIncrementare
            increPoz = 1
        End If
        For poz As Long = endpois To startPoz Step increPoz
            For Each nume_tabela As String In lstTabeleInIncrementarePozitieDeviz.Split(",")
                insertStr = ""
                selectStr = ""
                ' Column lists come from the cached information schema for each table. The
                ' PozitieInDeviz column is replaced by the new position as a literal, and every
                ' other column is copied as is.
                For Each column As GarneTo.Utilitare.dsUtileAplicatie.information_schema___columnsRow In GarneTo.Utilitare.utileAplicatie.Information__schema.columns.Selecteaza("TABLE_NAME=" & nume_tabela)
                    insertStr &= ", " & column("column_name").ToString
                    Select Case column("column_name").ToString.ToLower
                        Case "pozitieindeviz".ToLower
                            selectStr &= ", " & (poz + ValoareIncrement).ToString & " AS " & column("column_name").ToString
                        Case Else
                            selectStr &= ", " & column("column_name").ToString
                    End Select
                Next
                ' Substring(2) strips the leading ", " left by the concatenation loop. Quotes are
                ' removed from the table names taken from the list.
                cmd = "   INSERT INTO " & nume_tabela.Replace("'", "").Trim & _
                       vbCrLf & "       (" & insertStr.Substring(2).Trim & ")" & _
                       vbCrLf & "   SELECT " & selectStr.Substring(2).Trim & _
                       vbCrLf & "   FROM " & nume_tabela.Replace("'", "").Trim & _
                       vbCrLf & "   WHERE codDeviz=" & _codDeviz & " AND PozitieInDeviz=" & poz & _
                       IIf(_tipEditor = GarneTo.Utilitare.enum_TipEditor.tip_Deviz_ValoricCheltuieli, " AND codDecont=" & _codDecont, "").ToString
                GarneTo.Utilitare.utilDB.executeScalar(cmd, cmm)
            Next
            ' The old rows are deleted only after every table has its copy, walking the tables in
            ' the reverse of the insert order.
            For Each nume_tabela As String In lstTabeleInIncrementarePozitieDeviz_Delete.Split(",")
                cmd = "   DELETE FROM " & nume_tabela.Replace("'", "") & _
                      vbCrLf & "   WHERE codDeviz=" & _codDeviz & " AND PozitieInDeviz=" & poz & _
                      IIf(_tipEditor = GarneTo.Utilitare.enum_TipEditor.tip_Deviz_ValoricCheltuieli, " AND codDecont=" & _codDecont, "").ToString
                GarneTo.Utilitare.utilDB.executeScalar(cmd, cmm)
            Next

            ' Clipboard items copied from this same estimate are moved along with their rows, so a
            ' later paste still finds them at their new position.
            If ClipboardComponents.getClipboard.SursaCopiere = ConstanteClipboardValues.SursaResursaCopiata.SursaDeviz Then
                For Each articolCopiat As GarneTo.ClipboardValues.ArticolDevizClipboardItem In ClipboardComponents.getClipboard.items
                    If articolCopiat.codDeviz = _codDeviz AndAlso articolCopiat.pozitieInDeviz = poz Then
                        articolCopiat.pozitieInDeviz += ValoareIncrement
                    End If
                Next
            End If
            ' Called once per moved position with the old and new position.
            inversareGrupResursa(poz, poz + ValoareIncrement)

        Next
    End Sub

End Class
