' Copies an Access database into SQL Server: the table structure, optionally the row data, the
' foreign-key relations, a one-row identifier table, and a fixed subset of deviz-template rows
' placed into the database at caleMain. CreateStructure walks the ADOX catalog of the Access file
' twice. The first pass runs CREATE TABLE statements inside the caller's transaction and calls
' importContinutTabel for the data. It then commits and adds the FOREIGN KEY constraints once
' every table exists. importContinutTabel relies on SetInsertCommandAdapter to build a
' parameterised INSERT that a SqlDataAdapter runs per row. The fields _sqls, _importCuValori and
' _createStructureErrors hold the current statement, the data-import switch and a log of relations
' whose cascade had to be dropped.
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer


    ''' <summary>
    ''' Reads the general deviz template rows with codSablonDevizGeneral = 1 from the Access file at
    ''' caleSurse and hands them to clonareTabelaInBazaDeDate as SSDG for caleMain. It then does the
    ''' same, as CDG, for the CampuriDG rows linked to that template.
    ''' </summary>
    Private Sub createTabel(ByVal caleMain As String, ByVal caleSurse As String)
        'Sablon deviz general
        _sqls = "SELECT StructuraSablondevizGeneral.* " & _
        "FROM StructuraSablondevizGeneral " & _
        "WHERE codSablonDevizGeneral = 1"
        ' The adapter is built from a connection string, so Fill opens and closes its own
        ' connection for each query.
        Dim dta As New OleDb.OleDbDataAdapter(_sqls, utilDBMSAccess.CnnString(caleSurse))
        Dim dt As New DataTable
        dta.Fill(dt)

        utilDBMSAccess.clonareTabelaInBazaDeDate("SSDG", caleMain, dt, "", "", Nothing)


        'CampuriDeviz
        _sqls = "SELECT CampuriDG.* " & _
        "FROM CampuriDG INNER JOIN StructuraSablonDevizGeneral ON CampuriDG.codDevizGeneral = StructuraSablonDevizGeneral.codDevizGeneral " & vbCrLf & _
        "WHERE StructuraSablonDevizGeneral.codSablonDevizGeneral = 1"
        dt = New DataTable
        ' Reusing the adapter keeps its connection string, so the second query also reads from
        ' caleSurse. A fresh DataTable is needed because Fill into the old one would add the
        ' CampuriDG rows to the template rows.
        dta.SelectCommand.CommandText = _sqls
        dta.Fill(dt)

        utilDBMSAccess.clonareTabelaInBazaDeDate("CDG", caleMain, dt, "", "", Nothing)
    End Sub
    ''' <summary>
    ''' Returns Cancelled as soon as RaporteazaProgres reports a cancel, otherwise Continuare.
    ''' Because cnn and tran are ByRef, on success the caller's transaction has been committed, and
    ''' tran now refers to a new transaction on the reopened cnn.
    ''' </summary>
    Private Function CreateStructure(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal caleDB As String) As tipRaportareProgres

        '1.Importa structura

        Dim cnn2 As New ADODB.Connection
        ' ADOX reads the Access schema through its own ADO connection, while every SQL Server
        ' statement goes through cnn.
        Dim catalog As New ADOX.Catalog

        cnn2.Open(utilDBMSAccess.CnnString(caleDB))

        catalog.ActiveConnection = cnn2
        ' The Finally block closes the ADO connection on every exit, including the early cancel
        ' returns and exceptions.
        Try

        Dim table As ADOX.Table
        Dim columnsList As String


        For Each table In catalog.Tables

35527:      columnsList = ""

            ' Entries whose trimmed name is empty are skipped. Only catalog entries whose Type is
            ' "TABLE" are recreated, so entries ADOX reports with other Type strings, such as
            ' views, are left out.
            Select Case table.Name.Trim.ToLower
                Case ""
                Case Else
                    If table.Type = "TABLE" Then

                        If RaporteazaProgres("ImportSQLServer: " & table.Name & "...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
                            Return tipRaportareProgres.Cancelled
                        End If

                        'Create table
                        For Each column As ADOX.Column In table.Columns

                            ' columnsList is reset for each table, and the separator goes before
                            ' every column except the first, giving one column definition per
                            ' line.
                            If columnsList.Length > 0 Then
                                columnsList &= ", " & vbCrLf
                            End If

                            columnsList &= "     [" & column.Name.Trim & "]"

                            ' Each Access type maps to a SQL Server type. Note that adInteger, the
                            ' 32-bit Access Long Integer, is widened to BIGINT rather than INT.
                            Select Case column.Type
                                Case ADOX.DataTypeEnum.adInteger
                                    columnsList &= " BIGINT"

                                Case ADOX.DataTypeEnum.adSmallInt
                                    columnsList &= " SMALLINT"

                                Case ADOX.DataTypeEnum.adVarWChar, ADOX.DataTypeEnum.adLongVarWChar
                                    ' Text columns become VARCHAR(MAX) except four named
                                    ' table/column pairs, which get VARCHAR(255). SQL Server
                                    ' cannot use a VARCHAR(MAX) column as an index key, so a
                                    ' bounded length is what lets such a column sit in a PRIMARY
                                    ' KEY or UNIQUE constraint.
                                    If (table.Name.Trim.ToLower = "IstoricCautare".ToLower AndAlso ((column.Name.Trim.ToLower = "Tabela".ToLower) Or (column.Name.Trim.ToLower = "Cheie".ToLower))) Then
                                        columnsList &= " VARCHAR(255)"
                                    ElseIf table.Name.Trim.ToLower = "Parteneri".ToLower AndAlso (column.Name.Trim.ToLower = "Denumire".ToLower) Then
                                        columnsList &= " VARCHAR(255)"
                                    ElseIf table.Name.Trim.ToLower = "TipAuto".ToLower AndAlso (column.Name.Trim.ToLower = "Denumire".ToLower) Then
                                        columnsList &= " VARCHAR(255)"
                                    ElseIf table.Name.Trim.ToLower = "Utilizator".ToLower AndAlso (column.Name.Trim.ToLower = "hdd".ToLower) Then
                                        columnsList &= " VARCHAR(255)"
                                    Else
                                        columnsList &= " VARCHAR(MAX)"
                                    End If


                                Case ADOX.DataTypeEnum.adDouble

                                    ' Double columns become FLOAT, except the listed price-code
                                    ' columns, which are stored as BIGINT. For example,
                                    ' Resursa.codPretSursa is declared BIGINT while any other
                                    ' Double column of Resursa stays FLOAT.
                                    If (table.Name.Trim.ToLower = "Resursa".ToLower AndAlso (column.Name.Trim.ToLower = "codPretSursa".ToLower)) Then
                                        columnsList &= " BIGINT"

                                    ElseIf ((table.Name.Trim.ToLower = "ResursaDecont".ToLower AndAlso (column.Name.Trim.ToLower = "codPretSursa".ToLower Or column.Name.Trim.ToLower = "OfertareCodPretSursa".ToLower Or column.Name.Trim.ToLower = "DecontareCodPretSursa".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "Link_BazaPret_Material".ToLower AndAlso (column.Name.Trim.ToLower = "codPretMaterialOferta".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "Link_BazaPret_Manopera".ToLower AndAlso (column.Name.Trim.ToLower = "codPretManopera".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "Link_BazaPret_Utilaj".ToLower AndAlso (column.Name.Trim.ToLower = "codPretUtilaj".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "Link_BazaPret_Transport".ToLower AndAlso (column.Name.Trim.ToLower = "codPretTransport".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "PretMaterialOferta".ToLower AndAlso (column.Name.Trim.ToLower = "codPretMaterialOferta".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "PretManopera".ToLower AndAlso (column.Name.Trim.ToLower = "codPretManopera".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "PretUtilaj".ToLower AndAlso (column.Name.Trim.ToLower = "codPretUtilaj".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "PretUtilajOferta".ToLower AndAlso (column.Name.Trim.ToLower = "codPretUtilajOferta".ToLower)) OrElse _
                                            (table.Name.Trim.ToLower = "PretTransport".ToLower AndAlso (column.Name.Trim.ToLower = "codPretTransport".ToLower))) Then
                                        columnsList &= " BIGINT"
                                    Else

                                        columnsList &= " FLOAT"
                                    End If

                                Case ADOX.DataTypeEnum.adDate
                                    columnsList &= " DATETIME"
                                Case ADOX.DataTypeEnum.adBoolean
                                    columnsList &= " BIT"
                                Case ADOX.DataTypeEnum.adLongVarBinary
                                    columnsList &= " VARBINARY(MAX)"
                                Case ADOX.DataTypeEnum.adCurrency
                                    columnsList &= " MONEY"
                                Case ADOX.DataTypeEnum.adUnsignedTinyInt
                                    columnsList &= " TINYINT"
                                Case ADOX.DataTypeEnum.adSingle
                                    columnsList &= " REAL"
                                Case ADOX.DataTypeEnum.adGUID
                                    columnsList &= " UNIQUEIDENTIFIER"
                                ' An unmapped type shows its enum name in a message box, and no
                                ' SQL type is appended to that column's definition.
                                Case Else
                                    MsgBox(column.Type.ToString)

                            End Select


                        Next


                        'sfarsit campuri
                        'Adauga cheile (PrimaryKey, Unique)
                        For Each key As ADOX.Key In table.Keys

                            ' Foreign keys are skipped here and added in the second pass, after
                            ' every table exists, so a reference never targets a table not yet
                            ' created.
                            Select Case key.Type
                                Case ADOX.KeyTypeEnum.adKeyPrimary
                                    Dim primaryKey As String
                                    primaryKey = ""

                                    For Each col As ADOX.Column In key.Columns
                                        If primaryKey.Length > 0 Then primaryKey &= ", "
                                        primaryKey &= "[" & col.Name.Trim & "]"

                                    Next
                                    If primaryKey.Length > 0 Then
                                        ' For example, a primary key on codDeviz and nrCrt appends
                                        ' ", PRIMARY KEY([codDeviz], [nrCrt])" after the last
                                        ' column definition.
                                        columnsList &= ", " & vbCrLf & "     PRIMARY KEY(" & primaryKey & ")" & vbCrLf
                                    End If

                                Case ADOX.KeyTypeEnum.adKeyForeign


                                Case ADOX.KeyTypeEnum.adKeyUnique
                                    Dim Unique As String = ""
                                    For Each col As ADOX.Column In key.Columns
                                        If Unique.Length > 0 Then Unique &= ", "
                                        Unique &= "[" & col.Name.Trim & "]"
                                    Next

                                    If Unique.Length > 0 Then
                                        columnsList &= ", " & vbCrLf & "     UNIQUE(" & Unique & ")" & vbCrLf
                                    End If

                            End Select
                        Next



                        ' For table Unitati with cod (adInteger) and nume (adVarWChar), keyed on
                        ' cod, this gives CREATE TABLE [Unitati] ( [cod] BIGINT, [nume]
                        ' VARCHAR(MAX), PRIMARY KEY([cod]) ). The statement runs inside tran.
                        _sqls = " CREATE TABLE [" & table.Name.Trim & "]" & vbCrLf & _
                                " (" & vbCrLf & _
                                columnsList & vbCrLf & _
                                " )"

                        utilDB.executeNonQuery(_sqls, cnn, tran)

                        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
                            Return tipRaportareProgres.Cancelled
                        End If


                        ' Row data is copied only when _importCuValori is set, inside the same
                        ' transaction, right after its table is created and before the next table.
                        If _importCuValori Then
                            If RaporteazaProgres("Import continut " & table.Name & "...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
                                Return tipRaportareProgres.Cancelled
                            End If

                            importContinutTabel(table.Name.Trim, cnn, tran, caleDB)

                            If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
                                Return tipRaportareProgres.Cancelled
                            End If
                        End If
                    End If
            End Select

        Next


        ' All tables and rows are committed before any relation is added; the constraint
        ' statements below are run without a transaction.
        tran.Commit()
        cnn.Close()


        '2.Importul relatiilor
        If RaporteazaProgres("Import relatii...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Second pass over the same catalog entries, acting only on foreign keys.
        For Each table In catalog.Tables
            Select Case table.Name.Trim.ToLower
                Case ""
                Case Else
                    If table.Type = "TABLE" Then

                        For Each key As ADOX.Key In table.Keys
                            Select Case key.Type
                                Case ADOX.KeyTypeEnum.adKeyPrimary

                                Case ADOX.KeyTypeEnum.adKeyForeign
                                    _sqls = ""

                                    ' parinte is the table that owns the key and copil the table
                                    ' it references. For example, a key on Resursa referencing
                                    ' Deviz gives the constraint name FK____Resursa____Deviz.
                                    Dim parinte As String = table.Name.Trim
                                    Dim copil As String = key.RelatedTable.Trim

                                    Dim columnName, relatedColumnName As String

                                    columnName = ""
                                    relatedColumnName = ""

                                    ' Each name is prefixed with ", " and the first two characters
                                    ' are cut after the loop. Both lists are built in the same
                                    ' order, so column i is paired with related column i.
                                    For Each col As ADOX.Column In key.Columns
                                        columnName &= ", [" & col.Name.Trim & "]"
                                        relatedColumnName &= ", [" & col.RelatedColumn.Trim & "]"

                                    Next

                                    columnName = columnName.Substring(2)
                                    relatedColumnName = relatedColumnName.Substring(2)


                                    _sqls &= "   ALTER TABLE [" & parinte & "] WITH CHECK " & vbCrLf & _
                                            "   ADD CONSTRAINT [FK__" & "__" & parinte & "____" & copil & "]" & vbCrLf & _
                                            "   FOREIGN KEY(" & columnName & ")" & vbCrLf & _
                                            "   REFERENCES [" & copil & "] (" & relatedColumnName & ")"

                                    ' optiuni records the requested cascades as "C:" plus U or -
                                    ' for update and D or - for delete, e.g. "C:UD" when both
                                    ' cascade. The retry path overwrites it with a * in the slot
                                    ' of each cascade it drops.
                                    Dim optiuni As String = "C:"

                                    If key.UpdateRule = ADOX.RuleEnum.adRICascade Then
                                        _sqls &= vbCrLf & "   ON UPDATE CASCADE"
                                        optiuni &= "U"
                                    Else
                                        optiuni &= "-"
                                    End If

                                    If key.DeleteRule = ADOX.RuleEnum.adRICascade Then
                                        _sqls &= vbCrLf & "   ON DELETE CASCADE"
                                        optiuni &= "D"
                                    Else
                                        optiuni &= "-"
                                    End If


' The Catch block loosens the statement and jumps back here. With both cascades, ON UPDATE CASCADE
' is removed first. A remaining ON DELETE CASCADE becomes ON UPDATE CASCADE. A remaining ON UPDATE
' CASCADE is removed and the pair is logged. A statement with no cascade left is rethrown.
Reincearca:
                                    Try
                                        utilDB.executeNonQuery(_sqls, cnn)

                                        _sqls = "ALTER TABLE [" & parinte & "] " & vbCrLf & _
                                                "   CHECK CONSTRAINT [FK__" & "__" & parinte & "____" & copil & "]"

                                        utilDB.executeNonQuery(_sqls, cnn)

                                    Catch ex As Exception
                                        ' On a name clash the owning and referenced table names
                                        ' swap places in the constraint name before retrying, e.g.
                                        ' FK____Resursa____Deviz becomes FK____Deviz____Resursa.
                                        If ex.Message.Contains("There is already an object named '" & "FK__" & "__" & parinte & "____" & copil & "' in the database.") Then
                                            _sqls = _sqls.Replace("FK__" & "__" & parinte & "____" & copil, "FK__" & "__" & copil & "____" & parinte)
                                            GoTo Reincearca

                                        ElseIf _sqls.Contains("ON UPDATE CASCADE") And _sqls.Contains("ON DELETE CASCADE") Then
                                            _sqls = _sqls.Replace("ON UPDATE CASCADE", "")
                                            optiuni = "C:*D"
                                            GoTo Reincearca
                                        ElseIf _sqls.Contains("ON DELETE CASCADE") Then
                                            _sqls = _sqls.Replace("ON DELETE CASCADE", "ON UPDATE CASCADE")
                                            optiuni = "C:U*"
                                            GoTo Reincearca
                                        ElseIf _sqls.Contains("ON UPDATE CASCADE") Then
                                            _sqls = _sqls.Replace("ON UPDATE CASCADE", "")
                                            optiuni = "C:**"

                                            ' The log lists the referenced table under Parinte and
                                            ' the owning table under Copil, one pair per relation
                                            ' whose cascades were all dropped.
                                            _createStructureErrors &= "Parinte:    " & copil & vbCrLf & _
                                                                      "  Copil:    " & parinte & vbCrLf & vbCrLf & vbCrLf
                                            GoTo Reincearca

                                        Else
                                            Throw ex
                                        End If
                                    End Try

                                Case ADOX.KeyTypeEnum.adKeyUnique

                                Case Else
                                    MsgBox(key.Type.ToString)

                            End Select
                        Next
                    End If
            End Select

        Next

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        ' cnn was closed after the commit, so it is reopened and a new transaction begun. That
        ' transaction is handed back through the ByRef tran for the caller's later steps.
        cnn.Open()
        tran = cnn.BeginTransaction


        ' Detaching the catalog before closing releases its use of the ADO connection; the Finally
        ' block then finds the connection closed and does nothing.
        catalog.ActiveConnection = Nothing
        cnn2.Close()


        Return tipRaportareProgres.Continuare

        Finally
            If cnn2.State <> ADODB.ObjectStateEnum.adStateClosed Then
                catalog.ActiveConnection = Nothing
                cnn2.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Copies every row of one Access table into the SQL Server table of the same name, inside the
    ''' given transaction.
    ''' </summary>
    Private Sub importContinutTabel(ByVal denumireTabel As String, ByVal cnn As Sqlclient.SqlConnection, ByVal tran As Sqlclient.SqlTransaction, ByVal caleDB As String)

        Dim dta As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim dr As DataRow
        Dim cnnDBMSA As String = utilDBMSAccess.CnnString(caleDB)


        _sqls = "SELECT [" & denumireTabel & "].* FROM [" & denumireTabel & "]"
        dta = New OleDb.OleDbDataAdapter(_sqls, cnnDBMSA)
        dt = New DataTable
        dta.Fill(dt)

        ' Fill leaves loaded rows Unchanged, which Update would ignore. Marking each row Added
        ' makes SqlDataAdapter.Update run the InsertCommand once per row.
        For Each dr In dt.Select()
            dr.SetAdded()
        Next

        ' An empty source table is skipped, and no insert command is built for it.
        If dt.Select.Length > 0 Then

            Dim sqlDta As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
            SetInsertCommandAdapter(dt, sqlDta, denumireTabel)
            sqlDta.InsertCommand.Connection = cnn
            ' The command timeout reuses the connection timeout value, in seconds.
            sqlDta.InsertCommand.CommandTimeout = cnn.ConnectionTimeout
            sqlDta.InsertCommand.Transaction = tran
            Try
                sqlDta.Update(dt)

            Finally

            End Try

        End If

    End Sub
    ''' <summary>
    ''' Builds an INSERT naming every column of dt in table order, with one parameter per column.
    ''' Each parameter is bound by SourceColumn to that column's Current value, so the adapter fills
    ''' the parameters from each row it inserts.
    ''' </summary>
    Public Shared Sub SetInsertCommandAdapter(ByRef dt As DataTable, ByRef adpSQL As SqlClient.SqlDataAdapter, ByVal denumireTabelDB As String)

        adpSQL.InsertCommand = New SqlClient.SqlCommand
        Dim strSQL As String

        Dim campuri As String = ""
        Dim par As String = ""

        Dim type As SqlDbType

        'insert command
        For Each cln As DataColumn In dt.Columns

            ' The parameter type comes from the .NET column type: Int16 and Int32 both go as Int,
            ' String goes as Text, and any unlisted type falls back to Bit.
            Select Case cln.DataType.Name
                Case "Int32", "Int16"
                    type = SqlDbType.Int
                Case "String"
                    type = SqlDbType.Text
                Case "DateTime"
                    type = SqlDbType.DateTime
                Case "Double"
                    type = SqlDbType.Float
                Case "Boolean"
                    type = SqlDbType.Bit
                Case "Int64"
                    type = SqlDbType.BigInt
                Case "Decimal"
                    type = SqlDbType.Money
                Case "Byte"
                    type = SqlDbType.TinyInt
                Case "Single"
                    type = SqlDbType.Real
                Case "Byte[]"
                    type = SqlDbType.VarBinary
                Case "Guid"
                    type = SqlDbType.UniqueIdentifier
                Case Else
                    type = SqlDbType.Bit
            End Select


            ' A character that is not valid in a parameter name, such as a hyphen or a space,
            ' becomes an underscore, e.g. column Pret-Unitar gets @par_Pret_Unitar. The bracketed
            ' column name in the INSERT keeps the original characters.
            adpSQL.InsertCommand.Parameters.Add(New SqlClient.SqlParameter("@par_" & System.Text.RegularExpressions.Regex.Replace(cln.ColumnName, "\W", "_"), type, 0, ParameterDirection.Input, 18, 0, "" & cln.ColumnName & "", DataRowVersion.Current, False, Nothing, "", "", ""))

            ' The column list and the parameter list grow in the same loop, so their positions
            ' match. For example, columns A and B give ([A], [B]) VALUES(@par_A, @par_B).
            If campuri.Length > 0 Then campuri = campuri & ", "
            campuri = campuri & "[" & cln.ColumnName & "]"

            If par.Length > 0 Then par = par & ", "
            par = par & "@par_" & System.Text.RegularExpressions.Regex.Replace(cln.ColumnName, "\W", "_")

        Next

        strSQL = " INSERT INTO [" & denumireTabelDB & "]" & vbCrLf & _
                 "   (" & campuri & ")" & vbCrLf & _
                 " VALUES(" & par & ")"

        adpSQL.InsertCommand.CommandText = strSQL
    End Sub
    ''' <summary>
    ''' Creates a two-column table named by FrmSelectDB.DenumireTabelIdentificatorUnic. It stores
    ''' one row holding FrmSelectDB.ValoareCampIdentificatorUnic with SelectedForDelete = 0, both
    ''' steps inside tran.
    ''' </summary>
    Private Sub creareIdentificatorGarneTo(ByRef cnn As Sqlclient.SqlConnection, ByRef tran As Sqlclient.SqlTransaction)
        _sqls = "   CREATE TABLE [" & FrmSelectDB.DenumireTabelIdentificatorUnic & "]" & vbCrLf & _
                "   (" & vbCrLf & _
                "       " & FrmSelectDB.DenumireCampIdentificatorUnic & " VARCHAR(MAX)," & vbCrLf & _
                "       SelectedForDelete BIT" & vbCrLf & _
                "   )"

        utilDB.executeNonQuery(_sqls, cnn, tran)


        _sqls = "   INSERT INTO [" & FrmSelectDB.DenumireTabelIdentificatorUnic & "]" & vbCrLf & _
                "       (" & FrmSelectDB.DenumireCampIdentificatorUnic & ", SelectedForDelete)" & vbCrLf & _
                "   VALUES" & vbCrLf & _
                "       (@valoareIdentificator, 0)"


        Using cmd As New SqlCommand(_sqls, cnn, tran)
            ' A Nothing identifier value is stored as an empty string rather than NULL. The value
            ' is passed as a parameter, while the table and column names are concatenated into the
            ' SQL text.
            cmd.Parameters.AddWithValue("@valoareIdentificator", If(FrmSelectDB.ValoareCampIdentificatorUnic, ""))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
