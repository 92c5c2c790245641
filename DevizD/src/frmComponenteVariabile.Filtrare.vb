' Handles the context menu of the dgvIndiciCAEN grid on frmComponenteVariabile. It can generate
' reference prices for the selected rows, overwrite prices from another date picked in a dialog,
' and set or clear per-column filters. The cancel handlers clear one or all of three filter
' strings, restore the column header look, then call setFilterICAEN to reapply what remains. The
' filter text boxes act only on Enter: each passes its text and a TipFiltrare kind to
' filtreazaIndiciMeniu, then closes cmsGridICAEN. Option Compare Text makes the string comparisons
' here case-insensitive, including the Select Case on column names.
Option Compare Text

Imports GarneTo.DataSourceComponents

Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

    Private Sub tsmiCrearePreturiReferintaGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiCrearePreturiReferintaGrid.Click
        ' Codes of the selected rows; each cell value is converted to Long as it is added.
        Dim listaCoduri As New List(Of Long)

        ' randuriCuSelectie supplies the rows to act on; if it yields none, the list stays empty
        ' and is still passed on.
        For Each dgvr As DataGridViewRow In GarneTo.Utilitare.utilControale.randuriCuSelectie(dgvIndiciCAEN)
            listaCoduri.Add(dgvr.Cells(dgcolCodCAEN.Name).Value)
        Next
        Me.Cursor = Cursors.WaitCursor
        ' saveICAEN runs before the generation, with the wait cursor already shown, and that order
        ' is kept.
        saveICAEN()
        ' Prefix and date are read from row 0 only, so the grid must hold at least one row. Every
        ' listed code is generated with that same prefix and date.
        IndexareCAEN.GenereazaPreturi(dgvIndiciCAEN.Rows(0).Cells(dgcolPrefixDataCAEN.Name).Value, dgvIndiciCAEN.Rows(0).Cells(dgcolDataCAEN.Name).Value, listaCoduri, True, True)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsmiSuprascrierePreturi_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiSuprascrierePreturi.Click
        Dim tnCAEN As DSDate.TreeViewSourceRow
        Dim dtCaenPrefix As DataTable
        Dim dvwCAEN As New DataView(_dtTreeCAEN)


        ' Keeps tree nodes whose codNod is above 200000 and leaves out the node currently selected
        ' in trvICAEN. The GetCodNod value is concatenated straight into the filter expression.
        dvwCAEN.RowFilter = _dtTreeCAEN.codNodColumn.ColumnName & " > 200000 AND codNod <> " & trvICAEN.GetCodNod
        dvwCAEN.Sort = _dtTreeCAEN.TipColectieColumn.ColumnName
        ' ToTable copies the filtered, sorted rows into a new table, so the label edits below
        ' change only the copy and not _dtTreeCAEN.
        dtCaenPrefix = dvwCAEN.ToTable()

        For Each drGasit As DataRow In dtCaenPrefix.Select()
            ' Each label becomes the name, a space, then codParinte; e.g. name X with codParinte 7
            ' shows as "X 7".
            drGasit.Item(_denDenumire) = drGasit.Item(_denDenumire).ToString & " " & drGasit.Item("codParinte").ToString
        Next
        ' The dialog displays the Denumire column and returns the matching TipColectie value as
        ' SelectedValue.
        Dim fCombo As New GarneTo.Utilitare.frmComboBox(dtCaenPrefix, _dtTreeCAEN.DenumireColumn.ColumnName _
                                                          , _dtTreeCAEN.TipColectieColumn.ColumnName, "Date disponibile" _
            , "Alegeti data de la care se vor selecta preturile")
        ' The target is the node selected in trvICAEN, read before the dialog opens; its Denumire
        ' and codParinte also go into the confirmation text.
        tnCAEN = trvICAEN.SelectedDataSourceNode.DataSource


        ' Nothing is copied unless the user both picks an entry with OK and then answers Yes.
        If fCombo.ShowDialog() = DialogResult.OK Then
            If MessageBox.Show("Doriti ca preturile de referinta calculate la data " & tnCAEN.Denumire & " " & _
                               tnCAEN.codParinte & " care au corespondent un pret " & vbNewLine & _
                               "in euro la data " & fCombo.SelectedText & " sa fie suprascrise cu acestea? ", _
                               "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' Copies from the TipColectie chosen in the dialog into the TipColectie of the
                ' selected tree node.
                IndexareCAEN.CopierePreturiEuro(fCombo.SelectedValue, tnCAEN.TipColectie)
                Me.Cursor = Cursors.Default

            End If

        End If

    End Sub

    Private Sub tsmiCancelFilterCurrent_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiCancelFilterCurrent.Click
        ' Only the filter of the column holding the current cell is cleared. A current cell in any
        ' other column clears nothing, but the filters are still reapplied below.
        Select Case dgvIndiciCAEN.CurrentCell.OwningColumn.Name
            Case dgcolDenumireCAEN.Name
                strFiltruDenumire = String.Empty
                ' Restoring the row-header back color and the plain header text removes the
                ' marking that shows a filtered column.
                dgcolDenumireCAEN.HeaderCell.Style.BackColor = dgvIndiciCAEN.RowHeadersDefaultCellStyle.BackColor
                dgcolDenumireCAEN.HeaderText = _denDenumire
            Case dgcolCuvCheieCAEN.Name
                strFiltruCuvCheie = String.Empty
                dgcolCuvCheieCAEN.HeaderCell.Style.BackColor = dgvIndiciCAEN.RowHeadersDefaultCellStyle.BackColor
                dgcolCuvCheieCAEN.HeaderText = _cuvCheie


            Case dgcolValoareCAEN.Name
                strFiltruValoare = String.Empty
                dgcolValoareCAEN.HeaderCell.Style.BackColor = dgvIndiciCAEN.RowHeadersDefaultCellStyle.BackColor
                dgcolValoareCAEN.HeaderText = _denValoare
        End Select
        ' Reapplies whatever filters remain in the three strings.
        setFilterICAEN()
    End Sub

    Private Sub tsmiCancelFilterAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiCancelFilterAll.Click
        ' Clears all three filters and their header marks, then reapplies only once at the end.
        strFiltruDenumire = String.Empty
        dgcolDenumireCAEN.HeaderCell.Style.BackColor = dgvIndiciCAEN.RowHeadersDefaultCellStyle.BackColor
        dgcolDenumireCAEN.HeaderText = _denDenumire
        strFiltruCuvCheie = String.Empty
        dgcolCuvCheieCAEN.HeaderCell.Style.BackColor = dgvIndiciCAEN.RowHeadersDefaultCellStyle.BackColor
        dgcolCuvCheieCAEN.HeaderText = _cuvCheie
        strFiltruValoare = String.Empty
        dgcolValoareCAEN.HeaderCell.Style.BackColor = dgvIndiciCAEN.RowHeadersDefaultCellStyle.BackColor
        dgcolValoareCAEN.HeaderText = _denValoare

        setFilterICAEN()
    End Sub

    Private Sub ltbIncepeCu_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbIncepeCu.KeyDownChanged
        ' Only Enter applies the filter. numeCampCaen() supplies the field, the typed text is the
        ' value and TipFiltrare.Incepe is the kind.
        If e.KeyCode = Keys.Enter Then
            filtreazaIndiciMeniu(numeCampCaen(), ltbIncepeCu.TextBoxPanou.Text, TipFiltrare.Incepe)
            ' The menu is closed only after filtering; the other text boxes follow the same
            ' pattern, each with its own TipFiltrare.
            cmsGridICAEN.Close()
        End If
    End Sub
    Private Sub ltbContine_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbContine.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            filtreazaIndiciMeniu(numeCampCaen(), ltbContine.TextBoxPanou.Text, TipFiltrare.Contine)
            cmsGridICAEN.Close()
        End If
    End Sub
    Private Sub ltbIncepeContine_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbIncepeContine.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            filtreazaIndiciMeniu(numeCampCaen(), ltbIncepeContine.TextBoxPanou.Text, TipFiltrare.IncepeContine)
            cmsGridICAEN.Close()
        End If
    End Sub
    Private Sub ltbMore_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbMore.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            ' Numeric comparisons need a decimal: only a result of 0 from isDecimal applies the
            ' filter. Any other result shows the error, and the menu is not closed here, so the
            ' text can be corrected.
            If GarneTo.Utilitare.Validare.isDecimal(ltbMore.TextBoxPanou.Text) = 0 Then
                filtreazaIndiciMeniu(numeCampCaen(), ltbMore.TextBoxPanou.Text, TipFiltrare.More)
                cmsGridICAEN.Close()
            Else
                MessageBox.Show("Introduceti un numar zecimal", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    
    Private Sub ltbLess_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
         Handles ltbLess.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            ' Same decimal check as for ltbMore, with TipFiltrare.Less.
            If GarneTo.Utilitare.Validare.isDecimal(ltbLess.TextBoxPanou.Text) = 0 Then
                filtreazaIndiciMeniu(numeCampCaen(), ltbLess.TextBoxPanou.Text, TipFiltrare.Less)
                cmsGridICAEN.Close()
            Else
                MessageBox.Show("Introduceti un numar zecimal", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub ltbMoreEqual_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbMoreEqual.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            ' Same decimal check, with TipFiltrare.MoreEqual.
            If GarneTo.Utilitare.Validare.isDecimal(ltbMoreEqual.TextBoxPanou.Text) = 0 Then
                filtreazaIndiciMeniu(numeCampCaen(), ltbMoreEqual.TextBoxPanou.Text, TipFiltrare.MoreEqual)
                cmsGridICAEN.Close()
            Else
                MessageBox.Show("Introduceti un numar zecimal", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub ltbLessEqual_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbLessEqual.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            ' Same decimal check, with TipFiltrare.LessEqual.
            If GarneTo.Utilitare.Validare.isDecimal(ltbLessEqual.TextBoxPanou.Text) = 0 Then
                filtreazaIndiciMeniu(numeCampCaen(), ltbLessEqual.TextBoxPanou.Text, TipFiltrare.LessEqual)
                cmsGridICAEN.Close()
            Else
                MessageBox.Show("Introduceti un numar zecimal", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub ltbEqual_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles ltbEqual.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            ' Same decimal check, with TipFiltrare.Equal.
            If GarneTo.Utilitare.Validare.isDecimal(ltbEqual.TextBoxPanou.Text) = 0 Then
                filtreazaIndiciMeniu(numeCampCaen(), ltbEqual.TextBoxPanou.Text, TipFiltrare.Equal)
                cmsGridICAEN.Close()
            Else
                MessageBox.Show("Introduceti un numar zecimal", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

End Class
