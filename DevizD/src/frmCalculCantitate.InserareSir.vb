' Builds a list of quantity lines for a form: memo, addition, subtraction and subtotal rows go
' into the "dtSir" table of dsSir shown in dgvSir, and typed formulas also go into _dtSiruri and a
' text preview in tbVizualizare. The buttons and menu items set _tipCalcul, and the next
' InserareSir call uses it to decide how tbFormula text is treated, so a button press must come
' before the Enter that uses it. Signed values collect in _ultimeleValori until a subtotal sums
' and clears them. The preview keeps a body up to _pozitieCaret followed by a footer (_fin0,
' _fin1, _fin2) that is cut off and re-appended on every insert. Other handlers copy rows from
' another article's grid or rewrite the text of selected "sir" cells in bulk. Option Compare Text
' makes string comparisons here, such as the Select Case in Inlocuieste, case-insensitive.
Option Compare Text

Imports ConstructPM.ExprParser
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports PmClase.TipAnexe

Partial Public Class frmCalculCantitate
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends an empty memo row at the end of dtSir and puts the cursor on its Sir cell in black;
    ''' Pozitie is the count before Add plus one, so an appended row gets its 1-based place.
    ''' </summary>
    Private Sub btnComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComment.Click
        _tipCalcul = TipCalcul.MEMO
        _tipRandAdaugat = TipCalcul.MEMO
        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = ""
        rNou("Tip") = TipCalcul.MEMO
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        rNou("Cnt") = Convert.DBNull
        rNou("TipExplicat") = " "
        dsSir.Tables("dtSir").Rows.Add(rNou)

        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.Rows.Count - 1).Cells("Sir")
        Me.dgvSir.CurrentCell.Style.ForeColor = Color.Black
        dgvSir.Focus()
    End Sub
    ''' <summary>
    ''' With no selected cell this falls back to appending through btnSum_Click; otherwise a new
    ''' addition row is inserted before the last entry of SelectedCells.
    ''' </summary>
    Private Sub tsmiSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSum.Click
        If dgvSir.SelectedCells.Count = 0 Then
            Call btnSum_Click(sender, e)
            Exit Sub
        End If

        _tipCalcul = TipCalcul.SUM
        _tipRandAdaugat = TipCalcul.SUM
        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = ""
        rNou("Tip") = TipCalcul.SUM
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        rNou("Cnt") = Convert.DBNull
        rNou("TipExplicat") = "+"
        ' The grid row index is used as the table index, which holds only while the grid shows
        ' dtSir rows in table order; InsertAt pushes the selected row down, so the index now
        ' points at the new row, which the next line selects.
        dsSir.Tables("dtSir").Rows.InsertAt(rNou, dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex)

        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex).Cells("Sir")
        Me.dgvSir.CurrentCell.Style.ForeColor = Color.Blue
        dgvSir.Focus()
    End Sub
    ''' <summary>
    ''' Appends an addition row at the end; Tip is written only after the row is in the table and
    ''' has been made current, and the cell is coloured blue.
    ''' </summary>
    Private Sub btnSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSum.Click
        _tipCalcul = TipCalcul.SUM
        _tipRandAdaugat = TipCalcul.SUM
        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = ""
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        rNou("Cnt") = Convert.DBNull
        rNou("TipExplicat") = "+"
        dsSir.Tables("dtSir").Rows.Add(rNou)

        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.Rows.Count - 1).Cells("sir")
        rNou("Tip") = TipCalcul.SUM
        Me.dgvSir.CurrentCell.Style.ForeColor = Color.Blue
        dgvSir.Focus()
    End Sub

    ''' <summary>
    ''' Enter in the formula box is the only trigger here for InserareSir.
    ''' </summary>
    Private Sub tbFormula_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbFormula.KeyDown
        If e.KeyCode = Keys.Enter Then
            InserareSir()
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of three paths: subtotal mode sums the pending signed values, text that IsAlpha
    ''' accepts becomes a memo line, and anything else is evaluated as a numeric formula. Each path
    ''' that adds data writes a row to _dtSiruri, advances _pozitieTabel, resets tbDen to _den plus
    ''' the new number and splices a line into the preview before the footer.
    ''' </summary>
    Public Sub InserareSir()

        Dim formula As String
        If _tipCalcul = TipCalcul.SUBT Then
            ' With nothing collected since the last subtotal, no line is written, but the mode
            ' still returns to SUM below.
            If _ultimeleValori.Count > 0 Then
                formula = "Sub Total.................................................." & Environment.NewLine

                formula &= ""
                Dim sum As Decimal
                For Each decVal As Decimal In Me._ultimeleValori
                    sum += decVal
                Next
                ' The loop adds _LUNGIME_LINIE − len − 2 spaces, so "=" and the value end one
                ' column short of the line width. With a width of 40 and a sum of 12.5 ("12.5", 4
                ' characters) that is 34 spaces plus "=12.5", 39 characters. "#.##" rounds to two
                ' decimals and gives an empty string for zero, leaving just "=".
                If String.Format("{0:#.##}", sum).Length < _LUNGIME_LINIE Then
                    Dim i As Integer
                    For i = 0 To _LUNGIME_LINIE - String.Format("{0:#.##}", sum).Length - 3
                        formula &= " "
                    Next
                    formula &= "=" & String.Format("{0:#.##}", sum) & Environment.NewLine
                Else
                    formula &= "=" & String.Format("{0:#.##}", sum) & Environment.NewLine
                End If
                ' The subtotal row stores the numeric sum in the same column that memo and formula
                ' rows fill with text.
                Me._dtSiruri.Rows.Add(Me._pozitieTabel, sum, TipCalcul.SUBT, Me.tbDen.Text.Trim)
                Me._pozitieTabel += 1
                Me.tbDen.Text = Me._den & " " & Me._pozitieTabel
                ''---- completeaza DataGrid

                Me.tbVizualizare.Text = Me.tbVizualizare.Text.Substring(0, Me._pozitieCaret)
                ' Truncating to _pozitieCaret drops the old footer; the new line is appended, the
                ' caret moves past it, and the footer is added back. _pozitieCaret must not exceed
                ' the text length or Substring throws.
                Me.tbVizualizare.Text &= formula & Environment.NewLine
                Me._pozitieCaret = Me.tbVizualizare.Text.Length
                Me.tbVizualizare.Text &= Me._fin0
                Me.tbVizualizare.Text &= Environment.NewLine
                Me.tbVizualizare.Text &= Me._fin1
                Me.tbVizualizare.Text &= Environment.NewLine
                Me.tbVizualizare.Text &= Me._fin2
                '---- completeaza tbVizualizare
                _ultimeleValori.Clear()
            End If
            ' After a subtotal, later formulas count as additions until a button picks another
            ' mode.
            _tipCalcul = TipCalcul.SUM
        ElseIf Me.IsAlpha(Me.tbFormula.Text) Then
            ' Memo text is trimmed and cut to the line width; it adds nothing to _ultimeleValori
            ' or the totals.
            Dim textInserat As String = Me.tbFormula.Text.Trim
            If textInserat.Length > _LUNGIME_LINIE Then
                textInserat = textInserat.Substring(0, _LUNGIME_LINIE)
            End If
            Me._dtSiruri.Rows.Add(Me._pozitieTabel, textInserat, TipCalcul.MEMO, Me.tbDen.Text.Trim)
            Me._pozitieTabel += 1
            Me.tbDen.Text = Me._den & " " & Me._pozitieTabel
            ''---- completeaza DataGrid

            Me.tbVizualizare.Text = Me.tbVizualizare.Text.Substring(0, Me._pozitieCaret)
            Me.tbVizualizare.Text &= textInserat & Environment.NewLine
            Me._pozitieCaret = Me.tbVizualizare.Text.Length
            Me.tbVizualizare.Text &= Me._fin0
            Me.tbVizualizare.Text &= Environment.NewLine
            Me.tbVizualizare.Text &= Me._fin1
            Me.tbVizualizare.Text &= Environment.NewLine
            Me.tbVizualizare.Text &= Me._fin2
        Else
            ' A decimal comma becomes a period before evaluation.
            Dim textTbFormula As String = Me.tbFormula.Text.Replace(","c, "."c)
            ' Inside the class, "+-/" is a range from '+' to '/', so digits, + , - . /,
            ' parentheses, apostrophes and * survive and letters and spaces go: "2,5*3 m" becomes
            ' "2.5*3".
            Dim formulaStrict As String = System.Text.RegularExpressions.Regex.Replace(textTbFormula, "[^0-9+-/()'*']", "")
            Dim mc As New mcCalc
            Dim v As Double = mc.evaluate(formulaStrict)

            ' The line is accepted when the evaluator reports it valid or when the grid has no
            ' rows yet; otherwise nothing is stored, but the input box is still cleared at the
            ' end.
            If mc.IsValid Or Me.dgvSir.Rows.Count = 0 Then
                ' A number typed after a comment counts as an addition.
                If Me._tipCalcul = TipCalcul.MEMO Then
                    Me._tipCalcul = TipCalcul.SUM
                End If
                Dim textDeAdaugat As String = Me.tbFormula.Text.Trim
                Dim formulaCalcul As String = String.Empty
                ' Any mode other than SUM is shown as "=(-)" and stored negated, so the next
                ' subtotal is a plain sum of signed values; v.ToString uses the current culture.
                If Me._tipCalcul = TipCalcul.SUM Then
                    formulaCalcul = "=(+)" & v.ToString
                    Me._ultimeleValori.Add(v)
                Else
                    formulaCalcul = "=(-)" & v.ToString
                    Me._ultimeleValori.Add(-v)
                End If

                formula = String.Empty
                ' Pads with len − 1 spaces so the line is one column short of the width: width 40,
                ' "2*3" and "=(+)6" give 31 spaces and 39 characters. A line too long for padding
                ' gets a single space instead.
                If textDeAdaugat.Length + formulaCalcul.Length < _LUNGIME_LINIE Then
                    Dim lenSpatiiIntermediare As Integer = _LUNGIME_LINIE - textDeAdaugat.Length - formulaCalcul.Length
                    formula &= textDeAdaugat
                    Dim x As Integer
                    For x = 0 To lenSpatiiIntermediare - 2
                        formula &= " "
                    Next
                    formula &= formulaCalcul
                Else
                    formula &= textDeAdaugat
                    formula &= " "
                    formula &= formulaCalcul
                End If
                ' The raw trimmed input is stored, not the filtered formula, so the total loop
                ' below filters and evaluates it again.
                Me._dtSiruri.Rows.Add(Me._pozitieTabel, Me.tbFormula.Text.Trim, Me._tipCalcul, Me.tbDen.Text.Trim)
                Me._pozitieTabel += 1
                Me.tbDen.Text = Me._den & " " & Me._pozitieTabel
                ''---- completeaza DataGrid

                Dim r As DataRow
                ' The grand total is rebuilt from every _dtSiruri row each time: SUM rows add and
                ' DIF rows subtract their re-evaluated text, and rows of any other type are
                ' skipped.
                Dim total As Decimal
                For Each r In Me._dtSiruri.Rows
                    If CInt(r("Tip")) = TipCalcul.SUM Then
                        total += Optim.getDecimalValue(mc.evaluate(System.Text.RegularExpressions.Regex.Replace(r("Sir").ToString.Replace(","c, "."c), "[^0-9+-/()'*']", "")))
                    ElseIf CInt(r("Tip")) = TipCalcul.DIF Then
                        total -= Optim.getDecimalValue(mc.evaluate(System.Text.RegularExpressions.Regex.Replace(r("Sir").ToString.Replace(","c, "."c), "[^0-9+-/()'*']", "")))
                    End If
                Next

                ' Right-aligns "=total" like the subtotal line: _LUNGIME_LINIE − len − 2 spaces
                ' before it.
                Me._fin1 = String.Empty
                Dim i As Integer
                For i = 0 To _LUNGIME_LINIE - String.Format("{0:#.##}", total).Length - 3
                    Me._fin1 &= " "
                Next
                Me._fin1 &= "=" & String.Format("{0:#.##}", total)

                Me._fin2 = String.Empty
                ' Eight is taken off instead of three to make room for "ROT = ", so this line also
                ' ends one column short; Math.Ceiling rounds up, 12.1 to 13 and −2.5 to −2.
                For i = 0 To _LUNGIME_LINIE - String.Format("{0:#.##}", Math.Ceiling(total)).Length - 8
                    Me._fin2 &= " "
                Next
                Me._fin2 &= "ROT = " & String.Format("{0:#.##}", Math.Ceiling(total))
                '---- completeaza tbVizualizare

                Me.tbVizualizare.Text = Me.tbVizualizare.Text.Substring(0, Me._pozitieCaret)
                Me.tbVizualizare.Text &= formula & Environment.NewLine
                Me._pozitieCaret = Me.tbVizualizare.Text.Length
                Me.tbVizualizare.Text &= Me._fin0
                Me.tbVizualizare.Text &= Environment.NewLine
                Me.tbVizualizare.Text &= Me._fin1
                Me.tbVizualizare.Text &= Environment.NewLine
                Me.tbVizualizare.Text &= Me._fin2
            End If
        End If

        ' Cleared on every path, including rejected formulas and empty subtotals.
        Me.tbFormula.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Mirrors tsmiSum_Click for subtraction: falls back to btnDif_Click with no selection,
    ''' otherwise inserts before the last selected cell's row and colours it red.
    ''' </summary>
    Private Sub tsmiDif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDif.Click
        If dgvSir.SelectedCells.Count = 0 Then
            Call btnDif_Click(sender, e)
            Exit Sub
        End If

        _tipCalcul = TipCalcul.DIF
        _tipRandAdaugat = TipCalcul.DIF

        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = ""
        rNou("Tip") = TipCalcul.DIF
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        rNou("Cnt") = Convert.DBNull
        rNou("TipExplicat") = "-"
        dsSir.Tables("dtSir").Rows.InsertAt(rNou, dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex)

        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex).Cells("Sir")
        Me.dgvSir.CurrentCell.Style.ForeColor = Color.Red
        dgvSir.Focus()
    End Sub
    ''' <summary>
    ''' Appends a subtraction row; as in btnSum_Click, Tip is set after the row is added and made
    ''' current.
    ''' </summary>
    Private Sub btnDif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDif.Click
        _tipCalcul = TipCalcul.DIF
        _tipRandAdaugat = TipCalcul.DIF

        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = ""
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        rNou("Cnt") = Convert.DBNull
        rNou("TipExplicat") = "-"
        dsSir.Tables("dtSir").Rows.Add(rNou)

        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.Rows.Count - 1).Cells("Sir")
        rNou("Tip") = TipCalcul.DIF
        Me.dgvSir.CurrentCell.Style.ForeColor = Color.Red
        dgvSir.Focus()
    End Sub

    ''' <summary>
    ''' Inserts a "Sub Total" row before the selected row. Its Cnt is summed by walking up from the
    ''' selected row itself to the nearest earlier subtotal, so the selected row is counted though
    ''' it ends up below the new row.
    ''' </summary>
    Private Sub tsmiSubtotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSubtotal.Click
        If dgvSir.SelectedCells.Count = 0 Then
            Call btnSubtotal_Click(sender, e)
            Exit Sub
        End If

        _tipCalcul = TipCalcul.SUBT
        _tipRandAdaugat = TipCalcul.SUBT

        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = "Sub Total"
        rNou("Tip") = TipCalcul.SUBT
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        Dim val As Decimal = 0
        For i As Integer = dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex To 0 Step -1
            If CInt(dsSir.Tables("dtSir").Rows(i)("Tip")) = TipCalcul.SUBT Then
                Exit For
            ElseIf CInt(dsSir.Tables("dtSir").Rows(i)("Tip")) <> TipCalcul.MEMO Then
                ' Every row that is not a memo adds its Cnt as stored, and subtraction rows get no
                ' special sign handling here.
                val += Optim.getDecimalValue(dsSir.Tables("dtSir").Rows(i)("Cnt"))
            End If
        Next
        rNou("Cnt") = val
        rNou("TipExplicat") = "="
        dsSir.Tables("dtSir").Rows.InsertAt(rNou, dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex)

        dgvSir.CurrentCell = dgvSir.Rows(dgvSir.SelectedCells(dgvSir.SelectedCells.Count - 1).RowIndex).Cells("Sir")
        Dim cs As New DataGridViewCellStyle
        cs.ForeColor = Color.Black
        cs.Font = New Font(dgvSir.RowsDefaultCellStyle.Font, FontStyle.Bold)

        Me.dgvSir.CurrentCell.Style.ForeColor = Color.Red
        Me.dgvSir.Rows(dgvSir.CurrentCell.RowIndex).Cells("Cnt").Style = cs
        Me.dgvSir.Rows(dgvSir.CurrentCell.RowIndex).Cells("Sir").Style = cs
        ' The subtotal label is bold and read-only, so only its Cnt is shown as data.
        Me.dgvSir.Rows(dgvSir.CurrentCell.RowIndex).Cells("Sir").ReadOnly = True
        dgvSir.Focus()

        calculSubTotaluri()
    End Sub
    ''' <summary>
    ''' Appends a subtotal whose Cnt sums all non-memo rows after the last existing subtotal. For
    ''' rows [subtotal, 4, memo, 6] it gives 10; on an empty table the loop never runs and Cnt is 0.
    ''' </summary>
    Private Sub btnSubtotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubtotal.Click
        _tipCalcul = TipCalcul.SUBT
        _tipRandAdaugat = TipCalcul.SUBT

        Dim rNou As DataRow = dsSir.Tables("dtSir").NewRow
        rNou("Sir") = "Sub Total"
        rNou("Tip") = TipCalcul.SUBT
        rNou("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
        Dim val As Decimal = 0
        For i As Integer = dsSir.Tables("dtSir").Rows.Count - 1 To 0 Step -1
            If CInt(dsSir.Tables("dtSir").Rows(i)("Tip")) = TipCalcul.SUBT Then
                Exit For
            ElseIf CInt(dsSir.Tables("dtSir").Rows(i)("Tip")) <> TipCalcul.MEMO Then
                val += Optim.getDecimalValue(dsSir.Tables("dtSir").Rows(i)("Cnt"))
            End If
        Next
        rNou("Cnt") = val
        rNou("TipExplicat") = "="
        dsSir.Tables("dtSir").Rows.Add(rNou)

        Dim cs As New DataGridViewCellStyle
        cs.ForeColor = Color.Black
        cs.Font = New Font(dgvSir.RowsDefaultCellStyle.Font, FontStyle.Bold)
        ' Styling uses the last grid row, which relies on the grid's last row being the row just
        ' added.
        Me.dgvSir.Rows(Me.dgvSir.Rows.Count - 1).Cells("Cnt").Style = cs
        Me.dgvSir.Rows(Me.dgvSir.Rows.Count - 1).Cells("Sir").Style = cs
        Me.dgvSir.Rows(Me.dgvSir.Rows.Count - 1).Cells("Sir").ReadOnly = True
        dgvSir.Focus()

        calculSubTotaluri()
    End Sub

    ''' <summary>
    ''' Nodes whose row has no codGrupResursa are ignored. For the others, codDeviz and
    ''' PozitieInDeviz are converted to Long directly, so a DBNull in either would throw.
    ''' </summary>
    Private Sub trvInvestitii_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvInvestitii.AfterSelect
        Dim ds As DataSourceTreeNode = e.Node
        Dim drDeviz As DataRow = ds.DataSource

        If IsDBNull(drDeviz("codGrupResursa")) Then
            Exit Sub
        End If

        Dim codDeviz As Long = drDeviz("codDeviz")
        Dim codGrupResursa As Long = drDeviz("codGrupResursa")
        Dim nrPozitieDeviz As Long = drDeviz("PozitieInDeviz")

        Me.IncarcaSir(Me.tbROT, Me.dgvSirAlteArticole, Me.dsSirArticoleInvestitie, codGrupResursa, codDeviz,
                      nrPozitieDeviz, False, Me.tbROT.Text)
    End Sub

    ''' <summary>
    ''' Copies each selected row of the other article's grid into dtSir column by column; the source
    ''' row must have every dtSir column. Pozitie is renumbered to the end of the list.
    ''' </summary>
    Private Sub rbtAdaugaLinieDInAltArticol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtAdaugaLinieDInAltArticol.Click
        For Each dgvr As DataGridViewRow In Me.dgvSirAlteArticole.SelectedRows
            Dim r As DataRow = CType(dgvr.DataBoundItem, DataRowView).Row

            Dim row As DataRow = dsSir.Tables("dtSir").NewRow
            For Each dc As DataColumn In Me.dsSir.Tables("dtSir").Columns
                row(dc.ColumnName) = r(dc.ColumnName)
            Next
            row("Pozitie") = dsSir.Tables("dtSir").Rows.Count + 1
            dsSir.Tables("dtSir").Rows.Add(row)

            Dim c As DataGridViewRow = dgvSir.Rows(dgvSir.RowCount - 1)
            ' Entering and leaving edit mode on the new row's Sir cell makes the grid's
            ' end-of-edit events fire for it.
            If c.Cells("Sir").Value IsNot Nothing Then
                Me.dgvSir.CurrentCell = c.Cells("Sir")
                dgvSir.BeginEdit(False)
                dgvSir.EndEdit()
            End If
        Next
    End Sub

    Private Sub tsmiAdaugareInFata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareInFata.Click
        Dim f As New msgSchimbaDenumire(Nothing, "Text", "Introduceti textul de adaugat!")
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.AdaugareInFata(f.Denumire)
        End If
    End Sub

    ''' <summary>
    ''' Prepends the text to every selected cell bound to "sir". A DBNull value becomes an empty
    ''' string, but a cell whose Value is Nothing would throw on ToString.
    ''' </summary>
    Private Sub AdaugareInFata(ByVal textNou As String)
        Dim lstCells As List(Of DataGridViewCell) = Me.getSelectedCellsByDataPropertyName(Me.dgvSir, "sir")
        For Each dgvc As DataGridViewCell In lstCells
            dgvc.Value = textNou & dgvc.Value.ToString
        Next
        ' Every row's Sir cell, changed or not, goes through an edit cycle so the grid's
        ' end-of-edit events fire for each row; this moves the current cell to the last row.
        For Each dgvr As DataGridViewRow In Me.dgvSir.Rows
            Me.dgvSir.CurrentCell = dgvr.Cells("Sir")
            dgvSir.BeginEdit(False)
            dgvSir.EndEdit()
        Next
    End Sub
    Private Sub tsmiAdaugareLaSfarsit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareLaSfarsit.Click
        Dim f As New msgSchimbaDenumire(Nothing, "Text", "Introduceti textul de adaugat!")
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.daugareLaSfarsit(f.Denumire)
        End If
    End Sub
    ''' <summary>
    ''' Same as AdaugareInFata but appends the text after the current value.
    ''' </summary>
    Private Sub daugareLaSfarsit(ByVal textNou As String)
        Dim lstCells As List(Of DataGridViewCell) = Me.getSelectedCellsByDataPropertyName(Me.dgvSir, "sir")
        For Each dgvc As DataGridViewCell In lstCells
            dgvc.Value = dgvc.Value.ToString & textNou
        Next
        For Each dgvr As DataGridViewRow In Me.dgvSir.Rows
            Me.dgvSir.CurrentCell = dgvr.Cells("Sir")
            dgvSir.BeginEdit(False)
            dgvSir.EndEdit()
        Next
    End Sub

    Private Sub tsmiInlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuire.Click
        Dim f As New frmInlocuireString("*")
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Inlocuieste(f.TextDeInlocuit, f.TextNou)
        End If
    End Sub

    ''' <summary>
    ''' "*" replaces the whole cell text, the literal quoted "*" leaves the cell unchanged, and
    ''' anything else replaces every occurrence with String.Replace. That replace is case-sensitive
    ''' despite Option Compare Text and throws on an empty search string.
    ''' </summary>
    Private Sub Inlocuieste(ByVal textDeInlocuit As String, ByVal textNou As String)
        Dim lstCells As List(Of DataGridViewCell) = Me.getSelectedCellsByDataPropertyName(Me.dgvSir, "sir")
        For Each dgvc As DataGridViewCell In lstCells
            Select Case textDeInlocuit
                Case "*"
                    dgvc.Value = textNou
                Case """*"""

                Case Else
                    dgvc.Value = dgvc.Value.ToString.Replace(textDeInlocuit, textNou)
            End Select
        Next
        ' As in AdaugareInFata, every row gets an edit cycle after the change, not only the edited
        ' cells.
        For Each dgvr As DataGridViewRow In Me.dgvSir.Rows
            Me.dgvSir.CurrentCell = dgvr.Cells("Sir")
            dgvSir.BeginEdit(False)
            dgvSir.EndEdit()
        Next
    End Sub

End Class
