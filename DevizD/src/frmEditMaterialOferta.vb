' Collects an offered material (supplier, unit, CAEN code, price, currency and validity dates) and
' writes it to the database. The constructor fills the unit, supplier and CAEN combo boxes, and
' the CAEN menu items later rebuild that list with another sort order or display text. The add
' buttons open frmComponenteAnexe and reload the matching list afterwards. OK closes the dialog
' only when Valid passes, while Salvare runs its lookup and inserts in one transaction. Option
' Compare Text makes the =, <> and Like string comparisons in this file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

''' <summary>
''' Editare material oferta
''' </summary>
Public Class frmEditMaterialOferta
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        fillCmbUM(cbUmMatOferta)
        fillFurnizori(cbFurnMatOferta)
        fillCboCAEN()
        ' Default validity ends one day before the same calendar day next year, so an offer dated
        ' on the 10th of a month is valid up to the 9th of that month a year later.
        dtpDataMaxOferta.Value = dtpDataOferta.Value.AddYears(1).AddDays(-1)
    End Sub
    ''' <summary>
    ''' Symbol serves as both display and value, so SelectedValue is the unit text itself; each call
    ''' binds a freshly loaded table.
    ''' </summary>
    Private Shared Sub fillCmbUM(ByRef cmbUM As ComboBox)
        Dim tableUM As New DataTable("UM")
        Dim sqlUM As String = "SELECT Simbol FROM UM"
        utilDB.FillDataTable(sqlUM, tableUM)

        cmbUM.DataSource = tableUM
        cmbUM.DisplayMember = "Simbol"
        cmbUM.ValueMember = "Simbol"
    End Sub
    ''' <summary>
    ''' Keeps the DataTable already bound to the combo when there is one, clearing and refilling it,
    ''' so a reload keeps the same bound object; the first call creates the table with an Int64
    ''' codPartener primary key before filling.
    ''' </summary>
    Private Shared Sub fillFurnizori(ByRef comboBoxFurnizor As ComboBox)

        Dim tableFurnizori As DataTable = comboBoxFurnizor.DataSource

        If tableFurnizori Is Nothing Then
            'pregatim sursa pentru tabelul de furnizori 
            tableFurnizori = New DataTable("Furnizori")
            tableFurnizori.Columns.Add("codPartener", Type.GetType("System.Int64"))
            tableFurnizori.PrimaryKey = New DataColumn() {tableFurnizori.Columns("codPartener")}
        Else
            tableFurnizori.Clear()
        End If

        Dim sqlFurnizori As String = "SELECT codPartener, Denumire FROM Parteneri WHERE Atribute LIKE '%F%' ORDER BY Denumire"
        Try
            ' If the query fails after a reload, the table stays cleared and bound, so the combo
            ' shows an empty list behind the warning.
            utilDB.FillDataTable(sqlFurnizori, tableFurnizori)

            comboBoxFurnizor.DataSource = tableFurnizori
            comboBoxFurnizor.DisplayMember = "Denumire"
            comboBoxFurnizor.ValueMember = "codPartener"
        Catch ex As Exception
            MessageBox.Show("Lista furnizorilor nu a putut fi incarcata: " & ex.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''' <summary>
    ''' Turns the menu state into a sort field and a list of displayed fields for the shared
    ''' overload below.
    ''' </summary>
    Private Sub fillCboCAEN()

        'Criteriul de sortare selectat
        Dim tip As SortareCAEN
        ' Select Case True takes the first checked item; if none is checked, tip keeps its default
        ' value, codCAEN.
        Select Case True
            Case tsmiCod.Checked
                tip = SortareCAEN.codCAEN
            Case tsmiCuvCheie.Checked
                tip = SortareCAEN.CuvantCheie
            Case tsmiDenumire.Checked
                tip = SortareCAEN.Denumire
        End Select

        'Lista cu tipurile de selectie CAEN activate
        Dim listaVedere As New List(Of SortareCAEN)
        If tsmiAfisareCAEN.Checked Then
            listaVedere.Add(SortareCAEN.codCAEN)
        End If
        If tsmiAfisareCheie.Checked Then
            listaVedere.Add(SortareCAEN.CuvantCheie)
        End If
        If tsmiAfisareDen.Checked Then
            listaVedere.Add(SortareCAEN.Denumire)
        End If

        fillCboCAEN(cbCAENMatOferta, tip, listaVedere)
    End Sub
    ''' <summary>
    ''' Builds the Denumire column by joining the chosen fields with '-' in the fixed order code,
    ''' name, keyword, whatever order they were ticked in. For example, code plus keyword gives
    ''' cast(CAEN.codCAEN as varchar(max))+'-'+CAEN.CuvantCheie once the leading separator is cut
    ''' off. The Afisare handlers keep at least one field checked after every click.
    ''' </summary>
    Private Shared Sub fillCboCAEN(ByVal cboCAEN As ComboBox, ByVal tipSortare As SortareCAEN, ByVal tipVedere As List(Of SortareCAEN))
        Dim strSQL As String = ""
        Dim strVedere As String = String.Empty
        If tipVedere.Contains(SortareCAEN.codCAEN) Then strVedere &= "+'-'+cast(CAEN.codCAEN as varchar(max))"
        If tipVedere.Contains(SortareCAEN.Denumire) Then strVedere &= "+'-'+CAEN.Denumire"
        If tipVedere.Contains(SortareCAEN.CuvantCheie) Then strVedere &= "+'-'+CAEN.CuvantCheie"
        If strVedere.StartsWith("+'-'+") Then
            strVedere = strVedere.Remove(0, "+'-'+".Length)
        End If

        ' The enum name is used directly as a column name. The sort column is also selected as
        ' control because SQL Server requires ORDER BY items to appear in the select list when
        ' SELECT DISTINCT is used; DISTINCT collapses the repeats caused by several CPSA rows per
        ' CAEN code.
        strSQL = "SELECT DISTINCT     CAEN.codCAEN, " + strVedere + " AS Denumire, CAEN." & tipSortare.ToString & " AS control" & Environment.NewLine & _
                    "FROM         CAEN INNER JOIN" & Environment.NewLine & _
                    "                      CPSA ON CAEN.codCAEN = CPSA.codCAEN" & Environment.NewLine & _
                     "ORDER BY CAEN." + tipSortare.ToString
        Dim tablePartener As New DataTable
        utilDB.FillDataTable(strSQL, tablePartener)
        cboCAEN.DataSource = tablePartener
        cboCAEN.DisplayMember = "Denumire"
        cboCAEN.ValueMember = "codCAEN"
    End Sub
    ''' <summary>
    ''' The three sort handlers act like radio buttons: clicking an unchecked item makes it the only
    ''' checked one and reloads the list, and clicking the checked item does nothing.
    ''' </summary>
    Private Sub tsmiCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCod.Click
        If tsmiCod.Checked = False Then
            tsmiCod.Checked = True
            tsmiCuvCheie.Checked = False
            tsmiDenumire.Checked = False
            Me.fillCboCAEN()
        End If
    End Sub
    Private Sub tsmiCuvCheie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCuvCheie.Click
        If tsmiCuvCheie.Checked = False Then
            tsmiCuvCheie.Checked = True
            tsmiCod.Checked = False
            tsmiDenumire.Checked = False
            Me.fillCboCAEN()
        End If
    End Sub
    Private Sub tsmiDenumire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDenumire.Click
        If tsmiDenumire.Checked = False Then
            tsmiDenumire.Checked = True
            tsmiCuvCheie.Checked = False
            tsmiCod.Checked = False
            Me.fillCboCAEN()
        End If
    End Sub
    ''' <summary>
    ''' The three display handlers toggle their item, but an item is unchecked only if another
    ''' display item is still checked. An unchecked item becomes checked. The list is reloaded in
    ''' every case.
    ''' </summary>
    Private Sub tsmiAfisareCAEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareCAEN.Click
        If tsmiAfisareCAEN.Checked Then
            If tsmiAfisareDen.Checked OrElse tsmiAfisareCheie.Checked Then
                tsmiAfisareCAEN.Checked = False
            End If
        Else
            tsmiAfisareCAEN.Checked = True
        End If
        Me.fillCboCAEN()
    End Sub
    Private Sub tsmiAfisareCheie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareCheie.Click
        If tsmiAfisareCheie.Checked Then
            If tsmiAfisareCAEN.Checked OrElse tsmiAfisareDen.Checked Then
                tsmiAfisareCheie.Checked = False
            End If
        Else
            tsmiAfisareCheie.Checked = True
        End If
        Me.fillCboCAEN()
    End Sub
    Private Sub tsmiAfisareDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareDen.Click
        If tsmiAfisareDen.Checked Then
            If tsmiAfisareCAEN.Checked OrElse tsmiAfisareCheie.Checked Then
                tsmiAfisareDen.Checked = False
            End If
        Else
            tsmiAfisareDen.Checked = True
        End If
        Me.fillCboCAEN()
    End Sub
    ''' <summary>
    ''' Any result other than Cancel is taken to mean a partner was added, so the supplier list is
    ''' reloaded and the new partner's code is selected.
    ''' </summary>
    Private Sub btnFurnNouMatOferta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFurnNouMatOferta.Click
        Const ATENTIE As Boolean = True
        Dim partnerEditor As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.Parteneri, ATENTIE)
        If partnerEditor.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            'esti aici, inseamna ca a fost un partener adaugat
            fillFurnizori(cbFurnMatOferta)

            cbFurnMatOferta.SelectedValue = partnerEditor.PartenerSelectat_codPartener
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        partnerEditor.Dispose()

    End Sub
    ''' <summary>
    ''' The unit list is reloaded whatever the dialog returns.
    ''' </summary>
    Private Sub btnUmNouMatOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmNouMatOferta.Click
        Const ATENTIE As Boolean = False
        Dim partnerEditor As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, ATENTIE)
        partnerEditor.ShowDialog()
        partnerEditor.Dispose()
        fillCmbUM(cbUmMatOferta)
    End Sub
    ''' <summary>
    ''' Fills the external code from the material name; a returned "0" is treated as no code and the
    ''' box is emptied.
    ''' </summary>
    Private Sub btnCodExMatOferta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCodExMatOferta.Click

        Me.Cursor = Cursors.WaitCursor
        If tbDenMatOferta.Text.Length > 0 Then
            tbCodExMatOferta.Text = clsCodEx.getCodEx(tbDenMatOferta.Text, "MaterialOferta")
            If tbCodExMatOferta.Text = "0" Then
                tbCodExMatOferta.Clear()
            End If
        Else
            MessageBox.Show("Trebuie scrisa denumirea materialului inainte de alegerea unui cod", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbDenMatOferta.Select()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Daca nu exista materialul, il insereaza impreuna cu legatura CAEN; in ambele cazuri insereaza pretul.
    ''' </summary>
    ''' <returns>codMaterialOferta al materialui deja existent sau codMaterialOferta al noul material creat</returns>
    Public Function Salvare() As Long
        'verificam daca exista denumirea martialului si furnizorul selectat
        Dim cmd As New SqlClient.SqlCommand
        ' Every statement below runs on this one command inside one transaction, and parameters
        ' pile up on it: the INSERTs reuse @codPartener, @Denumire and @UM from the lookup. If
        ' anything throws before Commit, closing the connection in Finally rolls back the
        ' uncommitted transaction, and the exception reaches the caller.
        cmd.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Try
            cmd.Connection.Open()
            cmd.Transaction = cmd.Connection.BeginTransaction()
            ' A material counts as existing only when supplier, name and unit all match.
            cmd.CommandText = "SELECT     codMaterialOferta" & Environment.NewLine & _
                            "FROM         MaterialOferta" & Environment.NewLine & _
                            "WHERE     (codPartener = @codPartener) AND (Denumire = @Denumire) AND (UM = @UM)"
            cmd.Parameters.AddWithValue("@codPartener", cbFurnMatOferta.SelectedValue.ToString)
            cmd.Parameters.AddWithValue("@Denumire", tbDenMatOferta.Text)
            cmd.Parameters.AddWithValue("@UM", cbUmMatOferta.Text)

            Dim resultScalar = cmd.ExecuteScalar

            Dim codMaterialOferta As Long
            'daca nu exista materialul, il inseram
            If IsDBNull(resultScalar) OrElse IsNothing(resultScalar) Then

                cmd.CommandText = "INSERT INTO MaterialOferta" & Environment.NewLine & _
                              "                      (codEx, codMaterialOferta, codPartener, Denumire, UM)" & Environment.NewLine & _
                              "VALUES     (@codEx,@codMaterialOferta,@codPartener,@Denumire,@UM)"

                ' The new key comes from clsGetCod, and clsGetCod.SalvareCod is called only after
                ' the commit succeeds.
                codMaterialOferta = New clsGetCod("MaterialOferta", "codMaterialOferta").getCod

                cmd.Parameters.AddWithValue("@codEx", tbCodExMatOferta.Text)
                cmd.Parameters.AddWithValue("@codMaterialOferta", codMaterialOferta)

                cmd.ExecuteNonQuery()

                ' The CAEN link is written with codCPSA fixed at 0 and only for a new material; an
                ' existing one keeps its links.
                cmd.CommandText = "INSERT INTO Link_MaterialOferta_CPSA" & Environment.NewLine & _
                              "                      (codCAEN, codCPSA, codMaterialOferta)" & Environment.NewLine & _
                              "VALUES     (@codCAEN, 0,@codMaterialOferta)"
                cmd.Parameters.AddWithValue("@codCAEN", Me.cbCAENMatOferta.SelectedValue)
                cmd.ExecuteNonQuery()
            Else

                codMaterialOferta = Optim.getLongValue(resultScalar)
                ' Both branches must add @codMaterialOferta, because the price insert below needs
                ' it.
                cmd.Parameters.AddWithValue("@codMaterialOferta", codMaterialOferta)
            End If

            ' A price row is inserted on every save, whether the material is new or existing.
            cmd.CommandText = "INSERT INTO PretMaterialOferta" & Environment.NewLine & _
                              "                      (codMaterialOferta, codPretMaterialOferta, Data, DataMax, IndexPretReferinta, Moneda, Pret)" & Environment.NewLine & _
                              "VALUES     (@codMaterialOferta,@codPretMaterialOferta,@Data,@DataMax,@IndexPretReferinta,@Moneda,@Pret)"

            Dim codPretMaterialOferta As Long = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta").getCod

            cmd.Parameters.AddWithValue("@codPretMaterialOferta", codPretMaterialOferta)
            cmd.Parameters.AddWithValue("@Data", dtpDataOferta.Value)
            cmd.Parameters.AddWithValue("@DataMax", dtpDataMaxOferta.Value)
            cmd.Parameters.AddWithValue("@IndexPretReferinta", 0)
            cmd.Parameters.AddWithValue("@Moneda", cbMonedaMatOferta.Text)
            ' The price text goes through Optim.FormatareNumar and is stored as Single.
            cmd.Parameters.AddWithValue("@Pret", CSng(Optim.FormatareNumar(tbPrRefMatOferta.Text)))
            cmd.ExecuteNonQuery()

            cmd.Transaction.Commit()
            clsGetCod.SalvareCod()
            Return codMaterialOferta
        Finally
            ' The empty Catch stops an error while closing from hiding the exception already
            ' raised.
            Try
                cmd.Connection.Close()
            Catch
            End Try
        End Try

    End Function

    ''' <summary>
    ''' When validation fails, DialogResult stays unset, so the dialog stays open with the error
    ''' marks shown.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If Me.Valid Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Every check runs and sets or clears its own ErrorProvider mark, so all problems show at
    ''' once. The price parse defaults to -1, so text that does not parse fails, and so does a typed
    ''' price of exactly -1.
    ''' </summary>
    Private Function Valid() As Boolean
        Dim Validare As Boolean = True
        If String.IsNullOrEmpty(cbMonedaMatOferta.Text) Then
            ErrorProvider1.SetError(cbMonedaMatOferta, "Alegeti moneda")
            Validare = False
        Else
            ErrorProvider1.SetError(cbMonedaMatOferta, "")
        End If
        If Optim.getDecimalValue(tbPrRefMatOferta.Text, -1D) = -1D Then
            ErrorProvider1.SetError(tbPrRefMatOferta, "Alegeti pretul")
            Validare = False
        Else
            ErrorProvider1.SetError(tbPrRefMatOferta, "")
        End If
        If cbFurnMatOferta.SelectedValue Is Nothing Then
            ErrorProvider1.SetError(cbFurnMatOferta, "Alegeti furnizorul")
            Validare = False
        Else
            ErrorProvider1.SetError(cbFurnMatOferta, "")
        End If

        Return Validare
    End Function

    ''' <summary>
    ''' Unchecking clears the row filter so the full CAEN list shows again.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            sugereazaCAENOferta()
        Else
            CType(cbCAENMatOferta.DataSource, DataTable).DefaultView.RowFilter = ""
        End If
    End Sub
    ''' <summary>
    ''' Narrows the CAEN list to codes already linked to materials whose name starts with the first
    ''' word typed. For example, "Cable, copper" gives the pattern Cable%. Codes 1234 and 5678 build
    ''' ", 1234, 5678", which loses its leading ", " and becomes the filter codCAEN IN (1234, 5678).
    ''' </summary>
    Private Sub sugereazaCAENOferta()
        Me.Cursor = Cursors.WaitCursor
        Dim CAEN As DataTable = cbCAENMatOferta.DataSource
        If Me.tbDenMatOferta.Text.Trim <> String.Empty Then

            Dim listaCAEN As String = ""
            ' Split with no arguments splits on whitespace; only the first word is used, with
            ' commas and periods removed.
            Dim secvCuv As String() = tbDenMatOferta.Text.Trim.Split()
            secvCuv(0) = secvCuv(0).Replace(",", "").Replace(".", "")
            Dim strSelect As String = "SELECT CAEN.codCAEN FROM MaterialOferta INNER JOIN ((CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN) INNER JOIN Link_MaterialOferta_CPSA ON (CPSA.codCPSA = Link_MaterialOferta_CPSA.codCPSA) AND (CPSA.codCAEN =  Link_MaterialOferta_CPSA.codCAEN)) ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta WHERE (((MaterialOferta.Denumire) Like @Denumire))" & Environment.NewLine & _
                                       " GROUP BY CAEN.codCAEN"
            Dim da As New SqlClient.SqlDataAdapter(strSelect, utilDB.dataBaseConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@Denumire", secvCuv(0) & "%")
            Dim DataTable As New DataTable
            da.Fill(DataTable)
            da.Dispose()
            For Each r As DataRow In DataTable.Rows

                ' Appending ", " lets the last entry match the ", x, " pattern too, so a code is
                ' added only once.
                If Not (listaCAEN & ", ").Contains(", " & r.Item(0).ToString & ", ") Then

                    If listaCAEN = "" Then
                        listaCAEN = ", " + r.Item(0).ToString
                    Else
                        listaCAEN += ", " + r.Item(0).ToString
                    End If
                End If
            Next
            ' With no matches the filter becomes codCAEN IN (0), which keeps only a row with code
            ' 0, if one exists.
            If listaCAEN.Length = 0 Then
                listaCAEN = "0"
            Else
                listaCAEN = listaCAEN.Remove(0, 2)
            End If
            CAEN.DefaultView.RowFilter = "codCAEN IN (" & listaCAEN & ")"
        Else
            ' With an empty name the filter is cleared and the selection is set to code 0.
            CAEN.DefaultView.RowFilter = ""
            cbCAENMatOferta.SelectedValue = 0
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Member names are turned into SQL column names through ToString, so each must match a column
    ''' of the CAEN table.
    ''' </summary>
    Private Enum SortareCAEN
        codCAEN
        CuvantCheie
        Denumire
    End Enum

End Class
