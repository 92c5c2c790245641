' Edits one offered machine (utilaj) with its supplier, type, unit, fuel consumption, labour and
' other costs and a dated price, then writes it to the database. The constructor loads the
' supplier list and presets the price validity window. The buttons let the user add a supplier or
' pick an external code. OK closes the dialog only after Valid passes, and the public Salvare does
' the writing: it reuses an existing machine row that matches supplier, name and unit, and on each
' successful call adds one new price row. Option Compare Text makes string comparisons in this
' file ignore case.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmEditUtilajOferta
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        ' The supplier list is loaded before the form is shown, so the combo has values when Valid
        ' checks SelectedValue.
        fillFurnizori(cbFurnUtOferta)
        ' The end date is the start date plus one year minus one day, so a start on the 15th gives
        ' an end on the 14th of the same month a year later; it is set only once, here.
        dtpDataMaxUtOferta.Value = dtpDataUtOferta.Value.AddYears(1).AddDays(-1)

    End Sub
    ''' <summary>
    ''' Fills the combo with suppliers, reusing the table already bound to it so that a reload keeps
    ''' the same binding.
    ''' </summary>
    Private Shared Sub fillFurnizori(ByRef comboBoxFurnizor As ComboBox)
        Dim dtFurnizori As DataTable = CType(comboBoxFurnizor.DataSource, DataTable)
        If dtFurnizori Is Nothing Then
            dtFurnizori = New DataTable("Furnizori")
            dtFurnizori.Columns.Add("codPartener", GetType(Int64))
            ' A primary key on codPartener lets the refilled rows be matched by code when
            ' SelectedValue is set to a partner code.
            dtFurnizori.PrimaryKey = New DataColumn() {dtFurnizori.Columns("codPartener")}
        Else
            ' Clearing keeps the columns, so the refill only replaces the rows.
            dtFurnizori.Clear()
        End If

        ' Any partner whose Atribute text contains F counts as a supplier.
        Dim strCom As String = "SELECT codPartener, Denumire " & _
            "FROM Parteneri WHERE Atribute LIKE '%F%' ORDER BY Denumire"
        Try
            utilDB.FillDataTable(strCom, dtFurnizori)
            comboBoxFurnizor.DataSource = dtFurnizori
            comboBoxFurnizor.DisplayMember = "Denumire"
            comboBoxFurnizor.ValueMember = "codPartener"
        Catch ex As Exception
            ' On failure the combo keeps its previous source, which for a reused table has just
            ' been cleared, so the list is empty.
            MessageBox.Show("Lista furnizorilor nu a putut fi incarcata: " & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub btnFurnNouMatOferta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFurnUtOferta.Click

        ' Opens the partner page so the user can add or pick a partner.
        Dim frmNouFurnizor As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        ' Any result other than Cancel is treated as a chosen partner: the list is reloaded first
        ' so the new partner exists in it, then selected by its code.
        If frmNouFurnizor.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            fillFurnizori(cbFurnUtOferta)
            cbFurnUtOferta.SelectedValue = frmNouFurnizor.PartenerSelectat_codPartener
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frmNouFurnizor.Dispose()
    End Sub
    Private Sub btnCodExMatOferta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        If tbDenUtOferta.Text.Length > 0 Then
            ' The name and the category label are passed to the code lookup; a returned "0" means
            ' no code was chosen, so the box is left empty.
            tbCodExUtOferta.Text = clsCodEx.getCodEx(tbDenUtOferta.Text, "Utilaj oferta")
            If tbCodExUtOferta.Text = "0" Then
                tbCodExUtOferta.Clear()
            End If
        Else
            MessageBox.Show("Trebuie scrisa denumirea utilajului inainte de alegerea unui cod", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbDenUtOferta.Select()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Saves the machine and a new price for it on one command and connection, and returns the
    ''' machine code, whether new or found; any database error goes to the caller.
    ''' </summary>
    Public Function Salvare() As Int64
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        Dim codNewMatOferta As Int64
        Try
            ' Deschiderea conexiunii 
            cmdInsert.Connection.Open()
            ' Efectuarea inserarii
            cmdInsert.CommandText = "" & _
            "SELECT     codUtilajOferta" & vbCrLf & _
            "FROM         UtilajOferta" & vbCrLf & _
            "WHERE     (codPartener = @codPartener) AND (Denumire = @Denumire) AND (UM = @UM)"
            ' These three parameters stay on the command, so the later inserts reuse them without
            ' adding them again.
            cmdInsert.Parameters.AddWithValue("@codPartener", cbFurnUtOferta.SelectedValue.ToString)
            cmdInsert.Parameters.AddWithValue("@Denumire", tbDenUtOferta.Text)
            cmdInsert.Parameters.AddWithValue("@UM", tbUmUtOferta.Text)
            Dim retVal As Object = cmdInsert.ExecuteScalar()
            ' ExecuteScalar gives Nothing when no row matches and DBNull when the matching value
            ' is null; both mean a new machine row is needed.
            If IsDBNull(retVal) OrElse IsNothing(retVal) Then
                cmdInsert.CommandText = "" & _
                "INSERT INTO UtilajOferta" & vbCrLf & _
                "                      (codEx, codUtilajOferta, codPartener, Denumire, UM)" & vbCrLf & _
                "VALUES     (@codEx,@codUtilajOferta,@codPartener,@Denumire,@UM)"
                cmdInsert.CommandText = "" & _
                "INSERT INTO UtilajOferta" & vbCrLf & _
                "                      (codEx, codPartener, codUtilajOferta, ConsumCarburant, Denumire, Tip, UM, pretAlteCheltMoneda, pretManoperaMoneda, pretAlteChelt, pretManopera)" & vbCrLf & _
                "VALUES     (@codEx,@codPartener,@codUtilajOferta,@ConsumCarburant,@Denumire,@Tip,@UM,@pretAlteCheltMoneda,@pretManoperaMoneda,@pretAlteChelt,@pretManopera)"

                ' A new machine code is generated only in this branch.
                codNewMatOferta = New clsGetCod("UtilajOferta", "codUtilajOferta").getCod()
                ' Empty or non-numeric text becomes DBNull, so the cost is stored as null.
                Dim pretAlteChelt As Object = getDecimalOrNullValue(tbAltePretUtOferta.Text)
                Dim pretManopera As Object = getDecimalOrNullValue(tbPretManUtOferta.Text)
                cmdInsert.Parameters.AddWithValue("@codEx", tbCodExUtOferta.Text)
                cmdInsert.Parameters.AddWithValue("@codUtilajOferta", codNewMatOferta)
                cmdInsert.Parameters.AddWithValue("@ConsumCarburant", getDecimalOrNullValue(tbConsumUtOferta.Text))
                cmdInsert.Parameters.AddWithValue("@Tip", cbTipUtOferta.Text)
                'salvez in baza de date pretAlteChelMoneda si PretManoperaMoneda numai daca Preturile acestea sunt completate => nu sunt null
                cmdInsert.Parameters.AddWithValue("@pretAlteCheltMoneda", IIf(IsDBNull(pretAlteChelt), DBNull.Value, cbMonAltePretUtOferta.Text))
                cmdInsert.Parameters.AddWithValue("@pretManoperaMoneda", IIf(IsDBNull(pretManopera), DBNull.Value, cbMonPretManUtOferta.Text))
                cmdInsert.Parameters.AddWithValue("@pretAlteChelt", pretAlteChelt)
                cmdInsert.Parameters.AddWithValue("@pretManopera", pretManopera)
                cmdInsert.ExecuteNonQuery()
            Else
                'daca am deja in baza de date utilajul, il salvez in structura ofertei cu acelasi codUtilajOferta
                codNewMatOferta = Optim.getLongValue(retVal)
                ' In this branch the parameter is added here, so the price insert finds
                ' @codUtilajOferta either way.
                cmdInsert.Parameters.AddWithValue("@codUtilajOferta", codNewMatOferta)
            End If


            ' The price row is inserted for both new and existing machines.
            cmdInsert.CommandText = "" & _
            "INSERT INTO PretUtilajOferta" & vbCrLf & _
            "                      (codUtilajOferta, codPretUtilajOferta, Data, DataMax, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
            "VALUES     (@codUtilajOferta,@codPretUtilajOferta,@Data,@DataMax,@IndexPretReferinta,@Moneda,@Pret)"

            Dim codPretUtilajOferta As Int64 = New clsGetCod("PretUtilajOferta", "codPretUtilajOferta").getCod()
            cmdInsert.Parameters.AddWithValue("@codPretUtilajOferta", codPretUtilajOferta)
            cmdInsert.Parameters.AddWithValue("@Data", dtpDataUtOferta.Value)
            cmdInsert.Parameters.AddWithValue("@DataMax", dtpDataMaxUtOferta.Value)
            ' The reference price index is always stored as 0.
            cmdInsert.Parameters.AddWithValue("@IndexPretReferinta", 0)
            cmdInsert.Parameters.AddWithValue("@Moneda", cbMonedaUtOferta.Text)
            ' The price text goes through Optim.FormatareNumar and then to Single, which keeps
            ' only about seven significant digits.
            cmdInsert.Parameters.AddWithValue("@Pret", CSng(Optim.FormatareNumar(tbPretUtOferta.Text)))
            cmdInsert.ExecuteNonQuery()
            'trebuie SalvareCod
            clsGetCod.SalvareCod()
        Finally
            ' Inchiderea conexiunii
            Try
                ' Errors on close are swallowed so they cannot replace an exception thrown by the
                ' statements.
                cmdInsert.Connection.Close()
            Catch

            End Try
        End Try
        Return codNewMatOferta
    End Function
    ''' <summary>
    ''' Turns text into a Decimal or DBNull, ready to be used directly as an SQL parameter value.
    ''' </summary>
    Private Shared ReadOnly Property getDecimalOrNullValue(ByVal valoare As String) As Object
        Get
            Try
                ' The VB conversion throws InvalidCastException for empty or non-numeric text;
                ' other errors, such as overflow, still reach the caller.
                Return CType(valoare, Decimal)
            Catch ex As InvalidCastException
                Return DBNull.Value
            End Try
        End Get
    End Property
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOKFinish.Click
        ' Setting DialogResult closes the modal dialog; when validation fails it stays open and
        ' shows the error marks.
        If Valid() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Function Valid() As Boolean
        ' There is no early return, so every field gets its error set or cleared in one pass.
        Dim esteValid As Boolean = True
        If cbFurnUtOferta.SelectedValue Is Nothing Then
            ErrorProvider1.SetError(cbFurnUtOferta, "Alegeti furnizorul")
            esteValid = False
        Else
            ErrorProvider1.SetError(cbFurnUtOferta, "")
        End If
        If String.IsNullOrEmpty(cbTipUtOferta.Text) Then
            ErrorProvider1.SetError(cbTipUtOferta, "Alegeti tipul utilajului")
            esteValid = False
        Else
            ErrorProvider1.SetError(cbTipUtOferta, "")
        End If

        ' The price is stricter than the other amounts: too many decimals is also rejected.
        Select Case Validare.isDecimal(tbPretUtOferta.Text)
            Case Validare.RaspunsNumeric.Decimal_Null, Validare.RaspunsNumeric.Cantitate_Null, Validare.RaspunsNumeric.Prea_Multe_Zecimale
                ErrorProvider1.SetError(tbPretUtOferta, "Alegeti pretul")
                esteValid = False
            Case Else
                ErrorProvider1.SetError(tbPretUtOferta, "")
        End Select

        'validam moneda pentru pret
        If String.IsNullOrEmpty(cbMonedaUtOferta.Text) Then
            ErrorProvider1.SetError(cbMonedaUtOferta, "Alegeti moneda")
            esteValid = False
        Else
            ErrorProvider1.SetError(cbMonedaUtOferta, "")
        End If

        ' Consumption and the two costs reject only the two null answers, so too many decimals
        ' passes for them.
        Select Case Validare.isDecimal(tbConsumUtOferta.Text)
            Case Validare.RaspunsNumeric.Decimal_Null, Validare.RaspunsNumeric.Cantitate_Null
                ErrorProvider1.SetError(tbConsumUtOferta, "Alegeti consumul de carburant")
                esteValid = False
            Case Else
                ErrorProvider1.SetError(tbConsumUtOferta, "")
        End Select
        'pretManopera
        Select Case Validare.isDecimal(tbPretManUtOferta.Text)
            Case Validare.RaspunsNumeric.Decimal_Null, Validare.RaspunsNumeric.Cantitate_Null
                ErrorProvider1.SetError(tbPretManUtOferta, "Alegeti pretul pe manopera")
                esteValid = False
            Case Else
                ErrorProvider1.SetError(tbPretManUtOferta, "")
        End Select
        'validam moneda pentru pret manopera
        If Not String.IsNullOrEmpty(tbPretManUtOferta.Text) AndAlso String.IsNullOrEmpty(cbMonPretManUtOferta.Text) Then
            ErrorProvider1.SetError(cbMonPretManUtOferta, "Alegeti moneda")
            esteValid = False
        Else
            ErrorProvider1.SetError(cbMonPretManUtOferta, "")
        End If
        'alte cheltuieli
        Select Case Validare.isDecimal(tbAltePretUtOferta.Text)
            Case Validare.RaspunsNumeric.Decimal_Null, Validare.RaspunsNumeric.Cantitate_Null
                ErrorProvider1.SetError(tbAltePretUtOferta, "Alegeti pretul pentru alte cheltuieli")
                esteValid = False
            Case Else
                ErrorProvider1.SetError(tbAltePretUtOferta, "")
        End Select
        'validam moneda pentru pret alte cheltuieli
        If Not String.IsNullOrEmpty(tbAltePretUtOferta.Text) AndAlso String.IsNullOrEmpty(cbMonAltePretUtOferta.Text) Then
            ErrorProvider1.SetError(cbMonAltePretUtOferta, "Alegeti moneda")
            esteValid = False
        Else
            ErrorProvider1.SetError(cbMonAltePretUtOferta, "")
        End If

        Return esteValid
    End Function

End Class
