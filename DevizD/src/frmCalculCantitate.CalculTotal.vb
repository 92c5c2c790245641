' Backs a quantity-calculation grid in which each row of dtSir holds a formula text (Sir), a row
' type (Tip), a position and the computed quantity (Cnt). When a cell edit ends, the formula is
' evaluated through mcCalc and the signed result is stored; the rows are then renumbered, the
' subtotals and the grand total are recomputed, and the rounded total is shown in tbROT.
' CellBeginEdit and CellClick record the working row in _indexRand and _randNou, which CellEndEdit
' and tbFormula_TextChanged read later, so those handlers must fire first. Saving replaces the
' stored rows in one transaction, writes a printable text of the whole calculation and sets the
' group's quantity from tbROT.
Option Compare Text

Imports DevizD.mcCalc
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmCalculCantitate
    Inherits System.Windows.Forms.Form

#Region "Proprietati"

#End Region

#Region "Metode"


    ''' <summary>
    ''' Decides a row's type and quantity after an edit. A fresh row takes its type from whichever
    ''' toolbar button is checked (comment, sum or difference), while an existing row keeps the type
    ''' it already has. Difference rows store the negated value, so later totals can simply add
    ''' every Cnt. If mcCalc reports the expression as invalid, Cnt is left as DBNull, and
    ''' calculTotal skips such rows.
    ''' </summary>
    Private Sub dgvSir_CellEndEdit(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                           Handles dgvSir.CellEndEdit
        Dim c As mcCalc
        Dim cnt As Double
        ' _testEdit stays True until all the recalculations at the end of this handler have
        ' finished.
        _testEdit = True
        Dim sirCalcul As String = CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
        ' _randNou was set by dgvSir_CellBeginEdit when the edit started on the grid's new-row
        ' placeholder.
        If _randNou Then
            If btnComment.Checked Then
                If CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Value IsNot Nothing Then
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value = TipCalcul.MEMO
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Pozitie").Value = e.RowIndex
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = Convert.DBNull
                End If
                _tipRandAdaugat = TipCalcul.MEMO
            ElseIf btnSum.Checked Then
                c = New mcCalc

                ' evaluateMessageboxError returns the value and sets IsValid; Cnt receives the
                ' result only when IsValid is true.
                cnt = c.evaluateMessageboxError(sirCalcul)

                If c.IsValid Then
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Pozitie").Value = e.RowIndex
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value = TipCalcul.SUM
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = cnt.ToString
                Else
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = Convert.DBNull
                End If
                _tipRandAdaugat = TipCalcul.SUM
            ElseIf btnDif.Checked Then
                c = New mcCalc
                cnt = c.evaluateMessageboxError(sirCalcul)
                If c.IsValid Then
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Pozitie").Value = e.RowIndex
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value = TipCalcul.DIF
                    ' An expression that evaluates to 10 is stored here as -10.
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = (cnt * -1).ToString
                Else
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = Convert.DBNull
                End If
                _tipRandAdaugat = TipCalcul.DIF
            End If
        Else
            ' Existing rows are dispatched on the numeric Tip code already in the row. Code 3
            ' becomes a comment row with no quantity, 0 is re-evaluated as a sum and 1 as a
            ' difference. Any other code leaves the row untouched, but the recalculation below
            ' still runs.
            If CInt(CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value) = 3 Then
                CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value = TipCalcul.MEMO
                CType(sender, DataGridView).Rows(e.RowIndex).Cells("Pozitie").Value = e.RowIndex
                CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = Convert.DBNull
                _tipRandAdaugat = TipCalcul.MEMO
            ElseIf CInt(CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value) = 0 Then
                c = New mcCalc
                cnt = c.evaluateMessageboxError(sirCalcul)

                If c.IsValid Then
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Pozitie").Value = e.RowIndex
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = cnt.ToString
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value = TipCalcul.SUM
                Else
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = Convert.DBNull
                End If
                _tipRandAdaugat = TipCalcul.SUM
            ElseIf CInt(CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value) = 1 Then
                c = New mcCalc
                cnt = c.evaluateMessageboxError(sirCalcul)

                If c.IsValid Then
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Pozitie").Value = e.RowIndex
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = (cnt * -1).ToString
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Tip").Value = TipCalcul.DIF
                Else
                    CType(sender, DataGridView).Rows(e.RowIndex).Cells("Cnt").Value = Convert.DBNull
                End If
                _tipRandAdaugat = TipCalcul.DIF
            End If
        End If
        ' Order matters: Pozitie is renumbered first, then subtotal rows are refilled from the
        ' table, then the total is summed from the grid, and SetareStilGrid runs last, after every
        ' value has changed.
        refacereIndecsi()
        calculSubTotaluri()
        calculTotal()
        SetareStilGrid()


        _testEdit = False
    End Sub

    ''' <summary>
    ''' Drops every character inside angle brackets. It counts the nesting depth, so an inner pair
    ''' does not end the comment early. A '&gt;' met at depth zero is kept as an ordinary character,
    ''' and an unclosed '&lt;' discards the rest of the string. Example: 2*3&lt;lung&lt;x&gt;&gt;+1
    ''' gives 2*3+1.
    ''' </summary>
    Private Shared Function ScoateComentariileDinFormula(sir As String) As String
        Dim rez As String = ""
        Dim nivelComentarii As Integer = 0
        For Each c As Char In sir.ToCharArray()
            If c = "<"c Then
                nivelComentarii += 1
            ElseIf c = ">"c And nivelComentarii > 0 Then
                nivelComentarii -= 1
            ElseIf nivelComentarii = 0 Then
                rez &= c
            End If

        Next
        Return rez
    End Function

    ''' <summary>
    ''' Produces the cleaned formula text for a row type. The input is lower-cased and stripped of
    ''' &lt;...&gt; comments. For types other than MEMO and SUBT, every character outside the
    ''' allowed set is removed and a '*' is inserted between a digit and an opening bracket. Names
    ''' from mcCalc.FunctiiDisponibileCalcul survive the filter because each is swapped for one
    ''' placeholder character and swapped back afterwards. Example for a SUM row in which no listed
    ''' name occurs: 2(3+1)x&lt;note&gt; becomes 2*(3+1).
    ''' </summary>
    Public Shared Function NormalizareFormula(tipRandAdaugat As frmCalculCantitate.TipCalcul, sir As String) As String
        ' Function names are searched in the lower-cased text, with comments already removed.
        sir = ScoateComentariileDinFormula(sir.ToLower)

        Dim rez As String = String.Empty
        Dim FunctiiFolosite As New List(Of String)
        Dim SimboluriFonctiiFolosite As New List(Of Char)

        ' Placeholder codes start above 128, beyond the ASCII digits and operators that the filter
        ' keeps.
        Dim nrCrt As Integer = 128
        Dim afisabile As String = "0-9+-/()'*'^;!"

        For Each fct As String In mcCalc.FunctiiDisponibileCalcul
            If sir.Contains(fct) Then
                ' Each function found gets the next free code, skipping any code whose character
                ' occurs in that function's own name.
                Do
                    nrCrt += 1
                Loop While fct.Contains(ChrW(nrCrt))

                FunctiiFolosite.Add(fct)
                SimboluriFonctiiFolosite.Add(ChrW(nrCrt))

                afisabile += ChrW(nrCrt)

                sir = sir.Replace(fct, ChrW(nrCrt))
            End If
        Next

        If tipRandAdaugat <> TipCalcul.MEMO AndAlso tipRandAdaugat <> TipCalcul.SUBT Then
            ' Inside the character class, +-/ is a range covering + , - . and /, so decimal commas
            ' and points survive. The characters ' * ( ) ^ ; ! and each placeholder added above
            ' are kept literally; everything else, letters included, is removed.
            Dim sirIntermediar As String = System.Text.RegularExpressions.Regex.Replace(sir, "[^" & afisabile & "]", "")
            If Not sirIntermediar.Equals(String.Empty) Then
                ' A digit directly before a bracket is read as multiplication, so 2( becomes 2*(.
                ' If the filtered text is empty, rez stays empty.
                rez = System.Text.RegularExpressions.Regex.Replace(sirIntermediar, "([0-9])[(]", "$1*(")
            End If

            ' Placeholders are swapped back to the full function names, pairing each list entry
            ' with the symbol assigned to it.
            For idx As Integer = 0 To FunctiiFolosite.Count - 1
                rez = rez.Replace(SimboluriFonctiiFolosite(idx), FunctiiFolosite(idx))
            Next
        Else
            ' MEMO and SUBT rows skip both the character filter and the '*' insertion.
            rez = sir
        End If
        Return rez
    End Function


    ''' <summary>
    ''' Writes into every SUBT row the sum of Cnt over the rows since the previous SUBT row, or
    ''' since the top, and then restarts the sum. Example: the Cnt values 5, -2, SUBT, 4, SUBT give
    ''' the subtotals 3 and 4. Rows after the last SUBT only feed a sum that is then discarded.
    ''' </summary>
    Public Sub calculSubTotaluri()

        ' AcceptChanges removes rows marked as deleted, so reading Tip below cannot hit a deleted
        ' row; it also commits every pending edit in dtSir.
        dsSir.Tables("dtSir").AcceptChanges()

        Dim suma As Decimal = 0
        Dim oldRow As DataRow = Nothing
        For Each dr As DataRow In dsSir.Tables("dtSir").Rows

            If CInt(dr("Tip")) = TipCalcul.SUBT Then

                dr("Cnt") = suma
                suma = 0
            Else
                suma += getDecimalValue(dr("Cnt"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes rows of Tip 2 that a scan reaches without passing any row of Tip 0 or 1, i.e. a
    ''' subtotal with nothing to add up. Each pass of the outer loop scans from contorExcl up to the
    ''' next Tip 2 row. contorExcl grows by one for each row of Tip 0, 1 or 2 that is passed, and
    ''' the check contor = contorSubtotal decides whether the Tip 2 row met may be removed in this
    ''' pass.
    ''' </summary>
    Public Sub corectieSubTotaluri()
        Dim contor As Integer = 0
        Dim exclude As Boolean = False
        Dim contorExcl As Integer = 0
        Dim contorSubtotal As Integer = 0
        dsSir.Tables("dtSir").AcceptChanges()
        ' The count of Tip=2 rows is re-read on every pass, so each removal shortens the loop.
        While contor < dsSir.Tables("dtSir").Select("Tip=2").Length

            exclude = False

            For i As Integer = contorExcl To dsSir.Tables("dtSir").Rows.Count - 1
                If CInt(dsSir.Tables("dtSir").Rows(i).Item("Tip")) = 0 OrElse CInt(dsSir.Tables("dtSir").Rows(i).Item("Tip")) = 1 Then
                    exclude = True
                    contorExcl += 1
                ElseIf CInt(dsSir.Tables("dtSir").Rows(i).Item("Tip")) = 2 Then
                    ' After a removal the following rows shift up by one; Exit For ends this scan,
                    ' so the shifted index is not reused within the same pass.
                    If Not exclude AndAlso contor = contorSubtotal Then
                        dsSir.Tables("dtSir").Rows.RemoveAt(i)
                    End If
                    contorSubtotal += 1
                    contorExcl += 1

                    Exit For
                End If
            Next
            contor += 1
        End While
    End Sub

    ''' <summary>
    ''' Adds the Cnt of SUM and DIF rows as shown in the grid. DIF rows already hold negative
    ''' values, so the result is the net total. Comment and subtotal rows add nothing, and neither
    ''' do rows whose Cnt is DBNull or empty.
    ''' </summary>
    Public Sub calculTotal()
        Dim suma As Decimal = 0
        For Each rand As DataGridViewRow In dgvSir.Rows
            If CByte(rand.Cells("Tip").Value) = TipCalcul.SUM OrElse CByte(rand.Cells("Tip").Value) = TipCalcul.DIF Then
                If rand.Cells("Cnt").Value IsNot Convert.DBNull AndAlso Not rand.Cells("Cnt").Value.Equals(String.Empty) Then
                    suma += getDecimalValue(rand.Cells("Cnt").Value)
                End If
            End If
        Next

        ' The format 0.## shows at most two decimals and drops trailing zeros: 12.5 shows as 12.5,
        ' 3 as 3 and 1.234 as 1.23.
        tbTotal.Text = Format(suma, "0.##")

        ' The rounding-settings dataset is loaded on first use, before ValoareRotunjita needs it.
        If frmOptiuniRorunjire.dsOpRot Is Nothing Then frmOptiuniRorunjire.FillDsOpRot()

        ' salvare later parses this text as the quantity written to the resource group.
        tbROT.Text = Format(frmOptiuniRorunjire.ValoareRotunjita(suma), "0.#########")
    End Sub

    ''' <summary>
    ''' Rewrites every number in the text to exactly two decimals with a comma separator. A '*' is
    ''' first inserted between a digit and '(', as in NormalizareFormula. Examples: 4 becomes 4,00,
    ''' 12,3 becomes 12,30, and 12,345 is cut to 12,34 without rounding.
    ''' </summary>
    Private Function PrelucrareCelula(sir As String) As String
        Dim sirAfisat As String = sir
        sir = System.Text.RegularExpressions.Regex.Replace(sir, "([0-9])[(]", "$1*(")
        Dim pozCurenta As Integer = -1
        Dim pozStart As Integer = -1
        Dim pozStop As Integer = -1
        Dim Terminat As Boolean = False
        Dim lungimeSecventaNenumerica As Integer = 0

        Dim contorCara As Integer = -1

        ' Three '<' are appended as an end marker, so the last number is always followed by a
        ' non-digit. The scan stops at the first run of three '<', and the last three characters
        ' are cut off again before returning.
        sir &= "<<<"

        While Not Terminat
            contorCara += 1

            ' Counts consecutive '<' characters; the third one in a row ends the scan.
            If sir(contorCara) = "<" Then
                lungimeSecventaNenumerica += 1
                If lungimeSecventaNenumerica = 3 Then Exit While
            Else
                lungimeSecventaNenumerica = 0
            End If


            ' pozStart marks the first digit of a number and pozStop its comma; pozCurenta marks
            ' its last digit once a non-digit other than a comma is met.
            If IsNumeric(sir(contorCara)) And pozStart = -1 Then
                pozStart = contorCara
            ElseIf Not IsNumeric(sir(contorCara)) And pozStart > -1 Then

                If sir(contorCara) = "," Then
                    pozStop = contorCara
                Else
                    pozCurenta = contorCara - 1
                End If
            End If

            If pozCurenta > -1 And pozStart > -1 Then
                If pozStop = -1 Then
                    ' A number with no comma gets ,00 after its last digit. Moving contorCara by 2
                    ' makes the next step examine, again, the non-digit that ended the number, now
                    ' at its shifted position.
                    sir = sir.Insert(pozCurenta + 1, ",00")
                    contorCara += 2
                Else
                    Dim cnt As Integer = pozCurenta - pozStop
                    ' cnt is the number of digits after the comma. One digit gets a trailing 0,
                    ' two are left as they are, and more than two are trimmed to two.
                    Select Case cnt
                        Case 1
                            sir = sir.Insert(pozCurenta + 1, "0")

                        Case Is > 2
                            Dim lung As Integer = (pozCurenta - pozStop - 2)
                            ' Removes the digits beyond the second decimal and moves contorCara
                            ' back by the same amount, so the next step continues just after the
                            ' character that ended the number.
                            sir = sir.Remove(pozStop + 3, pozCurenta - pozStop - 2)
                            contorCara -= (pozCurenta - pozStop - 2)
                    End Select
                End If
                pozStart = -1
                pozStop = -1
                pozCurenta = -1
            End If
        End While
        ' Removes the three '<' that were appended as the end marker.
        sir = sir.Substring(0, sir.Length - 3)

        Return sir
    End Function

    ''' <summary>
    ''' For data, normal, sum and difference rows, replaces each selected row's formula text with
    ''' its computed Cnt when that value is numeric. A difference row therefore gets its negated
    ''' value as its new formula. Several selected cells in the same row repeat the same assignment.
    ''' While a cell is in edit mode, only a message is shown and nothing changes.
    ''' </summary>
    Private Sub btnInlocuiesteFormulaCuRezultatCalcul_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInlocuiesteFormulaCuRezultatCalcul.Click
        If dgvSir.IsCurrentCellInEditMode Then
            MessageBox.Show(":P")
        Else
            For Each cel As DataGridViewCell In dgvSir.SelectedCells
                Select Case CType(cel.OwningRow.Cells("Tip").Value, TipCalcul)
                    Case TipCalcul.DATA, TipCalcul.NORMAL, TipCalcul.SUM, TipCalcul.DIF
                        If IsNumeric(cel.OwningRow.Cells("Cnt").Value) Then
                            cel.OwningRow.Cells("Sir").Value = cel.OwningRow.Cells("Cnt").Value
                        End If
                End Select
            Next
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Salvarea sirului de calcul; daca toate sunt corecte, in continuare se va apela
    ''' actualizareea rezultatului sirului de calcul
    ''' </summary>
    Private Function salvare() As Boolean
        ' Saves the calculation in one transaction. The stored rows for this deviz, resource group
        ' and position are deleted and rewritten, the printable text is stored in
        ' GrupResursa.sirCalcul, and the quantity is set from tbROT. The function returns True
        ' after the commit; any failure throws out after the Finally block, so it never returns
        ' False. _total is reset because it is accumulated with += further down.
        _total = 0
        refacereIndecsi()
        Dim cnnSir As New SqlConnection(dataBaseConnectionString)
        Dim cmdSir As SqlCommand = cnnSir.CreateCommand

        _EditorDeviz.SetCurrentRowLiniiSelectateGridPunctUndo()
        Dim sir As String = String.Empty

        cnnSir.Open()
        ' Every command below runs through cmdSir on this transaction, including the quantity
        ' update in utilEdDev.
        Dim tr As SqlTransaction = cnnSir.BeginTransaction("AdaugareSirCalcul")

        Try
            cmdSir.Transaction = tr
            Dim strCalcul As New Text.StringBuilder
            Dim lungimeMaxRow As Integer = 80
            Dim numarCaractereCnt As Integer = 0

            For Each dr As DataRow In dsSir.Tables("dtSir").Rows
                ' The text column width is the length of the longest non-comment formula, but at
                ' least 80 and at least _LUNGIME_LINIE characters.
                If dr("Sir").ToString.Length > lungimeMaxRow AndAlso CInt(dr("Tip")) <> TipCalcul.MEMO Then lungimeMaxRow = dr("Sir").ToString.Length
                If dr("Cnt").ToString.Length > numarCaractereCnt Then numarCaractereCnt = dr("Cnt").ToString.Length
            Next

            If lungimeMaxRow < _LUNGIME_LINIE Then lungimeMaxRow = _LUNGIME_LINIE

            ' The existing rows for this position are deleted first, so the inserts below replace
            ' the stored calculation rather than add to it.
            sir = "   DELETE FROM sirCalculCantitate " & vbCrLf & _
                  "   WHERE codDeviz = " & _codDeviz & vbCrLf & _
                  "           AND codGrupResursa = " & _codGrupResursa & vbCrLf & _
                  "           AND PozitieInDeviz=" & _pozitieInDeviz

            cmdSir.CommandText = sir
            cmdSir.ExecuteNonQuery()

            For Each dr As DataRow In dsSir.Tables("dtSir").Rows
                ' Rows with an empty formula are neither stored nor printed.
                If dr("Sir").ToString <> "" Then
                    Dim codSir As Int64

                    ' clsGetCod receives the open connection and transaction, so the key lookup
                    ' runs inside this save.
                    Dim getCodSir As New clsGetCod("sirCalculCantitate", "codSir", cnnSir, tr)
                    getCodSir.ValoareMinima = 0
                    codSir = getCodSir.getCodMax

                    sir = "   INSERT INTO sirCalculCantitate (codSir, Pozitie, Tip, codGrupResursa, codDeviz, " & vbCrLf & _
                          "               PozitieInDeviz, sirul, denumire) " & vbCrLf & _
                          "   VALUES (" & _
                          codSir & ", " & _
                          CInt(dr("Pozitie")) & ", " & _
                          CByte(dr("Tip")) & ", " & _
                          _codGrupResursa & "," & _
                          _codDeviz & "," & _
                          _pozitieInDeviz & ", @Sir, @Denumire)"

                    cmdSir.CommandText = sir
                    cmdSir.Parameters.Clear()
                    cmdSir.Parameters.Add("@Sir", SqlDbType.NVarChar).Value = CStr(dr("Sir"))
                    cmdSir.Parameters.Add("@Denumire", SqlDbType.NVarChar).Value = dr("Denumire").ToString
                    cmdSir.ExecuteNonQuery()


                    ' Printed layout by type: comment rows appear as written. Normal rows are
                    ' indented three spaces and padded with spaces before ' = +' and the value;
                    ' sum rows get the same treatment with ' = '. All other types are padded with
                    ' dots.
                    If CByte(dr("Tip")) = TipCalcul.MEMO Then
                        strCalcul.Append(dr("Sir"))
                    ElseIf CByte(dr("Tip")) = TipCalcul.NORMAL Then
                        strCalcul.Append("   " & dr("Sir").ToString)

                        ' The loop runs lungimeMaxRow - length + 1 times, so every padded line is
                        ' lungimeMaxRow + 1 characters long before the ' = '. Example: at width
                        ' 80, '   2*3' (6 characters) gets 75 spaces, 81 characters in all.
                        For i As Integer = 0 To lungimeMaxRow - CStr("   " & dr("Sir").ToString).ToString.Length
                            strCalcul.Append(" ")
                        Next
                        strCalcul.Append(" = +" & Format(dr("Cnt"), SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)))
                    ElseIf CByte(dr("Tip")) = TipCalcul.SUM Then
                        strCalcul.Append("   " & dr("Sir").ToString)
                        For i As Integer = 0 To lungimeMaxRow - CStr("   " & dr("Sir").ToString).ToString.Length
                            strCalcul.Append(" ")
                        Next
                        strCalcul.Append(" = " & Format(dr("Cnt"), SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)))
                    Else
                        ' Dot padding uses the unindented text. Example: a 10-character label at
                        ' width 80 gets 71 dots, again reaching 81 characters.
                        strCalcul.Append(dr("Sir"))

                        For i As Integer = 0 To lungimeMaxRow - dr("Sir").ToString.Length
                            strCalcul.Append(".")
                        Next
                        strCalcul.Append(" = " & Format(dr("Cnt"), SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)))
                    End If
                    strCalcul.Append(Environment.NewLine)
                End If

            Next

            ' The footer is a rule of lungimeMaxRow + 1 '=' signs, then a total line and a ROT
            ' line. Both are padded to lungimeMaxRow + 1 characters, so their '=' signs line up
            ' with the row values above.
            If strCalcul.Length > 0 Then
                For i As Integer = 0 To lungimeMaxRow
                    strCalcul.Append("=")
                Next
                strCalcul.Append(Environment.NewLine)

                For Each dr As DataRow In dsSir.Tables("dtSir").Rows
                    ' This sum covers NORMAL, SUM and DIF rows and is used only in the printed
                    ' text.
                    If CByte(dr("Tip")) = TipCalcul.NORMAL OrElse CByte(dr("Tip")) = TipCalcul.SUM OrElse CByte(dr("Tip")) = TipCalcul.DIF Then _total += getDecimalValue( _
                                                                                                  dr("Cnt"))
                Next

                For i As Integer = 0 To lungimeMaxRow
                    strCalcul.Append(" ")
                Next
                strCalcul.Append(" = " & String.Format("{0:#.##}", _total))

                strCalcul.Append(Environment.NewLine)
                ' lungimeMaxRow - 2 spaces plus 'ROT' again make lungimeMaxRow + 1 characters.
                For i As Integer = 0 To lungimeMaxRow - 3
                    strCalcul.Append(" ")
                Next
                strCalcul.Append("ROT")

                strCalcul.Append(" = " & tbROT.Text)
            End If


            sir = "   UPDATE GrupResursa " & vbCrLf & _
                  "   SET sirCalcul = @sirCalcul " & vbCrLf & _
                  "   WHERE codGrupResursa = " & _codGrupResursa & vbCrLf & _
                  "           AND codDeviz = " & _codDeviz & vbCrLf & _
                  "           AND PozitieInDeviz = " & _pozitieInDeviz

            cmdSir.CommandText = sir
            cmdSir.Parameters.Clear()

            cmdSir.Parameters.Add("@sirCalcul", SqlDbType.NVarChar).Value = strCalcul.ToString
            cmdSir.ExecuteNonQuery()
            ' The stored quantity is the rounded total parsed from tbROT, not _total.
            utilEdDev.ModificareCantitateGrupResursa(cmdSir, _codDecont, _codDeviz, _codGrupResursa, _
                                                     _pozitieInDeviz, _
                                                     getDecimalValue(tbROT.Text), "Cantitate")

            ' The editor is flagged for saving, gets an undo point and reloads the affected rows
            ' only after the commit has succeeded.
            tr.Commit()
            _EditorDeviz.SetSaveRequired = True
            _EditorDeviz.addUndoPoint("Editare sir calcul cantitate")
            _EditorDeviz.fillCorpDeviz(False, "Poz_0=" & _pozitieInDeviz & " AND CR_0=" & _codGrupResursa)
            Return True
        Finally
            Try
                ' Rollback runs on every exit. It undoes a failed save; after a commit it throws,
                ' and the empty Catch absorbs that.
                tr.Rollback()
            Catch
            End Try
            cnnSir.Close()
        End Try
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult becomes OK only when salvare returns; if salvare throws, DialogResult stays
        ' unset.
        If salvare() Then DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub tbFormula_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbFormula.TextChanged
        ' Rows with no type yet are ignored.
        If dgvSir.Rows(_indexRand).Cells("Tip").Value Is DBNull.Value Then Exit Sub

        ' Only normal and sum rows mirror the formula box into the grid. _indexColoana is always
        ' 1, as set by the grid handlers.
        If CByte(dgvSir.Rows(_indexRand).Cells("Tip").Value) = TipCalcul.NORMAL OrElse CByte(dgvSir.Rows(_indexRand).Cells("Tip").Value) = TipCalcul.SUM Then
            dgvSir.Rows(_indexRand).Cells(_indexColoana).Value = tbFormula.Text
        End If
    End Sub

    ''' <summary>
    ''' Records the edited row and whether it is the grid's new-row placeholder; dgvSir_CellEndEdit
    ''' relies on _randNou to take the row type from the toolbar.
    ''' </summary>
    Private Sub dgvSir_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgvSir.CellBeginEdit
        _indexRand = e.RowIndex
        _indexColoana = 1
        If CType(sender, DataGridView).Rows(e.RowIndex).IsNewRow Then
            _randNou = True
        Else
            _randNou = False
        End If
        _ultimaValoare = CType(sender, DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
    End Sub

    Private Sub dgvSir_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSir.CellClick
        ' Clicks on the column header (row index -1) are ignored.
        If e.RowIndex < 0 Then Exit Sub

        _indexRand = e.RowIndex
        _indexColoana = 1
    End Sub

    Private Sub tsmiComment_Click(sender As System.Object, e As System.EventArgs) Handles tsmiComment.Click
        ' With no cell selected, the toolbar comment action is used instead.
        If dgvSir.SelectedCells.Count = 0 Then
            btnComment_Click(sender, e)
            Exit Sub
        End If

        _tipCalcul = TipCalcul.MEMO
        _tipRandAdaugat = TipCalcul.MEMO
        Dim drNou As DataRow = dsSir.Tables("dtSir").NewRow
        drNou("Sir") = ""
        drNou("Tip") = TipCalcul.MEMO
        drNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        drNou("Cnt") = Convert.DBNull
        drNou("TipExplicat") = ""
        ' The empty comment row is inserted at the row of the last entry in SelectedCells, pushing
        ' that row down. The current cell then moves to the Sir column at that index, so the
        ' comment can be typed right away.
        dsSir.Tables("dtSir").Rows.InsertAt(drNou, dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex)
        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex).Cells("Sir")
        dgvSir.CurrentCell.Style.ForeColor = Color.Black
        dgvSir.Focus()
    End Sub

#End Region


End Class
