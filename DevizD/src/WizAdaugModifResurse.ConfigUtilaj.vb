' Fills and validates the machine (Utilaj) and supplier-offer machine (UtilajOferta) pages of a
' resource wizard form. The configForm methods each rebuild the tab control with the pages for one
' mode, set the navigation buttons, and load a single row from the database into the controls,
' keyed by _codResursa or _codPretResursa. The verifica functions each check one input, put a
' message on ErrorProvider1 and return whether it passed. paginaUrmatoareAddPretUtilaj runs the
' machine checks in a fixed order before the price page opens, and
' paginaAnteriaoaraAddPretUtilajLista returns to the machine page. Option Compare Text makes every
' string comparison here case-insensitive, including the "termic" and empty-text tests.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

#Region "2. utilaj"

    ''' <summary>
    ''' Shows the machine and price pages, opens the price page, and fills the machine fields
    ''' read-only from the first joined row. Only the currency of the price page is filled from that
    ''' row.
    ''' </summary>
    Private Sub configFormAddPretUtilajLista()
        tabResurse.TabPages.Clear()

        tabResurse.TabPages.Add(tabUtilaj)
        tabResurse.TabPages.Add(tabPretUtilaj)

        tabResurse.SelectedTab = tabPretUtilaj

        btnNext.Visible = False
        btnBack.Visible = False

        ' The inner join returns nothing for a machine with no PretUtilaj row, so the fields keep
        ' whatever they held before.
        Dim cmdSelUti As New SqlCommand("SELECT * FROM Utilaj INNER JOIN
                      PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj
WHERE     (Utilaj.codUtilaj = " & _codResursa & ")", New SqlConnection(utilDB.dataBaseConnectionString))

        ' Both Catch blocks are empty, so a failed open or read leaves the form partly filled with
        ' no message shown. The inner Finally closes the reader and the outer one closes the
        ' connection.
        Try
            cmdSelUti.Connection.Open()
            Dim rdSelUti As SqlDataReader = cmdSelUti.ExecuteReader

            Try
                If rdSelUti.Read Then
                    txtDenUti.Text = rdSelUti.Item("Denumire").ToString
                    txtDenUti.Enabled = False

                    txtUMUti.Text = rdSelUti.Item("UM").ToString
                    txtUMUti.Enabled = False

                    cboTipUtilaj.Text = rdSelUti.Item("Tip").ToString
                    cboTipUtilaj.Enabled = False

                    txtCodUti.Text = rdSelUti.Item("codEx").ToString
                    txtCodUti.Enabled = False

                    txtConsum.Text = rdSelUti.Item("ConsumCarburant").ToString
                    txtConsum.Enabled = False
                    ' IIf evaluates both branches and returns Object. Because of Option Compare
                    ' Text, "Termic" or "TERMIC" also gives "litri/ora", and any other type gives
                    ' "kWh".
                    txtTipConsum.Text = IIf(rdSelUti.Item("Tip").ToString = "termic", "litri/ora", "kWh")
                    txtTipConsum.Enabled = False

                    txtPretManPeOra.Text = rdSelUti.Item("pretManopera").ToString
                    txtPretManPeOra.Enabled = False

                    txtAlteCheltPeOra.Text = rdSelUti.Item("pretAlteChelt").ToString
                    txtAlteCheltPeOra.Enabled = False

                    cboMonedaUti1.Text = rdSelUti.Item("Moneda").ToString

                End If

                btnNext.Enabled = False

            Catch exp As Exception
            Finally
                rdSelUti.Close()
            End Try
        Catch exp As Exception
        Finally
            cmdSelUti.Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' New-machine mode: one page, default currencies of "lei", the first type selected, and
    ''' consumption and price both set to "1". The date picker and two labels are hidden, and
    ''' FilareCboGrupeUtilaj fills the group list.
    ''' </summary>
    Private Sub configFormAddUtilaj()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabUtilaj)

        cboMonedaUti.SelectedItem = "lei"
        cboMonedaUtiCostMan.SelectedItem = "lei"
        cboMonedaUtiCostDiv.SelectedItem = "lei"
        cboTipUtilaj.SelectedIndex = 0

        txtConsum.Text = "1"

        btnBack.Enabled = False
        btnNext.Visible = False
        btnBack.Visible = False
        btnAdauga.Visible = True

        txtPretUti.Text = "1"
        dtpDataUti.Visible = False
        Label93.Visible = False
        Label89.Visible = False
        FilareCboGrupeUtilaj()
    End Sub

    ''' <summary>
    ''' New-offer mode: same defaults as a new machine, plus the supplier list. The supplier is
    ''' preselected when the tree node is of type 1011.
    ''' </summary>
    Private Sub configFormAdaugareUtOferta()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabUtOferta)
        cbMonedaUtOferta.SelectedItem = "lei"
        cbMonPretManUtOferta.SelectedItem = "lei"
        cbMonAltePretUtOferta.SelectedItem = "lei"
        btnBack.Enabled = False
        btnNext.Visible = False
        btnBack.Visible = False
        btnAdauga.Visible = True
        cbTipUtOferta.SelectedIndex = 0
        tbPretUtOferta.Text = "1"
        ' The supplier list is filled before SelectedValue is set below, so the value has an item
        ' to match.
        fillFurnizori(cbFurnUtOferta)

        If parinte.treeResurse.GetTipNod = 1011 Then
            ' The node code minus 2200000000 becomes the combo value; for example, a node code of
            ' 2200000015 selects the supplier whose value is 15.
            cbFurnUtOferta.SelectedValue = parinte.treeResurse.GetCodNod - 2200000000
        End If
    End Sub

    ''' <summary>
    ''' Edit-offer mode. The tabs are rebuilt only when the offer page is not already selected, so
    ''' repeated calls while moving with btnPrev/btnFwd keep the current page.
    ''' </summary>
    Private Sub configFormModificareUtilajOferta()
        If tabResurse.SelectedTab IsNot tabUtOferta Then
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabUtOferta)

            tabResurse.SelectedTab = tabUtOferta
            btnPrev.Visible = True
            btnFwd.Visible = True
        End If

        btnBack.Visible = False
        btnNext.Visible = False

        Panel3.Visible = False
        cboMonedaUti.SelectedItem = "lei"
        fillFurnizori(cbFurnUtOferta)

        ' Three inner joins mean an offer missing a price row or a partner row returns no row, and
        ' the controls stay unchanged.
        Dim sqlString As String = "SELECT     UtilajOferta.codEx, 
		UtilajOferta.codUtilajOferta, 
		UtilajOferta.ConsumCarburant, 
		UtilajOferta.Denumire, 
		UtilajOferta.pretAlteChelt, 
		UtilajOferta.pretManopera, 
		UtilajOferta.pretManoperaMoneda, 
		UtilajOferta.pretAlteCheltMoneda, 
		UtilajOferta.Tip, 
		UtilajOferta.UM, 
            PretUtilajOferta.Data, 
		PretUtilajOferta.Moneda, 
		PretUtilajOferta.Pret,
       Parteneri.Denumire AS DenumirePartener, Parteneri.codPartener as codPartener
FROM         UtilajOferta INNER JOIN
                      PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta
INNER JOIN
          Parteneri ON UtilajOferta.codPartener = Parteneri.codPartener
WHERE     (UtilajOferta.codUtilajOferta = " & _codResursa & ")"


        Dim cmdSelUti As New SqlCommand(sqlString, New SqlConnection(utilDB.dataBaseConnectionString))
        Try
            cmdSelUti.Connection.Open()
            Dim rdSelUti As SqlDataReader = cmdSelUti.ExecuteReader
            Try
                If rdSelUti.Read Then
                    tbDenUtOferta.Text = rdSelUti.Item("Denumire").ToString
                    tbUmUtOferta.Text = rdSelUti.Item("UM").ToString
                    cbTipUtOferta.Text = rdSelUti.Item("Tip").ToString
                    tbCodExUtOferta.Text = rdSelUti.Item("codEx").ToString
                    tbConsumUtOferta.Text = rdSelUti.Item("ConsumCarburant").ToString
                    tbTipConsumUtOferta.Text = IIf(rdSelUti.Item("Tip").ToString = "termic", "litri/ora", "kWh")
                    tbPretManUtOferta.Text = rdSelUti.Item("pretManopera").ToString
                    tbAltePretUtOferta.Text = rdSelUti.Item("pretAlteChelt").ToString
                    cbMonedaUtOferta.Text = rdSelUti.Item("Moneda").ToString
                    tbPretUtOferta.Text = rdSelUti.Item("Pret").ToString
                    ' A DBNull date cannot be assigned to Value; the resulting exception is caught
                    ' below and shown as a message, and the fields after this one stay unfilled.
                    dtpDataUtOferta.Value = rdSelUti.Item("Data")
                    cbMonPretManUtOferta.SelectedItem = rdSelUti.Item("pretManoperaMoneda").ToString
                    cbMonAltePretUtOferta.SelectedItem = rdSelUti.Item("pretAlteCheltMoneda").ToString

                    ' codPartener is passed as a string, so it has to match the list's value
                    ' member for a supplier to be selected.
                    cbFurnUtOferta.SelectedValue = rdSelUti.Item("codPartener").ToString
                End If


            Catch exp As Exception
                MessageBox.Show("Eroare la citirea datelor: " & exp.Message)
            Finally
                rdSelUti.Close()
            End Try
        Catch exp As Exception
            MessageBox.Show("Eroare la citirea datelor: " & exp.Message)
        Finally
            cmdSelUti.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Edit-machine mode. It uses the same page-rebuild rule as the offer editor and picks the
    ''' query by _sursaEditor.
    ''' </summary>
    Private Sub configFormModificareUtilaj()
        If tabResurse.SelectedTab IsNot tabUtilaj Then
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabUtilaj)

            tabResurse.SelectedTab = tabUtilaj
            btnPrev.Visible = True
            btnFwd.Visible = True
        End If

        btnBack.Visible = False
        btnNext.Visible = False
        cboMonedaUti.SelectedItem = "lei"

        ' The group list is filled before loading, so the read below runs against populated
        ' combos.
        FilareCboGrupeUtilaj()
        Dim sqlString As String
        Select Case _sursaEditor
            Case enum_SursaEditorResurse.Surse
                sqlString = "SELECT     Utilaj.codEx, 
		Utilaj.ConsumCarburant, 
		Utilaj.Denumire, 
		Utilaj.pretAlteChelt, 
		Utilaj.pretManopera, 
		Utilaj.pretManoperaMoneda, 
		Utilaj.pretAlteCheltMoneda, 
		Utilaj.Tip, 
		Utilaj.UM, 
            PretUtilaj.Data, 
		PretUtilaj.Moneda, 
		PretUtilaj.Pret
FROM         Utilaj INNER JOIN
                      PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj
WHERE     (Utilaj.codUtilaj = " & _codResursa & ")"
            Case enum_SursaEditorResurse.Investitii
                ' The investment source aliases its columns to the names that the Surse query
                ' returns, so one reader block below serves both cases.
                sqlString = "SELECT	DenumireAlternativa AS Denumire, 
		Simbol AS codEx, 
		UM, 
		TipUtilaj AS Tip, 
		ConsumCarburant, 
		PretManopera, 
		AlteCheltuieli AS pretAlteChelt, 
		Moneda, Pret, 
		DataPret AS Data, 
		MonedaPretManopera AS pretManoperaMoneda, 
		MonedaAlteCheltuieli AS pretAlteCheltMoneda
" & getSqlsFromWhereResursaInvestitii

            Case Else
                ' Any other source throws before any connection is made.
                Throw New Exception("Caz neprevazut: " & _sursaEditor.ToString)
        End Select


        Dim cmdSelUti As New SqlCommand(sqlString, New SqlConnection(utilDB.dataBaseConnectionString))

        Try
            cmdSelUti.Connection.Open()
            Dim rdSelUti As SqlDataReader = cmdSelUti.ExecuteReader

            Try
                If rdSelUti.Read Then
                    txtDenUti.Text = rdSelUti.Item("Denumire").ToString
                    txtUMUti.Text = rdSelUti.Item("UM").ToString
                    cboTipUtilaj.Text = rdSelUti.Item("Tip").ToString
                    txtCodUti.Text = rdSelUti.Item("codEx").ToString
                    txtConsum.Text = rdSelUti.Item("ConsumCarburant").ToString
                    txtTipConsum.Text = IIf(rdSelUti.Item("Tip").ToString = "termic", "litri/ora", "kWh")
                    txtPretManPeOra.Text = rdSelUti.Item("pretManopera").ToString
                    txtAlteCheltPeOra.Text = rdSelUti.Item("pretAlteChelt").ToString
                    cboMonedaUti.Text = rdSelUti.Item("Moneda").ToString
                    txtPretUti.Text = rdSelUti.Item("Pret").ToString
                    dtpDataUti.Value = rdSelUti.Item("Data")
                    cboMonedaUtiCostMan.SelectedItem = rdSelUti.Item("pretManoperaMoneda").ToString
                    cboMonedaUtiCostDiv.SelectedItem = rdSelUti.Item("pretAlteCheltMoneda").ToString

                End If


            Catch exp As Exception
                MessageBox.Show("Eroare la citirea datelor: " & exp.Message)
            Finally
                rdSelUti.Close()
            End Try
        Catch exp As Exception
            MessageBox.Show("Eroare la citirea datelor: " & exp.Message)
        Finally
            cmdSelUti.Connection.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Edit-price mode: loads a single PretUtilaj row by _codPretResursa into the price page only.
    ''' It stores the owning machine code and the reference price index in form fields for later
    ''' use.
    ''' </summary>
    Private Sub configFormModifPretUtilajLista()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabPretUtilaj)

        btnNext.Visible = False
        btnBack.Visible = False

        btnNext.Visible = False
        btnBack.Visible = False


        Dim cmdSelPretUti As New SqlCommand("SELECT codUtilaj, Data,Pret,Moneda, IndexPretReferinta FROM PretUtilaj WHERE codPretUtilaj=" & _codPretResursa, New SqlConnection(utilDB.dataBaseConnectionString))

        Try
            cmdSelPretUti.Connection.Open()
            Dim rdSelPretUti As SqlDataReader = cmdSelPretUti.ExecuteReader

            Try
                If rdSelPretUti.Read Then

                    _codUtilaj = rdSelPretUti.Item("codUtilaj")

                    txtPretUti1.Text = rdSelPretUti.Item("Pret").ToString
                    ' The date is set through Text from the value's string form, so it depends on
                    ' that string parsing back in the current culture.
                    dtpDataUti1.Text = rdSelPretUti.Item("Data").ToString
                    cboMonedaUti1.Text = rdSelPretUti.Item("Moneda").ToString

                    _indexPretRefUt = rdSelPretUti.Item("IndexPretReferinta")
                End If

            Catch exp As Exception
                MessageBox.Show("Eroare la citirea datelor: " & exp.Message)
            Finally
                rdSelPretUti.Close()
            End Try
        Catch exp As Exception
            MessageBox.Show("Eroare la citirea datelor: " & exp.Message)
        Finally
            cmdSelPretUti.Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Price check. Numeric results other than Ok and Empty stop here with a message. The rest go
    ''' on to a uniqueness test on machine, price and currency. A result that no Case lists falls
    ''' out of the Select, and the function returns False, the Boolean default.
    ''' </summary>
    Private Function verificaPretUtilaj(ByVal txtPretUti As TextBox) As Boolean
        Select Case Validare.isDecimal(txtPretUti.Text)
            Case Validare.RaspunsNumeric.Ok, Validare.RaspunsNumeric.Empty
                'nu ne intereseaza daca e null pretul utilajului
                Dim filtruPret As String = "codUtilaj=" & _codResursa & " AND Pret=" & utilDB.VirgulaInPunctDec(Optim.FormatareNumar(txtPretUti.Text)) & " AND Moneda='" & cboMonedaUti1.Text.Replace("'", "''") & "' "
                ' A value of -1 marks a new price row. Otherwise the row being edited is excluded
                ' so that it does not count as its own duplicate; for example, editing price row 7
                ' adds " AND codPretUtilaj<>7".
                If _codPretResursa <> -1 Then
                    filtruPret &= " AND codPretUtilaj<>" & _codPretResursa
                End If
                Select Case Validare.isUnic(txtPretUti.Text, "PretUtilaj", filtruPret)
                    Case Validare.RaspunsUnicitate.Unic
                        ErrorProvider1.SetError(txtPretUti, "")
                        Return True
                    Case Validare.RaspunsUnicitate.Exista
                        ErrorProvider1.SetError(txtPretUti, "Exista deja un pret cu aceasta valoare pentru utilajul ales!")
                        Return False
                    Case Validare.RaspunsUnicitate.Eroare
                        ErrorProvider1.SetError(txtPretUti, "Nu s-a putut verifica pretul in baza de date.")
                        Return False

                End Select
            Case Validare.RaspunsNumeric.ValoareNula
                ErrorProvider1.SetError(txtPretUti, "Trebuie sa introduceti un pret!")
                Return False
            Case Validare.RaspunsNumeric.ValoareNoNumerica
                ErrorProvider1.SetError(txtPretUti, "Trebuie sa introduceti un numar real!")
                Return False
            Case Validare.RaspunsNumeric.ValoareNuPozitiva
                ErrorProvider1.SetError(txtPretUti, "Trebuie sa introduceti un numar pozitiv!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Empty currency text fails. A currency typed but not in the list still passes, because only
    ''' Text is tested.
    ''' </summary>
    Private Function verificaMonedaPretUtilaj(ByVal cboMonedaUti As ComboBox) As Boolean
        If cboMonedaUti.Text = "" Then
            ErrorProvider1.SetError(cboMonedaUti, "Trebuie sa alegeti o moneda!")

            Return False
        Else
            ErrorProvider1.SetError(cboMonedaUti, "")
            Return True
        End If

    End Function

    ''' <summary>
    ''' Allows at most one price per machine per calendar month. For example, a picker value in
    ''' March of some year builds a filter with month = 3 and that year, so another price anywhere
    ''' in that month counts as a duplicate.
    ''' </summary>
    Private Function verificaDataPretUtilaj(ByVal dtpDataUti As DateTimePicker) As Boolean
        'pentru a nu duplica datele in tabelul PretUtilaj

        Dim filtru As String
        filtru = "codUtilaj=" & _codResursa &
                        "  AND DATEPART ( month , Data ) = " & dtpDataUti.Value.Month &
                       " 
  AND DATEPART ( year, Data ) = " & dtpDataUti.Value.Year &
                        ""
        If _codPretResursa <> -1 Then
            filtru &= " AND codPretUtilaj<>" & _codPretResursa
        End If
        ' The value argument is a single space, so the outcome rests on the filter. An unlisted
        ' result returns False by default.
        Select Case Validare.isUnic(" ", "PretUtilaj", filtru)
            Case Validare.RaspunsUnicitate.Unic
                ErrorProvider1.SetError(dtpDataUti, "")
                Return True
            Case Validare.RaspunsUnicitate.Exista
                ErrorProvider1.SetError(dtpDataUti, "Exista deja un pret la aceasta luna!")
                Return False
            Case Validare.RaspunsUnicitate.Eroare
                ErrorProvider1.SetError(dtpDataUti, "Nu s-a putut verifica data")
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Name uniqueness is case-insensitive on both sides: the stored name is passed through LOWER
    ''' and the input through ToLower before the comparison. A Null result gives the empty-name
    ''' message.
    ''' </summary>
    Private Function verificaDenumireUtilaj() As Boolean

        Dim filtru As String = "LOWER(Denumire)='" & utilDB.OptimizareStrForSql(txtDenUti.Text.ToLower, True) & "'"

        ' In edit mode the machine itself is excluded, so saving an unchanged name does not report
        ' a duplicate.
        If _codResursa <> -1 Then
            filtru &= " AND codUtilaj<>" & _codResursa
        End If
        Select Case Validare.isUnic(txtDenUti.Text, "Utilaj", filtru)
            Case Validare.RaspunsUnicitate.Unic
                ErrorProvider1.SetError(txtDenUti, "")
                Return True
            Case Validare.RaspunsUnicitate.Null
                ErrorProvider1.SetError(txtDenUti, "Trebuie sa introduceti o denumire!")
                Return False
            Case Validare.RaspunsUnicitate.Exista
                ErrorProvider1.SetError(txtDenUti, "Exista deja un utilaj cu aceasta denumire!")
                Return False
            Case Validare.RaspunsUnicitate.Eroare
                ErrorProvider1.SetError(txtDenUti, "Eroare verificare denumire!")
                Return False
        End Select
    End Function

    Private Function verificaUMUtilaj() As Boolean
        If txtUMUti.Text = "" Then
            ErrorProvider1.SetError(txtUMUti, "Trebuie sa introduceti o UM pentru utilaj!")
            Return False
        Else
            ErrorProvider1.SetError(txtUMUti, "")
            Return True
        End If
    End Function
    ''' <summary>
    ''' SelectedIndex is -1 when nothing is chosen, or when the typed text matches no list item.
    ''' </summary>
    Private Function verificaTipUtilaj() As Boolean
        If cboTipUtilaj.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboTipUtilaj, "Trebuie sa alegeti un tip de utilaj!")
            Return False
        Else
            ErrorProvider1.SetError(cboTipUtilaj, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' An empty consumption passes. Results that no Case lists, such as ValoareNula, also reach the
    ''' clearing lines below and pass. Only a non-numeric value, Empty or ValoareNuPozitiva fails.
    ''' </summary>
    Private Function verificaConsumUtilaj() As Boolean
        If txtConsum.Text <> "" Then
            Select Case Validare.isDecimal(txtConsum.Text)
                ' An empty Case Ok leaves the Select and reaches the lines that clear the error
                ' and return True.
                Case Validare.RaspunsNumeric.Ok

                Case Validare.RaspunsNumeric.ValoareNoNumerica
                    ErrorProvider1.SetError(txtConsum, "Trebuie sa introduceti un numar real!")
                    Return False
                Case Validare.RaspunsNumeric.Empty, Validare.RaspunsNumeric.ValoareNuPozitiva
                    ErrorProvider1.SetError(txtConsum, "Trebuie sa introduceti un numar pozitiv!")
                    Return False
            End Select
        End If
        ErrorProvider1.SetError(txtConsum, "")
        Return True
    End Function

    ''' <summary>
    ''' The external code is optional. It is checked only when the text is not blank after
    ''' OptimizareStrForSql, and then it must be unique in Utilaj, excluding this machine when
    ''' editing.
    ''' </summary>
    Private Function verificaCodUtilaj() As Boolean
        If utilDB.OptimizareStrForSql(txtCodUti.Text, True) <> "" Then
            Dim filtru As String = "codEx='" & utilDB.OptimizareStrForSql(txtCodUti.Text, True) & "'"
            If _codResursa <> -1 Then
                filtru &= " AND codUtilaj <> " & _codResursa
            End If
            ' A Unic result and any unlisted result fall through to clear the error and return
            ' True.
            Select Case Validare.isUnic(" ", "Utilaj", filtru)
                Case Validare.RaspunsUnicitate.Unic
                Case Validare.RaspunsUnicitate.Exista
                    ErrorProvider1.SetError(txtCodUti, "Exista deja un utilaj cu acest cod!")
                    Return False
                Case Validare.RaspunsUnicitate.Eroare
                    ' This message mentions the name even though the check is on the code.
                    ErrorProvider1.SetError(txtCodUti, "Eroare verificare denumire!")
                    Return False
            End Select
        End If
        ErrorProvider1.SetError(txtCodUti, "")
        Return True

    End Function


    ''' <summary>
    ''' Labour price per hour is optional. Empty text, Ok and ValoareNula all pass; non-numeric,
    ''' Empty or non-positive results fail.
    ''' </summary>
    Private Function verificaPretManoperaUtilaj() As Boolean
        If txtPretManPeOra.Text <> "" Then

            Select Case Validare.isDecimal(txtPretManPeOra.Text)
                Case Validare.RaspunsNumeric.Ok
                Case Validare.RaspunsNumeric.ValoareNula


                Case Validare.RaspunsNumeric.ValoareNoNumerica
                    ErrorProvider1.SetError(txtPretManPeOra, "Trebuie sa introduceti un numar real!")
                    Return False
                Case Validare.RaspunsNumeric.Empty, Validare.RaspunsNumeric.ValoareNuPozitiva
                    ErrorProvider1.SetError(txtPretManPeOra, "Trebuie sa introduceti un numar pozitiv!")
                    Return False
            End Select
        End If

        ErrorProvider1.SetError(txtPretManPeOra, "")
        Return True
    End Function

    ''' <summary>
    ''' Applies the same rules as the labour price, to the other-costs-per-hour field.
    ''' </summary>
    Private Function verificaAlteCheltUtilaj() As Boolean
        If txtAlteCheltPeOra.Text <> "" Then
            Select Case Validare.isDecimal(txtAlteCheltPeOra.Text)
                Case Validare.RaspunsNumeric.Ok
                Case Validare.RaspunsNumeric.ValoareNula

                Case Validare.RaspunsNumeric.ValoareNoNumerica
                    ErrorProvider1.SetError(txtAlteCheltPeOra, "Trebuie sa introduceti un numar real!")
                    Return False
                Case Validare.RaspunsNumeric.Empty, Validare.RaspunsNumeric.ValoareNuPozitiva
                    ErrorProvider1.SetError(txtAlteCheltPeOra, "Trebuie sa introduceti un numar pozitiv!")
                    Return False
            End Select
        End If

        ErrorProvider1.SetError(txtAlteCheltPeOra, "")
        Return True
    End Function

    ''' <summary>
    ''' Returns to the machine page. Back and Finish are disabled and Next is enabled, so the user
    ''' has to move forward again to finish.
    ''' </summary>
    Private Sub paginaAnteriaoaraAddPretUtilajLista()
        tabResurse.SelectedTab = tabUtilaj
        btnBack.Enabled = False
        btnOKFinish.Enabled = False
        btnNext.Enabled = True
    End Sub

    ''' <summary>
    ''' When adding a machine, the checks run in this order and stop at the first failure. Only that
    ''' field gets a fresh error mark, and fields after it keep any mark from an earlier attempt.
    ''' The price page opens only once every check passes.
    ''' </summary>
    Private Sub paginaUrmatoareAddPretUtilaj()

        If _sursa = enum_Sursa.addutilaj Then
            If Not verificaDenumireUtilaj() Then Exit Sub
            If Not verificaUMUtilaj() Then Exit Sub
            If Not verificaTipUtilaj() Then Exit Sub
            If Not verificaConsumUtilaj() Then Exit Sub
            If Not verificaCodUtilaj() Then Exit Sub

            If Not verificaPretManoperaUtilaj() Then Exit Sub
            If Not verificaAlteCheltUtilaj() Then Exit Sub
        End If

        ' Finish becomes available only on the price page, after the machine data has been
        ' accepted.
        tabResurse.SelectedTab = tabPretUtilaj

        btnBack.Enabled = True
        btnNext.Enabled = False
        btnOKFinish.Enabled = True

    End Sub

#End Region

End Class
