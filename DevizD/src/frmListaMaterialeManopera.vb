' Feeds the price-list form's materials table and grids, and its column-header menus. Edits
' written to _dtMateriale are normalised as they arrive: currencies, dates and unit text.
' pretActualMateriale walks the selected material rows inside one transaction, finds each one's
' newest supplier offer and newest reference price, writes the winner into the table named by
' _denumTabelResursaTMP, then commits and reloads through fillMateriale. Other handlers open
' beneficiary dialogs per selected row, validate numeric and date cells, and keep the header
' context menus consistent: each group item is enabled and shown only while one of its tagged
' children is enabled. Option Compare Text makes every = string comparison here case-insensitive,
' including column names and Tag values.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilListePreturi

Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents


Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region " Declaratii "

#End Region


#Region " Evenimente "

    ''' <summary>
    ''' Runs for every column change on _dtMateriale, whether typed in a grid or set in code, and
    ''' may replace e.ProposedValue before it is stored.
    ''' </summary>
    Private Sub _dtMateriale_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtMateriale.ColumnChanging
        ' Compared against the typed table's column names; under Option Compare Text a differently
        ' cased name still matches.
        Dim nameColoana As String = e.Column.ColumnName

        ' All four currency columns are reduced to exactly two stored values, "euro" or "lei".
        If nameColoana = _dtMateriale.MonedaColumn.ColumnName OrElse _
            nameColoana = _dtMateriale.MonedaDecontareColumn.ColumnName OrElse _
            nameColoana = _dtMateriale.MonedaFrahtColumn.ColumnName OrElse _
            nameColoana = _dtMateriale.MonedaFrahtDecontareColumn.ColumnName Then

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '       Reformatez valoarea si ma asigur ca va fi doar Lei, RON sau Euro
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Not e.ProposedValue Is Nothing AndAlso _
            e.ProposedValue.ToString.ToLower.StartsWith("eu") Then
                ' For example "EUR" or "Euro" lowercases to a string starting with "eu" and is
                ' stored as "euro"; "RON" is stored as "lei".
                e.ProposedValue = "euro"
            Else
                ' Everything else becomes "lei", including Nothing, blank text and DBNull (whose
                ' ToString is empty), so these columns never end up null through this path.
                e.ProposedValue = "lei"
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ElseIf nameColoana = _dtMateriale.DataColumn.ColumnName OrElse _
          nameColoana = _dtMateriale.DataDecontareColumn.ColumnName OrElse _
          nameColoana = _dtMateriale.DataFrahtColumn.ColumnName OrElse _
          nameColoana = _dtMateriale.DataFrahtDecontareColumn.ColumnName _
          Then

            ' The four date columns accept only text that DateTime.TryParse can read under the
            ' current culture.
            Dim valDate As DateTime
            If Not DateTime.TryParse(e.ProposedValue.ToString, valDate) Then
                ' Unreadable text is swapped for the row's current value, so the change becomes a
                ' no-op rather than an error; a DBNull proposal also fails to parse, so a date
                ' cannot be cleared here.
                e.ProposedValue = e.Row(e.Column.ColumnName)
            End If

        ElseIf nameColoana = _dtMateriale.UMColumn.ColumnName Then

            ' The unit column is capped at 20 characters: a 25-character unit keeps its first 20
            ' and loses the last 5.
            If e.ProposedValue.ToString.Length > 20 Then
                e.ProposedValue = e.ProposedValue.ToString.Substring(0, 20)
            End If

        End If
    End Sub

#End Region

#Region " Preluare Preturi de referinta "

    ''' <summary>
    ''' Preiau valorile preturilor pentru resursele de tip material selectate.
    ''' Pentru fiecare resursa se alege cel mai recent dintre pretul de referinta si pretul oferit de furnizor.
    ''' </summary>
    Private Sub pretActualMateriale()

        ' Returns before the wait cursor is shown or a connection is opened when nothing is
        ' selected.
        If dgvListaPreturiMateriale.SelectedRows.Count = 0 Then Exit Sub

        Dim sqlCmd As SqlClient.SqlCommand
        Dim dbCon As SqlClient.SqlConnection
        Dim coduriDeviz As String
        Dim cmdText As String
        Dim sqlReader As SqlClient.SqlDataReader

        Dim dataPret As DateTime
        Dim codPret As Long
        Dim indexPretReferinta As Long
        Dim dataIndexPretReferinta As DateTime
        Dim suffix As String
        Dim msg As String

        ' The wait cursor is reset in the Finally block, so it is restored even when a query
        ' throws.
        Me.Cursor = Cursors.WaitCursor

        ' suffix picks the column family the UPDATE writes: empty targets PretUnitar, Moneda and
        ' the rest; "Decontare" targets PretUnitarDecontare, MonedaDecontare and the rest.
        suffix = ""
        ' The returned list is pasted verbatim into the IN (...) clauses of both UPDATE statements
        ' below.
        coduriDeviz = getCoduriDeviz()

        ' One connection serves every selected row; it is opened once and closed in Finally.
        dbCon = New SqlConnection(dataBaseConnectionString)

        'sql-ul calculul listelor se efectueaza in cadrul unei tranzactii
        Dim transact As SqlClient.SqlTransaction

        ' incarc cursul Euro al numerarului la data importului
        Dim cursEuroNumerar As Decimal = ClasaCursEuro.GetStructuraCursEuro(trvDevize.SelectedDataSourceNode.DataSource.codNod).curs
        Dim cursEuroNumerarStr As String = VirgulaInPunctDec(cursEuroNumerar)

        dbCon.Open()

        ' Every command below is created with or reused from this transaction; SqlClient rejects
        ' commands on a connection with a pending transaction unless they carry it.
        transact = dbCon.BeginTransaction()

        ' There is no Catch: an exception on any row skips Commit, the Finally rollback discards
        ' the updates already made for earlier rows, and the exception propagates without
        ' fillMateriale being called.
        Try
            ' Only the selected grid rows are priced, one database round trip group per row.
            For Each dgvRow As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
                ' The grid row is mapped back to its typed MaterialeRow through the bound
                ' DataRowView to reach codSursa, codResursa, Cod, DenumireAlternativa and UM.
                Dim rowResursa As dsListaPreturi.MaterialeRow = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                ' se verifica daca resursa nu provine din alt deviz si daca nu este de tip cap de tabel
                If rowResursa.codSursa <> _valoareCodSursa_ResursaStearsa Then

                    ' in cazul in care tipul listei este decontare, se va verifica coloana specializata;
                    ' daca coloana de pret este blocata pentru modificari, se afiseaza avertizarea si se trece mai departe
                    If _tipLista = enum_TipEditor.Decontare Then
                        ' In Decontare mode the settlement price cell decides whether the row may
                        ' be repriced; in any other mode the regular price cell does. A read-only
                        ' cell shows the warning and skips that row, so several locked rows give
                        ' several warnings.
                        If dgvRow.Cells(dgvtbcMaterial_PretUnitarDecontare.Name).ReadOnly Then
                            AfiseazaAvertizarePretReadOnly()
                            Continue For
                        End If
                    ElseIf dgvRow.Cells(dgvtbcMaterial_Pret.Name).ReadOnly Then
                        AfiseazaAvertizarePretReadOnly()
                        Continue For
                    End If

                    ' extrag pretul ofertei celei mai recente, daca exista
                    sqlCmd = New SqlCommand("SELECT codPretMaterialOferta, Data " & vbCr & vbLf & _
                                          "FROM PretMaterialOferta PMO INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & vbCr & vbLf & _
                                          "   PMO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCr & vbLf & _
                                          "WHERE LMTMO.codMaterial = " & rowResursa.codSursa & vbCr & vbLf & _
                                          "   AND Data = (" & vbCr & vbLf & _
                                          "           SELECT MAX(Data) FROM PretMaterialOferta PMO INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & vbCr & vbLf & _
                                          "               PMO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCr & vbLf & _
                                          "           WHERE LMTMO.codMaterial = " & rowResursa.codSursa & ")", dbCon, transact)
                    ' Reset for each row so a material with no offer keeps codPret 0 and dataPret
                    ' MinValue, which the decision below reads as "no supplier price".
                    dataPret = DateTime.MinValue
                    codPret = 0

                    ' The query returns the offer price rows at the material's latest offer date;
                    ' if several share that date only the first one read is used.
                    sqlReader = sqlCmd.ExecuteReader
                    ' When the material has no offers, MAX returns NULL, Data = NULL matches
                    ' nothing, and Read returns False, leaving the defaults in place.
                    If sqlReader.Read AndAlso Not IsDBNull(sqlReader("Data")) Then
                        dataPret = DateTime.Parse(sqlReader("Data").ToString)
                        codPret = CLng(sqlReader("codPretMaterialOferta").ToString)
                    End If
                    ' The reader is closed before the command is reused, because a connection
                    ' without multiple active result sets allows only one open reader.
                    sqlReader.Close()

                    '   preiau data, index si valoarea pretului de referinta pentru material
                    sqlCmd.CommandText = "SELECT IR.IndexPretReferinta, MAX(IR.DataPretReferinta) AS Data FROM PretMaterialTehnologic PMT INNER JOIN IndexReferinta IR ON" & vbCr & vbLf & _
                                         "   PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCr & vbLf & _
                                         "WHERE PMT.codMaterial = " & rowResursa.codSursa & vbCr & vbLf & _
                                         "GROUP BY IR.IndexPretReferinta " & vbCr & vbLf & _
                                         "ORDER BY MAX(IR.DataPretReferinta) DESC"

                    ' The query groups by reference index, so each index comes back as its own row
                    ' with its own latest date. The latest index comes first, and only it is taken.
                    sqlReader = sqlCmd.ExecuteReader
                    ' Same reset as for the offer, so a material with no reference price ends with
                    ' index 0 and MinValue.
                    dataIndexPretReferinta = DateTime.MinValue
                    indexPretReferinta = 0
                    msg = ""
                    ' No PretMaterialTehnologic rows for the material means an empty result, and
                    ' Read returns False.
                    If sqlReader.Read AndAlso Not IsDBNull(sqlReader("Data")) Then
                        dataIndexPretReferinta = DateTime.Parse(sqlReader("Data").ToString)
                        indexPretReferinta = CLng(sqlReader("IndexPretReferinta"))
                    End If
                    sqlReader.Close()

                    ' in cazul in care data pretului de referinta are o valoare mai mare 
                    ' decedata pretului furnizorului se va apela la pretul de referinta
                    ' in cazul in care data pretului de referinta este anterioara
                    ' se va apela la pretul furnizorului.

                    ' Casuri:
                    '   - exista pret furnizor si nu exista pret de referinta
                    '   - exista pret de referinta si nu exista pret furnizor
                    '   - exista ambele si data pretului de referinta > data pretului furnizor
                    '   - exista ambele si data pretului de referinta < data pretului furnizor
                    '   - nu exista nici pret furnizor, nici pret de referinta

                    ' extrag denumirea de pret
                    If _tipLista = enum_TipEditor.Decontare Then suffix = "Decontare"

                    ' Nothing is written when both codes are 0. That also covers a material whose
                    ' only reference index is 0 and which has no offer, because index 0 cannot be
                    ' told apart from "none" here.
                    If codPret <> 0 OrElse indexPretReferinta <> 0 Then
                        ' The reference branch wins when there is no offer or the reference date
                        ' is strictly later. For example codPret 57 with the offer dated day 5 and
                        ' index 3 dated day 10 takes this branch. With equal dates, neither this
                        ' test nor the ElseIf holds when both exist, and the row is left
                        ' unchanged.
                        If codPret = 0 OrElse dataIndexPretReferinta > dataPret Then ' se va apela la pretul de referinta
                            '   construiesc sql-ul de actualizare a pretului
                            cmdText = "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & vbLf & _
                                 "	SET PretUnitar" & suffix & " = PMT.Pret" & vbCr & vbLf & _
                                 "	    , Moneda" & suffix & " = PMT.Moneda" & vbCr & vbLf & _
                                 "	    , SursaPret" & suffix & " = " & vbCr & vbLf & _
                                 "	            CASE WHEN IR.IndexPretReferinta = 0 " & vbCr & vbLf & _
                                 "	                THEN '" & SursaPret.PretInteriorDeBaza.ToString & "' " & vbCr & vbLf & _
                                 "	                ELSE '" & SursaPret.PretDeReferinta.ToString & "' " & vbCr & vbLf & _
                                 "	            END" & vbCr & vbLf & _
                                 "	    , DataSetarePret" & suffix & " = GETDATE()" & vbCr & vbLf & _
                                 "	    , Data" & suffix & " = IR.DataPretReferinta" & vbCr & vbLf & _
                                 "	    , SimbolOferta" & suffix & " = MT.codEx" & vbCr & vbLf & _
                                 "	    , DenumireOferta" & suffix & " = MT.Denumire" & vbCr & vbLf & _
                                 "	    , UMOferta" & suffix & " = MT.UM" & vbCr & vbLf & _
                                 "	    , codPartener" & suffix & " = 0" & vbCr & vbLf & _
                                 "	    , Furnizor" & suffix & " = 'Pret de referinta'" & vbCr & vbLf & _
                                 "	    , codGrup1Oferta" & suffix & " = CAEN.codCAEN" & vbCr & vbLf & _
                                 "	    , codGrup2Oferta" & suffix & " = CPSA.codCPSA" & vbCr & vbLf & _
                                 "	    , DenumireGrup1Oferta" & suffix & " = CAEN.Denumire" & vbCr & vbLf & _
                                 "	    , DenumireGrup2Oferta" & suffix & " = CPSA.Denumire" & vbCr & vbLf & _
                                 "	    , IndexPretReferinta" & suffix & " = IR.IndexPretReferinta" & vbCr & vbLf & _
                                 "	    , codPretSursa" & suffix & " = 0 " & vbCr & vbLf & _
                                 "   FROM " & _denumTabelResursaTMP & " res INNER JOIN MaterialTehnologic MT ON res.codSursa = MT.codMaterial INNER JOIN PretMaterialTehnologic PMT ON MT.codMaterial = PMT.codMaterial INNER JOIN " & vbCr & vbLf & _
                                 "       IndexReferinta IR ON PMT.IndexPretReferinta = IR.IndexPretReferinta INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON " & vbCr & vbLf & _
                                 "       Mt.codMaterial = LMTC.codMaterial INNER JOIN CPSA ON LMTC.codCPSA = CPSA.codCPSA AND LMTC.codCAEN = CPSA.codCAEN " & vbCr & vbLf & _
                                 "       INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN " & vbCr & vbLf & _
                                 "   WHERE MT.codMaterial = " & rowResursa.codSursa & " AND codDeviz IN (" & coduriDeviz & ") AND res.codResursa = " & rowResursa.codResursa & vbCr & vbLf & _
                                 "       AND IR.IndexPretReferinta = " & indexPretReferinta & " AND res.Tip = 1 AND res.UM <> '%'"

                            ' pentru depasirea situatiei in care este definit cu (' si ') acelasi material dar cu conversii diferite (de ex: cel.)
                            cmdText &= "       AND res.Cod=@Cod" & _
                                       "       AND res.DenumireAlternativa=@DenumireAlternativa" & _
                                       "       AND res.UM=@UM"

                            ' Cod, DenumireAlternativa and UM are passed as parameters and narrow
                            ' the UPDATE to rows that match this grid row, besides codSursa,
                            ' codDeviz and codResursa.
                            sqlCmd.CommandText = cmdText
                            sqlCmd.Parameters.AddWithValue("@Cod", rowResursa.Cod.ToString)
                            sqlCmd.Parameters.AddWithValue("@DenumireAlternativa", rowResursa.DenumireAlternativa.ToString)
                            sqlCmd.Parameters.AddWithValue("@UM", rowResursa.UM.ToString)
                            ' Only rows with Tip = 1 and a unit other than '%' are touched. The
                            ' inner joins to the material, its price, its CPSA link and CAEN mean
                            ' a material lacking any of those rows is not updated. SursaPret
                            ' stores the enum name: PretInteriorDeBaza for index 0,
                            ' PretDeReferinta otherwise.
                            sqlCmd.ExecuteNonQuery()

                        ElseIf indexPretReferinta = 0 OrElse dataPret > dataIndexPretReferinta Then ' se va apela la pretul oferit de furnizor
                            '   construiesc sql-ul de actualizare a pretului
                            cmdText = "   UPDATE " & _denumTabelResursaTMP & " " & vbCr & vbLf & _
                                 "	SET PretUnitar" & suffix & " = PM.Pret" & vbCr & vbLf & _
                                 "	    , Moneda" & suffix & " = PM.Moneda" & vbCr & vbLf & _
                                 "	    , SursaPret" & suffix & " = " & vbCr & vbLf & _
                                 "	            CASE WHEN PM.IndexPretReferinta = 0 " & vbCr & vbLf & _
                                 "	                THEN '" & SursaPret.PretInteriorDeBaza.ToString & "' " & vbCr & vbLf & _
                                 "	                ELSE '" & SursaPret.PretDeReferinta.ToString & "' " & vbCr & vbLf & _
                                 "	            END" & vbCr & vbLf & _
                                 "	    , DataSetarePret" & suffix & " = GETDATE()" & vbCr & vbLf & _
                                 "	    , Data" & suffix & " = PM.Data" & vbCr & vbLf & _
                                 "	    , SimbolOferta" & suffix & " = PM.SimbolOferta" & vbCr & vbLf & _
                                 "	    , DenumireOferta" & suffix & " = PM.DenumireOferta" & vbCr & vbLf & _
                                 "	    , UMOferta" & suffix & " = PM.UMOferta" & vbCr & vbLf & _
                                 "	    , codPartener" & suffix & " = PM.codPartener" & vbCr & vbLf & _
                                 "	    , Furnizor" & suffix & " = PM.DenumirePartener" & vbCr & vbLf & _
                                 "	    , codGrup1Oferta" & suffix & " = PM.codGrup1Oferta" & vbCr & vbLf & _
                                 "	    , codGrup2Oferta" & suffix & " = PM.codGrup2Oferta" & vbCr & vbLf & _
                                 "	    , DenumireGrup1Oferta" & suffix & " = PM.DenumireGrup1Oferta" & vbCr & vbLf & _
                                 "	    , DenumireGrup2Oferta" & suffix & " = PM.DenumireGrup2Oferta" & vbCr & vbLf & _
                                 "	    , IndexPretReferinta" & suffix & " = PM.IndexPretReferinta" & vbCr & vbLf & _
                                 "	    , codPretSursa" & suffix & " = PM.codPretMaterialOferta" & vbCr & vbLf & _
                                 "   FROM " & _denumTabelResursaTMP & " res INNER JOIN " & vbCr & vbLf & _
                                 "	    (" & vbCr & vbLf & _
                                 "			SELECT LMTMO.codMaterial, PMO.Pret, PMO.Moneda, PMO.Data, MO.codEx AS SimbolOferta, MO.Denumire AS DenumireOferta, " & vbCr & vbLf & _
                                 "				MO.UM AS UMOferta, MO.codPartener, P.Denumire AS DenumirePartener, LMOC.codCAEN AS codGrup1Oferta," & vbCr & vbLf & _
                                 "				LMOC.codCPSA AS codGrup2Oferta, CAEN.Denumire AS DenumireGrup1Oferta," & vbCr & vbLf & _
                                 "				CPSA.Denumire AS DenumireGrup2Oferta, PMO.codPretMaterialOferta, PMO.IndexPretreferinta " & vbCr & vbLf & _
                                 "			FROM PretMaterialOferta PMO INNER JOIN MaterialOferta MO ON PMO.codMaterialOferta = MO.codMaterialOferta" & vbCr & vbLf & _
                                 "				INNER JOIN Parteneri P ON MO.codPartener = P.codPartener INNER JOIN Link_MaterialOferta_CPSA LMOC ON" & vbCr & vbLf & _
                                 "				MO.codMaterialOferta = LMOC.codMaterialOferta INNER JOIN CPSA ON LMOC.codCPSA = CPSA.codCPSA AND" & vbCr & vbLf & _
                                 "				LMOC.codCAEN = CPSA.codCAEN INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN INNER JOIN " & vbCr & vbLf & _
                                 "				Link_MaterialTehnologic_MaterialOferta LMTMO ON MO.codMaterialOferta = LMTMO.codMaterialOferta" & vbCr & vbLf & _
                                 "			WHERE codMaterial = " & rowResursa.codSursa.ToString & "  AND PMO.codPretMaterialOferta = " & codPret.ToString & vbCr & vbLf & _
                                 "	    ) PM ON res.codSursa = PM.codMaterial " & vbCr & vbLf & _
                                 "   WHERE codDeviz IN (" & coduriDeviz & ") AND res.Tip = 1 AND res.UM <> '%'"

                            ' pentru depasirea situatiei in care este definit cu (' si ') acelasi material dar cu conversii diferite (de ex: cel.)
                            cmdText &= "       AND res.Cod=@Cod" & _
                                       "       AND res.DenumireAlternativa=@DenumireAlternativa" & _
                                       "       AND res.UM=@UM"

                            ' The supplier branch runs when there is no reference index or the
                            ' offer is strictly newer. Its subquery is pinned to the chosen
                            ' codPretMaterialOferta, so one price row is joined, and codPretSursa
                            ' records that code.
                            sqlCmd.CommandText = cmdText
                            sqlCmd.Parameters.AddWithValue("@Cod", rowResursa.Cod.ToString)
                            sqlCmd.Parameters.AddWithValue("@DenumireAlternativa", rowResursa.DenumireAlternativa.ToString)
                            sqlCmd.Parameters.AddWithValue("@UM", rowResursa.UM.ToString)

                            ' Unlike the reference branch, this UPDATE does not filter on
                            ' res.codResursa, so every resource in the listed devizes with the
                            ' same codSursa, Cod, DenumireAlternativa and UM gets the offer price.
                            ' The inner joins to partner, CPSA and CAEN drop offers missing any of
                            ' them.
                            sqlCmd.ExecuteNonQuery()
                        End If
                    End If
                End If

            Next

            ' se confirma tranzactia in baza de date
            transact.Commit()

        Finally
            ' se anuleaza tranzactia incepnd cu ultima valoare salvata in baza de date
            Try
                ' After a successful Commit the transaction is complete and Rollback throws, which
                ' the empty Catch absorbs. On the exception path it undoes every row's update.
                transact.Rollback()
            Catch
                ' nu fac nimic
            End Try

            ' inchid conexiunea DB
            dbCon.Close()

            ' Restores the cursor before any exception leaves the method; the success path resets
            ' it again after reloading.
            Me.Cursor = Cursors.Default
        End Try

        ' Reached only after Commit, so the grid reloads from the updated table.
        fillMateriale()

        ' Runs after the reload, once the rows carry their new prices.
        EnableBtnSalvare()

        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region " Actiuni pentru resursele de tip Material "

    ''' <summary>
    ''' Finds the work-place structure that owns the selected tree node, then opens one modal usage
    ''' dialog per selected material row with that structure code.
    ''' </summary>
    Private Sub tsmiUtilizareMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim codResursa As Long
        Dim sqlText As String
        Dim codNodStructura As Long

        Dim codStructura As Long = trvDevize.SelectedDataSourceNode.codNod

        ' Gets the parent structure codes of the selected node as a comma-separated list.
        sqlText = UtilInv.getCoduriStructuriParinte(codStructura.ToString, Nothing)
        ' Appends the node's own code, adding a comma only after a non-empty list: "4,9" becomes
        ' "4,9,12" and an empty list becomes "12".
        sqlText &= IIf(sqlText = "", "", ",").ToString & codStructura.ToString

        ' Keeps only the candidates at level LocDeMunca; if more than one qualifies, executeScalar
        ' takes the first row returned.
        sqlText = "SELECT codStructura FROM Structura WHERE codStructura IN (" & sqlText & ") AND Nivel=" & enumNivelStructura.LocDeMunca
        codNodStructura = utilDB.executeScalar(sqlText, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        Dim frmBeneficiar As frmResursaBeneficiar

        ' Dialogs open one after another; each ShowDialog blocks until closed before the next
        ' row's dialog appears.
        For Each dgvRow As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
            codResursa = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow).codResursa

            frmBeneficiar = New frmResursaBeneficiar(codNodStructura, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.UtilizareResursa)
            ' The Dezactivare/Reactivare pair brackets each modal dialog, so whatever the first
            ' call changes is restored once the dialog closes.
            Dezactivare_AlwaysOnTop_Caracteristici()
            frmBeneficiar.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next

    End Sub

    ''' <summary>
    ''' Same per-row dialog loop as the usage action, but it passes the selected node's own codNod
    ''' and opens with reason ResursaBeneficiar.
    ''' </summary>
    Private Sub tsmiMaterialBeneficiarPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMaterialBeneficiarPartial.Click
        Dim codStructura As Long = trvDevize.SelectedDataSourceNode.codNod
        Dim codResursa As Long

        For Each dgvRow As DataGridViewRow In dgvListaPreturiMateriale.SelectedRows
            codResursa = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow).codResursa
            Dim frmBeneficiar As New frmResursaBeneficiar(codStructura, codResursa, frmResursaBeneficiar.enum_MotivDeschidere.ResursaBeneficiar)
            Dezactivare_AlwaysOnTop_Caracteristici()
            frmBeneficiar.ShowDialog()
            Reactivare_AlwaysOnTop_Caracteristici()
        Next
    End Sub

    ''' <summary>
    ''' Copies each selected row's Cantitate into its CantitateBeneficiar cell; it handles the
    ''' clicks of two menu items.
    ''' </summary>
    Private Sub tsmiMaterialBeneficiarComplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMaterialBeneficiar.Click, tsmiMaterialBeneficiarComplet.Click
        Dim sqlCmd As SqlClient.SqlCommand
        Dim dbCon As SqlClient.SqlConnection
        Dim coduriDeviz As String

        ' Opens a connection and transaction around the copy even though the writes below go to
        ' grid cells, not commands.
        coduriDeviz = getCoduriDeviz()
        dbCon = New SqlConnection(dataBaseConnectionString)

        'sql-ul calculul listelor se efectueaza in cadrul unei tranzactii
        Dim transact As SqlClient.SqlTransaction
        dbCon.Open()
        transact = dbCon.BeginTransaction()
        Try
            ' The flag is True only while the cells are written, and Finally resets it even if a
            ' write throws.
            _ModificareAlteColoaneMaterial = True
            ' Only selected cells in the CantitateBeneficiar column are changed; selecting whole
            ' rows includes that column's cell, and cells in other columns are ignored.
            For Each dgvCell As DataGridViewCell In dgvListaPreturiMateriale.SelectedCells
                If dgvCell.OwningColumn.Name = dgvtbcMaterial_CantitateBeneficiar.Name Then
                    Dim dgvRow As DataGridViewRow = dgvCell.OwningRow
                    Dim rowMaterial As dsListaPreturi.MaterialeRow = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)
                    ' The source value is read from the bound row through the Cantitate column's
                    ' DataPropertyName, and writing dgvCell.Value pushes it through the grid's
                    ' binding into the row.
                    dgvCell.Value = rowMaterial(dgvtbcMaterial_Cantitate.DataPropertyName)
                End If
            Next
            'se confirma tranzactia in baza de date
            transact.Commit()
        Finally
            _ModificareAlteColoaneMaterial = False
            'se anuleaza tranzactia incepnd cu ultima valoare salvata in baza de date
            Try
                transact.Rollback()
            Catch
                'nu fac nimic
            End Try
            'inchid conexiunea DB
            dbCon.Close()
        End Try
    End Sub

#End Region
    
#Region " Validari campuri "


    ''' <summary>
    ''' Handles the utilaj, transport and fraht grids. With a handler attached, the grid no longer
    ''' shows its default error dialog, and with ThrowException left False the error is dropped.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvListaPreturiUtilaj.DataError, dgvListaPreturiTransport.DataError, dgvListaPreturiFraht.DataError
    End Sub

    ''' <summary>
    ''' Handles the utilaj and transport grids. A rejected value is reset from the bound row and
    ''' e.Cancel keeps the user in the cell.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvListaPreturiUtilaj.CellValidating, dgvListaPreturiTransport.CellValidating
        Dim dgvColoana As DataGridViewColumn = DirectCast(sender, DataGridView).Columns(e.ColumnIndex)
        Dim dgvRow As DataGridViewRow = DirectCast(sender, DataGridView).Rows(e.RowIndex)
        Dim dt As DateTime

        ' The match is by column Name, case-insensitive, so it applies to any column in the
        ' sending grid named like dgvtbcMaterial_DataPret.
        If dgvColoana.Name = dgvtbcMaterial_DataPret.Name Then
            If Not DateTime.TryParse(e.FormattedValue.ToString, dt) Then
                ' Text that is not a date under the current culture is replaced by the stored
                ' value before the edit is cancelled.
                dgvRow.Cells(dgvColoana.Name).Value = CType(dgvRow.DataBoundItem, DataRowView).Row(dgvColoana.DataPropertyName)
                e.Cancel = True
            End If
        ElseIf dgvColoana.ValueType Is GetType(Decimal) OrElse dgvColoana.ValueType Is GetType(Double) OrElse dgvColoana.ValueType Is GetType(Int64) Then
            ' Empty text passes. The check is made on the proposed text in
            ' e.FormattedValue, and IsNumeric follows the current culture's separators.
            If Convert.ToString(e.FormattedValue) <> "" AndAlso Not IsNumeric(e.FormattedValue) Then
                ' Under a comma-decimal culture "12,5" passes and "abc" is rejected; rejected text
                ' is reset from the bound row and the edit cancelled.
                dgvRow.Cells(dgvColoana.Name).Value = CType(dgvRow.DataBoundItem, DataRowView).Row(dgvColoana.DataPropertyName)
                e.Cancel = True
            End If
        End If
    End Sub

#End Region

#Region " Activare si dezactivare actiuni meniu contextual cap de tabel dgvListaPreturiMateriale "


    ''' <summary>
    ''' Each sender's Tag holds the name of a top-level item in cmsCapTabelMaterial. When any tagged
    ''' child changes its Enabled state, that group item is recomputed.
    ''' </summary>
    Private Sub tsmiMaterial_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMaterial_Cod.EnabledChanged, tsmiMaterial_DenumireAlternativa.EnabledChanged, tsmiMaterial_UM.EnabledChanged, tsmiMaterial_Cantitate.EnabledChanged, _
     tsmiMaterial_CantitateBeneficiar.EnabledChanged, tsmiMaterial_Pret.EnabledChanged, tsmiMaterial_Moneda.EnabledChanged, tsmiMaterial_DataPret.EnabledChanged, _
      tsmiMaterial_DenumirePartener.EnabledChanged, tsmiMaterial_PretUnitarIn.EnabledChanged, tsmiMaterial_ValoareIn.EnabledChanged, tsmiMaterial_Pondere.EnabledChanged, _
       tsmiMaterial_CantitateRealizata.EnabledChanged, tsmiMaterial_CantitateSuplimentara.EnabledChanged, tsmiMaterial_CantitateRenuntata.EnabledChanged, _
        tsmiMaterial_GreutateTotalaDecontare.EnabledChanged, tsmiMaterial_GrupaCAEN.EnabledChanged, tsmiMaterial_ICPCAEN.EnabledChanged, tsmiMaterial_ICPCAENDEcontare.EnabledChanged, _
         tsmiMaterial_ICTP.EnabledChanged, tsmiMaterial_ICTPDecontare.EnabledChanged, tsmiMaterial_CoeficientRevizuire.EnabledChanged, tsmiMaterial_ValoareIndecontare.EnabledChanged, _
          tsmiMaterial_PretUnitarDecontare.EnabledChanged, tsmiMaterial_MonedaDecontare.EnabledChanged, tsmiMaterial_dataDecontare.EnabledChanged, tsmiMaterial_FurnizorDecontare.EnabledChanged, _
            tsmiMaterial_PretUnitarInDecontare.EnabledChanged, tsmiMaterial_IndiceActualizare.EnabledChanged, tsmiMaterial_NrOferteFavorite.EnabledChanged, tsmiMaterial_Semnificativ.EnabledChanged, _
             tsmiMaterial_ResursaTransportataSantier.EnabledChanged, tsmiMaterial_TipPret.EnabledChanged

        ' Skipped until the form sets _initialisedComponent, so the EnabledChanged events raised
        ' while the designer builds the menus are ignored.
        If _initialisedComponent Then
            ' Looks up the group item by the Name stored in the sender's Tag, using the
            ' collection's string indexer.
            Dim tsmiElement As ToolStripMenuItem = CType(cmsCapTabelMaterial.Items(CType(sender, ToolStripMenuItem).Tag.ToString), ToolStripMenuItem)
            Dim enabledValue As Boolean = getEnabledValue(tsmiElement)
            ' Enabled and Visible are set together, so a group with no enabled children is hidden,
            ' not just greyed out.
            tsmiElement.Enabled = enabledValue
            tsmiElement.Visible = enabledValue
        End If

    End Sub

#End Region

#Region " Activare si dezactivare actiuni meniu contextual cap de tabel dgvListaPreturiFraht "


    ''' <summary>
    ''' Same group recomputation as the material menus, applied to the fraht header menu
    ''' cmsCapTabelFraht.
    ''' </summary>
    Private Sub tsmiFraht_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFraht_stringCalculFraht.EnabledChanged, _
    tsmiFraht_PretFraht.EnabledChanged, tsmiFraht_MonedaFraht.EnabledChanged, tsmiFraht_DataFraht.EnabledChanged, _
            tsmiFraht_MijlocTransport.EnabledChanged, tsmiFraht_TipFraht.EnabledChanged, tsmiFraht_ProprietateFraht.EnabledChanged, tsmiFraht_VitezaMedieFraht.EnabledChanged, tsmiFraht_CapacitateFraht.EnabledChanged, _
            tsmiFraht_PretFrahtIn.EnabledChanged, tsmiFraht_DistantaFraht.EnabledChanged, tsmiFraht_ValoareFraht.EnabledChanged, tsmiFraht_PondereFraht.EnabledChanged, tsmiFraht_CoeficientRevizuireFraht.EnabledChanged, _
            tsmiFraht_stringCalculFrahtdecontare.EnabledChanged, tsmiFraht_PretFrahtDecontare.EnabledChanged, tsmiFraht_MonedaFrahtDecontare.EnabledChanged, tsmiFraht_dataFrahtDecontare.EnabledChanged, _
            tsmiFraht_PretFrahtIndecontare.EnabledChanged, tsmiFraht_ValoareFrahtInDecontare.EnabledChanged, tsmiFraht_ProcentActualizareFraht.EnabledChanged, _
            tsmiFraht_GreutateTotala.EnabledChanged, tsmiFraht_Greutate.EnabledChanged, tsmiFraht_Cod.EnabledChanged, tsmiFraht_DenumireAlternativa.EnabledChanged, tsmiFraht_UM.EnabledChanged, tsmiFraht_Cantitate.EnabledChanged, tsmiFraht_DenumireTransport.EnabledChanged, tsmiFraht_DenumireGrupaMateriale.EnabledChanged
        ' Guarded by _initialisedComponent for the same reason as the material handler.
        If _initialisedComponent Then
            Dim tsmiElement As ToolStripMenuItem = CType(cmsCapTabelFraht.Items(CType(sender, ToolStripMenuItem).Tag.ToString), ToolStripMenuItem)
            Dim enabledValue As Boolean = getEnabledValue(tsmiElement)
            tsmiElement.Enabled = enabledValue
            tsmiElement.Visible = enabledValue
        End If
    End Sub

#End Region

#Region " Activare si dezactivare actiuni meniu contextual cap de tabel dgvListaPreturiManopera "


    ''' <summary>
    ''' Same group recomputation for the manopera header menu cmsCapTabelManopera.
    ''' </summary>
    Private Sub tsmiManopera_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiManopera_Cod.EnabledChanged, tsmiManopera_DenumireAlternativa.EnabledChanged, tsmiManopera_UM.EnabledChanged, _
     tsmiManopera_Cantitate.EnabledChanged, tsmiManopera_Pret.EnabledChanged, tsmiManopera_Moneda.EnabledChanged, tsmiManopera_DataPret.EnabledChanged, tsmiManopera_PretUnitarIn.EnabledChanged, _
      tsmiManopera_ValoareIn.EnabledChanged, tsmiManopera_Pondere.EnabledChanged, tsmiManopera_CantitateRealizata.EnabledChanged, tsmiManopera_CantitateSuplimentara.EnabledChanged, _
       tsmiManopera_CantitateRenuntata.EnabledChanged, tsmiManopera_ValoareIndecontare.EnabledChanged, tsmiManopera_PretDecontare.EnabledChanged, tsmiManopera_MonedaDecontare.EnabledChanged, _
        tsmiManopera_DataDecontare.EnabledChanged, tsmiManopera_PretUnitarInDecontare.EnabledChanged, tsmiManopera_ProcentActualizare.EnabledChanged, _
         tsmiManopera_TipPret.EnabledChanged
        ' Ignored until initialisation finishes.
        If _initialisedComponent Then
            Dim tsmiElement As ToolStripMenuItem = CType(cmsCapTabelManopera.Items(CType(sender, ToolStripMenuItem).Tag.ToString), ToolStripMenuItem)
            Dim enabledValue As Boolean = getEnabledValue(tsmiElement)
            tsmiElement.Enabled = enabledValue
            tsmiElement.Visible = enabledValue
        End If
    End Sub

#End Region

#Region " Activare si dezactivare actiuni meniu contextual cap de tabel dgvListaPreturiUtilaj "


    ''' <summary>
    ''' Same group recomputation for the utilaj header menu cmsCapTabelUtilaj.
    ''' </summary>
    Private Sub tsmiUtilaj_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiUtilaj_Cod.EnabledChanged, tsmiUtilaj_DenumireAlternativa.EnabledChanged, tsmiUtilaj_UM.EnabledChanged, tsmiUtilaj_Cantitate.EnabledChanged, _
     tsmiUtilaj_Pret.EnabledChanged, tsmiUtilaj_Moneda.EnabledChanged, tsmiUtilaj_DataPret.EnabledChanged, tsmiUtilaj_DenumirePartener.EnabledChanged, tsmiUtilaj_PretUnitarIn.EnabledChanged, _
      tsmiUtilaj_ValoareIn.EnabledChanged, tsmiUtilaj_Pondere.EnabledChanged, tsmiUtilaj_CantitateRealizata.EnabledChanged, tsmiUtilaj_CantitateSuplimentara.EnabledChanged, _
       tsmiUtilaj_CantitateRenuntata.EnabledChanged, tsmiUtilaj_ValoareTotalaDecontare.EnabledChanged, tsmiUtilaj_PretDecontare.EnabledChanged, tsmiUtilaj_MonedaDecontare.EnabledChanged, _
       tsmiUtilaj_DataPretDecontare.EnabledChanged, tsmiUtilaj_PretUnitarInDecontare.EnabledChanged, tsmiUtilaj_ProcentActualizare.EnabledChanged, _
        tsmiUtilaj_StringCalculPret.EnabledChanged, tsmiUtilaj_CoeficientRevizuire.EnabledChanged, tsmiUtilaj_StringCalculPretDecontare.EnabledChanged, tsmiUtilaj_TipPret.EnabledChanged
        ' Ignored until initialisation finishes.
        If _initialisedComponent Then
            Dim tsmiElement As ToolStripMenuItem = CType(cmsCapTabelUtilaj.Items(CType(sender, ToolStripMenuItem).Tag.ToString), ToolStripMenuItem)
            Dim enabledValue As Boolean = getEnabledValue(tsmiElement)
            tsmiElement.Enabled = enabledValue
            tsmiElement.Visible = enabledValue
        End If
    End Sub

#End Region

#Region " Activare si dezactivare actiuni meniu contextual cap de tabel dgvListaPreturiTransport "


    ''' <summary>
    ''' Same group recomputation for the transport header menu cmsCapTabelTransport.
    ''' </summary>
    Private Sub tsmiTransport_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTransport_Pret.EnabledChanged, tsmiTransport_Moneda.EnabledChanged, tsmiTransport_DataPret.EnabledChanged, tsmiTransport_DenumirePartener.EnabledChanged, _
   tsmiTransport_PretUnitarIn.EnabledChanged, tsmiTransport_ValoareIn.EnabledChanged, tsmiTransport_Pondere.EnabledChanged, tsmiTransport_CantitateRealizata.EnabledChanged, tsmiTransport_CantitateSuplimentara.EnabledChanged, tsmiTransport_CantitateRenuntata.EnabledChanged, _
   tsmiTransport_Cod.EnabledChanged, tsmiTransport_DenumireAlternativa.EnabledChanged, tsmiTransport_UM.EnabledChanged, tsmiTransport_Cantitate.EnabledChanged, _
   tsmiTransport_ValoareTotalaDecontare.EnabledChanged, tsmiTransport_PretDecontare.EnabledChanged, tsmiTransport_MonedaDecontare.EnabledChanged, _
   tsmiTransport_DataPretDecontare.EnabledChanged, tsmiTransport_PretConvertitDecontare.EnabledChanged, tsmiTransport_ProcentActualizare.EnabledChanged, tsmiTransport_StringCalculPret.EnabledChanged, _
   tsmiTransport_CoeficientRevizuire.EnabledChanged, tsmiTransport_StringCalculPretDecontare.EnabledChanged, tsmiTransport_TipPret.EnabledChanged


        ' Ignored until initialisation finishes.
        If _initialisedComponent Then
            Dim tsmiElement As ToolStripMenuItem = CType(cmsCapTabelTransport.Items(CType(sender, ToolStripMenuItem).Tag.ToString), ToolStripMenuItem)
            Dim enabledValue As Boolean = getEnabledValue(tsmiElement)
            tsmiElement.Enabled = enabledValue
            tsmiElement.Visible = enabledValue
        End If
    End Sub

#End Region

    ''' <summary>
    ''' ORs the Enabled state of the group's direct drop-down children whose Tag equals the group's
    ''' Name. Children tagged False, True and False give True, and a group with no tagged children
    ''' gives False.
    ''' </summary>
    Private Function getEnabledValue(ByVal tsmiGrupModificare As ToolStripMenuItem) As Boolean
        Dim tsiItem As ToolStripItem
        Dim retValue As Boolean = False

        ' Only direct DropDownItems are checked; separators and other non-menu items are skipped
        ' by the TypeOf test.
        For Each tsiItem In tsmiGrupModificare.DropDownItems
            ' The Tag comparison is case-insensitive under Option Compare Text; children with no
            ' Tag never count.
            If TypeOf tsiItem Is ToolStripMenuItem AndAlso Not tsiItem.Tag Is Nothing AndAlso tsiItem.Tag.ToString = tsmiGrupModificare.Name Then
                retValue = retValue Or tsiItem.Enabled
            End If
        Next

        Return retValue
    End Function

    ''' <summary>
    ''' One handler serves all the material header sub-menus. An untagged item acts as a filter; a
    ''' tagged item toggles its own check mark.
    ''' </summary>
    Private Sub cmsCapTabelMaterial_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsCapTabelMaterialDenumire.ItemClicked, cmsCapTabelMaterialCantitate.ItemClicked, cmsCapTabelMaterialCantitatiRealizate.ItemClicked, cmsCapTabelMaterialPretDecontare.ItemClicked, cmsCapTabelMaterialIndiciCaen.ItemClicked, cmsCapTabelMaterialPret.ItemClicked
        If TypeOf e.ClickedItem Is ToolStripMenuItem Then
            Dim tsmiClick As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)
            ' An untagged clicked item is a filter selector; tagged items are column entries.
            If tsmiClick.Tag Is Nothing Then
                Dim tsmiElement As ToolStripItem
                For Each tsmiElement In cmsCapTabelMaterial.Items
                    If Not tsmiElement.Tag Is Nothing Then
                        ' Shows only the top-level items whose Tag equals the clicked item's Name
                        ' and hides every other tagged item; untagged items keep their visibility.
                        tsmiElement.Visible = (tsmiElement.Tag.ToString = tsmiClick.Name)
                    End If
                Next
            Else
                ' Column entries flip their Checked state on each click; the item's Checked
                ' property is the state kept.
                tsmiClick.Checked = Not tsmiClick.Checked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter-or-toggle behaviour for the fraht header sub-menus over cmsCapTabelFraht.
    ''' </summary>
    Private Sub cmsCapTabelFraht_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsCapTabelFrahtGreutate.ItemClicked, cmsCapTabelFrahtDenumire.ItemClicked, cmsCapTabelFrahtFraht.ItemClicked, cmsCapTabelFrahtFrahtDecontare.ItemClicked, cmsCapTabelFrahtCantitate.ItemClicked
        If TypeOf e.ClickedItem Is ToolStripMenuItem Then
            Dim tsmiClick As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)
            If tsmiClick.Tag Is Nothing Then
                Dim tsmiElement As ToolStripItem
                For Each tsmiElement In cmsCapTabelFraht.Items
                    If Not tsmiElement.Tag Is Nothing Then
                        ' Only tagged items in cmsCapTabelFraht are shown or hidden, by comparing
                        ' Tag to the clicked Name.
                        tsmiElement.Visible = (tsmiElement.Tag.ToString = tsmiClick.Name)
                    End If
                Next
            Else
                ' Tagged fraht entries toggle their check mark.
                tsmiClick.Checked = Not tsmiClick.Checked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter-or-toggle behaviour for the manopera header sub-menus over cmsCapTabelManopera.
    ''' </summary>
    Private Sub cmsCapTabelManopera_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsCapTabelManoperaDenumire.ItemClicked, cmsCapTabelManoperaCantitate.ItemClicked, cmsCapTabelManoperaPret.ItemClicked, cmsCapTabelManoperaCantitatiRealizate.ItemClicked, cmsCapTabelManoperaPretDecontare.ItemClicked
        If TypeOf e.ClickedItem Is ToolStripMenuItem Then
            Dim tsmiClick As ToolStripMenuItem = CType(e.ClickedItem, ToolStripMenuItem)
            If tsmiClick.Tag Is Nothing Then
                Dim tsmiElement As ToolStripItem
                For Each tsmiElement In cmsCapTabelManopera.Items
                    If Not tsmiElement.Tag Is Nothing Then
                        ' Only tagged items in cmsCapTabelManopera are shown or hidden, by
                        ' comparing Tag to the clicked Name.
                        tsmiElement.Visible = (tsmiElement.Tag.ToString = tsmiClick.Name)
                    End If
                Next
            Else
                ' Tagged manopera entries toggle their check mark.
                tsmiClick.Checked = Not tsmiClick.Checked
            End If
        End If
    End Sub

End Class
