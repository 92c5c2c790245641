' Saves edits to an existing resource from the wizard form, with one path for technological or
' investment materials, one for offer equipment (UtilajOferta) and one for offer materials. Each
' save runs validators first; they put a message on ErrorProvider1 and return False to stop the
' save. The save then opens a connection, starts a transaction named "Modificare", runs its UPDATE
' statements and commits; on an exception it shows the message and rolls back, and Finally closes
' the connection. After a commit, Modificare True closes the form with OK; otherwise the parent
' form (parinte) reloads its lists. All paths read the shared fields _codResursa, _sursaEditor,
' Modificare and parinte. Option Compare Text makes every = and <> on strings here
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Validare
Imports GarneTo.Utilitare.Optim

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

#Region "Constructori"
#End Region

    'Pentru a nu afisa confirmarea cand este modificat materialul 


#Region "Metode Validare"

    ''' <summary>
    ''' Boolean overload. It counts rows with the same name in MaterialTehnologic when the control
    ''' is txtDenMatTeh, in UtilajOferta when it is tbDenUtOferta, and in MaterialOferta otherwise.
    ''' With faraAsta True the record being edited
    ''' (_codResursa) is left out, so its own name does not count. An empty name fails before any
    ''' query.
    ''' </summary>
    Private Function verificaDenumire(ByVal txtDenMatTeh As TextBox, ByVal faraAsta As Boolean) As Boolean

        ' Only the exact empty string stops here; a name of spaces goes on to the count query.
        If txtDenMatTeh.Text = "" Then
            Me.ErrorProvider1.SetError(txtDenMatTeh, "Trebuie sa introduceti denumirea materialului!")
            Return False
        End If

        Dim sqlStr As String
        Dim tabela As String

        Try
            tabela = String.Empty
            ' Matching is by control name and, under Option Compare Text, ignores case. Renaming a
            ' control changes which table is searched.
            If txtDenMatTeh.Name = "txtDenMatTeh" Then
                tabela = "MaterialTehnologic"
            ElseIf txtDenMatTeh.Name = "tbDenUtOferta" Then
                tabela = "UtilajOferta"
            Else
                tabela = "MaterialOferta"
            End If

            ' The name passes through utilDB.OptimizareStrForSql before it is placed between
            ' quotes. All later clauses are appended to this string.
            sqlStr = "SELECT COUNT(*) FROM " & tabela & " WHERE Denumire = '" & utilDB.OptimizareStrForSql(txtDenMatTeh.Text, True) & "'"

            ' The key column added here matches the table chosen above. For example, editing
            ' material 15 named Ciment gives "... WHERE Denumire = 'Ciment' AND codMaterial<>15".
            ' Only other rows with that name are then counted.
            If faraAsta Then
                If txtDenMatTeh.Name = "txtDenMatTeh" Then
                    sqlStr = sqlStr & " AND codMaterial<>" & _codResursa
                ElseIf txtDenMatTeh.Name = "tbDenUtOferta" Then
                    sqlStr = sqlStr & " AND codUtilajOferta<>" & _codResursa
                Else
                    sqlStr = sqlStr & " AND codMaterialOferta<>" & _codResursa
                End If
            End If

            ' The scalar COUNT is converted to Integer. Any count above zero means another row
            ' already holds the name.
            Dim nrMaxMateriale As Integer = utilDB.executeScalar(sqlStr)

            If nrMaxMateriale > 0 Then
                Me.ErrorProvider1.SetError(txtDenMatTeh, "Exista deja un material cu aceasta denumire!" & vbNewLine & "Nu pot exista doua materiale cu aceeasi denumire!")
                Return False
            End If
        Catch ex As Exception
        End Try
        ' This point is also reached when the query or the conversion throws, because the Catch
        ' above is empty. The error mark is cleared and True is returned.
        Me.ErrorProvider1.SetError(txtDenMatTeh, "")
        Return True
    End Function
#End Region


    ''' <summary>
    ''' Validates the form and then updates the current resource. Surse mode writes to
    ''' MaterialTehnologic and its link tables. Investitii mode writes to the Resursa and
    ''' GrupResursa rows of the current deviz (_codDeviz).
    ''' </summary>
    Private Sub modificaMaterial()
        'Verificare daca numele nou e unic
        If _sursaEditor <> enum_SursaEditorResurse.Investitii Then
            ' The uniqueness query runs only outside Investitii and only when the name differs
            ' from the one loaded. Under Option Compare Text a change of letter case alone does
            ' not count as a change.
            If Not txtDenMatTeh.Text = denumireInitialaMaterialTehnologic Then
                If Not verificaDenumire(txtDenMatTeh, True) Then
                    Exit Sub
                End If
            End If
        End If

        ' The checks run in order, and the first failure ends the method. Controls checked before
        ' it already have their error marks cleared.
        If Not verificaCAEN(cboCAEN) Then
            Exit Sub
        End If
        If Not verificaUM() Then
            Exit Sub
        End If

        If Not verificaGreutate() Then
            Exit Sub
        End If
        If Not verificaFraht() Then
            Exit Sub
        End If

        If _sursaEditor <> enum_SursaEditorResurse.Investitii Then
            ' The codEx check follows the same rule as the name: it runs only outside Investitii
            ' and only when the code text has changed.
            If txtCod.Text <> codExInitialMaterialTehnologic Then
                If Not verificaCodEx(True) Then
                    Exit Sub
                End If
            End If
        End If

        Dim myConn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim myCmd As SqlClient.SqlCommand
        myCmd = myConn.CreateCommand

        ' The connection is opened and the transaction begun before the Try. An exception from
        ' either is not handled by the Catch below.
        myConn.Open()
        Dim mySqlTransaction As SqlClient.SqlTransaction = myConn.BeginTransaction("Modificare")

        myCmd.Connection = myConn
        myCmd.Transaction = mySqlTransaction

        Try

            Dim sqlStr As String

            ' Only Surse and Investitii run statements. Any other _sursaEditor value still commits
            ' an empty transaction and continues to the refresh.
            Select Case Me._sursaEditor

                Case enum_SursaEditorResurse.Surse

                    'Update MaterialTehnologic
                    sqlStr = "UPDATE MaterialTehnologic " & _
                    "SET Denumire='" & utilDB.OptimizareStrForSql(txtDenMatTeh.Text, True) & "', " & _
                    "UM='" & utilDB.OptimizareStrForSql(cboUMMatTeh.Text, True) & "', " & _
                    "Greutate=" & utilDB.VirgulaInPunctDec(FormatareNumar(txtGreutate.Text)) & ", " & _
                    "Fraht=" & utilDB.VirgulaInPunctDec(FormatareNumar(txtFraht.Text)) & ", " & _
                    "MonedaFraht='" & utilDB.OptimizareStrForSql(cboMonedaFraht.Text, True) & "', " & _
                    "codEx='" & utilDB.OptimizareStrForSql(txtCod.Text, True) & "', Vagonabil=" & IIf(ckbVagonabil.Checked, 1, 0).ToString & " WHERE codMaterial=" & Me._codResursa
                    myCmd.CommandText = sqlStr
                    myCmd.ExecuteNonQuery()

                    'Update codCAEN
                    Dim CpsaCurent As Long
                    ' The CPSA code comes from the chosen CAEN. The query is given myCmd, the
                    ' command bound to the open transaction, so it runs inside it.
                    CpsaCurent = getIntegerValue(utilDB.executeScalar("SELECT codCPSA FROM CPSA WHERE codCAEN=" & cboCAEN.SelectedValue.ToString, myCmd))

                    ' CAEN and CPSA are written together into the link row, so both stay
                    ' consistent with the combo selection.
                    sqlStr = "UPDATE Link_MaterialTehnologic_CPSA " & _
                             "SET codCAEN=" & cboCAEN.SelectedValue.ToString & ", codCPSA=" & CpsaCurent.ToString & " WHERE codMaterial=" & Me._codResursa
                    myCmd.CommandText = sqlStr
                    myCmd.ExecuteNonQuery()

                    'grup material
                    Dim codGrupaMaterial As Long = getLongValue(cboGrupeMateriale.SelectedValue)

                    sqlStr = "UPDATE    Link_MaterialTehnologic_GrupeMateriale" & vbNewLine & _
                                "SET              codGrupaMateriale = " & codGrupaMaterial & vbNewLine & _
                                "WHERE     (codMaterial = " & Me._codResursa & ")"
                    myCmd.CommandText = sqlStr

                    ' ExecuteNonQuery returns the number of rows updated. Zero means the material
                    ' has no group link yet, so one is inserted; otherwise the existing link is
                    ' reused.
                    If myCmd.ExecuteNonQuery = 0 Then 'daca nu exista resursa
                        sqlStr = "INSERT INTO Link_MaterialTehnologic_GrupeMateriale" & vbNewLine & _
                                  "                      (codMaterial, codGrupaMateriale)" & vbNewLine & _
                                  "VALUES     (" & Me._codResursa & "," & codGrupaMaterial & ")"
                        myCmd.CommandText = sqlStr
                        myCmd.ExecuteNonQuery()
                    End If

                Case enum_SursaEditorResurse.Investitii
                    Dim Greutate As Decimal, PretAuto As Decimal

                    ' Greutate is kept as a Decimal because it is written to Resursa and also used
                    ' to compute PretAuto.
                    Greutate = FormatareNumar(Me.txtGreutate.Text)

                    ' PretAuto is freight divided by weight, times 1000. For example, freight 50
                    ' and weight 2000 give 50 / 2000 * 1000 = 25.
                    PretAuto = CDec(FormatareNumar(txtFraht.Text)) / Greutate * 1000

                    Dim tbGrupes As DataTable = cboGrupeMateriale.DataSource
                    Dim codGrupaMaterial As Long = getLongValue(cboGrupeMateriale.SelectedValue)

                    ' The group's row is looked up in the combo's own DataTable. The first row
                    ' matching the selected code supplies the transport and group names copied
                    ' into Resursa.
                    Dim dr As DataRow = tbGrupes.Select("codGrupaMateriale = " & codGrupaMaterial)(0)

                    Dim denumireTransport As String = dr("DenumireTransport").ToString
                    Dim DenumireGrupa As String = dr("DenumireGrupa").ToString

                    'Update Resursa
                    'Schimba doar denumirea de alternativa. Denumirea pe care o specifica utilizatorul
                    sqlStr = " UPDATE    Resursa" & vbNewLine & _
                             " SET DenumireAlternativa = '" & utilDB.OptimizareStrForSql(txtDenMatTeh.Text, True) & "', " & _
                                "UM='" & utilDB.OptimizareStrForSql(cboUMMatTeh.Text, True) & "', " & _
                                "Greutate=" & utilDB.VirgulaInPunctDec(Greutate) & ", " & _
                                "PretAuto = " & utilDB.VirgulaInPunctDec(PretAuto) & ", " & _
                                "MonedaPretAuto = '" & utilDB.OptimizareStrForSql(cboMonedaFraht.Text, True) & "', " & _
                                "Simbol='" & utilDB.OptimizareStrForSql(txtCod.Text, True) & "', " & _
                                "codGrup1=" & cboCAEN.SelectedValue.ToString & vbNewLine & _
                                ", codGrupaMateriale = " & codGrupaMaterial & vbNewLine & _
                                ", DenumireTransport = '" & utilDB.OptimizareStrForSql(denumireTransport, True) & "'" & vbNewLine & _
                                ", DenumireGrupaMateriale = '" & utilDB.OptimizareStrForSql(DenumireGrupa, True) & "'" & vbNewLine & _
                                ", ResursaTransportataSantier =" & IIf(ckbVagonabil.Checked, 1, 0).ToString & vbNewLine & _
                            " WHERE     (codDeviz = " & Me._codDeviz & ") AND (codResursa = " & Me._codResursa & ")"
                    ' The Resursa row is selected by both _codDeviz and _codResursa, so only this
                    ' deviz's copy changes. The typed name goes into DenumireAlternativa. The CAEN
                    ' combo value goes into codGrup1, and the Vagonabil box sets
                    ' ResursaTransportataSantier.
                    myCmd.CommandText = sqlStr
                    myCmd.ExecuteNonQuery()

                    ' The join keeps only GrupResursa rows of type 'D' in this deviz that are
                    ' linked to the resource. It matches on codDeviz, PozitieInDeviz and
                    ' codGrupResursa.
                    sqlStr = "UPDATE    GrupResursa" & vbNewLine & _
                            "SET              DenumireAlternativa = '" & utilDB.OptimizareStrForSql(txtDenMatTeh.Text, True) & "', " & _
                                "UM = '" & utilDB.OptimizareStrForSql(cboUMMatTeh.Text, True) & "', " & _
                                "GreutateMateriale = " & utilDB.VirgulaInPunctDec(FormatareNumar(txtGreutate.Text)) & ", " & _
                                "Simbol = '" & utilDB.OptimizareStrForSql(txtCod.Text, True) & "'" & vbNewLine & _
                            "FROM         Link_GrupResursa_Resursa INNER JOIN" & vbNewLine & _
                                  "                      GrupResursa ON Link_GrupResursa_Resursa.codDeviz = GrupResursa.codDeviz AND Link_GrupResursa_Resursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND" & vbNewLine & _
                                   "                       Link_GrupResursa_Resursa.codGrupResursa = GrupResursa.codGrupResursa" & vbNewLine & _
                            "WHERE     (Link_GrupResursa_Resursa.codResursa = " & Me._codResursa & ") AND (GrupResursa.Tip = 'D') AND (GrupResursa.codDeviz = " & Me._codDeviz & ")"

                    myCmd.CommandText = sqlStr
                    myCmd.ExecuteNonQuery()

            End Select

            ' The commit comes after every statement of the chosen case. A failure in any of them
            ' reaches the Catch, so none of the updates is kept.
            mySqlTransaction.Commit()

            ' When Modificare is set, the caller receives OK and the parent refresh is skipped.
            ' Exit Sub inside Try still runs Finally, so the connection is closed.
            If Modificare Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If

            ' Otherwise the parent reloads its material table. It rebuilds its grid only when the
            ' grid has no rows.
            parinte.filltblMaterialeCAEN()
            If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()

        Catch ex As Exception
            ' The message is shown before the rollback, so the user sees it while the transaction
            ' is still open.
            MsgBox(ex.Message)
            mySqlTransaction.Rollback()
        Finally
            myConn.Close()
        End Try

    End Sub




    ''' <summary>
    ''' Only the name is checked for equipment, through the Boolean overload with the current record
    ''' left out. No CAEN or numeric checks run.
    ''' </summary>
    Private Sub salveazaModificariUtOferta()
        If verificaDenumire(tbDenUtOferta, True) = False Then Exit Sub

        Dim myConn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim myCmd As SqlClient.SqlCommand
        myCmd = myConn.CreateCommand

        myConn.Open()
        Dim mySqlTransaction As SqlClient.SqlTransaction = myConn.BeginTransaction("Modificare")

        myCmd.Connection = myConn
        myCmd.Transaction = mySqlTransaction

        Try
            Dim sqlStr As String

            ' This path uses parameters instead of concatenated values; only the key is appended
            ' to the text.
            sqlStr = "UPDATE UtilajOferta SET Denumire = @Denumire, Tip = @Tip, ConsumCarburant = @ConsumCarburant, " & vbNewLine & _
            "codEx = @codEx, pretManopera = @tbPretManUtOferta, pretManoperaMoneda = @cbMonPretManUtOferta, " & vbNewLine & _
            "pretAlteChelt = @tbAltePretUtOferta, pretAlteCheltMoneda = @cbMonAltePretUtOferta WHERE codUtilajOferta=" & _codResursa

            myCmd.CommandText = sqlStr

            ' The command is new, so this just guarantees the list holds exactly the eight
            ' parameters added below.
            myCmd.Parameters.Clear()

            ' Every parameter is sent as VarChar, including prices and consumption. Converting
            ' them to the column types is left to SQL Server.
            myCmd.Parameters.Add("@Denumire", SqlDbType.VarChar).Value = tbDenUtOferta.Text
            myCmd.Parameters.Add("@Tip", SqlDbType.VarChar).Value = cbTipUtOferta.SelectedItem
            myCmd.Parameters.Add("@ConsumCarburant", SqlDbType.VarChar).Value = tbConsumUtOferta.Text
            myCmd.Parameters.Add("@codEx", SqlDbType.VarChar).Value = tbCodExUtOferta.Text
            myCmd.Parameters.Add("@tbPretManUtOferta", SqlDbType.VarChar).Value = tbPretManUtOferta.Text
            myCmd.Parameters.Add("@cbMonPretManUtOferta", SqlDbType.VarChar).Value = cbMonPretManUtOferta.Text
            myCmd.Parameters.Add("@tbAltePretUtOferta", SqlDbType.VarChar).Value = tbAltePretUtOferta.Text
            myCmd.Parameters.Add("@cbMonAltePretUtOferta", SqlDbType.VarChar).Value = cbMonAltePretUtOferta.Text

            myCmd.ExecuteNonQuery()

            mySqlTransaction.Commit()

            If Modificare Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If

            ' After a commit without Modificare, the parent reloads its equipment table instead of
            ' the materials table.
            parinte.filltblUtOfertaJudet()
            If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()

        Catch ex As Exception
            MsgBox(ex.Message)
            mySqlTransaction.Rollback()
        Finally
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Offer materials are checked by name and by CAEN, in that order. The Boolean overload maps
    ''' tbDenMatOferta to MaterialOferta through its default branch.
    ''' </summary>
    Private Sub salveazaModificariOferta()
        If verificaDenumire(tbDenMatOferta, True) = False Then Exit Sub
        If verificaCAEN(cbCAENMatOferta) = False Then Exit Sub

        Dim myConn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim myCmd As SqlClient.SqlCommand
        myCmd = myConn.CreateCommand

        myConn.Open()
        Dim mySqlTransaction As SqlClient.SqlTransaction = myConn.BeginTransaction("Modificare")

        myCmd.Connection = myConn
        myCmd.Transaction = mySqlTransaction

        Try
            'Update MaterialOferta
            Dim sqlStr As String
            sqlStr = "UPDATE MaterialOferta " & _
            "SET Denumire='" & utilDB.OptimizareStrForSql(tbDenMatOferta.Text, True) & "', " & _
            "UM='" & utilDB.OptimizareStrForSql(cbUmMatOferta.Text, True) & "', " & _
            "codEx='" & utilDB.OptimizareStrForSql(tbCodExMatOferta.Text, True) & "' WHERE codMaterialOferta=" & _codResursa
            ' Name, unit and codEx are updated for the row with this codMaterialOferta.
            myCmd.CommandText = sqlStr
            myCmd.ExecuteNonQuery()

            'Update codCAEN
            sqlStr = "UPDATE Link_MaterialOferta_CPSA " & _
            "SET codCAEN=" & cbCAENMatOferta.SelectedValue.ToString & " WHERE codMaterialOferta=" & _codResursa


            ' Only codCAEN changes in Link_MaterialOferta_CPSA. Unlike the technological path, no
            ' CPSA code is looked up or written.
            myCmd.CommandText = sqlStr
            myCmd.ExecuteNonQuery()

            mySqlTransaction.Commit()

            If Modificare Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If

            ' The same material table refresh is used as for technological materials.
            parinte.filltblMaterialeCAEN()
            If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
            mySqlTransaction.Rollback()
        Finally
            myConn.Close()
        End Try

    End Sub

#Region "Metode Validare"
    ''' <summary>
    ''' String overload. It checks the pair of name and unit (um) through Validare.isUnic and does
    ''' not leave out the record being edited. Here tbDenMatOferta maps to MaterialOferta and any
    ''' other unknown name to UtilajOferta, the reverse of the Boolean overload's default.
    ''' </summary>
    Private Function verificaDenumire(ByVal txtDenMatTeh As TextBox, ByVal um As String) As Boolean
        Dim raspunsUnic As Validare.RaspunsUnicitate
        Dim tabela As String = String.Empty
        If txtDenMatTeh.Name = "txtDenMatTeh" Then 'Material Tehnologic
            tabela = "MaterialTehnologic"
        ElseIf txtDenMatTeh.Name = "tbDenMatOferta" Then 'Material Oferta
            tabela = "MaterialOferta"
        Else 'Utilaj
            tabela = "UtilajOferta"
        End If
        raspunsUnic = Validare.isUnic(txtDenMatTeh.Text, tabela, "Denumire = '" & utilDB.OptimizareStrForSql(txtDenMatTeh.Text, True) & "' AND UM='" & utilDB.OptimizareStrForSql(um, True) & "'")

        ' Each outcome from isUnic gets a message chosen by control name. UndefinedError returns
        ' False and leaves any earlier mark in place. Any value not listed falls through and
        ' returns the default False.
        Select Case raspunsUnic
            Case Validare.RaspunsUnicitate.CampVid
                If txtDenMatTeh.Name = "txtDenMatTeh" Then 'Material Tehnologic
                    Me.ErrorProvider1.SetError(txtDenMatTeh, "Trebuie sa introduceti denumirea materialului tehnologic!")
                ElseIf txtDenMatTeh.Name = "tbDenMatOferta" Then 'Material Oferta
                    Me.ErrorProvider1.SetError(txtDenMatTeh, "Trebuie sa introduceti denumirea materialului oferta!")
                Else 'Utilaj
                    Me.ErrorProvider1.SetError(txtDenMatTeh, "Trebuie sa introduceti denumirea utilajului oferta!")
                End If
                Return False
            Case Validare.RaspunsUnicitate.DuplicateErr
                If txtDenMatTeh.Name = "txtDenMatTeh" Then 'Material Tehnologic
                    Me.ErrorProvider1.SetError(txtDenMatTeh, "Exista deja un material tehnologic cu aceasta denumire!" & vbNewLine & "Nu pot exista doua materiale cu aceeasi denumire!")
                ElseIf txtDenMatTeh.Name = "tbDenMatOferta" Then 'Material Oferta
                    Me.ErrorProvider1.SetError(txtDenMatTeh, "Exista deja un material tehnologic cu aceasta denumire!" & vbNewLine & "Nu pot exista doua materiale oferta cu aceeasi denumire!")
                Else
                    Me.ErrorProvider1.SetError(txtDenMatTeh, "Exista deja un material tehnologic cu aceasta denumire!" & vbNewLine & "Nu pot exista doua utilaje oferta cu aceeasi denumire!")
                End If
                Return False
            Case Validare.RaspunsUnicitate.UndefinedError
                Return False
            Case Validare.RaspunsUnicitate.Unic
                Me.ErrorProvider1.SetError(txtDenMatTeh, "")
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Maps the isDecimal result onto the given box. NotAboveZero and NotPositive share one
    ''' message, and an unlisted result returns the default False.
    ''' </summary>
    Private Function verificaPretReferinta(ByVal txtPretRef As TextBox) As Boolean
        Dim raspunsNumeric As Validare.RaspunsNumeric

        raspunsNumeric = Validare.isDecimal(txtPretRef.Text)
        Select Case raspunsNumeric
            Case Validare.RaspunsNumeric.Valid
                Me.ErrorProvider1.SetError(txtPretRef, "")
                Return True
            Case Validare.RaspunsNumeric.Empty
                Me.ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un pret de referinta!")
                Return False
            Case Validare.RaspunsNumeric.NotNumeric
                Me.ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un numar real ca pret de referinta!")
                Return False
            Case Validare.RaspunsNumeric.NotAboveZero, Validare.RaspunsNumeric.NotPositive
                Me.ErrorProvider1.SetError(txtPretRef, "Trebuie sa introduceti un numar real pozitiv!")
                Return False
        End Select
    End Function

    Private Function verificaMoneda(ByVal cboMoneda As ComboBox) As Boolean
        ' SelectedIndex is -1 when no currency is chosen. Text typed into the combo does not count
        ' as a selection.
        If cboMoneda.SelectedIndex = -1 Then
            Me.ErrorProvider1.SetError(cboMoneda, "Trebuie sa alegeti o moneda!")
            Return False
        End If
        Me.ErrorProvider1.SetError(cboMoneda, "")
        Return True
    End Function

    ''' <summary>
    ''' Same mapping as the price check but fixed to txtGreutate. modificaMaterial runs it before
    ''' the weight is used in any UPDATE or division.
    ''' </summary>
    Private Function verificaGreutate() As Boolean
        Dim raspunsNumeric As Validare.RaspunsNumeric

        raspunsNumeric = Validare.isDecimal(txtGreutate.Text)
        Select Case raspunsNumeric
            Case Validare.RaspunsNumeric.Empty
                Me.ErrorProvider1.SetError(Me.txtGreutate, "Trebuie sa introduceti o greutate!")
                Return False
            Case Validare.RaspunsNumeric.Valid
                Me.ErrorProvider1.SetError(Me.txtGreutate, "")
                Return True
            Case Validare.RaspunsNumeric.NotNumeric
                Me.ErrorProvider1.SetError(Me.txtGreutate, "Trebuie sa introduceti un numar real pentru greutate!")
                Return False
            Case Validare.RaspunsNumeric.NotAboveZero, Validare.RaspunsNumeric.NotPositive
                Me.ErrorProvider1.SetError(Me.txtGreutate, "Trebuie sa introduceti un numar real pozitiv pentru greutate!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Same mapping fixed to txtFraht. A passing value is later sent to Fraht, or divided by weight
    ''' in Investitii mode.
    ''' </summary>
    Private Function verificaFraht() As Boolean
        Dim raspunsNumeric As Validare.RaspunsNumeric

        raspunsNumeric = Validare.isDecimal(txtFraht.Text)
        Select Case raspunsNumeric
            Case Validare.RaspunsNumeric.Empty
                Me.ErrorProvider1.SetError(Me.txtFraht, "Trebuie sa introduceti un fraht!")
                Return False
            Case Validare.RaspunsNumeric.Valid
                Me.ErrorProvider1.SetError(Me.txtFraht, "")
                Return True
            Case Validare.RaspunsNumeric.NotNumeric
                Me.ErrorProvider1.SetError(Me.txtFraht, "Trebuie sa introduceti un numar real pentru fraht!")
                Return False
            Case Validare.RaspunsNumeric.NotAboveZero, Validare.RaspunsNumeric.NotPositive
                Me.ErrorProvider1.SetError(Me.txtFraht, "Trebuie sa introduceti un numar real pozitiv pentru fraht!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Takes the combo as a parameter, so the same check serves cboCAEN and cbCAENMatOferta. A
    ''' passing combo's SelectedValue is then concatenated into SQL.
    ''' </summary>
    Private Function verificaCAEN(ByVal cboCAEN As ComboBox) As Boolean
        If cboCAEN.SelectedIndex = -1 Then
            Me.ErrorProvider1.SetError(cboCAEN, "Trebuie sa alegeti un CAEN!")
            Return False
        End If
        Me.ErrorProvider1.SetError(cboCAEN, "")
        Return True
    End Function

    ''' <summary>
    ''' Same selection check for cboLista, clearing the mark when an item is chosen.
    ''' </summary>
    Private Function verificaLista() As Boolean
        If cboLista.SelectedIndex = -1 Then
            Me.ErrorProvider1.SetError(cboLista, "Trebuie sa alegeti o lista!")
            Return False
        End If
        Me.ErrorProvider1.SetError(cboLista, "")
        Return True
    End Function
#End Region

End Class
