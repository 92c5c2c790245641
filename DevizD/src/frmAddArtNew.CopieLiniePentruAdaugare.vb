' Handles the search grid and the addition buffer grid of frmAddArtNew. Double-clicking a search
' result copies it into the buffer table _dsSursaAdaugare.CautareResurse through
' CopieLiniePentruAdaugare, which numbers the copy, sets its quantity, fills its list rows and, in
' some modes, adds it at once. A buffer row's depth is the length of its Pozitie divided by the
' digit count of _NrMaximLiniiTabel * 10, and that depth decides what double-clicking it does. The
' ColumnChanging handlers store a zero quantity as DBNull and react to quantity edits in the
' buffer, while SetNumarArticoleBuffer refreshes the count and remaining-quantity labels.
' Context-menu handlers clear the search, open recipes or specifications, delete rows by Pozitie
' prefix and move rows.
Option Compare Text

Imports DevizD.SetAplVolatile

Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts on a double-clicked buffer row according to its depth. Depth 1 fills a quantity or
    ''' loads the row's lists, depth 2 loads the resources of a list, and depth 3 gives the row
    ''' whatever its parent list line still has unallocated.
    ''' </summary>
    Private Sub dtgvRezultatAdaugare_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvRezultatAdaugare.CellDoubleClick
        ' In these modes, any double-click in the buffer sets DialogResult to OK. This happens
        ' before the header-row check below, so a double-click on the column header counts as
        ' well.
        If Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.IESIRE Or _
            Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA_LUCRARE_FAVORITA Or _
            Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA_UTILAJ Or _
            Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.UTILAJ_MANOPERA_PONTAJ_LUCRARI Or _
            Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.UTILAJ_MANOPERA_PONTAJ_ECHIPE Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        If e.RowIndex = -1 Then
            Return
        End If

        Dim row As DataGridViewRow
        row = dtgvRezultatAdaugare.Rows(e.RowIndex)

        ' The depth is worked out from string lengths. If _NrMaximLiniiTabel is 1000, ml is 10000
        ' (5 digits). A Pozitie such as 10004 gives 5/5 = 1, and a 10-character Pozitie gives 2.
        Dim pozLen As Double
        pozLen = row.Cells(dg_RezultatAdaugare_ColumnPozitie.Name).Value.ToString.Length

        Dim ml As Long
        ml = _NrMaximLiniiTabel * 10
        Dim nrSubcapitole As Double
        nrSubcapitole = pozLen / ml.ToString.Length

        If nrSubcapitole = 1 Then
            ' The row's quantity becomes the selected quantity minus what the other top-level
            ' (codListaResurse=0) rows already use. When this row is itself one of them, its own
            ' quantity cancels out. For example, with selected 10, this row 3 and the others 4,
            ' the sum is 7 and the result is 3 + 10 − 7 = 6.
            If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI Or _
                    Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA Or _
                    Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.TUTURORORESURSELOR Then
                Dim resursaArticol As GarneTo.Utilitare.dsDeviz.CautareResurseRow, cantArt As Decimal
                resursaArticol = CType(CType(row.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)

                ' In RETETA and TUTURORORESURSELOR a row that already has a quantity is left
                ' alone. Only an empty quantity gets the remainder.
                If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.TUTURORORESURSELOR Then
                    If Not resursaArticol.IsCantitateNull Then
                        Return
                    End If

                End If

                cantArt = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("SUM(Cantitate)", "codListaResurse=0"))
                resursaArticol.Cantitate = GarneTo.Utilitare.Optim.getDecimalValue(resursaArticol.Item("Cantitate")) + Me._cantitateResursaSelectat - cantArt
                ' Commits the new quantity, so the row is not left in a modified state.
                resursaArticol.AcceptChanges()
            ElseIf Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.MATERIAL Then
                ' Writes through the grid cell, so the Cantitate ColumnChanging handler of the
                ' buffer table runs for this value.
                row.Cells(dg_RezultatAdaugare_ColumnCantitate.Name).Value = 1
            Else
                Dim rowDataResursa As GarneTo.Utilitare.dsDeviz.CautareResurseRow
                rowDataResursa = CType(CType(row.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)
                If fillListeResurseArticol(rowDataResursa, True) = 0 Then Return
            End If
        ElseIf nrSubcapitole = 2 Then
            Dim rowDataResursa As GarneTo.Utilitare.dsDeviz.CautareResurseRow
            rowDataResursa = CType(CType(row.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)
            fillResurseDinListeResurseArticol(rowDataResursa, True)
        ElseIf nrSubcapitole = 3 Then
            Dim rowDataResursaSubcapitol, linieArticol As GarneTo.Utilitare.dsDeviz.CautareResurseRow
            rowDataResursaSubcapitol = CType(CType(row.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)
            linieArticol = getLinieLista(rowDataResursaSubcapitol)
            Dim cantArt As Decimal
            ' Sums the quantities of the parent's other list rows. These rows share the parent's
            ' codResursa, TipResursa and codListaResurse, have a nonzero codResursaDinLista other
            ' than this row's, and have a Pozitie starting with the parent's Pozitie.
            cantArt = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("SUM(Cantitate)", "codResursa=" & linieArticol.codResursa & " AND TipResursa=" & linieArticol.TipResursa & " AND codListaResurse=" & linieArticol.codListaResurse & " AND codResursaDinLista<>0 AND codResursaDinLista<>" & rowDataResursaSubcapitol.codResursaDinLista & " AND Pozitie LIKE '" & linieArticol.Pozitie & "%'"))

            ' The remainder is assigned only when it has the same sign as the parent quantity.
            ' With parent 10 and siblings 7, the row gets 3. With parent −10 and siblings −4, the
            ' remainder −6 gives (−1)(−6) = 6 > 0 and is assigned. A zero parent quantity never
            ' assigns anything.
            If Math.Sign(linieArticol.Cantitate) * (linieArticol.Cantitate - cantArt) > 0 Then
                rowDataResursaSubcapitol.Cantitate = linieArticol.Cantitate - cantArt
            End If

            rowDataResursaSubcapitol.AcceptChanges()

            ' After the quantity is committed, the parent list line's resources are reloaded.
            fillResurseDinListeResurseArticol(linieArticol, True)

            Return
        End If

    End Sub

    ''' <summary>
    ''' Copies a double-clicked search result into the buffer. If the row has no quantity,
    ''' CantitateDefault is used when it is nonzero.
    ''' </summary>
    Private Sub dtgvRezultatCautare_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvRezultatCautare.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If

        ' In RESURSA_UTILIZATA_IN_MANOPERA the buffer may hold only one resource, the one that
        ' will replace another in the recipe.
        If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RESURSA_UTILIZATA_IN_MANOPERA AndAlso dtgvRezultatAdaugare.RowCount >= 1 Then
            MessageBox.Show("Nu puteti adauga mai multe resurse pentru a fi inlocuite in reteta!", "Atentie", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim resursa As GarneTo.Utilitare.dsDeviz.CautareResurseRow
        resursa = CType(CType(dtgvRezultatCautare.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)

        Dim Cantitate As Decimal
        Cantitate = GarneTo.Utilitare.Optim.getDecimalValue(resursa.Item("Cantitate"))

        If Cantitate = 0 And CantitateDefault <> 0 Then Cantitate = CantitateDefault
        CopieLiniePentruAdaugare(resursa, Cantitate, True)

        ' CopieLiniePentruAdaugare does not add the row directly when the buffer is permanent, so
        ' this mode performs the addition here.
        If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RESURSA_UTILIZATA_IN_MANOPERA AndAlso GarneTo.Utilitare.SetariFormatare.AddArt_BufferPermanent Then
            adaugareResurse()
        End If

    End Sub

    ''' <summary>
    ''' Runs after any column of any buffer row changes, so the buffer labels stay current.
    ''' </summary>
    Private Sub _dtSursaAdagare_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtSursaAdagare.ColumnChanged
        Dim criteriiLinieArticol As String
        criteriiLinieArticol = "codListaResurse=0"

        ' In the price modes, while btnAdauga is disabled, every pending change in the buffer
        ' table is committed at once.
        If Not Me.btnAdauga.Enabled Then
            If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PRETMATERIAL Or _
                Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PRET_MANOPERA Or _
                Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PRETTRANSPORT Then
                CType(Me._dsSursaAdaugare.CautareResurse, DataTable).AcceptChanges()
            End If
        End If
        SetNumarArticoleBuffer()

    End Sub

    ''' <summary>
    ''' Builds a new buffer row from a search row and appends it as the last row. The new row's
    ''' quantity comes from cantitate, or from the remaining quantity. Its lists are then filled,
    ''' and it is either kept in the buffer for review or added right away through adaugareResurse
    ''' when adaugareEfectivaDinBuffer is True.
    ''' </summary>
    Private Sub CopieLiniePentruAdaugare(ByVal linieResursa As GarneTo.Utilitare.dsDeviz.CautareResurseRow, ByVal cantitate As Decimal, ByVal adaugareEfectivaDinBuffer As Boolean)
        Dim pozMax As Long
        ' PozitieAdaugare is one more than the largest value in the buffer, so the newest row
        ' always has the highest number.
        pozMax = GarneTo.Utilitare.Optim.getLongValue(CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("MAX(PozitieAdaugare)", "")) + 1

        Dim rowNewDuplicat As GarneTo.Utilitare.dsDeviz.CautareResurseRow
        rowNewDuplicat = Me._dsSursaAdaugare.CautareResurse.NewCautareResurseRow

        ' The grid is detached while the row is built and is re-bound to _dvwSursaAdaugare before
        ' the row is added, so the new row reaches the grid through the view.
        Me.dtgvRezultatAdaugare.DataSource = Nothing

        For Each c As DataColumn In CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Columns
            Select Case c.ColumnName
                Case Me._dsSursaAdaugare.CautareResurse.PozitieColumn.ColumnName
                    ' The base _NrMaximLiniiTabel * 10 fixes the width of a top-level Pozitie.
                    ' With 1000 and pozMax 4 this gives 10004, which the buffer double-click
                    ' handler reads as depth 1.
                    rowNewDuplicat.Item(c.ColumnName) = Me._NrMaximLiniiTabel * 10 + pozMax
                Case Me._dsSursaAdaugare.CautareResurse.PozitieAdaugareColumn.ColumnName
                    rowNewDuplicat.Item(c.ColumnName) = pozMax
                Case Me._dsSursaAdaugare.CautareResurse.CantitateColumn.ColumnName
                    ' A zero quantity in these modes becomes what is left of the selected
                    ' quantity. With _cantitateResursaSelectat 10 and top-level rows totalling 6,
                    ' the new row gets 4.
                    If (Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.TUTURORORESURSELOR Or Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA Or Me.TipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI) And cantitate = 0 Then
                        Dim cantArt As Decimal
                        cantArt = GarneTo.Utilitare.Optim.getDecimalValue((CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("SUM(Cantitate)", "codListaResurse=0")))

                        rowNewDuplicat.Cantitate = Me._cantitateResursaSelectat - cantArt
                    Else
                        rowNewDuplicat.Item(c.ColumnName) = cantitate
                    End If

                Case Else
                    ' All other columns are copied unchanged from the source row.
                    rowNewDuplicat.Item(c.ColumnName) = linieResursa.Item(c.ColumnName)
            End Select

        Next

        Me.dtgvRezultatAdaugare.DataSource = Me._dvwSursaAdaugare
        Me._dsSursaAdaugare.CautareResurse.AddCautareResurseRow(rowNewDuplicat)

        ' The new row is committed at once, so it is in the Unchanged state like the rest of the
        ' buffer.
        rowNewDuplicat.AcceptChanges()


        ' If the buffer panel is open but shorter than 110 pixels, the splitter is moved so that
        ' the panel gets about 120 pixels.
        If Not Me.SplitContainer1.Panel2Collapsed AndAlso Me.SplitContainer1.Panel2.Height < 110 Then
            Me.SplitContainer1.SplitterDistance = Me.SplitContainer1.Height - 120
        End If

        ' Selects the last grid row, which is the row just added, and scrolls it into view,
        ' keeping the column currently shown first.
        Me.dtgvRezultatAdaugare.CurrentCell = Me.dtgvRezultatAdaugare.Rows(Me.dtgvRezultatAdaugare.Rows.Count - 1).Cells(Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex)
        Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.CurrentCell

        fillListeResurseArticol(rowNewDuplicat, False)

        SetNumarArticoleBuffer()

        ' Runs when the buffer is not permanent, or when the mode is one of the recipe or
        ' equipment modes.
        If Not GarneTo.Utilitare.SetariFormatare.AddArt_BufferPermanent Or (Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA_LUCRARE_FAVORITA Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA_UTILAJ Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.UTILAJ_MANOPERA_PONTAJ_LUCRARI Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.UTILAJ_MANOPERA_PONTAJ_ECHIPE) Then
            ' If the grid shows more than one row, the user must choose. The panel is opened and
            ' the grid takes focus with a flash, and the second grid row's resources are loaded.
            ' With a single row, the copy is added immediately when the caller asked for it.
            If Me.dtgvRezultatAdaugare.RowCount > 1 Then
                Me.SplitContainer1.Panel2Collapsed = False
                Me._flashWindowComponentaSelectata = True
                Me.componentaSelectata = Me.dtgvRezultatAdaugare

                Dim rd As GarneTo.Utilitare.dsDeviz.CautareResurseRow
                rd = CType(Me.dtgvRezultatAdaugare.Rows(1).DataBoundItem, DataRowView).Row
                fillResurseDinListeResurseArticol(rd, True)
            Else
                If adaugareEfectivaDinBuffer Then adaugareResurse()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows how many top-level rows (codListaResurse=0) the buffer holds, and clears the label
    ''' when there are none.
    ''' </summary>
    Private Sub SetNumarArticoleBuffer()
        Dim NumarRezultateBuffer As Integer
        NumarRezultateBuffer = CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Select("codListaResurse=0").Length

        If NumarRezultateBuffer <> 0 Then
            Me.lblMesajNegruLiniiBuffer.Text = "Articole in Buffer: " & NumarRezultateBuffer & "   "
        Else
            Me.lblMesajNegruLiniiBuffer.Text = ""
        End If

        ' In these modes the label shows the selected quantity minus the buffer total. A negative
        ' result, such as 10 − 12 = −2, goes to the red label and empties the black one. Otherwise
        ' the result is shown in black.
        If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA Or _
                Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.TUTURORORESURSELOR Or _
                Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI Then
            Dim cantArt As Decimal
            cantArt = GarneTo.Utilitare.Optim.getDecimalValue((CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("SUM(Cantitate)", "codListaResurse=0")))

            Dim msg As String
            msg = "Cantitate: " & _cantitateResursaSelectat.ToString & " - " & cantArt.ToString & " = " & (_cantitateResursaSelectat - cantArt).ToString & "   "
            If _cantitateResursaSelectat - cantArt < 0 Then
                Me.lblMesajNegruCantitate.Text = ""
                Me.lblMesajRosuDepasireCantitate.Text = msg
            Else
                Me.lblMesajNegruCantitate.Text = msg
                Me.lblMesajRosuDepasireCantitate.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs before a quantity in the buffer is changed. It stamps the row as the most recently
    ''' edited, stores zero as DBNull, and for articles or the three quantity modes either refills
    ''' the article's lists or recalculates against its parent.
    ''' </summary>
    Private Sub _dtSursaAdagare_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtSursaAdagare.ColumnChanging

        Select Case e.Column.ColumnName
            Case Me._dsSursaAdaugare.CautareResurse.CantitateColumn.ColumnName
                Dim rowByPass As GarneTo.Utilitare.dsDeviz.CautareResurseRow
                rowByPass = CType(e.Row, Data.DataRow)

                ' Each quantity edit gives the row the next PozitieAdaugare, one above the current
                ' maximum.
                rowByPass.PozitieAdaugare = GarneTo.Utilitare.Optim.getLongValue(CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("MAX(PozitieAdaugare)", "")) + 1

                Select Case GarneTo.Utilitare.Optim.getDecimalValue(e.ProposedValue)
                    ' A proposed zero is replaced by DBNull, so the buffer never holds a stored
                    ' zero quantity.
                    Case 0 : e.ProposedValue = DBNull.Value

                    Case Else
                        With CType(e.Row, Data.DataRow)
                            If CType(e.Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow).TipResursa = GarneTo.Utilitare.enum_TipResursaSelectat.ARTICOL Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.RETETA Or Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.TUTURORORESURSELOR Then
                                ' A top-level row (codListaResurse=0) outside PONTAJ_LUCRARI has
                                ' its lists refilled for the new quantity.
                                If CType(e.Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow).codListaResurse = 0 AndAlso Not Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI Then
                                    fillListeResurseArticol(CType(e.Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow), False)
                                ElseIf CType(e.Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow).codResursaDinLista <> 0 OrElse Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI Then
                                    Dim cantArt As Decimal = Nothing, cantSelectat As Decimal = Nothing
                                    ' In PONTAJ_LUCRARI the reference is the selected quantity
                                    ' against the total of the whole buffer table. Otherwise the
                                    ' reference is the parent article's quantity against its other
                                    ' list rows, using the same filter as the depth-3
                                    ' double-click.
                                    If Me._tipCautare = GarneTo.Utilitare.enum_TipAdaugareResursa.PONTAJ_LUCRARI Then
                                        cantSelectat = _cantitateResursaSelectat
                                        cantArt = GarneTo.Utilitare.Optim.getDecimalValue((CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("SUM(Cantitate)", "")))
                                    Else
                                        Dim linieArticol As GarneTo.Utilitare.dsDeviz.CautareResurseRow
                                        linieArticol = getLinieArticol(rowByPass)

                                        cantArt = GarneTo.Utilitare.Optim.getDecimalValue(CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Compute("SUM(Cantitate)", "codResursa=" & linieArticol.codResursa & " AND TipResursa=" & linieArticol.TipResursa & " AND codListaResurse=" & linieArticol.codListaResurse & " AND codResursaDinLista<>0 AND codResursaDinLista<>" & rowByPass.codResursaDinLista & " AND Pozitie LIKE '" & linieArticol.Pozitie & "%'"))
                                        If Not linieArticol.IsCantitateNull Then cantSelectat = linieArticol.Cantitate
                                        ' If the article's unit of measure differs from the list
                                        ' resource's unit, a warning is shown. Its "don't warn me
                                        ' again" choice is kept in
                                        ' SetAplVolatile.addArtUMResListaDiferit.
                                        If Not CType(linieArticol.Item("UM").ToString, String) = CType(rowByPass.Item("UM").ToString, String) Then
                                            GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.addArtUMResListaDiferit.bifat, SetAplVolatile.addArtUMResListaDiferit.rezultat, "NU ma mai avertiza in aceasta privinta", "Unitatea de masura a articolului e diferita de cea a resursei din lista.")
                                        End If
                                    End If


                                    ' Any exception from AcceptChanges is swallowed, and the
                                    ' proposed value is still applied.
                                    Try
                                        rowByPass.AcceptChanges()
                                    Catch ex As Exception
                                    End Try

                                End If
                            End If
                        End With
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' In the search table, a proposed zero quantity is stored as DBNull, the same as in the
    ''' buffer.
    ''' </summary>
    Private Sub _dtSursaCautare_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtSursaCautare.ColumnChanging
        Select Case e.Column.ColumnName
            Case Me._dsSursaCautare.CautareResurse.CantitateColumn.ColumnName
                Dim rowByPass As GarneTo.Utilitare.dsDeviz.CautareResurseRow
                rowByPass = CType(e.Row, Data.DataRow)
                Select Case GarneTo.Utilitare.Optim.getDecimalValue(e.ProposedValue)
                    Case 0 : e.ProposedValue = DBNull.Value
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Sizes the replaced-article grid to its first row plus 3 pixels, with a minimum height of 33.
    ''' </summary>
    Private Sub dgvArticolInlocuit_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvArticolInlocuit.RowPrePaint
        If Me.dgvArticolInlocuit.Rows(0).Height < 30 Then
            Me.dgvArticolInlocuit.Height = 33
        Else
            Me.dgvArticolInlocuit.Height = Me.dgvArticolInlocuit.Rows(0).Height + 3
        End If
    End Sub

    ''' <summary>
    ''' Empties the search results and sets componentaSelectata to the criterion combo.
    ''' </summary>
    Private Sub tsmi_Top_Reinitializare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Top_Reinitializare.Click
        CType(Me._dsSursaCautare.CautareResurse, DataTable).Clear()
        Me.componentaSelectata = Me.cmbCriteriuCautare
    End Sub

    ''' <summary>
    ''' Opens recipes for the selected search rows. All articles share one frmRetetaArticol window,
    ''' each compound norm opens its own frmEditareNormaCompusa, and any other type produces a
    ''' single warning.
    ''' </summary>
    Private Sub tsmi_Top_Reteta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Top_Reteta.Click
        If Me.dtgvRezultatCautare.CurrentRow Is Nothing Then
            Return
        End If

        Dim coduriArticole As String = ""
        Dim existaAlteResurse As Boolean = False

        For Each linie As GarneTo.Utilitare.dsDeviz.CautareResurseRow In getSelectedRows(Me.dtgvRezultatCautare)
            Dim tipResursa As GarneTo.Utilitare.enum_TipResursaSelectat
            tipResursa = CType(linie.TipResursa, GarneTo.Utilitare.enum_TipResursaSelectat)
            If tipResursa = GarneTo.Utilitare.enum_TipResursaSelectat.ARTICOL Then
                ' Codes are collected as ", 12, 15". Substring(2) below removes the leading
                ' separator and leaves "12, 15".
                coduriArticole = coduriArticole & ", " & linie.codResursa.ToString
            ElseIf tipResursa = GarneTo.Utilitare.enum_TipResursaSelectat.NORMA_COMPUSA Then
                Dim frmNorma As frmEditareNormaCompusa
                frmNorma = frmEditareNormaCompusa.getInstance(linie.codResursa, 0, Nothing)
                frmNorma.Show()
                frmNorma.BringToFront()
            Else
                existaAlteResurse = True
            End If
        Next

        If coduriArticole.Length > 0 Then
            coduriArticole = coduriArticole.Substring(2)
            Dim frmReteta As frmRetetaArticol
            frmReteta = frmRetetaArticol.getInstance(coduriArticole, Nothing)
            frmReteta.Show()
        End If

        If existaAlteResurse Then
            ' The warning can be switched off, and that choice is kept in
            ' SetAplVolatile.addArtRetArtNC.
            GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.addArtRetArtNC.bifat, SetAplVolatile.addArtRetArtNC.rezultat, "NU ma mai avertiza in aceasta privinta", "Retetele pot fi afisate doar la norme compuse si variante")
        End If
    End Sub

    ''' <summary>
    ''' Opens the specifications panel and fills it for the current search row, if there is one.
    ''' </summary>
    Private Sub tsmi_Top_Specificatii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Top_Specificatii.Click
        Me.Splitter1.Visible = True
        Me.panSpecificatii.Visible = True
        If Me.dtgvRezultatCautare.CurrentRow IsNot Nothing Then
            Dim resursa As GarneTo.Utilitare.dsDeviz.CautareResurseRow
            resursa = CType(CType(Me.dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)
            specificatii(resursa)
        End If
    End Sub

    ''' <summary>
    ''' Same as the top-menu reset: clears the search results and sets componentaSelectata to the
    ''' criterion combo.
    ''' </summary>
    Private Sub tsmi_Bottom_Reinitializare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Bottom_Reinitializare.Click
        CType(Me._dsSursaCautare.CautareResurse, DataTable).Clear()
        Me.componentaSelectata = Me.cmbCriteriuCautare
    End Sub

    ''' <summary>
    ''' Same recipe logic as the top menu, applied to the selected buffer rows.
    ''' </summary>
    Private Sub tsmi_Bottom_Reteta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Bottom_Reteta.Click
        If Me.dtgvRezultatAdaugare.CurrentRow Is Nothing Then
            Return
        End If

        Dim coduriArticole As String = ""
        Dim existaAlteResurse As Boolean = False

        For Each linie As GarneTo.Utilitare.dsDeviz.CautareResurseRow In getSelectedRows(Me.dtgvRezultatAdaugare)
            Dim tipResursa As GarneTo.Utilitare.enum_TipResursaSelectat
            tipResursa = CType(linie.TipResursa, GarneTo.Utilitare.enum_TipResursaSelectat)
            If tipResursa = GarneTo.Utilitare.enum_TipResursaSelectat.ARTICOL Then
                coduriArticole = coduriArticole & ", " & linie.codResursa.ToString
            ElseIf tipResursa = GarneTo.Utilitare.enum_TipResursaSelectat.NORMA_COMPUSA Then
                Dim frmNorma As frmEditareNormaCompusa
                frmNorma = frmEditareNormaCompusa.getInstance(linie.codResursa, 0, Nothing)
                frmNorma.Show()
                frmNorma.BringToFront()
            Else
                existaAlteResurse = True
            End If
        Next

        If coduriArticole.Length > 0 Then
            coduriArticole = coduriArticole.Substring(2)
            Dim frmReteta As frmRetetaArticol
            frmReteta = frmRetetaArticol.getInstance(coduriArticole, Nothing)
            frmReteta.Show()
        End If

        If existaAlteResurse Then
            GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(SetAplVolatile.addArtRetArtNC.bifat, SetAplVolatile.addArtRetArtNC.rezultat, "NU ma mai avertiza in aceasta privinta", "Retetele pot fi afisate doar la norme compuse si variante")
        End If
    End Sub

    ''' <summary>
    ''' Opens the specifications panel for the current buffer row, if there is one.
    ''' </summary>
    Private Sub tsmi_Bottom_Specificatii_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Bottom_Specificatii.Click
        Me.Splitter1.Visible = True
        Me.panSpecificatii.Visible = True
        If Me.dtgvRezultatAdaugare.CurrentRow IsNot Nothing Then
            Dim resursa As GarneTo.Utilitare.dsDeviz.CautareResurseRow
            resursa = CType(CType(Me.dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow)
            specificatii(resursa)
        End If
    End Sub

    Private Sub tsmi_Bottom_Stergere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Bottom_Stergere.Click
        ' The Pozitie values are collected first, so that deleting rows does not change the
        ' selection while it is being read.
        Dim pozitii As New List(Of String)

        For Each rand As DataGridViewRow In Me.dtgvRezultatAdaugare.SelectedRows
            pozitii.Add(CType(CType(rand.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.CautareResurseRow).Pozitie)
        Next

        For Each pozitie As String In pozitii
            ' Deletes every row whose Pozitie starts with the selected one. This covers the row
            ' itself and any deeper rows whose Pozitie extends it, so deleting 10004 also removes
            ' 1000410002.
            For Each linie As GarneTo.Utilitare.dsDeviz.CautareResurseRow In CType(Me._dsSursaAdaugare.CautareResurse, DataTable).Select("Pozitie LIKE '" & pozitie & "%'")
                linie.Delete()
            Next
        Next

        ' The buffer count and remaining quantity are recalculated after the deletion.
        SetNumarArticoleBuffer()
    End Sub

    ''' <summary>
    ''' Hides the specifications panel and its splitter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Splitter1.Visible = False
        Me.panSpecificatii.Visible = False
    End Sub

    Private Sub cmbConditii_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipCautare.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Moving up passes INCREMENTARE to MoveSelectedRows, and moving down passes DECREMENTARE.
    ''' </summary>
    Private Sub tsmi_Bottom_MutaInSus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Bottom_MutaInSus.Click
        MoveSelectedRows(GarneTo.Utilitare.enum_tipIncrenentare.INCREMENTARE)
    End Sub

    Private Sub tsmi_Bottom_MutaInJos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Bottom_MutaInJos.Click
        MoveSelectedRows(GarneTo.Utilitare.enum_tipIncrenentare.DECREMENTARE)
    End Sub

End Class
