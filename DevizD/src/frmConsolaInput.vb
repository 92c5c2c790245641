' A pop-up keypad that edits the formula text box of one of two owner forms, a frmCalculCantitate
' or a frmValoriParametriiNorma, chosen by which constructor created it. Each key click splits the
' owner's tbFormula text at the caret, inserts or deletes at that point, rejoins the text and puts
' the caret back just after the edit; the "=" key replaces the text with the value mcCalc
' computes. With a quantity form, OK stores the formula and its signed result in the owner's dtSir
' table at row _indexRand, then has the owner reindex and recompute subtotals and total. M+ and M-
' set the owner's calculation type before calling its InserareSir. With a parameter form, closing
' the keypad evaluates the text and writes the number back; Option Compare Text makes the Select
' Case matches on button captions ignore case.
Option Compare Text

Public Class frmConsolaInput

    ''' <summary>
    ''' Owner set by the quantity-form constructor; the click handler uses it only while frmParam is
    ''' Nothing, and the OK and M+/M- handlers use it directly.
    ''' </summary>
    Private frmCalcul As frmCalculCantitate
    ''' <summary>
    ''' Owner set by the parameter-form constructor; each constructor fills just one of the two
    ''' owner fields, and this one being non-Nothing selects the parameter branch of the click
    ''' handler and the evaluation on close.
    ''' </summary>
    Private frmParam As frmValoriParametriiNorma

    ''' <summary>
    ''' Caret position read at the start of each click and advanced or moved back as the edit goes;
    ''' 0 here sends the caret to the end of the new text, and it is 0 both when the box is blank
    ''' and when the caret sits at the very start.
    ''' </summary>
    Private pozCursor As Integer = 0

    ''' <summary>
    ''' Quantity-form mode: all keys stay visible, including M+ and M-, and the form keeps its
    ''' designer size.
    ''' </summary>
    Public Sub New(ByVal frmCalcul As frmCalculCantitate)

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent so the colour it sets is not overwritten by the
        ' designer's settings.
        InitComunConstructori()
        Me.frmCalcul = frmCalcul
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Parameter-form mode: M+ and M- are hidden because their handlers work only on frmCalcul, and
    ''' the window is shrunk to 210 by 216 pixels to fit the remaining keys.
    ''' </summary>
    Public Sub New(ByVal frmParam As frmValoriParametriiNorma)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Me.InitComunConstructori()
        Me.btnMPlus.Visible = False
        Me.btnMMinus.Visible = False
        Me.Size = New System.Drawing.Size(210, 216)
        'Add any initialization after the InitializeComponent() call.
        Me.frmParam = frmParam

    End Sub

    ''' <summary>
    ''' Shared by both constructors; gives the keypad the application-wide window background colour.
    ''' </summary>
    Public Sub InitComunConstructori()
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    ''' <summary>
    ''' Every keypad key is wired here and the action is chosen by the button's caption, not its
    ''' name, so changing a caption in the designer changes or removes that key's behaviour;
    ''' captions not listed below only split the text and change nothing.
    ''' </summary>
    Private Sub btnNumeric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParanteze.Click, btnSterge.Click, btnPlus.Click, btnProdus.Click, btnMinus.Click, btnImpartit.Click, btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, Button11.Click, Button10.Click, btnEgal.Click
        Dim btnNu As Button = sender
        Dim dreapta As String
        Dim newsir As String = String.Empty
        dreapta = String.Empty
        ' The two branches below are mirror copies, one per owner form; any change to a key's
        ' behaviour has to be made in both.
        If frmParam Is Nothing Then
            ' Whitespace-only text counts as empty, which forces pozCursor to 0 and puts the caret
            ' at the end after the edit.
            If frmCalcul.tbFormula.Text.Trim.Equals(String.Empty) Then
                pozCursor = 0
            Else
                pozCursor = frmCalcul.tbFormula.SelectionStart
            End If

            ' Left part runs up to the caret and the right part holds the rest; any selected text
            ' stays in the right part and is not replaced. SelectionStart is always between 0 and
            ' the text length, so both Substring calls stay in range.
            newsir = frmCalcul.tbFormula.Text.Substring(0, frmCalcul.tbFormula.SelectionStart)
            dreapta = frmCalcul.tbFormula.Text.Substring(frmCalcul.tbFormula.SelectionStart)

            Debug.Print(btnNu.Text)
            Select Case btnNu.Text
                ' Example for a digit: text "12+3" with the caret at 2, pressing 5 gives left
                ' "125", text "125+3", and pozCursor goes from 2 to 3 so the caret lands right
                ' after the 5.
                Case "7"
                    newsir = newsir & "7"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    ' With pozCursor 0 the caret goes to the end of the whole text: for a blank
                    ' box that is just after the new character, but with text present and the
                    ' caret at 0, "12" becomes "712" with the caret at 3.
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If
                Case "8"
                    newsir = newsir & "8"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "9"
                    newsir = newsir & "9"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "6"
                    newsir = newsir & "6"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "5"
                    newsir = newsir & "5"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "4"
                    newsir = newsir & "4"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "3"
                    newsir = newsir & "3"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If
                Case "2"
                    newsir = newsir & "2"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "1"
                    newsir = newsir & "1"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "0"
                    newsir = newsir & "0"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                ' Decimal point and the four operators below insert the same way as digits; no
                ' check is made for doubled operators, which are left for mcCalc to judge on "="
                ' or OK.
                Case "."
                    newsir = newsir & "."
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "+"
                    newsir = newsir & "+"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "-"
                    newsir = newsir & "-"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "*"
                    newsir = newsir & "*"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                Case "/"
                    newsir = newsir & "/"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If

                ' Backspace drops the last character of the left part, so it deletes the character
                ' before the caret; with the caret at the start the left part is empty and nothing
                ' changes. Example: "125+3" with the caret at 3 becomes "12+3" with the caret at
                ' 2.
                Case "<-"
                    If Not newsir.Equals(String.Empty) Then
                        newsir = newsir.Substring(0, newsir.Length - 1)
                        frmCalcul.tbFormula.Text = newsir & dreapta
                        If pozCursor = 0 Then
                            frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                        Else
                            pozCursor = pozCursor - 1
                            frmCalcul.tbFormula.SelectionStart = pozCursor
                        End If
                    End If


                ' Inserts an empty pair of parentheses and tries to leave the caret between them:
                ' "2*" with the caret at 2 becomes "2*()" and pozCursor 3 sits after "(".
                Case "( ... )"
                    newsir = newsir & "()"
                    frmCalcul.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        ' For a blank box the text is just "()", so length minus one places the
                        ' caret between the two parentheses.
                        pozCursor = frmCalcul.tbFormula.Text.Length - 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    Else
                        pozCursor = pozCursor + 1
                        frmCalcul.tbFormula.SelectionStart = pozCursor
                    End If


                ' Evaluates the whole text, not just the part before the caret; if mcCalc reports
                ' it invalid the text and caret are left untouched, otherwise the text becomes the
                ' result and the caret moves to its end.
                Case "="
                    Dim sir As String = frmCalcul.tbFormula.Text
                    Dim calc As New mcCalc
                    Dim rez As Double = calc.evaluate(frmCalcul.tbFormula.Text)
                    If calc.IsValid Then
                        frmCalcul.tbFormula.Text = rez.ToString
                        frmCalcul.tbFormula.SelectionStart = frmCalcul.tbFormula.Text.Length
                    End If
            End Select
        ElseIf frmParam.tbFormula IsNot Nothing Then
            ' Same key handling as above, applied to the parameter form's text box; this branch
            ' runs only when that form exposes a text box.
            If frmParam.tbFormula.Text.Trim.Equals(String.Empty) Then
                pozCursor = 0
            Else
                pozCursor = frmParam.tbFormula.SelectionStart
            End If

            newsir = frmParam.tbFormula.Text.Substring(0, frmParam.tbFormula.SelectionStart)
            dreapta = frmParam.tbFormula.Text.Substring(frmParam.tbFormula.SelectionStart)

            Debug.Print(btnNu.Text)
            ' Cases mirror the quantity-form branch one for one, with the same caret rules and the
            ' same examples.
            Select Case btnNu.Text
                Case "7"
                    newsir = newsir & "7"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If
                Case "8"
                    newsir = newsir & "8"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "9"
                    newsir = newsir & "9"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "6"
                    newsir = newsir & "6"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "5"
                    newsir = newsir & "5"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "4"
                    newsir = newsir & "4"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "3"
                    newsir = newsir & "3"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If
                Case "2"
                    newsir = newsir & "2"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "1"
                    newsir = newsir & "1"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "0"
                    newsir = newsir & "0"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "."
                    newsir = newsir & "."
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "+"
                    newsir = newsir & "+"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "-"
                    newsir = newsir & "-"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "*"
                    newsir = newsir & "*"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                Case "/"
                    newsir = newsir & "/"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                ' Backspace here follows the same rule: the character before the caret is removed,
                ' and nothing happens at the start of the text.
                Case "<-"
                    If Not newsir.Equals(String.Empty) Then
                        newsir = newsir.Substring(0, newsir.Length - 1)
                        frmParam.tbFormula.Text = newsir & dreapta
                        If pozCursor = 0 Then
                            frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                        Else
                            pozCursor = pozCursor - 1
                            frmParam.tbFormula.SelectionStart = pozCursor
                        End If
                    End If

                ' Parenthesis pair, caret placed between the two characters as in the
                ' quantity-form branch.
                Case "( ... )"
                    newsir = newsir & "()"
                    frmParam.tbFormula.Text = newsir & dreapta
                    If pozCursor = 0 Then
                        pozCursor = frmParam.tbFormula.Text.Length - 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    Else
                        pozCursor = pozCursor + 1
                        frmParam.tbFormula.SelectionStart = pozCursor
                    End If

                ' Result replaces the text only when mcCalc reports the expression valid.
                Case "="
                    Dim sir As String = frmParam.tbFormula.Text
                    Dim calc As New mcCalc
                    Dim rez As Double = calc.evaluate(frmParam.tbFormula.Text)
                    If calc.IsValid Then
                        frmParam.tbFormula.Text = rez.ToString
                        frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
                    End If

            End Select

        End If
    End Sub


    ''' <summary>
    ''' Sets the owner's calculation type before calling InserareSir, so that call runs with the SUM
    ''' type already in place.
    ''' </summary>
    Private Sub btnMPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMPlus.Click
        frmCalcul._tipCalcul = frmCalculCantitate.TipCalcul.SUM
        frmCalcul.InserareSir()
    End Sub

    ''' <summary>
    ''' Same as M+, but with the DIF type set before InserareSir.
    ''' </summary>
    Private Sub btnMMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMMinus.Click
        frmCalcul._tipCalcul = frmCalculCantitate.TipCalcul.DIF
        frmCalcul.InserareSir()
    End Sub

    ''' <summary>
    ''' Commits the formula to the owner's dtSir table at row _indexRand, then refreshes indices,
    ''' subtotals, total and the grid.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sir As String = String.Empty

        ' A blank box falls back to the text already stored in the current cell, so pressing OK
        ' with an empty box re-evaluates the stored formula.
        If Not frmCalcul.tbFormula.Text.Trim.Equals(String.Empty) Then
            sir = frmCalcul.tbFormula.Text
        Else
            sir = frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item(frmCalcul._indexColoana).ToString
        End If

        ' Box is cleared before the table is touched, so it is empty whatever happens below.
        frmCalcul.tbFormula.Text = String.Empty

        ' When the grid row at _indexRand is the grid's new-row placeholder, a fresh DataRow is
        ' built: column 0 gets the row index, column 1 the formula, column 2 the type from btnSum,
        ' column 3 an empty string, and column 4 the signed result.
        If frmCalcul.dgvSir.Rows(frmCalcul._indexRand).IsNewRow Then
            Dim rand As DataRow = frmCalcul.dsSir.Tables("dtSir").NewRow
            rand(0) = frmCalcul._indexRand
            rand(1) = sir
            If frmCalcul.btnSum.Checked Then
                rand(2) = frmCalculCantitate.TipCalcul.SUM
            Else
                rand(2) = frmCalculCantitate.TipCalcul.DIF
            End If
            rand(3) = ""
            ' Exceptions from evaluation are swallowed, so the row is still inserted below, with
            ' column 4 left unset if evaluation threw.
            Try
                Dim calc As New mcCalc
                Dim rez As Double = calc.evaluate(sir)
                If calc.IsValid Then
                    ' DIF stores the result negated: "2*3" evaluates to 6 and is stored as "-6";
                    ' with btnSum checked it is stored as "6".
                    If Not frmCalcul.btnSum.Checked Then
                        rand(4) = (rez * -1).ToString
                    Else
                        rand(4) = rez.ToString
                    End If
                Else
                    ' An invalid formula removes the grid row at _indexRand instead of filling
                    ' column 4.
                    frmCalcul.dgvSir.Rows.RemoveAt(frmCalcul._indexRand)
                End If
            Catch ex As Exception
            End Try

            ' New row goes in at _indexRand and the table's last row is then dropped, so the
            ' table's row count is the same as before the commit.
            frmCalcul.dsSir.Tables("dtSir").Rows.InsertAt(rand, frmCalcul._indexRand)
            frmCalcul.dsSir.Tables("dtSir").Rows.RemoveAt(frmCalcul.dsSir.Tables("dtSir").Rows.Count - 1)
        Else

            ' Existing row: the formula is written into the cell at _indexColoana before its value
            ' is recomputed.
            frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item(frmCalcul._indexColoana) = sir

            Try
                Dim calc As New mcCalc
                Dim rez As Double = calc.evaluate(sir)
                If calc.IsValid Then
                    ' Sign comes from the row's Tip column: 0 keeps the result as it is, any other
                    ' value stores it negated, so "4" with Tip 1 is stored in Cnt as "-4".
                    If CByte(frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item("Tip")) <> 0 Then
                        frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item("Cnt") = (rez * -1).ToString
                    Else
                        frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item("Cnt") = rez.ToString
                    End If
                Else
                    ' For an invalid formula, when column 2 holds 0 or 1 the formula column and
                    ' Cnt are both reset to "0"; other values in column 2 leave the row as it is.
                    If CByte(frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item(2)) = 0 OrElse CByte(frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item(2)) = 1 Then
                        frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item(1) = "0"
                        frmCalcul.dsSir.Tables("dtSir").Rows(frmCalcul._indexRand).Item("Cnt") = "0"
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
        ' Runs on both paths: the owner renumbers rows first, then subtotals are computed before
        ' the total, then the grid is updated so it shows the new values.
        frmCalcul.refacereIndecsi()

        frmCalcul.calculSubTotaluri()
        frmCalcul.calculTotal()
        frmCalcul.dgvSir.Update()
    End Sub

    ''' <summary>
    ''' In parameter mode, closing the keypad evaluates the box's text and replaces it with the
    ''' numeric result, caret at the end, so the parameter form is left holding a number rather than
    ''' an expression.
    ''' </summary>
    Private Sub frmConsolaInput_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If frmParam IsNot Nothing Then
            Dim sir As String = frmParam.tbFormula.Text
            Dim calc As New mcCalc
            Dim rez As Double = calc.evaluate(frmParam.tbFormula.Text)
            frmParam.tbFormula.Text = rez.ToString
            frmParam.tbFormula.SelectionStart = frmParam.tbFormula.Text.Length
        End If
    End Sub

End Class
