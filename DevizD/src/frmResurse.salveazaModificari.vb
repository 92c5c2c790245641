' Writes a single edited DataGridView row of the resources form back to SQL Server, with one
' procedure for each resource table. A procedure reads the row's key and the cells it needs, and
' may validate the edited value and leave early. It then runs a parameterized UPDATE keyed by that
' code, mostly inside a named transaction that is committed or rolled back. After a commit, most
' procedures reload their source table and call fillGrid only when the grid has emptied. The
' ModificariGrid argument says which column was edited, which decides what is checked and written.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports ComparativInvestitii.cFunctiiModule
Imports ComparativInvestitii.Utilitare
Imports ComparativInvestitii.cFunctiiComune
Imports DataSourceComponents.Resurse
Imports ComparativInvestitii

Partial Public Class frmResurse


    Inherits System.Windows.Forms.Form

#Region "Variabile globale"

#End Region


#Region "Functii si proceduri definite"

    ''' <summary>
    ''' Saves exactly one column of a MaterialTehnologic row, chosen by modifica. Three Select
    ''' blocks on the same value must stay in step: the first reads the cell, the second validates
    ''' it, and the third binds the matching parameter to the SQL fragment built between them. A
    ''' value not handled there leaves the statement as "SET  WHERE …", which fails and is rolled
    ''' back in the Catch.
    ''' </summary>
    Public Sub salveazaModificariMateriale(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Dim denumire As String = String.Empty

        ' Untyped locals are Object, so they can carry a cell's DBNull.Value through to the
        ' parameter, where it is sent as SQL NULL.
        Dim greutate = Nothing
        Dim fraht = Nothing

        Dim moneda As String = String.Empty
        Dim codEx As String = String.Empty

        Dim monedaPretulMeu As String
        Dim vagonabil As Boolean
        Dim pretulMeu = Nothing
        Dim validat As Boolean
        Dim indexPret = Nothing
        Dim grupa = Nothing
        Dim webSite = Nothing
        Dim obs = Nothing

        ' Only the variable for the edited column is overwritten below, so these defaults never
        ' reach the database for other columns.
        monedaPretulMeu = String.Empty
        vagonabil = False
        pretulMeu = Nothing
        validat = False
        indexPret = Nothing
        grupa = Nothing
        webSite = Nothing
        obs = Nothing

        ' Copies only the edited cell. The Boolean columns go through Optim.getBoolValue and the
        ' text columns through ToString; the rest keep the raw cell value.
        Select Case modifica
            Case ModificariGrid.Denumire
                denumire = randSelectat.Cells("Denumire").Value.ToString
            Case ModificariGrid.Greutate
                greutate = randSelectat.Cells("Greutate").Value
            Case ModificariGrid.Fraht
                fraht = randSelectat.Cells("Fraht").Value
            Case ModificariGrid.MonedaFraht
                moneda = randSelectat.Cells(_denumireColoanaMoneda).Value.ToString
            Case ModificariGrid.CodEx
                codEx = randSelectat.Cells("CodEx").Value.ToString
            Case ModificariGrid.Vagonabil
                vagonabil = Optim.getBoolValue(randSelectat.Cells("Vagonabil").Value)
            Case ModificariGrid.PretulMeu
                pretulMeu = randSelectat.Cells("PretulMeu").Value
            Case ModificariGrid.MonedaPretulMeu
                monedaPretulMeu = randSelectat.Cells("MonedaPretulMeu").Value.ToString
            Case ModificariGrid.Validat
                validat = Optim.getBoolValue(randSelectat.Cells("Validat").Value)
            Case ModificariGrid.IndexPret_DC
                indexPret = randSelectat.Cells("IndexPret_DC").Value
            Case ModificariGrid.WebSite_DC
                webSite = randSelectat.Cells("WebSite_DC").Value
            Case ModificariGrid.Grupa_DC
                grupa = randSelectat.Cells("Grupa_DC").Value
            Case ModificariGrid.Obs_DC
                obs = randSelectat.Cells("Obs_DC").Value
        End Select
        ' Numeric edits are checked with verificaDecimal before any connection exists, so a False
        ' result leaves without opening or closing anything. A cleared cell holds DBNull, whose
        ' ToString is an empty string, and that empty string is what gets checked.
        Select Case modifica
            Case ModificariGrid.Denumire
            Case ModificariGrid.Greutate
                If verificaDecimal(greutate.ToString, False) = False Then
                    Exit Sub
                End If
            Case ModificariGrid.Fraht
                If verificaDecimal(fraht.ToString, True) = False Then
                    Exit Sub
                End If
            Case ModificariGrid.PretulMeu
                If verificaDecimal(pretulMeu.ToString, True) = False Then
                    Exit Sub
                End If
        End Select

        ' The row key is converted implicitly to Long and later concatenated into the WHERE clause
        ' as a number, not passed as a parameter.
        Dim codMateriale As Long = randSelectat.Cells("codMaterial").Value
        Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conexiune.CreateCommand
        ' Open and BeginTransaction run before the Try, so a failure here reaches the caller
        ' without the message box or the Finally close.
        conexiune.Open()

        Dim tranzactieUpdateMateriale As SqlTransaction = conexiune.BeginTransaction("Modificare")
        comanda.Connection = conexiune
        comanda.Transaction = tranzactieUpdateMateriale
        Try
            ' Each fragment names exactly one column group. Fragments may end with or without a
            ' space, because the WHERE text appended below starts with one.
            Dim comandaSql As String = "UPDATE MaterialTehnologic SET "
            Select Case modifica
                Case ModificariGrid.Denumire
                    comandaSql &= "Denumire = @Denumire"
                Case ModificariGrid.Greutate
                    comandaSql &= "Greutate = @Greutate"
                Case ModificariGrid.Fraht
                    comandaSql &= "Fraht = @Fraht"
                Case ModificariGrid.MonedaFraht
                    comandaSql &= "MonedaFraht = @MonedaFraht"
                Case ModificariGrid.CodEx
                    comandaSql &= "codEx = @codEx"
                Case ModificariGrid.Vagonabil
                    comandaSql &= "Vagonabil = @Vagonabil"
                Case ModificariGrid.PretulMeu
                    ' A non-null price is stamped as manual, dated with GetDate(), owned by
                    ' 'stock' and set to currency 'lei'. Clearing the cell (DBNull) nulls the
                    ' price together with all of that metadata. For example, typing 12.5 writes
                    ' 12.5 plus 'manual', the current date, 'stock' and 'lei'.
                    If Not IsDBNull(pretulMeu) Then
                        comandaSql &= "PretulMeu_DC = @PretulMeu, TipPret_DC='manual', DataSetarePret_DC=GetDate(), Owner_DC='stock', MonedaPretulMeu_DC='lei' "
                    Else
                        comandaSql &= "PretulMeu_DC = @PretulMeu, MonedaPretulMeu_DC=NULL, TipPret_DC=NULL, DataSetarePret_DC=NULL, Owner_DC=NULL "
                    End If
                Case ModificariGrid.MonedaPretulMeu
                    ' Only "lei" keeps lei, and the comparison is case-insensitive. "Lei" or "LEI"
                    ' saves 'lei', while "EUR", "euro" or an empty cell saves 'euro'. No parameter
                    ' is bound for this case because the value is a literal.
                    If monedaPretulMeu.ToLower.ToLower <> "lei" Then
                        comandaSql &= "MonedaPretulMeu_DC = 'euro' "
                    Else
                        comandaSql &= "MonedaPretulMeu_DC = 'lei' "
                    End If
                Case ModificariGrid.Validat
                    ' Validating stamps DataValidare_DC with the server date; un-validating clears
                    ' the date, so the date is set only while Validat_DC is true.
                    If validat = True Then
                        comandaSql &= "Validat_DC = @Validat, DataValidare_DC=GetDate() "
                    Else
                        comandaSql &= "Validat_DC = @Validat, DataValidare_DC=NULL "
                    End If
                Case ModificariGrid.IndexPret_DC
                    comandaSql &= "IndexPret_DC = @IndexPret "
                Case ModificariGrid.WebSite_DC
                    comandaSql &= "WebSite_DC = @WebSite "
                Case ModificariGrid.Grupa_DC
                    comandaSql &= "Grupa_DC = @Grupa "
                Case ModificariGrid.Obs_DC
                    comandaSql &= "Obs_DC = @Obs "
            End Select
            ' codMateriale is a Long, so only digits and a sign can enter the SQL text here.
            comandaSql &= " WHERE codMaterial=" & codMateriale
            comanda.CommandText = comandaSql
            ' Binds only the one parameter that the chosen fragment uses. Each name must match its
            ' fragment, or the UPDATE fails with an undeclared variable and is rolled back.
            comanda.Parameters.Clear()
            Select Case modifica
                Case ModificariGrid.Denumire
                    ' Only the name goes through OptimizareStrForSql; the other text and numeric
                    ' values are bound as read from the grid.
                    comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                Case ModificariGrid.Greutate
                    comanda.Parameters.Add("@Greutate", SqlDbType.Decimal).Value = greutate
                Case ModificariGrid.Fraht
                    comanda.Parameters.Add("@Fraht", SqlDbType.Decimal).Value = fraht
                Case ModificariGrid.MonedaFraht
                    comanda.Parameters.Add("@MonedaFraht", SqlDbType.VarChar).Value = moneda
                Case ModificariGrid.CodEx
                    comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                Case ModificariGrid.Vagonabil
                    comanda.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = vagonabil
                Case ModificariGrid.PretulMeu
                    comanda.Parameters.Add("@PretulMeu", SqlDbType.Decimal).Value = pretulMeu
                Case ModificariGrid.Validat
                    comanda.Parameters.Add("@Validat", SqlDbType.Bit).Value = validat
                Case ModificariGrid.IndexPret_DC
                    comanda.Parameters.Add("@IndexPret", SqlDbType.Decimal).Value = indexPret
                Case ModificariGrid.WebSite_DC
                    comanda.Parameters.Add("@WebSite", SqlDbType.VarChar).Value = webSite
                Case ModificariGrid.Grupa_DC
                    ' Grupa is sent as BigInt, so a value that cannot convert to a 64-bit integer
                    ' fails at execution and is rolled back.
                    comanda.Parameters.Add("@Grupa", SqlDbType.BigInt).Value = grupa
                Case ModificariGrid.Obs_DC
                    comanda.Parameters.Add("@Obs", SqlDbType.VarChar).Value = obs
            End Select

            comanda.ExecuteNonQuery()
            ' The commit runs only after the single UPDATE succeeded. An exception in
            ' ExecuteNonQuery goes to the Catch, which rolls back.
            tranzactieUpdateMateriale.Commit()

            ' No table is reloaded after a material edit. The grid is refilled only if it has no
            ' rows, so an edited row stays as the user typed it.
            If dgvResurse.Rows.Count = 0 Then
                fillGrid()
            End If
        Catch ex As Exception
            ' The error text is shown first, then the transaction is undone, so the row in the
            ' database keeps its previous value.
            MsgBox(ex.Message)
            tranzactieUpdateMateriale.Rollback()
        Finally
            ' Reached on success and on failure. Early Exit Sub paths return before the connection
            ' is created, so they need no close.
            conexiune.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves an offer-material row. Editing either the name or CodEx rewrites Denumire, codEx and
    ''' UM together from the current cells. Editing Pret or Moneda writes the linked price row
    ''' instead. Any other modifica value does nothing.
    ''' </summary>
    Public Sub salveazaModificariMatOferta(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Select Case modifica
            Case ModificariGrid.Denumire
                Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
                ' CodEx and UM are read through Optim.getStringValue, while Denumire uses ToString
                ' directly on the cell value.
                Dim codEx As String = Optim.getStringValue(randSelectat.Cells("CodEx").Value)
                Dim codMatOferta As Long = randSelectat.Cells("codMaterialOferta").Value
                Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
                Dim comanda As SqlCommand = conexiune.CreateCommand
                conexiune.Open()

                Dim tranzactieUpdateMatOferta As SqlTransaction = conexiune.BeginTransaction("Modificare")
                comanda.Connection = conexiune
                comanda.Transaction = tranzactieUpdateMatOferta
                Try
                    Dim comandaSql As String = "UPDATE MaterialOferta SET Denumire = @Denumire, codEx = @codEx, UM=@UM WHERE codMaterialOferta=" & codMatOferta
                    comanda.CommandText = comandaSql
                    comanda.Parameters.Clear()
                    comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                    comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                    comanda.Parameters.Add("@UM", SqlDbType.VarChar).Value = Optim.getStringValue(randSelectat.Cells("UM").Value)

                    comanda.ExecuteNonQuery()
                    tranzactieUpdateMatOferta.Commit()

                    ' The offer-material table is reloaded only after a successful commit, so a
                    ' rolled-back edit leaves the loaded data unchanged.
                    Call filltblMatOferta()

                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    tranzactieUpdateMatOferta.Rollback()
                Finally
                    conexiune.Close()

                End Try
            ' This branch repeats the Denumire branch statement for statement, so both edits write
            ' all three columns.
            Case ModificariGrid.CodEx
                Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
                Dim codEx As String = Optim.getStringValue(randSelectat.Cells("CodEx").Value)
                Dim codMatOferta As Long = randSelectat.Cells("codMaterialOferta").Value
                Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
                Dim comanda As SqlCommand = conexiune.CreateCommand
                conexiune.Open()

                Dim tranzactieUpdateMatOferta As SqlTransaction = conexiune.BeginTransaction("Modificare")
                comanda.Connection = conexiune
                comanda.Transaction = tranzactieUpdateMatOferta
                Try
                    Dim comandaSql As String = "UPDATE MaterialOferta SET Denumire = @Denumire, codEx = @codEx, UM=@UM WHERE codMaterialOferta=" & codMatOferta
                    comanda.CommandText = comandaSql
                    comanda.Parameters.Clear()
                    comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                    comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                    comanda.Parameters.Add("@UM", SqlDbType.VarChar).Value = Optim.getStringValue(randSelectat.Cells("UM").Value)

                    comanda.ExecuteNonQuery()
                    tranzactieUpdateMatOferta.Commit()

                    Call filltblMatOferta()

                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    tranzactieUpdateMatOferta.Rollback()
                Finally
                    conexiune.Close()

                End Try
            ' Price and currency are written together to the PretMaterialOferta row whose key is
            ' codPretMaterialOferta. Editing either column therefore stores the current value of
            ' both. It is a single statement without an explicit transaction, and the Using blocks
            ' dispose the command and the connection even when an error occurs.
            Case ModificariGrid.Pret, ModificariGrid.Moneda
                Dim comandaSql As String
                comandaSql = "UPDATE    PretMaterialOferta" & vbNewLine _
                & "SET              Pret = @Pret, " & vbNewLine _
                & "		Moneda = @Moneda" & vbNewLine _
                & "WHERE     (codPretMaterialOferta = @codPret)"

                Try
                    Using conexiune As New SqlConnection(dataBaseConnectionString)
                        Using comanda As SqlCommand = conexiune.CreateCommand
                            comanda.CommandText = comandaSql
                            ' CDec and CLng run before the connection opens. A cleared Pret cell
                            ' (DBNull) throws InvalidCastException here, which is shown in the
                            ' message box, and nothing is written.
                            comanda.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(randSelectat.Cells("Pret").Value)
                            ' The currency cell is found through the column name held in
                            ' _denumireColoanaMoneda, the same column the material save reads for
                            ' MonedaFraht.
                            comanda.Parameters.Add("@Moneda", SqlDbType.VarChar).Value = OptimizareStrForSql(randSelectat.Cells(_denumireColoanaMoneda).Value.ToString, True)
                            comanda.Parameters.Add("@codPret", SqlDbType.BigInt).Value = CLng(randSelectat.Cells("codPretMaterialOferta").Value)
                            conexiune.Open()
                            comanda.ExecuteNonQuery()
                        End Using
                    End Using
                Catch ex As Exception
                    ' The message includes the stack trace, and no table or grid is reloaded after
                    ' a price save, whether it succeeded or failed.
                    MessageBox.Show(ex.Message & vbNewLine & ex.StackTrace)
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Saves an offer-equipment row in UtilajOferta. Name and CodEx edits both write Denumire and
    ''' codEx (there is no UM column here), and Pret or Moneda edits write PretUtilajOferta. CodEx
    ''' is read with ToString, so a cell whose Value is Nothing throws before the connection opens.
    ''' </summary>
    Public Sub salveazaModificariUtOferta(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Select Case modifica
            Case ModificariGrid.Denumire
                Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
                Dim codEx As String = randSelectat.Cells("CodEx").Value.ToString
                Dim codUtOferta As Long = randSelectat.Cells("codUtilajOferta").Value
                Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
                Dim comanda As SqlCommand = conexiune.CreateCommand
                conexiune.Open()

                Dim tranzactieUpdateUtOferta As SqlTransaction = conexiune.BeginTransaction("Modificare")
                comanda.Connection = conexiune
                comanda.Transaction = tranzactieUpdateUtOferta
                Try
                    Dim comandaSql As String = "UPDATE UtilajOferta SET Denumire = @Denumire, codEx = @codEx WHERE codUtilajOferta=" & codUtOferta
                    comanda.CommandText = comandaSql
                    comanda.Parameters.Clear()
                    comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                    comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                    comanda.ExecuteNonQuery()
                    tranzactieUpdateUtOferta.Commit()

                    ' The reload after an equipment commit goes through filltblMatOferta, the same
                    ' routine used after offer-material edits.
                    Call filltblMatOferta()

                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    tranzactieUpdateUtOferta.Rollback()
                Finally
                    conexiune.Close()

                End Try
            ' Same statement as the Denumire branch above, so the current name and code are both
            ' rewritten.
            Case ModificariGrid.CodEx
                Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
                Dim codEx As String = randSelectat.Cells("CodEx").Value.ToString
                Dim codUtOferta As Long = randSelectat.Cells("codUtilajOferta").Value
                Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
                Dim comanda As SqlCommand = conexiune.CreateCommand
                conexiune.Open()

                Dim tranzactieUpdateUtOferta As SqlTransaction = conexiune.BeginTransaction("Modificare")
                comanda.Connection = conexiune
                comanda.Transaction = tranzactieUpdateUtOferta
                Try
                    Dim comandaSql As String = "UPDATE UtilajOferta SET Denumire = @Denumire, codEx = @codEx WHERE codUtilajOferta=" & codUtOferta
                    comanda.CommandText = comandaSql
                    comanda.Parameters.Clear()
                    comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                    comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                    comanda.ExecuteNonQuery()
                    tranzactieUpdateUtOferta.Commit()

                    Call filltblMatOferta()

                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    tranzactieUpdateUtOferta.Rollback()
                Finally
                    conexiune.Close()

                End Try

            ' Same price-and-currency update as for offer materials, keyed by codPretUtilajOferta,
            ' without a transaction and with no reload afterwards.
            Case ModificariGrid.Pret, ModificariGrid.Moneda
                Dim comandaSql As String
                comandaSql = "UPDATE    PretUtilajOferta" & vbNewLine _
                & "SET              Pret = @Pret, " & vbNewLine _
                & "		Moneda = @Moneda" & vbNewLine _
                & "WHERE     (codPretUtilajOferta = @codPret)"

                Try
                    Using conexiune As New SqlConnection(dataBaseConnectionString)
                        Using comanda As SqlCommand = conexiune.CreateCommand
                            comanda.CommandText = comandaSql
                            comanda.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(randSelectat.Cells("Pret").Value)
                            comanda.Parameters.Add("@Moneda", SqlDbType.VarChar).Value = OptimizareStrForSql(randSelectat.Cells(_denumireColoanaMoneda).Value.ToString, True)
                            comanda.Parameters.Add("@codPret", SqlDbType.BigInt).Value = CLng(randSelectat.Cells("codPretUtilajOferta").Value)
                            conexiune.Open()
                            comanda.ExecuteNonQuery()
                        End Using
                    End Using
                Catch ex As Exception
                    MessageBox.Show(ex.Message & vbNewLine & ex.StackTrace)
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Saves an annex-list material by rewriting Denumire, Greutate, codEx and UM of
    ''' MaterialTehnologic at once, whichever column was edited. All cells are read up front with
    ''' ToString, so any cell whose Value is Nothing throws before the validation step.
    ''' </summary>
    Public Sub salveazaModificariListaAnexe(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
        Dim greutate As String = randSelectat.Cells("Greutate").Value.ToString
        Dim codEx As String = randSelectat.Cells("CodEx").Value.ToString
        Dim codMateriale As Long = randSelectat.Cells("codMaterial").Value

        Select Case modifica
            Case ModificariGrid.Denumire
            Case ModificariGrid.Greutate
                ' The weight is checked only when it was the edited column. A name edit on a row
                ' with an unchecked weight still sends that weight to the Decimal parameter.
                If verificaDecimal(greutate, False) = False Then
                    Exit Sub
                End If
        End Select

        Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conexiune.CreateCommand
        conexiune.Open()

        Dim tranzactieUpdateMateriale As SqlTransaction = conexiune.BeginTransaction("Modificare")
        comanda.Connection = conexiune
        comanda.Transaction = tranzactieUpdateMateriale
        Try
            Dim comandaSql As String = "UPDATE MaterialTehnologic SET Denumire = @Denumire, Greutate = @Greutate, codEx = @codEx, UM=@UM WHERE codMaterial=" & codMateriale
            comanda.CommandText = comandaSql
            comanda.Parameters.Clear()
            comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
            comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
            comanda.Parameters.Add("@UM", SqlDbType.VarChar).Value = randSelectat.Cells("UM").Value.ToString
            ' The weight text goes through VirgulaInPunctDec before it is bound as Decimal. A
            ' value that cannot be converted makes the UPDATE fail, and it is rolled back.
            comanda.Parameters.Add("@Greutate", SqlDbType.Decimal).Value = VirgulaInPunctDec(greutate)
            comanda.ExecuteNonQuery()
            tranzactieUpdateMateriale.Commit()

            ' After the commit, the CAEN materials table is reloaded, unlike in
            ' salveazaModificariMateriale, which reloads no table.
            Call filltblMaterialeCAEN()

            If dgvResurse.Rows.Count = 0 Then
                fillGrid()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            tranzactieUpdateMateriale.Rollback()
        Finally
            conexiune.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes Denumire and Simbol of an Echipamente row, both through OptimizareStrForSql,
    ''' whichever column was edited. The Select has no body, so no edit is validated.
    ''' </summary>
    Private Sub modificaEchipamente(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
        Dim simbol As String = randSelectat.Cells("Simbol").Value.ToString
        Dim codEchipament As Long = randSelectat.Cells("codEchipament").Value

        Select Case modifica
            Case ModificariGrid.Denumire
        End Select

        Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conexiune.CreateCommand
        ' The outer Try also covers Open and BeginTransaction. A failure there is shown in the
        ' message box and the connection is still closed in Finally.
        Try
            conexiune.Open()
            Dim tranzactieUpdateEchipamente As SqlTransaction = conexiune.BeginTransaction("ModificareEchipamente")
            Try
                ' CreateCommand already tied the command to this connection, so only the
                ' transaction has to be attached.
                comanda.Transaction = tranzactieUpdateEchipamente
                Dim comandaSql As String = "UPDATE Echipamente SET Denumire = @Denumire, Simbol = @Simbol WHERE codEchipament=" & codEchipament
                comanda.CommandText = comandaSql
                comanda.Parameters.Clear()
                comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                comanda.Parameters.Add("@Simbol", SqlDbType.VarChar).Value = OptimizareStrForSql(simbol, True)

                comanda.ExecuteNonQuery()
                tranzactieUpdateEchipamente.Commit()

                Call fillEchipamente()

                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
            Catch ex1 As Exception
                ' The inner Catch rolls back and rethrows, so the user still sees the error once
                ' through the outer Catch.
                tranzactieUpdateEchipamente.Rollback()
                Throw ex1
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conexiune.Close()

        End Try
        ' Runs after the Try in every outcome, because every error is caught above. The label must
        ' match whatever started the timing elsewhere.
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Echipamente")

    End Sub

    ''' <summary>
    ''' Writes Denumire, codEx and UM of a Manopera row together. Only a CodEx edit is checked, by
    ''' verificaCodEx with the code and this row's key. A False result exits at once, which also
    ''' skips the stopCronometrare call at the end.
    ''' </summary>
    Private Sub modificaManopera(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
        Dim codEx As String = randSelectat.Cells("CodEx").Value.ToString
        Dim codManopera As Long = randSelectat.Cells("codManopera").Value
        Select Case modifica
            Case ModificariGrid.Denumire
            Case ModificariGrid.CodEx
                If verificaCodEx(codEx, codManopera) = False Then
                    Exit Sub
                End If
        End Select
        Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conexiune.CreateCommand
        Try
            conexiune.Open()
            ' The inner Try rolls back and rethrows, and the outer Try reports the error and
            ' closes the connection, as in modificaEchipamente.
            Dim tranzactieUpdateManopera As SqlTransaction = conexiune.BeginTransaction("ModificareManopera")
            Try
                comanda.Transaction = tranzactieUpdateManopera
                Dim comandaSql As String = "UPDATE Manopera SET Denumire = @Denumire, codEx = @codEx, UM=@UM WHERE codManopera=" & codManopera
                comanda.CommandText = comandaSql
                comanda.Parameters.Clear()
                comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx
                comanda.Parameters.Add("@UM", SqlDbType.VarChar).Value = randSelectat.Cells("UM").Value.ToString

                comanda.ExecuteNonQuery()
                tranzactieUpdateManopera.Commit()

                ' After the commit, the COR labour table is reloaded, then fillGrid runs only if
                ' the grid is empty.
                Call filltblManoperaCOR()

                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
            Catch ex1 As Exception
                tranzactieUpdateManopera.Rollback()
                Throw ex1
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conexiune.Close()

        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Manopera")
    End Sub

    ''' <summary>
    ''' Writes Denumire and codEx of a Transport row keyed by codTransport, with no validation, then
    ''' reloads the transport table.
    ''' </summary>
    Private Sub modificaTransport(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
        Dim codEx As String = randSelectat.Cells("CodEx").Value.ToString
        Dim codTransport As Long = randSelectat.Cells("codTransport").Value

        Select Case modifica
            Case ModificariGrid.Denumire
        End Select

        Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conexiune.CreateCommand
        Try
            conexiune.Open()
            Dim tranzactieUpdateTransport As SqlTransaction = conexiune.BeginTransaction("ModificareTransport")
            Try
                comanda.Transaction = tranzactieUpdateTransport
                Dim comandaSql As String = "UPDATE Transport SET Denumire = @Denumire, codEx = @codEx WHERE codTransport=" & codTransport
                comanda.CommandText = comandaSql
                comanda.Parameters.Clear()
                comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                comanda.Parameters.Add("@codEx", SqlDbType.VarChar).Value = codEx

                comanda.ExecuteNonQuery()
                tranzactieUpdateTransport.Commit()

                Call filltblTransport()

                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If
            Catch ex1 As Exception
                ' The rollback undoes the single UPDATE before the error is passed to the outer
                ' handler for display.
                tranzactieUpdateTransport.Rollback()
                Throw ex1
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conexiune.Close()
        End Try
        ' Reached on success and on failure alike, because the outer Catch swallows errors after
        ' showing them.
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Transport")
    End Sub

    ''' <summary>
    ''' Writes only Denumire of a ParcAuto row keyed by codAuto, then reloads the vehicles table.
    ''' Error handling and timer stop follow the same two-level pattern as the other modifica
    ''' procedures.
    ''' </summary>
    Private Sub modificaMijlocTransport(ByVal randSelectat As DataGridViewRow, ByVal modifica As frmResurse.ModificariGrid)
        Dim denumire As String = randSelectat.Cells("Denumire").Value.ToString
        Dim codAuto As Long = randSelectat.Cells("codAuto").Value

        Select Case modifica
            Case ModificariGrid.Denumire
        End Select

        Dim conexiune As SqlConnection = New SqlConnection(dataBaseConnectionString)
        Dim comanda As SqlCommand = conexiune.CreateCommand
        Try
            conexiune.Open()
            Dim tranzactieUpdateAuto As SqlTransaction = conexiune.BeginTransaction("ModificareMijlocTransport")
            Try
                comanda.Transaction = tranzactieUpdateAuto
                Dim comandaSql As String = "UPDATE ParcAuto SET Denumire = @Denumire WHERE codAuto=" & codAuto
                comanda.CommandText = comandaSql
                comanda.Parameters.Clear()
                comanda.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = OptimizareStrForSql(denumire, True)
                comanda.ExecuteNonQuery()
                tranzactieUpdateAuto.Commit()

                ' The table is reloaded inside the inner Try, so an exception from the reload also
                ' triggers a rollback call on the already committed transaction and is then
                ' reported.
                Call filltblMijloaceTransport()

                If dgvResurse.Rows.Count = 0 Then
                    fillGrid()
                End If

            Catch ex1 As Exception
                tranzactieUpdateAuto.Rollback()
                Throw ex1
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conexiune.Close()

        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Mijloc transport")
    End Sub

#End Region

End Class
