' Lets the user view and change the parameters (Simbol, Denumire, Valoare/ValoareString) kept for
' one record, read from and written to either ParametriDevizGeneralStructura or
' ParametriSablonDevizGeneral depending on the mode given to the constructor. The rows are loaded
' once, after the form has loaded, into the typed table dsParametriDG.ParametriSablonDevizGeneral
' that the grid is bound to, and every value is turned into display text in ValoareString. While
' the user edits, CellValidating checks each cell by the row's Simbol. On OK, SalveazaParametrii
' deletes all stored rows for the code and inserts the table's rows again inside one transaction,
' then the form closes.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Validare

Public Class frmParametriDG
    ''' <summary>
    ''' Key of the record whose parameters are shown; every query uses it as codStructura or as
    ''' codSablonDevizGeneral, depending on _tip.
    ''' </summary>
    Private _cod As Long
    ''' <summary>
    ''' Picks the database table for both loading and saving, and whether Simbol, Denumire and new
    ''' rows may be edited.
    ''' </summary>
    Private _tip As tipDschidereParametri

    ''' <summary>
    ''' Two modes: the general estimate editor, where only the values may change, and the template,
    ''' where the list of parameters itself may also be edited.
    ''' </summary>
    Enum tipDschidereParametri
        EditorDevizGeneral
        SablonDevizGeneral
    End Enum


    ''' <summary>
    ''' The code and the mode must be set here, before the form loads, because incarcaParametrii
    ''' reads both fields when the timer fires.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal tip As tipDschidereParametri)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _cod = codStructura
        _tip = tip

        ' In editor mode only ValoareString stays editable, and the grey background marks the
        ' locked columns. Template mode leaves all columns editable and allows new rows, which
        ' CellValidating then requires to have a Simbol and a Denumire.
        If tip = tipDschidereParametri.EditorDevizGeneral Then
            'pentru Editor deviz general, nu fac cele 2 coloane editabile!
            Me.SimbolDataGridViewTextBoxColumn.ReadOnly = True
            Me.SimbolDataGridViewTextBoxColumn.DefaultCellStyle.BackColor = Color.LightGray
            Me.DenumireDataGridViewTextBoxColumn.ReadOnly = True
            Me.DenumireDataGridViewTextBoxColumn.DefaultCellStyle.BackColor = Color.LightGray
            'si nu permit adaugarea de noi randuri
            Me.dgvParametri.AllowUserToAddRows = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once, from the first timer tick. Both modes fill the same typed table, whatever the
    ''' source table, so the grid and the save code always work with one shape of row.
    ''' </summary>
    Private Sub incarcaParametrii()
        Dim Comanda As String = ""

        Select Case _tip
            Case tipDschidereParametri.EditorDevizGeneral
                Comanda = "SELECT * FROM ParametriDevizGeneralStructura WHERE codStructura=" & _cod
            Case tipDschidereParametri.SablonDevizGeneral
                Comanda = "SELECT * FROM ParametriSablonDevizGeneral  WHERE codSablonDevizGeneral=" & _cod
        End Select

        'caut in Database valorile si tipurile pentru popularea     datagridView-lui 
        Dim daParametri As New SqlDataAdapter(Comanda, dataBaseConnectionString)
        ' Fill appends to the table and opens and closes its own connection; because this runs
        ' only once, the grid starts with exactly the stored rows.
        daParametri.Fill(dsParametriDG.ParametriSablonDevizGeneral)
        Dim dr As dsEditareDG.ParametriSablonDevizGeneralRow

        ' Builds the text the grid shows and edits. Dates and numbers come from the numeric
        ' Valoare column, while the text parameters keep the ValoareString read from the database.
        ' SalveazaParametrii converts this text back, so both methods must treat the same symbols
        ' the same way.
        For Each dr In dsParametriDG.ParametriSablonDevizGeneral.Rows 'aducem datele in functie de tipul parametrului
            Select Case dr.Simbol
                Case "datacurs"
                    ' Valoare holds the date as an OLE Automation number and is shown in the short
                    ' date format of the current culture. On save only the whole-day part is
                    ' written back, so a stored 45000.75 would come back as 45000.
                    dr.ValoareString = Format(Date.FromOADate(dr.Valoare), "d")
                ' The four text symbols have empty cases, so their loaded ValoareString is left as
                ' it is and Valoare is not read.
                Case "anexa"
                Case "subtitlu"
                Case "titlu"
                Case "conform"

                ' Any other symbol is treated as numeric, and its Valoare is copied as text into
                ' ValoareString.
                Case Else
                    dr.ValoareString = dr.Valoare.ToString
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Replaces all stored parameters of _cod with the rows now in the table: one DELETE, then one
    ''' INSERT per row, all on the same connection and transaction. If any statement throws, none of
    ''' the changes stay and the exception reaches the caller.
    ''' </summary>
    Private Sub SalveazaParametrii()
        'deschidem conexiunea si transactia
        Dim Comanda As String = ""
        Dim cn As New SqlConnection(dataBaseConnectionString)
        cn.Open()
        ' Every executeNonQuery below gets both cn and tr, so all statements run inside this
        ' transaction.
        Dim tr As SqlTransaction = cn.BeginTransaction

        Try
            'stergem vechile valori
            Select Case _tip
                Case tipDschidereParametri.EditorDevizGeneral
                    ' The whole set is deleted instead of being updated row by row, so rows
                    ' removed in the grid disappear and added rows need no separate handling.
                    Comanda = "DELETE FROM ParametriDevizGeneralStructura WHERE codStructura=" & _cod
                Case tipDschidereParametri.SablonDevizGeneral
                    Comanda = "DELETE FROM ParametriSablonDevizGeneral WHERE codSablonDevizGeneral=" & _cod
            End Select

            executeNonQuery(Comanda, cn, tr)

            'acceptam toti parametrii
            dsParametriDG.ParametriSablonDevizGeneral.AcceptChanges()
            'trecem prin datatableul cu parametri si
            Dim dr As dsEditareDG.ParametriSablonDevizGeneralRow
            ' The AcceptChanges call just before this loop drops the rows the user deleted and
            ' marks the rest unchanged, so the loop visits only the remaining rows and can read
            ' their fields. Each row's Simbol decides the target column: datacurs and numbers go
            ' to Valoare, the four text symbols go to ValoareString.
            For Each dr In dsParametriDG.ParametriSablonDevizGeneral.Rows() 'aducem datele in functie de tipul parametrului
                ' The two branches build the same statements and differ only in the table name and
                ' key column, so a change to how one symbol is handled must be made in both.
                Select Case _tip
                    Case tipDschidereParametri.EditorDevizGeneral
                        Select Case dr.Simbol
                            ' The edited text is parsed back to a date, and Fix keeps only the
                            ' whole-day part of its OLE Automation number, so any time of day is
                            ' dropped.
                            Case "datacurs"
                                Comanda = "   INSERT INTO ParametriDevizGeneralStructura " & vbNewLine & _
                                "       (codStructura, Simbol, Denumire, Valoare)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", " & _
                                Fix(Optim.getDateValue(dr("ValoareString")).ToOADate) & ")"
                            ' Text values pass through OptimizareStrForSql and are placed between
                            ' single quotes; subtitlu, titlu and conform use the same statement
                            ' shape.
                            Case "anexa"
                                Comanda = "   INSERT INTO ParametriDevizGeneralStructura " & vbNewLine & _
                                "       (codStructura, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case "subtitlu"
                                Comanda = "   INSERT INTO ParametriDevizGeneralStructura " & vbNewLine & _
                                "       (codStructura, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case "titlu"
                                Comanda = "   INSERT INTO ParametriDevizGeneralStructura " & vbNewLine & _
                                "       (codStructura, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case "conform"
                                Comanda = "   INSERT INTO ParametriDevizGeneralStructura " & vbNewLine & _
                                "       (codStructura, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            ' Any symbol not listed, including a new row added in template mode,
                            ' is stored as a number in Valoare; VirgulaInPunctDec produces the
                            ' literal from the parsed decimal.
                            Case Else
                                Comanda = "   INSERT INTO ParametriDevizGeneralStructura " & vbNewLine & _
                                "       (codStructura, Simbol, Denumire, Valoare)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", " & _
                                VirgulaInPunctDec(Optim.getDecimalValue(dr("ValoareString"))) & ")"
                        End Select

                    ' Same statements as the editor branch, written to the template table and
                    ' keyed by codSablonDevizGeneral.
                    Case tipDschidereParametri.SablonDevizGeneral
                        Select Case dr.Simbol
                            Case "datacurs"
                                Comanda = "   INSERT INTO ParametriSablonDevizGeneral " & vbNewLine & _
                                "       (codSablonDevizGeneral, Simbol, Denumire, Valoare)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", " & _
                                Fix(Optim.getDateValue(dr("ValoareString")).ToOADate) & ")"
                            Case "anexa"
                                Comanda = "   INSERT INTO ParametriSablonDevizGeneral " & vbNewLine & _
                                "       (codSablonDevizGeneral, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case "subtitlu"
                                Comanda = "   INSERT INTO ParametriSablonDevizGeneral " & vbNewLine & _
                                "       (codSablonDevizGeneral, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case "titlu"
                                Comanda = "   INSERT INTO ParametriSablonDevizGeneral " & vbNewLine & _
                                "       (codSablonDevizGeneral, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case "conform"
                                Comanda = "   INSERT INTO ParametriSablonDevizGeneral " & vbNewLine & _
                                "       (codSablonDevizGeneral, Simbol, Denumire, ValoareString)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", '" & _
                                OptimizareStrForSql(Optim.getStringValue(dr("ValoareString")), True) & "')"
                            Case Else
                                Comanda = "   INSERT INTO ParametriSablonDevizGeneral " & vbNewLine & _
                                "       (codSablonDevizGeneral, Simbol, Denumire, Valoare)" & vbNewLine & _
                                "   VALUES " & vbNewLine & _
                                "       (" & _cod & ", " & _
                                formatareTip(dr.Simbol, GetType(String), True) & ", " & _
                                formatareTip(dr.Denumire, GetType(String), True) & ", " & _
                                VirgulaInPunctDec(Optim.getDecimalValue(dr("ValoareString"))) & ")"
                        End Select
                End Select
                executeNonQuery(Comanda, cn, tr)
            Next

            'daca am ajuns pana aici commitez tranzactia si e bine
            tr.Commit()
        Finally
            ' Rollback runs on every exit. After a failure it undoes the DELETE and the inserts.
            ' After a successful Commit it throws, and the empty Catch swallows that exception so
            ' the connection still gets closed.
            Try
                tr.Rollback()
            Catch
            End Try
            cn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' The form closes only after the save returns. If saving throws, Me.Close is not reached and
    ''' the form stays open with the edits.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SalveazaParametrii()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling SalveazaParametrii, so nothing is written to the database.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loading is not done here but deferred to the timer, so Load can finish and the form can
    ''' appear before the database is read.
    ''' </summary>
    Private Sub frmParametriDG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The timer is disabled first, so the load runs only once, on the first tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        incarcaParametrii()
    End Sub

    ''' <summary>
    ''' Checks an edited cell before it is committed, with the rule chosen by the row's Simbol. For
    ''' each failing rule the user gets two choices: Retry sets e.Cancel and keeps the cell in edit
    ''' mode, while Cancel calls CancelEdit and restores the previous value.
    ''' </summary>
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvParametri.CellValidating
        Dim raspuns As DialogResult

        ' Skips grid rows with no bound DataRowView, such as the empty row for new entries before
        ' anything is typed in it.
        If Not IsNothing(dgvParametri.Rows(e.RowIndex).DataBoundItem) Then

            Dim NumeColoana As DataGridViewColumn = dgvParametri.Columns(e.ColumnIndex)
            Dim nume As String = NumeColoana.Name
            Dim Val As DataRowView
            Val = dgvParametri.Rows(e.RowIndex).DataBoundItem
            ' Read from the bound row, not from the cell being edited, so the rule follows the
            ' Simbol already stored in the row. For a new row without a Simbol this is empty text,
            ' so the numeric rule applies.
            Dim Nume_Col_Val As String = Val("Simbol").ToString

            ' Only the ValoareString, Denumire and Simbol columns are checked; any other column
            ' passes unchecked.
            Select Case nume

                Case ValoareStringDataGridViewTextBoxColumn.Name
                    Select Case Nume_Col_Val
                        ' Validare.isDate decides what counts as a date; the accepted text is
                        ' later parsed by Optim.getDateValue when saving.
                        Case "datacurs" 'pt datacurs trebuie o data valida
                            Dim date1 As Boolean
                            date1 = Validare.isDate(e.FormattedValue.ToString)
                            If date1 = False Then
                                raspuns = MessageBox.Show("Valoarea introdusa nu reprezinta o data valida!", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                                If raspuns = Windows.Forms.DialogResult.Retry Then
                                    e.Cancel = True
                                ElseIf raspuns = Windows.Forms.DialogResult.Cancel Then
                                    Me.dgvParametri.CancelEdit()
                                End If
                            End If
                        ' The check is > 25, so exactly 25 characters pass and 26 are rejected.
                        ' The same pattern is used for subtitlu with 80 and for titlu with 25.
                        Case "anexa" 'pt "anexa" nu mai mult de 25 litere
                            If (e.FormattedValue.ToString.Length > 25) Then
                                raspuns = MessageBox.Show("Lungimea textului in campul 'Anexa' trebuie sa fie mai mica de 25 de caractere!", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                                If raspuns = Windows.Forms.DialogResult.Retry Then
                                    e.Cancel = True
                                ElseIf raspuns = Windows.Forms.DialogResult.Cancel Then
                                    Me.dgvParametri.CancelEdit()
                                End If
                            End If
                        Case "subtitlu" 'pt "subtitlu" nu mai mult de 80 de litere
                            If (e.FormattedValue.ToString.Length > 80) Then
                                raspuns = MessageBox.Show("Lungimea textului in campul 'Subtitlu' trebuie sa fie mai mica de 80 de caractere!", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                                If raspuns = Windows.Forms.DialogResult.Retry Then
                                    e.Cancel = True
                                ElseIf raspuns = Windows.Forms.DialogResult.Cancel Then
                                    Me.dgvParametri.CancelEdit()
                                End If
                            End If
                        Case "titlu" 'pentru titlu nu mai mult de 25 litere
                            If (e.FormattedValue.ToString.Length > 25) Then
                                raspuns = MessageBox.Show("Lungimea textului in campul 'Titlu' trebuie sa fie mai mica de 25 de caractere!", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                                If raspuns = Windows.Forms.DialogResult.Retry Then
                                    e.Cancel = True
                                ElseIf raspuns = Windows.Forms.DialogResult.Cancel Then
                                    Me.dgvParametri.CancelEdit()
                                End If
                            End If
                        ' conform has no length or format check.
                        Case "conform"
                        ' Any other symbol must be numeric. Only a RaspunsFALSE result from
                        ' isDecimal is rejected, and any other result lets the value through.
                        Case Else
                            Dim verificareNumerica As RaspunsNumeric
                            verificareNumerica = isDecimal(e.FormattedValue.ToString)
                            If verificareNumerica = RaspunsNumeric.RaspunsFALSE Then
                                raspuns = MessageBox.Show("Pe campul ""Valoare"" trebuie introduse numai valori numerice", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                                If raspuns = Windows.Forms.DialogResult.Retry Then
                                    e.Cancel = True
                                ElseIf raspuns = Windows.Forms.DialogResult.Cancel Then
                                    Me.dgvParametri.CancelEdit()
                                End If
                            End If
                    End Select

                ' Both columns must not be empty. In practice this can only fail in template mode,
                ' because editor mode makes them read-only in the constructor.
                Case DenumireDataGridViewTextBoxColumn.Name, SimbolDataGridViewTextBoxColumn.Name
                    If String.IsNullOrEmpty(e.FormattedValue.ToString) Then
                        raspuns = MessageBox.Show("Campul '" & NumeColoana.HeaderText & "' trebuie sa fie completat", "Atentie", _
                                    MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                        If raspuns = Windows.Forms.DialogResult.Retry Then
                            e.Cancel = True
                        ElseIf raspuns = Windows.Forms.DialogResult.Cancel Then
                            Me.dgvParametri.CancelEdit()
                        End If
                    End If

            End Select

        End If

    End Sub
End Class
