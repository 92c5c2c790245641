' Saves equipment resources from the wizard form: it adds new equipment through a stored
' procedure, updates existing equipment, rebuilds missing source records inside one transaction,
' adds or updates price rows, and edits rows of the in-memory attached-equipment table. Three
' shared helpers run parameterized statements: one opens its own connection, while the other two
' reuse a caller's command so they share its connection and transaction. Each save routine runs
' its verifica* checks in order and leaves at the first failure before writing anything. After a
' save it usually sets DialogResult to OK and closes the form. The navigation subs switch tabs and
' toggle Back, Next and Finish between the equipment page and the price page.
Option Compare Text
Option Strict On

Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.Utilitare.Optim

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a new connection for each call, so the statement joins no caller transaction. It
    ''' returns the affected row count, and the Using blocks dispose the command and connection even
    ''' when ExecuteNonQuery throws.
    ''' </summary>
    Private Shared Function executaComanda(ByVal sql As String, ByVal ParamArray parametri() As SqlParameter) As Integer
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            Using cmdSql As New SqlCommand(sql, cn)
                cmdSql.Parameters.AddRange(parametri)
                cn.Open()
                Return cmdSql.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs on the caller's command, so the caller must already have opened its connection, and the
    ''' statement uses whatever Transaction is set on it. Parameters are cleared before the call and
    ''' again in Finally, because a SqlParameter can belong to only one parameter collection at a
    ''' time. Clearing also leaves the command empty for the next statement that reuses it.
    ''' </summary>
    Private Shared Function executaComanda(ByVal sql As String, ByVal cmd As SqlCommand, ByVal ParamArray parametri() As SqlParameter) As Integer
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Clear()
        cmd.Parameters.AddRange(parametri)
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            cmd.Parameters.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Same reuse-and-clear pattern as the command overload, but it returns ExecuteScalar's first
    ''' column of the first row, or Nothing when the query returns no rows.
    ''' </summary>
    Private Shared Function executaScalar(ByVal sql As String, ByVal cmd As SqlCommand, ByVal ParamArray parametri() As SqlParameter) As Object
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Clear()
        cmd.Parameters.AddRange(parametri)
        Try
            Return cmd.ExecuteScalar()
        Finally
            cmd.Parameters.Clear()
        End Try
    End Function

#Region "   Adaugare Resurse"

    ''' <summary>
    ''' Checks name, UM, price, currency, supplier and date in that order, stopping at the first
    ''' failure. It then calls the addModEchipament procedure on its own connection. With inchidForm
    ''' True the form closes with OK. Otherwise the form stays open and the parent grid is refreshed
    ''' to show the new record.
    ''' </summary>
    Private Sub adaugaEchipament(ByVal inchidForm As Boolean)
        frmCronometru_startCronometrare()
        'Verificam denumirea resursei 
        If verificaSimbolDenumireEchipament(txtDenEchip, "Denumire") = False Then Exit Sub

        'Verificare UM
        If verificaUMEchipament(cboUMechip) = False Then Exit Sub

        'pentru pret echipament. Vezi daca userul are grija sa puna toate tabelele in care vrei sa salvezi
        'preturi de materiale la aceleasi preturi ca in prima. 
        If verificaPretEchipament(txtPretEchip, cboFurnizor) = False Then Exit Sub

        If verificaMonedaEchipament(cboMonedaEchip) = False Then Exit Sub 'mesajulde eroare se afiseaza in functia de mai sus.

        If verificaFurnizor(cboFurnizor) = False Then Exit Sub

        'pentru data: verifica parteneri. userul trebuie sa aleaga explicit data
        If verificaDataEchipament(dtpDataEchip, cboFurnizor) = False Then Exit Sub

        'Verificare Cantitate
        If chkAdaugInReteta.Checked Then
            ' Quantity is validated only when the recipe checkbox is ticked, since only then is
            ' the recipe value used.
            If verificaCantitate(txtRetetaEchip) = False Then Exit Sub
        End If


        'Fac insert in Echipamente
        Dim cmd As SqlCommand = utilDB.createSProcCommand("addModEchipament")


        ' The code is kept in CodEchp so that, after the procedure succeeds, the same value can be
        ' stored in _codResursa.
        Dim CodEchp As Long = New clsGetCod("Echipamente", "codEchipament").getCodMax
        cmd.Parameters.Add("@codEchipament", SqlDbType.BigInt).Value = CodEchp

        cmd.Parameters.Add("@codPretEchipament", SqlDbType.BigInt).Value = New clsGetCod("PretEchipament", "codPretEchipament").getCodMax
        cmd.Parameters.Add("@Denumire", SqlDbType.NVarChar, -1).Value = txtDenEchip.Text
        cmd.Parameters.AddWithValue("@Simbol", txtSimbolEchipament.Text)

        ' The supplier code comes from SelectedValue, then from the combo's Tag, and otherwise
        ' stays at the Long default of 0. For example, with nothing selected and Tag Nothing,
        ' @codPartener is sent as 0.
        Dim codPartEch As Long
        If IsNothing(cboFurnizor.SelectedValue) = False Then
            codPartEch = getLongValue(cboFurnizor.SelectedValue)
        Else
            If IsNothing(cboFurnizor.Tag) = False Then
                codPartEch = getLongValue(cboFurnizor.Tag)
            End If
        End If
        cmd.Parameters.Add("@codPartener", SqlDbType.BigInt).Value = codPartEch

        'daca am aleasa instanta implicita ( fara fisa tehnica ), il tratez ca si cum nu as avea nici o instanta;
        Dim vChoiceFisaTehnica As Object = Nothing
        ' AndAlso tests SelectedIndex first, so SelectedValue is read only when an item is
        ' selected. When there is no selection or the value is -1, @codFisaTehnica is not added to
        ' the command at all.
        If (cboFisaTehnica.SelectedIndex > -1) AndAlso ((CLng(cboFisaTehnica.SelectedValue.ToString) <> -1)) Then
            vChoiceFisaTehnica = getLongValue(cboFisaTehnica.SelectedValue.ToString)
            cmd.Parameters.Add("@codFisaTehnica", SqlDbType.BigInt).Value = vChoiceFisaTehnica
        End If


        cmd.Parameters.Add("@Data", SqlDbType.SmallDateTime).Value = dtpDataEchip.Value

        cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 20).Value = cboMonedaEchip.Text

        cmd.Parameters.Add("@UM", SqlDbType.VarChar, 20).Value = cboUMechip.Text

        cmd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = getDecimalValue(txtPretEchip.Text)
        ' The labour and other-cost fields go through FormatareNumar before conversion, while
        ' @Pret is converted straight from the text box.
        cmd.Parameters.Add("@PretManopera", SqlDbType.Decimal).Value = getDecimalValue(FormatareNumar(txtPretEchipManPeOra.Text))
        cmd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar, 20).Value = cboMonedaEchipCostMan.SelectedItem
        cmd.Parameters.Add("@AlteCheltuieli", SqlDbType.Decimal).Value = getDecimalValue(FormatareNumar(txtEchipAlteCheltPeOra.Text))
        cmd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar, 20).Value = cboMonedaEchipCostDiv.SelectedItem

        ' A category must be selected, since SelectedValue.ToString is called on it directly.
        cmd.Parameters.Add("@codGrupEchipamente", SqlDbType.Int).Value = getIntegerValue(cboCategEchip.SelectedValue.ToString)

        Try

            ' The connection is opened before clsGetCod.SalvareCod and the procedure call. The
            ' procedure's scalar result is not used.
            cmd.Connection.Open()
            clsGetCod.SalvareCod()
            cmd.ExecuteScalar()

            ' _codResursa changes only when the procedure call returns without an exception.
            _codResursa = CodEchp

            If inchidForm Then
                'daca cheama functia cineva altcineva decat buton Finish si inchid windows - deschid alta instanta
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                ' Exit Try skips the grid refresh, but Finally still closes the connection and the
                ' stop call below still runs.
                Exit Try
            End If

            'refresh din baza de date, pentru a afisa ultima resursa introdusa; si selectez ultimul rand, cel nou introdus; 
            If _sursa <> enum_Sursa.addechipamentlistaechipatasata Then
                parinte.fillEchipamente()
                If parinte.dgvResurse.Rows.Count = 0 Then
                    parinte.fillGrid()
                End If
                If parinte.dgvResurse.Rows.Count > 0 Then
                    parinte.dgvResurse.CurrentCell = parinte.dgvResurse.Rows(parinte.dgvResurse.Rows.Count - 1).Cells("Denumire")
                End If
            End If



        Catch ex As Exception
            ' On failure the message is shown, the form stays open and _codResursa keeps its
            ' previous value.
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try

        frmCronometru_stopCronometrare("Adaugare Echipament")

    End Sub

    ''' <summary>
    ''' Updates the Echipamente row identified by _codResursa, then syncs its technical-sheet link.
    ''' Each statement runs on its own connection with no shared transaction, so a failed link step
    ''' does not undo the first update.
    ''' </summary>
    Private Sub modificaEchipament()

        frmCronometru_startCronometrare()

        'Verificare denumire resursa
        If verificaSimbolDenumireEchipament(txtDenEchip, "Denumire") = False Then
            Exit Sub
        End If
        If verificaUMEchipament(cboUMechip) = False Then Exit Sub

        Dim strUpdateSursa As String
        'Echipament
        'modificam in Echipamente 
        Dim strPretAlteChelt As String = String.Empty
        Dim parametriEchipament As New List(Of SqlParameter)
        If txtEchipAlteCheltPeOra.Text.Trim <> String.Empty Then
            ' The optional cost columns are appended only when their text is not blank. Amounts
            ' are embedded as literals through VirgulaInPunctDec, while currencies go in as
            ' parameters. For example, with only the labour field filled, the fragment is
            ' ",pretManopera=…, pretManoperaMoneda=@pretManoperaMoneda ", which continues the SET
            ' list after codPartener.
            strPretAlteChelt = ",pretAlteChelt=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtEchipAlteCheltPeOra.Text))) & ", pretAlteCheltMoneda=@pretAlteCheltMoneda"
            parametriEchipament.Add(New SqlParameter("@pretAlteCheltMoneda", SqlDbType.VarChar, 20) With {.Value = cboMonedaEchipCostDiv.Text})
        End If

        If txtPretEchipManPeOra.Text.Trim <> String.Empty Then
            strPretAlteChelt = strPretAlteChelt & ",pretManopera=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretEchipManPeOra.Text))) & ", pretManoperaMoneda=@pretManoperaMoneda "
            parametriEchipament.Add(New SqlParameter("@pretManoperaMoneda", SqlDbType.VarChar, 20) With {.Value = cboMonedaEchipCostMan.Text})
        End If
        ' codPartener is inserted from cboFurnizor.SelectedValue, so a supplier must be selected
        ' here.
        strUpdateSursa = "UPDATE Echipamente SET Simbol = @Simbol , Denumire = @Denumire , UM=@UM, " & vbCrLf & _
        "codPartener = " & cboFurnizor.SelectedValue.ToString & vbCrLf & strPretAlteChelt & " WHERE codEchipament=" & CStr(_codResursa)
        parametriEchipament.Add(New SqlParameter("@Simbol", SqlDbType.NVarChar, -1) With {.Value = txtSimbolEchipament.Text})
        parametriEchipament.Add(New SqlParameter("@Denumire", SqlDbType.NVarChar, -1) With {.Value = txtDenEchip.Text})
        parametriEchipament.Add(New SqlParameter("@UM", SqlDbType.VarChar, 20) With {.Value = cboUMechip.Text})

        executaComanda(strUpdateSursa, parametriEchipament.ToArray())

        'modificam in LinkEchipamenteFisaTehnica
        If CLng(cboFisaTehnica.SelectedValue.ToString) <> -1 Then
            strUpdateSursa = "UPDATE Link_Echipamente_FisaTehnica SET codFisaTehnica = " & CStr(getLongValue(cboFisaTehnica.SelectedValue.ToString)) & " WHERE codEchipament = " & _codResursa
            If utilDB.executeNonQuery(strUpdateSursa) = 0 Then
                strUpdateSursa = "INSERT INTO Link_Echipamente_FisaTehnica (codEchipament, codFisaTehnica) VALUES (" & _codResursa & ", " & getLongValue(cboFisaTehnica.SelectedValue.ToString) & ")"
                utilDB.executeNonQuery(strUpdateSursa)
            End If
        Else
            strUpdateSursa = "DELETE FROM Link_Echipamente_FisaTehnica WHERE codEchipament = " & _codResursa
            utilDB.executeNonQuery(strUpdateSursa)
        End If

        ' The form closes with OK even though the stop call comes after Close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmCronometru_stopCronometrare("Modificare Echipament")
    End Sub

    ''' <summary>
    ''' When cbModificaSurse is unchecked, the form closes with OK and nothing is written. Otherwise
    ''' every statement that receives cmd runs inside one transaction. Each early exit calls the
    ''' stop routine itself, keeping it paired with the start call.
    ''' </summary>
    Private Sub modificaEchipamentSurse()
        frmCronometru_startCronometrare()

        If cbModificaSurse.Checked = False Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            frmCronometru_stopCronometrare("Modificare Echipament")
            Exit Sub
        End If

        If verificaSimbolDenumireEchipament(txtDenEchip, "Denumire") = False Then
            frmCronometru_stopCronometrare("Modificare Echipament")
            Exit Sub
        End If
        If verificaUMEchipament(cboUMechip) = False Then
            frmCronometru_stopCronometrare("Modificare Echipament")
            Exit Sub
        End If

        Dim cmd As New SqlCommand
        cmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        ' The command timeout is set to the connection's timeout value instead of the SqlCommand
        ' default.
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout

        Try
            'creez o legatura noua

            cmd.Connection.Open()
            ' Attaching the transaction to cmd lets the executaComanda and executaScalar overloads
            ' that take cmd run inside it.
            cmd.Transaction = cmd.Connection.BeginTransaction()

            'MODIFICARE ECHIPAMENT
            Dim str As String = "UPDATE    Echipamente" & vbCrLf & _
                                "SET              Simbol = @Simbol, Denumire = @Denumire, UM = @UM, codPartener = " & cboFurnizor.SelectedValue.ToString & vbCrLf & _
                                "FROM         Echipamente INNER JOIN" & vbCrLf & _
                                "                      Parteneri ON Echipamente.codPartener = Parteneri.codPartener" & vbCrLf & _
                                "WHERE     (Echipamente.Denumire = @DenumireInitiala" & _
                                ") AND (Echipamente.UM = @UMInitial) AND (Parteneri.Denumire = @DenumireFurnizorInitial)"
            'daca echipamentul nu se gaseste dupa denumire, UM si furnizor,
            'se insereaza din nou impreuna cu pretul si fisa tehnica

            If executaComanda(str, cmd, _
                    New SqlParameter("@Simbol", SqlDbType.NVarChar, -1) With {.Value = txtSimbolEchipament.Text}, _
                    New SqlParameter("@Denumire", SqlDbType.NVarChar, -1) With {.Value = txtDenEchip.Text}, _
                    New SqlParameter("@UM", SqlDbType.VarChar, 20) With {.Value = cboUMechip.Text}, _
                    New SqlParameter("@DenumireInitiala", SqlDbType.NVarChar, -1) With {.Value = _denumireEchipamentInitiala}, _
                    New SqlParameter("@UMInitial", SqlDbType.VarChar, 20) With {.Value = _umEchipamentInitial}, _
                    New SqlParameter("@DenumireFurnizorInitial", SqlDbType.NVarChar, -1) With {.Value = _denumireFurnizorEchipamentInitial}) = 0 Then
                ' Reached when the UPDATE matched no row. The match uses the original name, the
                ' original UM and the supplier's Denumire through the INNER JOIN, so equipment
                ' whose partner row is missing never matches. In that case the supplier,
                ' equipment, group link, price and sheet are recreated below.
                Dim codPartenerFurnizorAles As Long = getLongValue(cboFurnizor.SelectedValue)
                str = "SELECT     COUNT(codPartener) AS Expr1" & vbCrLf & _
                    "FROM         Parteneri" & vbCrLf & _
                    "WHERE     (codPartener = " & codPartenerFurnizorAles & ")"
                ' A count of 0 means the chosen supplier code does not exist in Parteneri, so the
                ' partner is created first.
                Dim parteneriCoduriIdentice As Integer = getIntegerValue(utilDB.executeScalar(str, cmd))
                If parteneriCoduriIdentice = 0 Then
                    Dim numeFurnizor As String = cboFurnizor.Text
                    Dim vFurnizor() As String = numeFurnizor.Split()

                    ' Split() with no arguments splits on whitespace, and the last word is taken
                    ' as the county. For example, "Alfa SRL Cluj" gives "Cluj". Empty text yields
                    ' a single empty element, so the index is still valid.
                    Dim judetFurnizor As String = vFurnizor(vFurnizor.Length - 1)
                    'trebuie sa verific daca judetul exista
                    str = "SELECT     COUNT(Judet)" & vbCrLf & _
                        "FROM         Judete" & vbCrLf & _
                        "WHERE     (Judet = @Judet)"
                    Dim judetExistent As Integer = getIntegerValue(executaScalar(str, cmd, New SqlParameter("@Judet", SqlDbType.VarChar, -1) With {.Value = judetFurnizor}), 0)
                    If judetExistent = 0 Then
                        ' Any county not found in Judete is stored as "necunoscut".
                        judetFurnizor = "necunoscut"
                    End If

                    ' The new partner gets Atribute 'F', which the supplier query in
                    ' configFormModifPretEchipamListaAtasata matches with LIKE '%F%'. The county
                    ' goes into Localitate.
                    str = "INSERT INTO Parteneri" & vbCrLf & _
                        "                      (Atribute, codPartener, Denumire, Localitate)" & vbCrLf & _
                        "VALUES     ('F', " & CStr(codPartenerFurnizorAles) & ",@Denumire,@Localitate)"
                    executaComanda(str, cmd, _
                        New SqlParameter("@Denumire", SqlDbType.VarChar, -1) With {.Value = numeFurnizor}, _
                        New SqlParameter("@Localitate", SqlDbType.VarChar, -1) With {.Value = judetFurnizor})
                End If
                Dim codEchipament As Long
                str = "SELECT     COUNT(codEchipament) AS Expr1" & vbCrLf & _
                    "FROM         Echipamente" & vbCrLf & _
                    "WHERE     (codEchipament = " & codResursa & ")"
                Dim verificareCodEchipament As Integer = getIntegerValue(utilDB.executeScalar(str))
                ' The old code is reused if no Echipamente row holds it. Otherwise a new code is
                ' taken from clsGetCod on the same command.
                If verificareCodEchipament = 0 Then
                    codEchipament = codResursa
                Else
                    codEchipament = New clsGetCod("Echipamente", "codEchipament", cmd).getCodMax
                End If
                str = "INSERT INTO Echipamente" & vbCrLf & _
                    "                      (codEchipament, Simbol, Denumire, UM, codPartener)" & vbCrLf & _
                    "VALUES     (" & codEchipament & ",@Simbol,@Denumire,@UM," & codPartenerFurnizorAles & ")"
                executaComanda(str, cmd, _
                    New SqlParameter("@Simbol", SqlDbType.NVarChar, -1) With {.Value = txtSimbolEchipament.Text}, _
                    New SqlParameter("@Denumire", SqlDbType.NVarChar, -1) With {.Value = txtDenEchip.Text}, _
                    New SqlParameter("@UM", SqlDbType.VarChar, 20) With {.Value = cboUMechip.Text})
                ' The recreated equipment is always linked to group 1.
                str = "INSERT INTO Link_Echipamente_GrupEchipamente" & vbCrLf & _
                    "                      (codGrupEchipamente, codEchipamente)" & vbCrLf & _
                    "VALUES     (1," & codEchipament & ")"
                utilDB.executeNonQuery(str, cmd)

                Dim codPretEchip As Long = New clsGetCod("PretEchipament", "codPretEchipament", cmd).getCodMax
                ' The price is copied from the Echipament row matching codResursa, _codStructura
                ' and _poz. If no row matches, INSERT…SELECT inserts nothing and raises no error.
                str = "INSERT INTO PretEchipament" & vbCrLf & _
                    "                      (codEchipament, codPretEchipament, Data, Moneda, Pret)" & vbCrLf & _
                    "SELECT     " & codEchipament & " AS codEchipament, " & _
                    codPretEchip & " AS codPretEchipament, DataPret, Moneda, Pret" & vbCrLf & _
                    "FROM         Echipament" & vbCrLf & _
                    "WHERE     (codEchipament = " & codResursa & " AND codStructura = " & _codStructura & " AND (Pozitie = " & _poz & "))"
                utilDB.executeNonQuery(str, cmd)
                Dim codFisaTehnica As Long = New clsGetCod("FisaTehnica", "codFisaTehnica", cmd).getCodMax
                ' The technical sheet is copied only when that row's DenumireFisa is not null, and
                ' it is always placed in collection 1.
                str = "INSERT INTO FisaTehnica" & vbCrLf & _
                    "                      (Alte, AltePr, codColectie, codFisaTehnica, ConditiiG, ConditiiGPr, ConditiiS, ConditiiSPr, Denumire, Parametrii, ParametriiPr, Specificatii, SpecificatiiPr, " & vbCrLf & _
                    "                      ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator)" & vbCrLf & _
                    "SELECT     Alte, AltePr, 1 AS codColectie, " & codFisaTehnica & " AS codFisaTehnica, ConditiiG, ConditiiGPr, ConditiiS, ConditiiSPr, DenumireFisa AS Denumire, Parametrii, " & vbCrLf & _
                    "                      ParametriiPr, Specificatii, SpecificatiiPr, ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator" & vbCrLf & _
                    "FROM         Echipament" & vbCrLf & _
                    "WHERE     (codEchipament = " & codResursa & " AND DenumireFisa IS NOT NULL AND codStructura = " & _codStructura & " AND (Pozitie = " & _poz & "))"


                utilDB.executeNonQuery(str, cmd)

            End If

            ' The commit happens only after every step has succeeded. Any exception goes to the
            ' Catch below, which rolls back all of them together.
            cmd.Transaction.Commit()

        Catch ex As Exception
            ' The Nothing check covers failures, such as Open throwing, that happen before
            ' BeginTransaction has assigned a transaction.
            If cmd.Transaction IsNot Nothing Then cmd.Transaction.Rollback()
            MessageBox.Show("Eroare la salvarea echipamentului in surse" & vbCrLf & ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Close is wrapped in its own Try so an error while closing cannot escape the Finally
            ' block.
            Try

                cmd.Connection.Close()
            Catch
            End Try
        End Try

        ' This runs after both a commit and a rollback, so the caller receives OK in either case.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmCronometru_stopCronometrare("Modificare Echipament")
    End Sub

#End Region

#Region "   Pret Resurse"

#Region "   Echipament"

    ''' <summary>
    ''' Inserts one new price row for _codResursa. The code lookup and the INSERT share one
    ''' connection and transaction, so both are discarded together on rollback.
    ''' </summary>
    Private Sub adaugaPretEchipament()
        frmCronometru_startCronometrare()
        If verificaMonedaEchipament(cboMonedaEchip1) = False Then Exit Sub

        'pentru pret echipament. Vezi daca userul are grija sa puna toate tabelele in care vrei sa salvezi
        'preturi de materiale la aceleasi preturi ca in prima. 
        If verificaPretEchipament(txtPretEchip1, cboFurnizor1) = False Then Exit Sub
        'pentru data: verifica parteneri. userul trebuie sa aleaga explicit data
        If verificaDataEchipament(dtpDataEchip1, cboFurnizor1) = False Then Exit Sub

        'Verificare Cantitate
        If chkAdaugInReteta.Checked Then
            If verificaCantitate(txtRetetaEchip) = False Then Exit Sub
        End If

        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        Dim strAdaugarePret As String
        Dim trans As SqlTransaction = cn.BeginTransaction
        ' clsGetCod receives cn and trans, so its work runs on the same open connection inside the
        ' transaction.
        Dim codPretEchip As Long = New clsGetCod("PretEchipament", "codPretEchipament", cn, trans).getCodMax

        ' The date and price are embedded as literals through DataInString and VirgulaInPunctDec,
        ' while the currency goes in as @Moneda.
        strAdaugarePret = "INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, Pret, Moneda) " & vbCrLf & _
                    "VALUES(" & codPretEchip & "," & _codResursa & ", " & DataInString(dtpDataEchip1.Value) & ", " & _
                    utilDB.VirgulaInPunctDec(CDec(txtPretEchip1.Text)) & ", @Moneda)"
        Try

            ' An empty command text is enough here, because the helper overwrites CommandText
            ' before executing.
            executaComanda(strAdaugarePret, New SqlCommand(String.Empty, cn, trans), New SqlParameter("@Moneda", SqlDbType.VarChar, 20) With {.Value = cboMonedaEchip1.Text})
            trans.Commit()

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            trans.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cn.Close()
        End Try

        frmCronometru_stopCronometrare("Adaugare Pret Echipament")
    End Sub

    ''' <summary>
    ''' Updates the price row _codPretResursa, then assigns codPartenerEchipament to the equipment
    ''' that owns that price. The two statements run on separate connections with no transaction
    ''' between them.
    ''' </summary>
    Private Sub modificaPretEchipament()
        frmCronometru_startCronometrare()

        If verificaFurnizor(cboFurnizor1) = False Then Exit Sub
        If verificaMonedaEchipament(cboMonedaEchip1) = False Then Exit Sub

        'pentru pret echipament. Vezi daca userul are grija sa puna toate tabelele in care vrei sa salvezi

        'preturi de materiale la aceleasi preturi ca in prima. 
        If verificaPretEchipament(txtPretEchip1, cboFurnizor1) = False Then Exit Sub

        'pentru data: verifica parteneri. userul trebuie sa aleaga explicit data
        If verificaDataEchipament(dtpDataEchip1, cboFurnizor1) = False Then Exit Sub


        Dim strUpdatePret As String
        strUpdatePret = "UPDATE PretEchipament SET Data=" & DataInString(dtpDataEchip1.Value) & ", Pret=" & _
                        utilDB.VirgulaInPunctDec(getDecimalValue(txtPretEchip1.Text)) & ", Moneda=@Moneda WHERE codPretEchipament=" & CStr(_codPretResursa)
        executaComanda(strUpdatePret, New SqlParameter("@Moneda", SqlDbType.VarChar, 20) With {.Value = cboMonedaEchip1.Text})

        ' The join on codEchipament finds the owning equipment from the price code alone, so
        ' _codResursa is not needed here.
        strUpdatePret = "UPDATE    Echipamente" & vbCrLf & _
                        "SET              codPartener = " & CStr(codPartenerEchipament) & vbCrLf & _
                        "FROM         Echipamente INNER JOIN" & vbCrLf & _
                        "                      PretEchipament ON Echipamente.codEchipament = PretEchipament.codEchipament" & vbCrLf & _
                        "WHERE     (PretEchipament.codPretEchipament = " & CStr(_codPretResursa) & ")"
        utilDB.executeNonQuery(strUpdatePret)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmCronometru_stopCronometrare("Modifica Pret Echipament")
    End Sub

#End Region

#End Region

#Region "   Echipament Implicit"

    ''' <summary>
    ''' Returns to the first page, where only Next is available.
    ''' </summary>
    Private Sub paginaAnterioaraAdaugareEchipament()
        tabResurse.SelectedTab = tabEchipament
        btnBack.Enabled = False
        btnNext.Enabled = True
        btnOKFinish.Enabled = False
    End Sub
    ''' <summary>
    ''' The price tab is the last page, so Next is disabled and Finish is enabled.
    ''' </summary>
    Private Sub paginaUrmatoareAdaugarePretEchipament()
        btnBack.Enabled = True
        btnNext.Enabled = False
        btnOKFinish.Enabled = True
        tabResurse.SelectedTab = tabPretEchipament
    End Sub


    ''' <summary>
    ''' Leaves only Next enabled while the price tab is shown.
    ''' </summary>
    Private Sub paginaAnterioaraAdaugarePretEchipament()
        btnNext.Enabled = True
        btnBack.Enabled = False
        btnOKFinish.Enabled = False
        tabResurse.SelectedTab = tabPretEchipament
    End Sub
#End Region

#Region "   Echipament Atasat"

    ''' <summary>
    ''' Reduces the wizard to the price tab alone and fills it from the attached row matching
    ''' _codResursa and _poz. If no row matches, the tab is shown with its controls left as they
    ''' are. GetUpperBound(0) &gt; -1 means the Select returned at least one row.
    ''' </summary>
    Private Sub configFormModifPretEchipamListaAtasata()

        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabPretEchipament)

        If _dtEchip.Select("codEchipament=" & _codResursa & " AND Pozitie=" & _poz).GetUpperBound(0) > -1 Then
            Dim rEchip As dsEchipamente.EchipamenteAtasateRow = CType(_dtEchip.Select("codEchipament=" & _codResursa & " AND Pozitie=" & _poz)(0), dsEchipamente.EchipamenteAtasateRow)

            txtPretEchip1.Text = rEchip.Pret.ToString
            cboMonedaEchip1.Text = rEchip.Moneda
            dtpDataEchip1.Value = rEchip.DataPret

            Dim strread As String

            strread = "SELECT CodPartener, Denumire FROM Parteneri WHERE Atribute LIKE '%F%' ORDER BY Denumire"

            Dim adtb As New SqlDataAdapter(strread, utilDB.dataBaseConnectionString)
            _tblFurnizori = New DataTable

            ' Fill opens and closes the adapter's connection itself, since no open connection is
            ' passed to it.
            adtb.Fill(_tblFurnizori)
            cboFurnizor1.DataSource = _tblFurnizori
            cboFurnizor1.DisplayMember = "Denumire"
            cboFurnizor1.ValueMember = "codPartener"
            ' SelectedValue is set after DataSource and ValueMember, so it resolves to the row
            ' whose codPartener matches.
            cboFurnizor1.SelectedValue = rEchip.codPartener
        End If
    End Sub

    ''' <summary>
    ''' Edits only the in-memory attached row and writes nothing to the database. The checks match
    ''' modificaPretEchipament, except the date, which is checked directly through the picker's
    ''' Text.
    ''' </summary>
    Private Sub modificaPretEchipamentAtasat()
        frmCronometru_startCronometrare()

        If verificaFurnizor(cboFurnizor1) = False Then Exit Sub

        If verificaMonedaEchipament(cboMonedaEchip1) = False Then Exit Sub

        'pentru pret echipament. Vezi daca userul are grija sa puna toate tabelele in care vrei sa salvezi

        'preturi de materiale la aceleasi preturi ca in prima. 
        If verificaPretEchipament(txtPretEchip1, cboFurnizor1) = False Then Exit Sub

        'pentru data: verifica parteneri. userul trebuie sa aleaga explicit data
        If dtpDataEchip1.Text = "" Then
            ' The date error is shown on the picker, and the following branch clears it once a
            ' date is present.
            ErrorProvider1.SetError(dtpDataEchip1, "Trebuie sa alegeti o data!")
            Exit Sub
        Else
            ErrorProvider1.SetError(dtpDataEchip1, "")
        End If

        ' Index (0) assumes the row exists; an empty Select result would throw here.
        Dim rEchip As dsEchipamente.EchipamenteAtasateRow = CType(_dtEchip.Select("codEchipament=" & _codResursa & " AND Pozitie=" & _poz)(0), dsEchipamente.EchipamenteAtasateRow)

        ' BeginEdit and EndEdit group the five assignments, so row change events and constraint
        ' checks happen once at EndEdit.
        rEchip.BeginEdit()
        rEchip.Pret = CDec(FormatareNumar(txtPretEchip1.Text))
        rEchip.Moneda = cboMonedaEchip1.Text
        ' The supplier code and the displayed name are both taken from the same combo, so
        ' codPartener and DenumirePartener stay consistent.
        rEchip.codPartener = CLng(cboFurnizor1.SelectedValue.ToString)
        rEchip.DenumirePartener = cboFurnizor1.Text
        rEchip.DataPret = dtpDataEchip1.Value
        rEchip.EndEdit()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmCronometru_stopCronometrare("Modificare Pret Echipament")
    End Sub

#End Region

End Class
