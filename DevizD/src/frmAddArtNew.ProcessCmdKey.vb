' Handles the form's keyboard shortcuts by intercepting keys in ProcessCmdKey before the focused
' control sees them, routing each by the field componentaSelectata, which holds the control the
' form treats as active. Tab and Enter move that field between the search text box, the search
' combos and the two grids. Enter in either grid adds rows with their quantities through
' CopieLiniePentruAdaugare, spreads an edited quantity to other selected cells, or opens list and
' resource lookups. Digit and separator keys first move the current cell onto the quantity column
' or rewrite the separator, so numbers are typed where they belong. Two properties give callers
' the list of added positions and a reset flag.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports ConstructPM.My.Resources
Imports System.Globalization

Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

#Region "Hotkey-uri"


    ''' <summary>
    ''' Returning True consumes the key; any path that falls out of the outer Select reaches the
    ''' base call at the end, so the key keeps its normal handling. keyData carries modifier flags,
    ''' so plain cases such as Keys.Tab or Keys.Return match only when no modifier is held, and
    ''' Ctrl+Enter has its own case.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' With no active control recorded, every key is swallowed, including Tab and Enter, and
        ' nothing reaches the base form.
        If componentaSelectata Is Nothing Then
            Return True
        End If

        Select Case keyData
            Case Keys.Decimal
                ' The keypad decimal key is replaced by the current culture's separator, so under
                ' a comma culture it types a comma, and the original keypress is consumed.
                SendKeys.Send(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True

            Case Keys.Tab
                ' Tab cycles the active control: search box to added grid, added grid to search
                ' grid, search grid back to added grid. For any other active control Tab is left
                ' to the base form.
                Select Case componentaSelectata.Name
                    Case txtCautaInGrid.Name
                        componentaSelectata = dtgvRezultatAdaugare
                        Return True
                    Case dtgvRezultatAdaugare.Name
                        componentaSelectata = dtgvRezultatCautare
                        Return True
                    Case dtgvRezultatCautare.Name
                        componentaSelectata = dtgvRezultatAdaugare

                        ' Returning to the added grid puts the cursor on the quantity cell of its
                        ' last row; with an empty grid the current cell is left as it was.
                        If dtgvRezultatAdaugare.Rows.Count > 0 Then
                            dtgvRezultatAdaugare.CurrentCell = dtgvRezultatAdaugare.Rows(dtgvRezultatAdaugare.Rows.Count - 1).Cells(dg_RezultatAdaugare_ColumnCantitate.Name)
                        End If
                        Return True
                End Select

            ' Moves the current cell onto the quantity column of the same row without returning,
            ' so after the move the digit still goes through normal key handling.
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
                Select Case componentaSelectata.Name
                    Case dtgvRezultatAdaugare.Name
                        If dtgvRezultatAdaugare.CurrentRow IsNot Nothing Then dtgvRezultatAdaugare.CurrentCell = dtgvRezultatAdaugare.CurrentRow.Cells(dg_RezultatAdaugare_ColumnCantitate.Name)
                    Case dtgvRezultatCautare.Name
                        If dtgvRezultatCautare.CurrentRow IsNot Nothing Then dtgvRezultatCautare.CurrentCell = dtgvRezultatCautare.CurrentRow.Cells(dg_RezultatCautare_ColumnCantitate.Name)
                End Select

            ' Top-row digits get the same treatment as the keypad digits.
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
                Select Case componentaSelectata.Name
                    Case dtgvRezultatAdaugare.Name
                        If dtgvRezultatAdaugare.CurrentRow IsNot Nothing Then dtgvRezultatAdaugare.CurrentCell = dtgvRezultatAdaugare.CurrentRow.Cells(dg_RezultatAdaugare_ColumnCantitate.Name)
                    Case dtgvRezultatCautare.Name
                        If dtgvRezultatCautare.CurrentRow IsNot Nothing Then dtgvRezultatCautare.CurrentCell = dtgvRezultatCautare.CurrentRow.Cells(dg_RezultatCautare_ColumnCantitate.Name)
                End Select

            ' Escape and F2 are matched only so that no later case takes them; they still reach
            ' the base call.
            Case Keys.Escape
                ''nothing

            Case Keys.F2
                ''nothing

            Case Keys.Return
                ' Enter advances through the search controls: the type combo and the resource
                ' filter combo both hand over to the criteria combo, and Enter on the criteria
                ' combo clears the data source before running the search.
                Select Case componentaSelectata.Name
                    Case txtCautaInGrid.Name
                        ' Searches forward in the grid for the typed text; there is no Return
                        ' here, so Enter also reaches the base call.
                        btnCautaInGridInainte_Click(New Object, New EventArgs)

                    Case cmbTipCautare.Name
                        componentaSelectata = cmbCriteriuCautare
                        Return True

                    Case cmbCriteriuCautare.Name
                        unsetDataSource()
                        cautare(True)
                        Return True

                    Case cmbFiltruResurse.Name
                        componentaSelectata = cmbCriteriuCautare
                        Return True

                    Case dtgvRezultatCautare.Name
                        ' Without a current cell, Enter is left to the base form.
                        If dtgvRezultatCautare.CurrentCell Is Nothing Then
                            Exit Select
                        End If

                        If dtgvRezultatCautare.CurrentCell.IsInEditMode = True Then
                            ' daca esti in modul editare pe celula si apesi enter trebuie sa tii minte celula 
                            'asupra careia ai apasat. 
                            'Daca verificam dtgvRezultatCautare.CurrentCell.IsInEditMode se intoarce False 
                            ' pentru ca celula asupra careia ai apasat enter a si iesit din editMode. 
                            'Cand celula iese din editMode are loc propagarea datelor si aici se pierde cantitatea 
                            ' si este marcat plecat (caz in care rezulta o linie cu cantitate 0 in lupa
                            ' (vezi java) la dg_RezultatCautare_ColumnCantitate_CellValueChanged)
                            _CelulaCurentaDupaApasareEnter = dtgvRezultatCautare.CurrentCell

                            ' The edited text is read while the cell is still in edit mode,
                            ' because committing the edit is what can lose the quantity.
                            Dim edFormattedValue = dtgvRezultatCautare.CurrentCell.EditedFormattedValue

                            ' A value that getDecimalValue reads as 0 adds nothing for the current
                            ' row.
                            If Optim.getDecimalValue(edFormattedValue) <> 0 Then
                                Dim row As dsDeviz.CautareResurseRow = CType(CType(dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)
                                CopieLiniePentruAdaugare(row, Optim.getDecimalValue(edFormattedValue), True)
                            End If

                            Dim indxColCantitate As Integer = dtgvRezultatCautare.Columns(dg_RezultatCautare_ColumnCantitate.Name).Index
                            ' Copies the edited quantity into the other selected quantity cells
                            ' and adds each of their rows. Example: typing 3 on row 2 with the
                            ' quantity cells of rows 2, 4 and 5 selected adds row 2 above, then
                            ' sets rows 4 and 5 to 3 and adds them; typing 0 still writes 0 into
                            ' rows 4 and 5 but adds none. The current row is skipped because it
                            ' was handled just above.
                            For Each det As DataGridViewCell In getCeluleSelectate(dtgvRezultatCautare)
                                ''Stabilim daca celula afectata de editarea celulei curente (cea pentru care am
                                '   apelat 'beginEdit') este cea cu cantitatea
                                If det.ColumnIndex = indxColCantitate AndAlso Not dtgvRezultatCautare.CurrentCell.RowIndex = det.RowIndex Then
                                    det.Value = edFormattedValue       ' Setam in edit mode cantitatea
                                    If Optim.getDecimalValue(edFormattedValue) <> 0 Then
                                        Dim row As dsDeviz.CautareResurseRow = CType(CType(det.OwningRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)
                                        CopieLiniePentruAdaugare(row, Optim.getDecimalValue(edFormattedValue), True)
                                    End If
                                End If
                            Next det
                            Return True
                        Else
                            ' String.Contains is ordinal, so Option Compare Text does not make
                            ' this check case-insensitive. The mode's first name is read: the names
                            ' added for callers share its value, and ToString may give any of them.
                            If NumeDeBaza(TipCautare).Contains("Inlocuire") Then

                                ' In a replacement mode, Enter commits the selection through
                                ' adaugareResurse, the same routine Ctrl+Enter uses.
                                adaugareResurse()
                            Else
                                ' Otherwise, Enter on the quantity cell adds the row with the
                                ' quantity already stored in it, while Enter on any other cell
                                ' only jumps to the quantity cell, and only if that column is
                                ' shown.
                                If dtgvRezultatCautare.CurrentCell.OwningColumn.Name = dg_RezultatCautare_ColumnCantitate.Name Then
                                    ' am apasat enter pe celula de cantitate => adaug resursa
                                    Dim row As dsDeviz.CautareResurseRow = CType(CType(dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)
                                    CopieLiniePentruAdaugare(row, Optim.getDecimalValue(row("Cantitate")), True)
                                Else
                                    If dg_RezultatCautare_ColumnCantitate.Visible Then
                                        dtgvRezultatCautare.CurrentCell = dtgvRezultatCautare.CurrentRow.Cells(dg_RezultatCautare_ColumnCantitate.Name)
                                    End If

                                End If
                            End If
                            Return True
                        End If

                    ' In the added grid, Enter either spreads an edited quantity or resolves the
                    ' list and resource of the current row.
                    Case dtgvRezultatAdaugare.Name
                        If dtgvRezultatAdaugare.CurrentCell Is Nothing Then
                            Exit Select
                        End If

                        If dtgvRezultatAdaugare.CurrentCell.IsInEditMode = True Then
                            ''Se pune valoarea din celula curenta si in celelalte celule selectate
                            Dim edFormattedValue = dtgvRezultatAdaugare.CurrentCell.EditedFormattedValue
                            Dim indxColCantitate As Integer = dtgvRezultatAdaugare.Columns(dg_RezultatAdaugare_ColumnCantitate.Name).Index
                            ' Unlike the search grid, the current cell is included and no rows are
                            ' copied for adding; this branch has no Return, so Enter then reaches
                            ' the base form.
                            For Each det As DataGridViewCell In getCeluleSelectate(dtgvRezultatAdaugare)
                                If det.ColumnIndex = indxColCantitate Then
                                    det.Value = edFormattedValue       ' Setam in edit mode cantitatea
                                End If
                            Next det
                        Else
                            Dim row As dsDeviz.CautareResurseRow = _
                                 CType(CType(dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)

                            ' A row with a list code, a quantity and a resource from the list is
                            ' complete, so Enter is just consumed; a row with a list code but
                            ' missing either of those goes through the double-click handler, and a
                            ' row with list code 0 gets the lists for its article.
                            If row.codListaResurse <> 0 Then
                                If row.IsCantitateNull = False And Not row.codResursaDinLista = 0 Then
                                    Return True
                                Else
                                    Me.dtgvRezultatAdaugare_CellDoubleClick( _
                                        dtgvRezultatAdaugare, New DataGridViewCellEventArgs(dtgvRezultatAdaugare.CurrentCell.ColumnIndex, dtgvRezultatAdaugare.CurrentCell.RowIndex))
                                End If

                            ElseIf row.codListaResurse = 0 Then
                                fillListeResurseArticol(row, True)

                            ElseIf row.codResursaDinLista = 0 Then
                                fillResurseDinListeResurseArticol(row, True)

                            End If
                            Return True
                        End If
                End Select
            ' Ctrl+Enter adds the resources whichever control is active, then still passes the key
            ' to the base form.
            Case Keys.Control Or Keys.Return    ' Ctrl + Enter
                adaugareResurse()
            ' In either grid the OEM period and comma keys are remapped to the separator from
            ' Optim.getDecimalSeparator; with any other separator, or outside the grids, they pass
            ' through unchanged.
            Case Keys.Decimal, Keys.OemPeriod, Keys.Oemcomma
                Select Case componentaSelectata.Name
                    Case dtgvRezultatCautare.Name, dtgvRezultatAdaugare.Name
                        Dim decimalSeparator As String = Optim.getDecimalSeparator
                        Select Case decimalSeparator
                            Case "."
                                If keyData <> Keys.OemPeriod Then
                                    ' Send the character that matches the separator in place of
                                    ' the pressed key. The sent key matches the separator, so it
                                    ' is not remapped again. With separator "," a press of
                                    ' OemPeriod types a comma.
                                    SendKeys.Send(decimalSeparator)
                                    Return True
                                End If
                            Case ","
                                If keyData <> Keys.Oemcomma Then
                                    SendKeys.Send(decimalSeparator)
                                    Return True
                                End If
                        End Select
                End Select
        End Select
        ' Every key not consumed above ends here, including those whose case only moved the
        ' current cell.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region ' end regiune hotkey-uri
    ''' <summary>
    ''' Returns the field's list object itself rather than a copy, so a caller sees later additions
    ''' and can change the list.
    ''' </summary>
    Public ReadOnly Property listaPozitiiAdaugate() As List(Of Long)
        Get
            Return _listaPozitiiAdaugate
        End Get
    End Property

    ''' <summary>
    ''' Only stores the flag in _resetListaPozitiiAdaugate; there is no getter, so callers can set
    ''' it but cannot read it back.
    ''' </summary>
    Public WriteOnly Property ResetListaPozitiiAdaugate() As Boolean
        Set(ByVal value As Boolean)
            _resetListaPozitiiAdaugate = value
        End Set
    End Property


End Class
