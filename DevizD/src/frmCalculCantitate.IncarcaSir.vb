' Loads the stored quantity-calculation lines for one resource-group position of a cost estimate
' and shows them in the form's grid. The constructor sets up help, colours and the keyboard hook,
' stores the estimate codes and then calls IncarcaSirCalcul. IncarcaSirCalcul resets the in-memory
' line table, builds the window title and preview footer, and hands off to the grid-level
' IncarcaSir. That overload fills the dataset through the data-level IncarcaSir, then configures
' columns and runs an edit cycle on each row. Option Compare Text makes string comparisons in this
' file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare


Imports System.ComponentModel

Imports System.Runtime.Serialization.Formatters.Binary
Imports GarneTo.DataSourceComponents
Imports System.Drawing.Drawing2D
Imports GarneTo.ClipboardValues
Imports System.Windows.Forms.DataGridView
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient


Partial Public Class frmCalculCantitate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so one list is seen by every instance of this form.
    ''' </summary>
    Private Shared _copiate As New ArrayList
    Private WithEvents _tbCur As System.Windows.Forms.TextBox

#Region "INITIALIZARE PENTRU CALCUL CANTITATI - TEXTBOX-uri, DATAGRIDVIEW-uri, Liste , etc"

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the width before
    ''' InitializeComponent applies the designer size.
    ''' </summary>
    Dim dimensiuneInitiala As Integer = Me.Width
#Region "Declarare -Textbox-uri, DataSet-uri, DataGridView-uri"


#End Region

#End Region

#Region "Proprietati generale"

    ''' <summary>
    ''' Appended to the name shown in tbDen.
    ''' </summary>
    Dim _pozitieTabel As Integer = 1 'pentru indicativ formular
    Dim _dtTree As New DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Reset to 0 on every call to IncarcaSirCalcul.
    ''' </summary>
    Public _total As Decimal = 0
    Dim _CTRLapasat As Boolean = False
    Dim _testEdit As Boolean = False
    Public ReadOnly Property Cantitate() As Decimal
        Get
            Return _CantROT
        End Get
    End Property

#End Region


    Public Sub New(ByRef EditorDeviz As frmDeviz, ByVal codInvestitie As Int64, ByVal codDecont As Int64, ByVal codDevizSursa As Int64, ByVal codDeviz As Int64, ByVal codGrupResursa As Int64, ByVal pozitieInDeviz As Int64, ByVal den As String, ByVal simbol As String, ByVal pozitieEditabil As String, ByVal CantitateRot As Decimal)

        ' Acest apel este cerut de Windows Form Designer.


        ' Adaugati orice initializare dupa apelul InitializeComponent().


        'PT HELP
        Me.InitializeComponent()
        ' Pressing help on the form opens this topic page inside the application's help file.
        Me.HelpProvider1.HelpNamespace = frmWinDoc.CaleFisierHelp
        Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpKeyword(Me, "Am_art_CCant.html")
        Me.HelpProvider1.SetShowHelp(Me, True)


        'PT formatare
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvSir)
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvSirAlteArticole)
        ' The two text boxes and the panel share the application's window background colour.
        Me.tbCalcul.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tbAcad.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.Panel2.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        _EditorDeviz = EditorDeviz
        ' If subscribing throws, the same subscription is tried once more, and a second exception
        ' leaves the constructor.
        Try
            AddHandler frmWinDocBase._keyboardHook.KeyboardEvent, AddressOf Me.keyboardHook_KeyboardEvent
        Catch ex As Exception
            AddHandler frmWinDocBase._keyboardHook.KeyboardEvent, AddressOf Me.keyboardHook_KeyboardEvent
        End Try


        ' These must be set before IncarcaSirCalcul, which reads _codDeviz through Me.
        _codInvestitie = codInvestitie
        _codDecont = codDecont
        _codDevizSursa = codDevizSursa
        _codDeviz = codDeviz


        'incarca sir calcul
        IncarcaSirCalcul(codGrupResursa, pozitieInDeviz, den, simbol, pozitieEditabil, CantitateRot)

    End Sub

    ''' <summary>
    ''' Also callable on an existing form to reload it for another position, because it recreates
    ''' the per-load state rather than adding to it.
    ''' </summary>
    Public Sub IncarcaSirCalcul(ByVal codGrupResursa As Int64, ByVal pozitieInDeviz As Int64, ByVal den As String, ByVal simbol As String, ByVal pozitieEditabil As String, ByVal CantitateRot As Decimal)
        'curatare tabele
        _dtSiruri = New DataTable
        ' A new table drops rows from an earlier load; these four columns match the first four
        ' columns of the line query.
        _dtSiruri.Columns.Add("Pozitie", GetType(Integer))
        _dtSiruri.Columns.Add("Sir", GetType(String))
        _dtSiruri.Columns.Add("Tip", GetType(Integer))
        _dtSiruri.Columns.Add("Denumire", GetType(String))
        _ultimeleValori = New ArrayList
        _pozitieCaret = 0
        _codGrupResursa = codGrupResursa
        _pozitieInDeviz = pozitieInDeviz
        _den = den
        ' For example, den "Zidarie" shows as "Zidarie 1".
        Me.tbDen.Text = (den & " " & CStr(_pozitieTabel))
        Dim antet As String = "Calcul cantitate"

        ' With simbol "A1" and pozitieEditabil "3", the title is "Calcul cantitate", then " - A1",
        ' then " (3)" on separate lines; an empty or null value skips its line.
        If Not String.IsNullOrEmpty(simbol) Then
            antet &= vbCrLf & " - " & simbol
        End If

        If Not String.IsNullOrEmpty(pozitieEditabil) Then
            antet &= vbCrLf & " (" & pozitieEditabil & ")"
        End If

        Me.Text = antet

        _total = 0

        ' The separator, the total line and the ROT line are padded so their "= 0" endings line up
        ' at the same column.
        _fin0 = "==========================================================="
        _fin1 = "                                                        = 0"
        _fin2 = "                                                    ROT = 0"

        ' Appended with &=, so any text already in the preview box stays above the footer.
        Me.tbVizualizare.Text &= _fin0
        Me.tbVizualizare.Text &= Environment.NewLine
        Me.tbVizualizare.Text &= _fin1
        Me.tbVizualizare.Text &= Environment.NewLine
        Me.tbVizualizare.Text &= _fin2

        ' Passes this form's own controls together with the stored estimate code.
        IncarcaSir(Me.tbROT, Me.dgvSir, Me.dsSir, codGrupResursa, Me._codDeviz, pozitieInDeviz, True, CantitateRot)
    End Sub

    Private Shared Sub IncarcaSir(ByRef txtRot As TextBox, ByRef dgvSirFill As GarneTo.Utilitare.DataGridViewExport, ByRef dsSirFill As DataSet, ByVal codGrupResursa As Int64, ByVal codDeviz As Int64, ByVal pozitieInDeviz As Int64, ByVal afiseazaColoanaCnt As Boolean, ByVal CantitateRot As Decimal)
        IncarcaSir(dsSirFill, codGrupResursa, codDeviz, pozitieInDeviz)
        dgvSirFill.AutoGenerateColumns = True
        dgvSirFill.DataSource = dsSirFill.Tables("dtSir")
        ' Key and raw-type columns stay in the data but are hidden from the user.
        dgvSirFill.Columns("Pozitie").Visible = False
        dgvSirFill.Columns("Tip").Visible = False
        dgvSirFill.Columns("Denumire").Visible = False
        dgvSirFill.Columns("Selectat").Visible = False
        ' A failure setting the width is retried once with the same value.
        Try
            dgvSirFill.Columns("Sir").Width = 395
        Catch ex As Exception
            dgvSirFill.Columns("Sir").Width = 395
        End Try

        ' The sign column (+, -, =) is moved to the front as a narrow read-only marker.
        dgvSirFill.Columns("TipExplicat").DisplayIndex = 0
        dgvSirFill.Columns("TipExplicat").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        dgvSirFill.Columns("TipExplicat").HeaderText = ""
        dgvSirFill.Columns("TipExplicat").Width = 18
        dgvSirFill.Columns("TipExplicat").ReadOnly = True

        ' The second Format assignment replaces the "#,#0.00" pattern with the application's
        ' quantity-decimal format.
        dgvSirFill.Columns("Cnt").Visible = afiseazaColoanaCnt
        dgvSirFill.Columns("Cnt").Width = 133
        dgvSirFill.Columns("Cnt").DefaultCellStyle.Format = "#,#0.00"
        dgvSirFill.Columns("Cnt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvSirFill.Columns("Cnt").DefaultCellStyle.Format = SetariFormatare.getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        dgvSirFill.Columns("Cnt").ReadOnly = True


        'setare sortmode pentru coloana cheie -> Automatic(DataGridViewColumnSortMode.Automatic)
        For Each col As DataGridViewColumn In dgvSirFill.Columns
            ' Only Pozitie can be sorted by clicking its header; every other column is
            ' NotSortable.
            Select Case col.Name
                Case "Pozitie"
                    col.SortMode = DataGridViewColumnSortMode.Automatic
                Case Else
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
            End Select
        Next


        'POZITIONARE PE COLOANA SIR PENTRU TOATE RANDURILE -> test daca randul contine articolul ca operand ( in acest caz se trece din editabil in needitabil)
        ' By index: under Mono the edit's handlers change the rows the grid enumerates.
        For i As Integer = 0 To dgvSirFill.Rows.Count - 1
            ' Each row that has a Sir value becomes current and goes through BeginEdit/EndEdit, so
            ' the grid's edit handlers run on it; rows with no Sir value are skipped.
            Dim dr As DataGridViewRow = dgvSirFill.Rows(i)
            If dr.Cells("Sir").Value IsNot Nothing Then
                dgvSirFill.CurrentCell = dr.Cells("Sir")
                dgvSirFill.BeginEdit(False)
                dgvSirFill.EndEdit()
            End If
        Next

        ' Written with the current culture's number format.
        txtRot.Text = CantitateRot.ToString


    End Sub

    ''' <summary>
    ''' Data-level load; the dataset must already hold a table named "dtSir" that has the Cnt and
    ''' TipExplicat columns as well as the queried ones.
    ''' </summary>
    Private Shared Sub IncarcaSir(ByRef dsSirFill As DataSet, ByVal codGrupResursa As Int64, ByVal codDeviz As Int64, ByVal pozitieInDeviz As Int64)
        Dim adapter As SqlClient.SqlDataAdapter
        Dim connection As SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)


        ' Clears every table in the dataset, not only dtSir.
        dsSirFill.Clear()

        Dim sql As String = String.Empty

        ' Opened before the Try, so the Finally block closes it whether or not filling succeeds.
        connection.Open()
        Try
            ' Tip codes 0 to 3 are turned into the displayed signs '+', '-', '=' and a space, and
            ' rows come back in Pozitie order.
            sql = "   SELECT Pozitie, sirul AS Sir, Tip, Denumire, CASE Tip WHEN 0 THEN '+' WHEN 1 THEN '-' WHEN 2 THEN '=' WHEN 3 THEN ' ' END AS TipExplicat" & vbNewLine & _
                  "   FROM sirCalculCantitate " & vbNewLine & _
                  "   WHERE codGrupResursa = @codGrupResursa" & vbNewLine & _
                  "           AND codDeviz = @codDeviz" & vbNewLine & _
                  "           AND PozitieInDeviz = @pozitieInDeviz" & vbNewLine & _
                  "   ORDER BY Pozitie"
            adapter = New System.Data.SqlClient.SqlDataAdapter(sql, connection)
            ' The three codes are sent as parameters rather than concatenated into the text.
            adapter.SelectCommand.Parameters.AddWithValue("@codGrupResursa", codGrupResursa)
            adapter.SelectCommand.Parameters.AddWithValue("@codDeviz", codDeviz)
            adapter.SelectCommand.Parameters.AddWithValue("@pozitieInDeviz", pozitieInDeviz)
            dsSirFill.Tables("dtSir").Clear()
            adapter.Fill(dsSirFill.Tables("dtSir"))

            'daca din cauza unei erori nu s-au inserat date in tabela SirCalculeCantitate (memorare alternativa1) se citeste sirul cu memorare alternativa 2
            If dsSirFill.Tables("dtSir").Rows.Count = 0 Then
                Dim sirCalcul As String = String.Empty
                Dim sirSir() As String
                Dim poz As Integer
                Dim parte As String
                Dim operatie As String
                Dim rand As DataRow

                ' The codes are Int64 values, so only digits are concatenated into this fallback
                ' query.
                sql = "   SELECT sirCalcul " & vbNewLine & _
                      "   FROM GrupResursa " & vbNewLine & _
                      "   WHERE codDeviz = " & codDeviz & vbNewLine & _
                      "       AND codGrupResursa = " & codGrupResursa & vbNewLine & _
                      "       AND pozitieInDeviz = " & pozitieInDeviz

                'CAUTA SIRUL DE CALCUL
                If ((Not IsDBNull(utilDB.executeScalar(sql))) AndAlso utilDB.executeScalar(sql).ToString.Trim.Length > 0) Then
                    ' Only reached when the stored text is neither DBNull nor blank after
                    ' trimming.
                    sirCalcul = utilDB.executeScalar(sql)
                    'memorare alternativa 1
                    sirSir = sirCalcul.Split(Environment.NewLine)
                    ' Rebuilt rows are numbered 0, 1, 2… in the order their lines appear in the
                    ' stored text.
                    poz = 0
                    For Each sirsubsir As String In sirSir
                        parte = sirsubsir
                        operatie = ""
                        ' A "Sub Total.........." line becomes a row with text "Sub Total" and the
                        ' "=" operation.
                        If parte.Trim.StartsWith("Sub Total..........") Then
                            parte = "Sub Total"
                            operatie = "="
                        Else
                            ' A line made only of "=" characters, like the preview separator, ends
                            ' parsing, so the total lines after it never become rows.
                            If parte.Contains("=") AndAlso parte.Replace("=", "").Trim.Length = 0 Then
                                Exit For
                            Else
                                'test lungime parte
                                If parte.Length > _LUNGIME_LINIE Then
                                    ' Long lines keep their first 99 characters as text and take
                                    ' the operation sign from the first non-space character at or
                                    ' after index 104; for example, a 110-character line with "+"
                                    ' at index 105 gives operatie "+".
                                    parte = parte.Substring(0, 99).Trim
                                    operatie = sirsubsir.Substring(104).Trim.Substring(0, 1)
                                End If
                            End If
                        End If
                        rand = dsSirFill.Tables("dtSir").NewRow
                        If parte.Length > 0 Then
                            ' Modificare asta e tot un fel de crapatura a formulei de calcul:-((()
                            If (parte(0) = Microsoft.VisualBasic.vbLf) Then
                                rand.Item("Sir") = parte.Substring(1)
                            Else
                                rand.Item("Sir") = parte
                            End If
                        Else
                            rand.Item("Sir") = parte
                        End If

                        rand.Item("Pozitie") = poz
                        ' Any other operation, including the empty one from short lines, becomes a
                        ' MEMO row with a blank sign.
                        Select Case operatie
                            Case "+"
                                rand.Item("Tip") = TipCalcul.SUM
                                rand.Item("TipExplicat") = "+"
                            Case "-"
                                rand.Item("Tip") = TipCalcul.DIF
                                rand.Item("TipExplicat") = "-"
                            Case "="
                                rand.Item("Tip") = TipCalcul.SUBT
                                rand.Item("TipExplicat") = "="
                            Case Else
                                rand.Item("Tip") = TipCalcul.MEMO
                                rand.Item("TipExplicat") = ""
                        End Select

                        ' Quantities are left empty for rebuilt rows.
                        rand.Item("Cnt") = Convert.DBNull
                        dsSirFill.Tables("dtSir").Rows.Add(rand)

                        poz += 1
                    Next
                End If

            End If

        Finally
            ' Runs after both a normal fill and an exception.
            connection.Close()
        End Try
    End Sub

End Class
