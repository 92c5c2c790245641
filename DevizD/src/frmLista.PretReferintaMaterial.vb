' Applies reference prices to the material rows of a price-list grid by running SQL updates on a
' temporary resource table, in three variants: a chosen reference index, the highest converted
' price and the average converted price. Each method walks either the selected grid rows or all of
' them. It skips rows of deleted resources and rows whose price cell is read-only, and runs every
' statement on one connection inside one transaction that is committed after the loop. _tipLista
' decides whether the Decontare-suffixed column set or the plain one is written. An optional date
' interval kept in the Tag of tsmiPretReferintaLimitareDataMaterial narrows which reference prices
' count, and each method reloads the grid data afterwards.
Imports System.Data.SqlClient
Imports Utilitare
Imports Utilitare.Constante
Imports GarneTo.Utilitare
Imports System.Globalization.CultureInfo
Imports GarneTo.ClipboardValues
Imports System.Linq
Imports GarneTo.Utilitare.Optim
Imports System.Data.Linq.SqlClient


Imports System.Data.OleDb

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tree whose selected node supplies the codNod used to look up the euro rate in the highest
    ''' and average variants, so a node must be selected before those run.
    ''' </summary>
    Friend WithEvents trvDevize As GarneTo.DataSourceComponents.Investitii_DataSourceTreeview


#Region ""
    ''' <summary>
    ''' Copies the stored price of one reference index into each eligible row, keeping the price's
    ''' own currency. Without an interval, the index comes once from the Versiune table; with one,
    ''' it is looked up per material.
    ''' </summary>
    Private Sub pretReferintaMaterialActual(ByVal tipAplicare As tipAplicarePret)

        ' In selection mode an empty selection means nothing to do, so the method returns before
        ' any connection is opened. In the all-rows mode it always continues.
        If dgvListaPreturiMateriale.SelectedRows.Count = 0 _
            AndAlso tipAplicare = tipAplicarePret.Selectie Then

            Exit Sub
        End If


        Cursor = Cursors.WaitCursor

        Dim codDeviz As String
        ' The value is pasted inside IN (...) in the update, so it must already be a
        ' comma-separated list of codes that is valid SQL text.
        codDeviz = Me.getCoduriDeviz

        Dim sqlConnection As SqlConnection
        sqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection.Open()
        'Setez un tranzactie
        Dim tr As SqlTransaction

        ' All updates of the loop share this transaction, so either every row is priced or, on an
        ' exception before Commit, none is.
        tr = sqlConnection.BeginTransaction()

        Try
            Dim cmdDecontare As SqlCommand
            Dim sqlText As String
            Dim dataInceput As DateTime = DateTime.MinValue
            Dim sqlDataReader As SqlDataReader
            Dim indexPret As Long = 0

            sqlText = ""

            ' The command is bound to the transaction once and only its CommandText changes
            ' afterwards. SqlClient rejects commands on a connection with an open transaction
            ' unless they carry that transaction.
            cmdDecontare = New SqlCommand(sqlText, sqlConnection, tr)

            ' Without a date interval the same index from Versiune serves every row, so it is read
            ' once before the loop.
            If tsmiPretReferintaLimitareDataMaterial.Tag Is Nothing Then

                sqlText = "SELECT PrefixPretRef FROM Versiune"
                indexPret = getLongValue(utilDB.executeScalar(sqlText))


                sqlText = "SELECT DataPretRef FROM Versiune"
                dataInceput = getDateValue(utilDB.executeScalar(sqlText))
            End If


            ' Typed as IEnumerable so that both SelectedRows and Rows can be walked by the same
            ' loop.
            Dim dgvrs As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                dgvrs = dgvListaPreturiMateriale.SelectedRows
            Else
                dgvrs = dgvListaPreturiMateriale.Rows
            End If


            Dim dgvr As DataGridViewRow
            Dim rDate As dsListaPreturi.MaterialeRow

            For Each dgvr In dgvrs
                ' Each grid row is expected to be bound to a DataRowView over a Materiale row; any
                ' other binding makes the cast throw.
                rDate = DirectCast(DirectCast(dgvr.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                ' Rows marked with the deleted-resource code get no price.
                If rDate.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                ' The read-only check looks at the column that would actually be written: the
                ' settlement price for Decontari lists, the normal price otherwise. Read-only rows
                ' are reported and skipped.
                If _tipLista = enum_TipEditor.Decontari Then
                    If dgvr.Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then

                        Me.AfiseazaAvertizarePretReadOnly()
                        Continue For

                    End If

                Else
                    If dgvr.Cells(Me.dgvtbcMaterial_Pret.Name).ReadOnly Then

                        Me.AfiseazaAvertizarePretReadOnly()
                        Continue For

                    End If

                End If


                ' With an interval, the index is found per material. MAX is taken separately on
                ' the index and on the date, so both are the largest values among the material's
                ' prices whose date lies in the interval.
                If Me.tsmiPretReferintaLimitareDataMaterial.Tag IsNot Nothing Then

                Dim proprietatiInterval As frmInterval.ProprietatiInterval
                Dim sqlText1 As String
                sqlText = "   SELECT MAX(IR.IndexPretReferinta) AS IndexPretReferinta, MAX(IR.DataPretReferinta) AS Data " & vbCrLf & _
                                                          "   FROM PretMaterialTehnologic PMT " & vbCrLf & _
                                                          "       INNER JOIN IndexReferinta IR" & vbCrLf & _
                                                          "            ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                                                          "   WHERE PMT.codMaterial = " & rDate.codSursa.ToString

                    proprietatiInterval = DirectCast(Me.tsmiPretReferintaLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)

                    ' DataInString turns the interval bounds into SQL date text appended to the
                    ' WHERE clause.
                    sqlText &= vbCrLf & "       AND DataPretReferinta BETWEEN " & DataInString(proprietatiInterval.DataInceput) & " AND " & DataInString(proprietatiInterval.DataSfarsit)

                    cmdDecontare.CommandText = sqlText

                    sqlDataReader = cmdDecontare.ExecuteReader()

                    sqlText1 = ""

                    ' An aggregate query without GROUP BY always returns one row. Its values are
                    ' NULL when no price of the material falls in the interval, and then indexPret
                    ' and dataInceput are not changed here.
                    If sqlDataReader.Read = True Then

                        If Not IsDBNull(sqlDataReader("Data")) Then

                            dataInceput = DateTime.Parse(sqlDataReader("Data").ToString)
                            indexPret = sqlDataReader("IndexPretReferinta")

                        End If
                    End If

                    sqlDataReader.Close()

                End If

                ' An index of 0 means no reference index was found, so the row is left unpriced.
                If indexPret <> 0 Then

                    Dim strTipDecontare As String = ""

                    If _tipLista = enum_TipEditor.Decontari Then
                        strTipDecontare = "Decontare"
                    End If

                    ' The suffix selects the column family. For example, with strTipDecontare =
                    ' "Decontare" the first assignment becomes PretUnitarDecontare = PMT.Pret,
                    ' while for other lists it is PretUnitar = PMT.Pret. The inner joins to the
                    ' CPSA link, CPSA and CAEN mean that a material with no CPSA/CAEN
                    ' classification gets no update. The filters limit the change to material rows
                    ' (Tip = 1, UM not '%') of the listed estimates and of this resource.
                    sqlText = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                        "   SET " & vbCrLf & _
                        "         PretUnitar" & strTipDecontare & " = PMT.Pret" & vbCrLf & _
                        "       , Moneda" & strTipDecontare & " = PMT.Moneda" & vbCrLf & _
                        "       , SursaPret" & strTipDecontare & " = '" & utilListePreturi.SursaPret.PretActIRef.ToString & "'" & vbCrLf & _
                        "       , DataSetarePret" & strTipDecontare & " = GETDATE()" & vbCrLf & _
                        "       , Data" & strTipDecontare & " = IR.DataPretReferinta" & vbCrLf & _
                        "       , SimbolOferta" & strTipDecontare & " = MT.codEx" & vbCrLf & _
                        "       , DenumireOferta" & strTipDecontare & " = MT.Denumire" & vbCrLf & _
                        "       , UMOferta" & strTipDecontare & " = MT.UM" & vbCrLf & _
                        "       , codPartener" & strTipDecontare & " = 0" & vbCrLf & _
                        "       , Furnizor" & strTipDecontare & " = 'Pret de referinta'" & vbCrLf & _
                        "       , codGrup1Oferta" & strTipDecontare & " = CAEN.codCAEN" & vbCrLf & _
                        "       , codGrup2Oferta" & strTipDecontare & " = CPSA.codCPSA" & vbCrLf & _
                        "       , DenumireGrup1Oferta" & strTipDecontare & " = CAEN.Denumire" & vbCrLf & _
                        "       , DenumireGrup2Oferta" & strTipDecontare & " = CPSA.Denumire" & vbCrLf & _
                        "       , IndexPretReferinta" & strTipDecontare & " = IR.IndexPretReferinta" & vbCrLf & _
                        "       , codPretSursa" & strTipDecontare & " = 0 " & vbCrLf & _
                        "   FROM " & _denumTabelResursaTMP & " res " & vbCrLf & _
                        "       INNER JOIN MaterialTehnologic MT" & vbCrLf & _
                        "            ON res.codSursa = MT.codMaterial " & vbCrLf & _
                        "       INNER JOIN PretMaterialTehnologic PMT" & vbCrLf & _
                        "            ON MT.codMaterial = PMT.codMaterial " & vbCrLf & _
                        "       INNER JOIN IndexReferinta IR" & vbCrLf & _
                        "            ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                        "       INNER JOIN Link_MaterialTehnologic_CPSA LMTC" & vbCrLf & _
                        "            ON Mt.codMaterial = LMTC.codMaterial " & vbCrLf & _
                        "       INNER JOIN CPSA" & vbCrLf & _
                        "            ON LMTC.codCPSA = CPSA.codCPSA " & vbCrLf & _
                        "           AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                        "       INNER JOIN CAEN" & vbCrLf & _
                        "            ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                        "   WHERE   MT.codMaterial = " & rDate.codSursa & vbCrLf & _
                        "       AND codDeviz IN (" & codDeviz & ")" & vbCrLf & _
                        "       AND res.codResursa = " & rDate.codResursa & vbCrLf & _
                        "       AND IR.IndexPretReferinta = " & indexPret & vbCrLf & _
                        "       AND res.Tip = 1" & vbCrLf & _
                        "       AND res.UM <> '%'"

                    ' Only temporary-table rows whose Cod, DenumireAlternativa and UM match the
                    ' grid row are changed. Single quotes are doubled so values that contain
                    ' apostrophes stay inside their literals.
                    sqlText &= "       AND res.Cod='" & rDate.Cod.ToString.Replace("'", "''") & "'" & _
                            "       AND res.DenumireAlternativa='" & rDate.DenumireAlternativa.ToString.Replace("'", "''") & "'" & _
                            "       AND res.UM='" & rDate.UM.ToString.Replace("'", "''") & "'"

                    cmdDecontare.CommandText = sqlText
                    cmdDecontare.ExecuteNonQuery()

                End If
            Next

            ' Commit runs only after every row has been processed; an exception anywhere in the
            ' loop skips it.
            tr.Commit()


        Finally
            Try
                ' Rollback is always attempted. After a successful Commit it throws and the empty
                ' Catch absorbs that; otherwise it undoes the partial updates. The exception
                ' itself still propagates past the refresh calls below.
                tr.Rollback()
            Catch

            End Try
            sqlConnection.Close()
        End Try

        ' Reloads the materials grid so the prices written to the temporary table become visible.
        fillMateriale()

        enableBtnSalvare()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Picks, for each material, the reference price that is highest once euro prices are converted
    ''' to lei. It writes that value as a lei amount together with the index it came from.
    ''' </summary>
    Private Sub pretReferintaMaterialMaxim(ByVal tipAplicare As tipAplicarePret)

        If dgvListaPreturiMateriale.SelectedRows.Count = 0 _
            AndAlso tipAplicare = tipAplicarePret.Selectie Then

            Exit Sub
        End If


        Cursor = Cursors.WaitCursor

        Dim codDeviz As String
        codDeviz = Me.getCoduriDeviz

        Dim sqlConnection As SqlConnection
        sqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)

        Dim cursEuro As Decimal
        ' The euro rate belongs to the node selected in trvDevize, so the same rate converts every
        ' row of this run.
        cursEuro = ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs

        Dim cursEuroXml As String
        ' The rate is turned into text because it is concatenated into the SQL three times.
        cursEuroXml = utilDB.VirgulaInPunctDec(cursEuro)


        sqlConnection.Open()
        'Setez un tranzactie
        Dim tr As SqlTransaction

        tr = sqlConnection.BeginTransaction()

        Try


            Dim dgvrs As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                dgvrs = dgvListaPreturiMateriale.SelectedRows
            Else
                dgvrs = dgvListaPreturiMateriale.Rows
            End If

            Dim dgvr As DataGridViewRow
            Dim rDate As dsListaPreturi.MaterialeRow

            For Each dgvr In dgvrs
                rDate = DirectCast(DirectCast(dgvr.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                If rDate.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                If _tipLista = enum_TipEditor.Decontari Then
                    If dgvr.Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then

                        Me.AfiseazaAvertizarePretReadOnly()
                        Continue For

                    End If

                Else
                    If dgvr.Cells(Me.dgvtbcMaterial_Pret.Name).ReadOnly Then

                        Me.AfiseazaAvertizarePretReadOnly()
                        Continue For

                    End If

                End If


                Dim sqlText As String
                Dim cmdDecontare As SqlCommand

                Dim proprietatiInterval As frmInterval.ProprietatiInterval

                ' Selects the price rows of the material whose converted value equals the highest
                ' converted value. For example, with rate 4.9, a price of 100 euro becomes 490 and
                ' beats a price of 450 lei, so 490 and the euro row's index are returned.
                sqlText = "   SELECT PMT.IndexPretReferinta, CASE WHEN Moneda='euro' THEN Pret*" & cursEuroXml & " ELSE Pret END AS Pret " & vbCrLf & _
                                "   FROM PretMaterialTehnologic PMT " & vbCrLf & _
                                "       INNER JOIN IndexReferinta IR" & vbCrLf & _
                                "            ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                                "   WHERE   codMaterial = " & rDate.codSursa.ToString & " " & vbCrLf & _
                                "       AND CASE WHEN Moneda='euro' THEN Pret*" & cursEuroXml & " ELSE Pret END=" & vbCrLf & _
                                "           (" & vbCrLf & _
                                "               SELECT MAX(CASE WHEN Moneda='euro' THEN Pret*" & cursEuroXml & " ELSE Pret END) " & vbCrLf & _
                                "               FROM PretMaterialTehnologic " & vbCrLf & _
                                "               WHERE codMaterial=" & rDate.codSursa.ToString

                ' The interval is appended inside the still-open subquery, so it limits which
                ' prices compete for the maximum. The outer query then returns rows with that
                ' converted value.
                If Me.tsmiPretReferintaLimitareDataMaterial.Tag IsNot Nothing Then
                    proprietatiInterval = DirectCast(Me.tsmiPretReferintaLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)

                    sqlText &= vbCrLf & "                   AND DataPretReferinta BETWEEN " & DataInString(proprietatiInterval.DataInceput) & " AND " & DataInString(proprietatiInterval.DataSfarsit)

                End If

                ' Closes the subquery opened in the MAX condition; this must come after the
                ' optional interval clause.
                sqlText &= vbCrLf & _
                        "           )"

                cmdDecontare = New SqlCommand(sqlText, sqlConnection, tr)
                ' A new command is created per row on the same transaction and is reused below for
                ' the update.
                Dim sqlDataReader As SqlDataReader = cmdDecontare.ExecuteReader()

                Dim pret As Decimal = 0
                Dim indexPret As Long = 0
                Dim sqlText1 As String = ""

                ' When several price rows tie on the maximum, only the first one read is used.
                If sqlDataReader.Read = True Then

                    If Not IsDBNull(sqlDataReader("Pret")) Then
                        pret = sqlDataReader("Pret")
                        ' Column 0 is IndexPretReferinta, read with GetInt64, so the column must
                        ' be stored as a 64-bit integer for this call to succeed.
                        indexPret = sqlDataReader.GetInt64(0)

                    End If
                End If

                sqlDataReader.Close()

                ' Reset on every row; the Decontare suffix applies only to Decontari lists.
                Dim strTipDecontare As String = ""

                If _tipLista = enum_TipEditor.Decontari Then
                    strTipDecontare = "Decontare"
                End If

                ' Unlike the chosen-index variant, the price is the already converted literal and
                ' the currency is fixed to 'lei'. When no price was found, pret and indexPret stay
                ' 0, and the filter on index 0 then decides whether any row changes.
                sqlText = "   UPDATE " & _denumTabelResursaTMP & " " & vbCrLf & _
                "   SET " & vbCrLf & _
                "         PretUnitar" & strTipDecontare & " = " & utilDB.VirgulaInPunctDec(pret) & vbCrLf & _
                "       , Moneda" & strTipDecontare & " = 'lei'" & vbCrLf & _
                "       , SursaPret" & strTipDecontare & " = '" & utilListePreturi.SursaPret.PretActIRef.ToString & "'" & vbCrLf & _
                "       , DataSetarePret" & strTipDecontare & " = GETDATE()" & vbCrLf & _
                "       , Data" & strTipDecontare & " = IR.DataPretReferinta" & vbCrLf & _
                "       , SimbolOferta" & strTipDecontare & " = MT.codEx" & vbCrLf & _
                "       , DenumireOferta" & strTipDecontare & " = MT.Denumire" & vbCrLf & _
                "       , UMOferta" & strTipDecontare & " = MT.UM" & vbCrLf & _
                "       , codPartener" & strTipDecontare & " = 0" & vbCrLf & _
                "       , Furnizor" & strTipDecontare & " = 'Pret de referinta'" & vbCrLf & _
                "       , codGrup1Oferta" & strTipDecontare & " = CAEN.codCAEN" & vbCrLf & _
                "       , codGrup2Oferta" & strTipDecontare & " = CPSA.codCPSA" & vbCrLf & _
                "       , DenumireGrup1Oferta" & strTipDecontare & " = CAEN.Denumire" & vbCrLf & _
                "       , DenumireGrup2Oferta" & strTipDecontare & " = CPSA.Denumire" & vbCrLf & _
                "       , IndexPretReferinta" & strTipDecontare & " = IR.IndexPretReferinta" & vbCrLf & _
                "       , codPretSursa" & strTipDecontare & " = 0 " & vbCrLf & _
                "   FROM " & _denumTabelResursaTMP & " res " & vbCrLf & _
                "       INNER JOIN MaterialTehnologic MT" & vbCrLf & _
                "            ON res.codSursa = MT.codMaterial " & vbCrLf & _
                "       INNER JOIN PretMaterialTehnologic PMT" & vbCrLf & _
                "            ON MT.codMaterial = PMT.codMaterial" & vbCrLf & _
                "       INNER JOIN IndexReferinta IR " & vbCrLf & _
                "            ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                "       INNER JOIN Link_MaterialTehnologic_CPSA LMTC" & vbCrLf & _
                "            ON Mt.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "       INNER JOIN CPSA" & vbCrLf & _
                "            ON LMTC.codCPSA = CPSA.codCPSA " & vbCrLf & _
                "           AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                "       INNER JOIN CAEN" & vbCrLf & _
                "            ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                "   WHERE   MT.codMaterial = " & rDate.codSursa & vbCrLf & _
                "       AND codDeviz IN (" & codDeviz & ") " & vbCrLf & _
                "       AND res.codResursa = " & rDate.codResursa & vbCrLf & _
                "       AND IR.IndexPretReferinta = " & indexPret & vbCrLf & _
                "       AND res.Tip = 1 AND res.UM <> '%'"

                ' The same row-matching filters as in the chosen-index variant, with apostrophes
                ' doubled.
                sqlText &= "       AND res.Cod='" & rDate.Cod.ToString.Replace("'", "''") & "'" & _
                    "       AND res.DenumireAlternativa='" & rDate.DenumireAlternativa.ToString.Replace("'", "''") & "'" & _
                    "       AND res.UM='" & rDate.UM.ToString.Replace("'", "''") & "'"

                cmdDecontare.CommandText = sqlText
                cmdDecontare.ExecuteNonQuery()
            Next

            tr.Commit()


        Finally
            Try
                tr.Rollback()
            Catch

            End Try
            sqlConnection.Close()
        End Try

        ' Supplier data is reloaded before the materials, because the update writes supplier
        ' fields too.
        fillFurnizori()

        fillMateriale()

        enableBtnSalvare()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets each eligible row to the average of the material's reference prices, converted to lei
    ''' with the selected node's euro rate. Unlike the other two variants, it does not switch to the
    ''' wait cursor.
    ''' </summary>
    Private Sub pretReferintaMaterialMediu(ByVal tipAplicare As tipAplicarePret)

        If dgvListaPreturiMateriale.SelectedRows.Count = 0 _
            AndAlso tipAplicare = tipAplicarePret.Selectie Then

            Exit Sub
        End If

        ' Used inside IN (...) below, so it must be SQL-ready list text.
        Dim codDeviz As String
        codDeviz = Me.getCoduriDeviz

        Dim cursEuro As Decimal
        ' Rate of the node selected in trvDevize, applied to every euro price averaged in this
        ' run.
        cursEuro = ClasaCursEuro.GetStructuraCursEuro(Me.trvDevize.SelectedDataSourceNode.DataSource.codNod).curs

        Dim cursEuroXml As String
        cursEuroXml = utilDB.VirgulaInPunctDec(cursEuro)

        Dim sqlConnection As SqlConnection
        sqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        sqlConnection.Open()

        'Setez un tranzactie
        Dim tr As SqlTransaction

        tr = sqlConnection.BeginTransaction()

        Try

            Dim dgvrs As IEnumerable

            If tipAplicare = tipAplicarePret.Selectie Then
                dgvrs = dgvListaPreturiMateriale.SelectedRows
            Else
                dgvrs = dgvListaPreturiMateriale.Rows
            End If

            Dim dgvr As DataGridViewRow
            Dim rDate As dsListaPreturi.MaterialeRow

            For Each dgvr In dgvrs
                rDate = DirectCast(DirectCast(dgvr.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                If rDate.codSursa = _valoareCodSursa_ResursaStearsa Then
                    Continue For
                End If

                If _tipLista = enum_TipEditor.Decontari Then
                    If dgvr.Cells(Me.dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then

                        Me.AfiseazaAvertizarePretReadOnly()
                        Continue For

                    End If

                Else
                    If dgvr.Cells(Me.dgvtbcMaterial_Pret.Name).ReadOnly Then

                        Me.AfiseazaAvertizarePretReadOnly()
                        Continue For

                    End If

                End If

                Dim sqlText As String

                Dim strTipDecontare As String = ""

                If _tipLista = enum_TipEditor.Decontari Then
                    strTipDecontare = "Decontare"
                End If

                ' The average comes from a derived table named pret. For example, with rate 5,
                ' prices of 100 euro and 400 lei average to (500 + 400) / 2 = 450 lei. The date
                ' columns get the current time and IndexPretReferinta gets 0, because the average
                ' belongs to no single index.
                sqlText = "   UPDATE " & _denumTabelResursaTMP & vbCrLf & _
                "	SET " & vbCrLf & _
                "	      PretUnitar" & strTipDecontare & " = pret.Pret" & vbCrLf & _
                "	    , Moneda" & strTipDecontare & " = 'lei'" & vbCrLf & _
                "	    , SursaPret" & strTipDecontare & " = '" & utilListePreturi.SursaPret.PMedRef.ToString & "'" & vbCrLf & _
                "	    , DataSetarePret" & strTipDecontare & " = GETDATE()" & vbCrLf & _
                "	    , Data" & strTipDecontare & " = GETDATE()" & vbCrLf & _
                "	    , SimbolOferta" & strTipDecontare & " = MT.codEx" & vbCrLf & _
                "	    , DenumireOferta" & strTipDecontare & " = MT.Denumire" & vbCrLf & _
                "	    , UMOferta" & strTipDecontare & " = MT.UM" & vbCrLf & _
                "	    , codPartener" & strTipDecontare & " = 0" & vbCrLf & _
                "	    , Furnizor" & strTipDecontare & " = 'Pret Mediu Referinta'" & vbCrLf & _
                "	    , codGrup1Oferta" & strTipDecontare & " = CAEN.codCAEN" & vbCrLf & _
                "	    , codGrup2Oferta" & strTipDecontare & " = CPSA.codCPSA" & vbCrLf & _
                "	    , DenumireGrup1Oferta" & strTipDecontare & " = CAEN.Denumire" & vbCrLf & _
                "	    , DenumireGrup2Oferta" & strTipDecontare & " = CPSA.Denumire" & vbCrLf & _
                "	    , IndexPretReferinta" & strTipDecontare & " = 0" & vbCrLf & _
                "	    , codPretSursa" & strTipDecontare & " = 0 " & vbCrLf & _
                "   FROM " & _denumTabelResursaTMP & " res " & vbCrLf & _
                "	    INNER JOIN " & vbCrLf & _
                "	        (" & vbCrLf & _
                "               SELECT codMaterial, AVG(CASE WHEN Moneda='euro' THEN Pret*" & cursEuroXml & " ELSE Pret END) AS Pret" & vbCrLf & _
                "               FROM PretMaterialTehnologic INNER JOIN IndexReferinta ON PretMaterialTehnologic.IndexPretReferinta =  IndexReferinta.IndexPretReferinta" & vbCrLf & _
                "               WHERE codMaterial=" & rDate.codSursa

                ' The interval goes into the derived table's WHERE clause, so it limits which
                ' prices enter the average.
                If Me.tsmiPretReferintaLimitareDataMaterial.Tag IsNot Nothing Then

                    Dim proprietatiInterval As frmInterval.ProprietatiInterval

                    proprietatiInterval = DirectCast(Me.tsmiPretReferintaLimitareDataMaterial.Tag, frmInterval.ProprietatiInterval)

                    sqlText &= vbCrLf & "       AND DataPretReferinta BETWEEN " & DataInString(proprietatiInterval.DataInceput) & " AND " & DataInString(proprietatiInterval.DataSfarsit)

                End If

                ' GROUP BY yields one average per material. If the material has no price in range,
                ' the derived table is empty, the inner join drops the row and nothing is updated.
                sqlText &= vbCrLf & _
                "               GROUP BY codMaterial" & vbCrLf & _
                "	        ) pret ON res.codSursa = pret.codMaterial " & vbCrLf & _
                "       INNER JOIN MaterialTehnologic MT " & vbCrLf & _
                "	         ON res.codSursa = MT.codMaterial " & vbCrLf & _
                "	    INNER JOIN Link_MaterialTehnologic_CPSA LMTC " & vbCrLf & _
                "            ON MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                "	    INNER JOIN CPSA " & vbCrLf & _
                "	         ON LMTC.codCPSA = CPSa.codCPSA " & vbCrLf & _
                "	        AND LMTC.codCAEN = CPSA.codCAEN " & vbCrLf & _
                "       INNER JOIN CAEN" & vbCrLf & _
                "	         ON CPSA.codCAEN = CAEN.codCAEN " & vbCrLf & _
                "   WHERE codDeviz IN (" & codDeviz & ") " & vbCrLf & _
                "	    AND res.codResursa = " & rDate.codResursa & vbCrLf & _
                "       AND res.Tip = 1 AND res.UM <> '%'"

                ' Restricts the change to temporary-table rows that match the grid row's Cod,
                ' DenumireAlternativa and UM.
                sqlText &= "       AND res.Cod='" & rDate.Cod.ToString.Replace("'", "''") & "'" & _
                        "       AND res.DenumireAlternativa='" & rDate.DenumireAlternativa.ToString.Replace("'", "''") & "'" & _
                        "       AND res.UM='" & rDate.UM.ToString.Replace("'", "''") & "'"

                ' Runs on the shared connection and transaction, so this variant's updates commit
                ' or roll back together.
                utilDB.executeNonQuery(sqlText, sqlConnection, tr)

            Next

            ' Reached only when every row succeeded; the Finally block below then attempts a
            ' Rollback, which throws after a Commit and is ignored.
            tr.Commit()


        Finally
            Try
                tr.Rollback()
            Catch

            End Try
            sqlConnection.Close()
        End Try

        ' Reloads suppliers and then materials so the averaged prices and the supplier label
        ' appear in the grid.
        fillFurnizori()

        fillMateriale()

        enableBtnSalvare()

    End Sub

#End Region

#Region "resurse tip material - Aplicare prin activare"


#End Region
End Class
