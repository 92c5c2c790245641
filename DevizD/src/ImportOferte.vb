' Copies offer data into the live tables: partners, offer materials, their prices, their links to
' CPSA codes, and the CPSA and CAEN codes those links use. The constructor does all the work. It
' bulk-copies four DataSet tables into newly named staging tables, then runs one transaction that,
' table by table, inserts missing rows and optionally overwrites existing ones according to
' tratament. The partner and material tables are existing tables whose names the caller passes in.
' getSelectColoane and getSetColoane read column lists from the catalog, so no statement
' hard-codes columns.
Option Compare Text

Imports System.ComponentModel
Imports GarneTo.TextFormatting
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.DateGenerale
Imports GarneTo.ErrorReporting

Public Class ImportOferte

#Region "Declarari"

#End Region

    ''' <summary>
    ''' ds must hold tables named PretMaterialOferta, Link_MaterialOferta_CPSA, CPSA and CAEN, while
    ''' _MaterialOferta and _Parteneri name tables already in the database. coduriParteneriOferte is
    ''' pasted into IN (...) lists, so it must be a comma-separated list of partner codes; an empty
    ''' one makes the SQL invalid and the import ends in the Catch. tratament "suprascriu"
    ''' overwrites existing rows, "intreb" asks through dialogs, and any other value only inserts
    ''' new rows.
    ''' </summary>
    Sub New(ByVal bgw As BackgroundWorker, ByVal ds As DataSet,
            ByVal _MaterialOferta As String, ByVal _Parteneri As String,
            ByVal coduriJudeteOferte As String, ByVal coduriParteneriOferte As String, _
            ByVal tratament As String)

        ' One connection serves the staging, the transaction and the drops. It is opened and
        ' closed around each bulk copy and around the transaction, and disposed in the outer
        ' Finally.
        Dim cnImport As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdImport As SqlCommand = cnImport.CreateCommand()
        Dim query As String = String.Empty
        Dim SrcBulkCopy1 As SqlBulkCopy = Nothing
        ' Names of the staging tables created so far. The outer Catch drops exactly these, so each
        ' name is added right after its SELECT INTO runs.
        Dim tabeleTemp As New System.Collections.Generic.List(Of String)

        Try
            Dim TRImport As SqlTransaction

            'MaterialOferta
            Dim PretMaterialOfertaTmp = "PretMaterialOfertaTmp" 'numele tabelei
            Dim Link_MaterialOferta_CPSATemp = "Link_MaterialOferta_CPSATmp" 'numele tabelei
            Dim CAENTemp = "CAENTmp" 'numele tabelei
            Dim CPSATemp = "CPSATmp" 'numele tabelei

            'doar unul singur, orice variabila! Pentru combinarea unor metode mai tarziu!!!
            Dim i As Integer
            Dim ds2 As New DataSet()
            ' Copy() is needed because a DataTable can belong to only one DataSet. The copy can
            ' join ds2 and be renamed while ds keeps its own table.
            Dim dt2 As DataTable = ds.Tables("PretMaterialOferta").Copy()

            ds2.Tables.Add(dt2)
            'le copiez intr-o tabela temporara
            i = -1
            ' Probes suffixes 0, 1, 2... until no user table has the name. Example: if
            ' PretMaterialOfertaTmp0 and PretMaterialOfertaTmp1 exist, the loop stops at i = 2 and
            ' the staging table is PretMaterialOfertaTmp2.
            Do
                i = i + 1
                query = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & PretMaterialOfertaTmp + i.ToString() & "'"
            Loop While CInt(executeScalar(query, cnImport)) <> 0
            PretMaterialOfertaTmp += i.ToString()

            ' SELECT INTO creates the staging table with the live table's columns in the same
            ' order; only rows keyed -1 would be copied along.
            query = " SELECT * INTO " & PretMaterialOfertaTmp & " FROM PretMaterialOferta WHERE codPretMaterialOferta = -1"
            executeNonQuery(query, cnImport)
            tabeleTemp.Add(PretMaterialOfertaTmp)


            dt2.TableName = PretMaterialOfertaTmp
            ' With no column mappings, SqlBulkCopy matches columns by position, so the DataTable's
            ' columns must follow the staging table's order. This one SqlBulkCopy is reused for
            ' all four tables; only its destination changes.
            SrcBulkCopy1 = New SqlBulkCopy(cnImport)
            SrcBulkCopy1.DestinationTableName = PretMaterialOfertaTmp
            ' WriteToServer needs an open connection; it is closed again right after.
            cnImport.Open()
            SrcBulkCopy1.WriteToServer(dt2)
            cnImport.Close()

            ' Empties ds2 so the next copy can be added; ds2 holds one staged table at a time.
            ds2.Tables.RemoveAt(0)

            dt2 = ds.Tables("Link_MaterialOferta_CPSA").Copy()
            ds2.Tables.Add(dt2)
            'le copiez intr-o tabela temporara

            i = -1
            Do
                i = i + 1
                query = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & Link_MaterialOferta_CPSATemp + i.ToString() & "'"
            Loop While CInt(executeScalar(query, cnImport)) <> 0
            Link_MaterialOferta_CPSATemp += i.ToString()

            query = " SELECT * INTO " & Link_MaterialOferta_CPSATemp & " FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta = -1"
            executeNonQuery(query, cnImport)
            tabeleTemp.Add(Link_MaterialOferta_CPSATemp)

            dt2.TableName = Link_MaterialOferta_CPSATemp
            SrcBulkCopy1.DestinationTableName = Link_MaterialOferta_CPSATemp
            cnImport.Open()
            SrcBulkCopy1.WriteToServer(dt2)
            cnImport.Close()

            ds2.Tables.RemoveAt(0)

            dt2 = ds.Tables("CPSA").Copy()
            ds2.Tables.Add(dt2)
            'le copiez intr-o tabela temporar
            i = -1
            CPSATemp = "CPSATmp"
            Do
                i = i + 1
                query = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & CPSATemp + i.ToString() & "'"
            Loop While CInt(executeScalar(query, cnImport)) <> 0
            CPSATemp += i.ToString()

            query = " SELECT * INTO " & CPSATemp & " FROM CPSA WHERE codCPSA = -1"
            executeNonQuery(query, cnImport)
            tabeleTemp.Add(CPSATemp)


            dt2.TableName = CPSATemp
            SrcBulkCopy1.DestinationTableName = CPSATemp
            cnImport.Open()
            SrcBulkCopy1.WriteToServer(dt2)
            cnImport.Close()

            ds2.Tables.RemoveAt(0)

            dt2 = ds.Tables("CAEN").Copy()
            ds2.Tables.Add(dt2)
            'le copiez intr-o tabela temporara

            i = -1
            CAENTemp = "CAENTmp"
            Do
                i = i + 1
                query = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & CAENTemp + i.ToString() & "'"
            Loop While CInt(executeScalar(query, cnImport)) <> 0
            CAENTemp += i.ToString()

            query = " SELECT * INTO " & CAENTemp & " FROM CAEN WHERE codCAEN = -1"
            executeNonQuery(query, cnImport)
            tabeleTemp.Add(CAENTemp)

            dt2.TableName = CAENTemp
            SrcBulkCopy1.DestinationTableName = CAENTemp
            cnImport.Open()
            SrcBulkCopy1.WriteToServer(dt2)
            cnImport.Close()

            ' The transaction starts only after staging, so the SELECT INTO and bulk copies are
            ' outside it and a rollback does not remove them. Their cleanup is the drop logic.
            cnImport.Open()
            TRImport = cnImport.BeginTransaction()

            cmdImport.Transaction = TRImport

            Try

                Dim dtimport As New DataTable()
                Dim daImport As SqlDataAdapter = Nothing

                bgw.ReportProgress(1, New Class_Param_Progress(6, 1, "Import Parteneri..."))

                'in toate select-urile selectez doar coloanele din tabela destinatie ( ds-ul nu mai este valabil, M.salaj din Oferte apare ca M.salaj din Date generale )
                query = "INSERT INTO Parteneri (" & getSelectColoane("Parteneri") & ") SELECT " & getSelectColoane(_Parteneri, "C") & " FROM " & _Parteneri & " AS C LEFT JOIN Parteneri AS SC ON C.codPartener = SC.codPartener WHERE SC.codPartener IS NULL AND C.codPartener IN (" & coduriParteneriOferte & ")"
                ' The LEFT JOIN ... IS NULL pattern inserts only listed partners that the live
                ' table lacks. Existing partners are left to the tratament branches. Both column
                ' lists come from getSelectColoane, so the live and import tables must share
                ' column order.
                executeNonQuery(query, cnImport, TRImport)

                ' Every listed partner present in the live table gets all its columns set from the
                ' import, including the rows just inserted, whose values are already equal.
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & getSetColoane("Parteneri", "SC", "C") & " FROM " & _Parteneri & " AS C INNER JOIN Parteneri AS SC ON C.codPartener = SC.codPartener WHERE C.codPartener IN (" & coduriParteneriOferte & ")"
                    executeNonQuery(query, cnImport, TRImport)
                End If
                Dim dePus As Boolean = False

                ' Shows the live names of partners that also come in the import and overwrites all
                ' of them only if the user answers Yes. No dialog appears when there is no
                ' overlap.
                If tratament.Equals("intreb") Then
                    'afisam diferentele dintre DB si iant (Import)
                    query = "SELECT SC.denumire FROM " & _Parteneri & " AS C INNER JOIN Parteneri AS SC ON C.codPartener = SC.codPartener WHERE C.codPartener IN (" & coduriParteneriOferte & ")"
                    daImport = New SqlDataAdapter(query, cnImport)
                    ' SqlClient rejects a command on a connection with a pending local transaction
                    ' unless its Transaction property is set, so the adapter's command must join
                    ' TRImport.
                    daImport.SelectCommand.Transaction = TRImport
                    ' dtimport is reused by every ask step. Clear drops the previous rows so the
                    ' count below reflects only this query.
                    dtimport.Clear()
                    daImport.Fill(dtimport)
                    Dim msg As New msgDifImpIndic()
                    msg.dgvDif.DataSource = dtimport
                    If dtimport.Rows.Count > 0 Then
                        dePus = True
                        If msg.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & getSetColoane("Parteneri", "SC", "C") & " FROM " & _Parteneri & " AS C INNER JOIN Parteneri AS SC ON C.codPartener = SC.codPartener WHERE C.codPartener IN (" & coduriParteneriOferte & ")"
                            executeNonQuery(query, cnImport, TRImport)
                        End If

                    End If

                End If

                bgw.ReportProgress(1, New Class_Param_Progress(6, 2, "Import MaterialOferta..."))
                ' A material is inserted when it is new to the live table and belongs to a listed
                ' partner. The INNER JOIN to the import partner table also skips materials whose
                ' partner is missing there.
                query = "INSERT INTO MaterialOferta (" & getSelectColoane("MaterialOferta") & ") SELECT " & vbCrLf & getSelectColoane(_MaterialOferta, "C") & " FROM " & vbCrLf & _MaterialOferta & " AS C LEFT JOIN MaterialOferta AS SC ON C.codMaterialOferta = SC.codMaterialOferta " & vbCrLf & " INNER JOIN " & _Parteneri & " AS P ON C.codPartener = P.codPartener WHERE SC.codMaterialOferta IS NULL AND P.codPartener IN (" & coduriParteneriOferte & ")"
                executeNonQuery(query, cnImport, TRImport)

                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & getSetColoane("MaterialOferta", "SC", "C") & " FROM " & _MaterialOferta & " AS C INNER JOIN MaterialOferta AS SC ON C.codMaterialOferta = SC.codMaterialOferta  INNER JOIN " & _Parteneri & " AS P ON C.codPartener = P.codPartener WHERE P.codPartener IN (" & coduriParteneriOferte & ")"
                    executeNonQuery(query, cnImport, TRImport)
                End If
                ' Set only when the user accepts overwriting materials. The price and link steps
                ' reuse this answer instead of asking again, and it stays False under the other
                ' policies.
                Dim dePusMat As Boolean = False
                If tratament.Equals("intreb") Then
                    'afisam diferentele dintre DB si iant (Import)
                    query = "SELECT SC.denumire FROM " & _MaterialOferta & " AS C INNER JOIN MaterialOferta AS SC ON C.codMaterialOferta = SC.codMaterialOferta  INNER JOIN " & _Parteneri & " AS P ON C.codPartener = P.codPartener WHERE P.codPartener IN (" & coduriParteneriOferte & ")"
                    daImport = New SqlDataAdapter(query, cnImport)
                    daImport.SelectCommand.Transaction = TRImport
                    dtimport.Clear()
                    daImport.Fill(dtimport)
                    Dim msg As New msgDifImpIndic()
                    msg.dgvDif.DataSource = dtimport
                    If dtimport.Rows.Count > 0 Then
                        If msg.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                            dePusMat = True
                            query = "UPDATE SC SET " & getSetColoane("MaterialOferta", "SC", "C") & " FROM " & _MaterialOferta & " AS C INNER JOIN MaterialOferta AS SC ON C.codMaterialOferta = SC.codMaterialOferta  INNER JOIN " & _Parteneri & " AS P ON C.codPartener = P.codPartener WHERE P.codPartener IN (" & coduriParteneriOferte & ")"
                            executeNonQuery(query, cnImport, TRImport)
                        End If

                    End If
                End If
                'sterg de pe tabela _ActivitateMaterial ce nu mai sunt relevante
                query = "DELETE FROM " & _MaterialOferta & " WHERE " & _MaterialOferta & ".codMaterialOferta NOT IN (SELECT codMaterialOferta FROM " & vbCrLf & _MaterialOferta & " AS C1 INNER JOIN " & _Parteneri & " AS CP ON C1.codPartener = CP.codPartener WHERE CP.codPartener IN ( " & coduriParteneriOferte & "))"
                ' Prunes the import material table to the listed partners' materials. Later steps
                ' inner-join on _MaterialOferta, so from here on prices and links are carried only
                ' for these materials.
                executeNonQuery(query, cnImport, TRImport)

                bgw.ReportProgress(1, New Class_Param_Progress(6, 3, "Import PretMaterialOferta..."))
                ' A price is inserted when its codPretMaterialOferta is new and its material
                ' survived the prune. No partner list is needed because the join to
                ' _MaterialOferta already carries it.
                query = "INSERT INTO PretMaterialOferta (" & getSelectColoane("PretMaterialOferta") & ") SELECT " & vbCrLf & getSelectColoane(PretMaterialOfertaTmp, "C") & " FROM " & vbCrLf & PretMaterialOfertaTmp & " AS C LEFT JOIN PretMaterialOferta AS SC ON C.codPretMaterialOferta = SC.codPretMaterialOferta " & vbCrLf & " INNER JOIN " & _MaterialOferta & " AS P ON C.codMaterialOferta = P.codMaterialOferta WHERE SC.codPretMaterialOferta IS NULL"
                executeNonQuery(query, cnImport, TRImport)


                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & getSetColoane("PretMaterialOferta", "SC", "C") & " FROM " & PretMaterialOfertaTmp & " AS C INNER JOIN PretMaterialOferta AS SC ON C.codPretMaterialOferta = SC.codPretMaterialOferta  INNER JOIN " & _MaterialOferta & " AS P ON C.codMaterialOferta = P.codMaterialOferta"
                    executeNonQuery(query, cnImport, TRImport)
                End If

                ' Under "intreb", prices follow the material answer: they are overwritten only if
                ' materials were, with no dialog of their own.
                If tratament.Equals("intreb") Then
                    If dePusMat Then
                        query = "UPDATE SC SET " & getSetColoane("PretMaterialOferta", "SC", "C") & " FROM " & PretMaterialOfertaTmp & " AS C INNER JOIN PretMaterialOferta AS SC ON C.codPretMaterialOferta = SC.codPretMaterialOferta  INNER JOIN " & _MaterialOferta & " AS P ON C.codMaterialOferta = P.codMaterialOferta"
                        executeNonQuery(query, cnImport, TRImport)
                    End If


                End If

                bgw.ReportProgress(1, New Class_Param_Progress(6, 4, "Import Link_MaterialOferta_CPSA..."))
                ' Presence is tested on codMaterialOferta alone. A material that already has any
                ' link in the live table gets none of its incoming links inserted, while one with
                ' no link gets all of them.
                query = "INSERT INTO Link_MaterialOferta_CPSA (" & getSelectColoane("Link_MaterialOferta_CPSA") & ") SELECT " & vbCrLf & getSelectColoane(Link_MaterialOferta_CPSATemp, "C") & " FROM " & vbCrLf & Link_MaterialOferta_CPSATemp & " AS C LEFT JOIN Link_MaterialOferta_CPSA AS SC ON C.codMaterialOferta = SC.codMaterialOferta " & vbCrLf & " INNER JOIN " & _MaterialOferta & " AS P ON C.codMaterialOferta = P.codMaterialOferta WHERE SC.codMaterialOferta IS NULL"
                executeNonQuery(query, cnImport, TRImport)


                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & getSetColoane("Link_MaterialOferta_CPSA", "SC", "C") & " FROM " & Link_MaterialOferta_CPSATemp & " AS C INNER JOIN Link_MaterialOferta_CPSA AS SC ON C.codMaterialOferta = SC.codMaterialOferta  INNER JOIN " & _MaterialOferta & " AS P ON C.codMaterialOferta = P.codMaterialOferta"
                    executeNonQuery(query, cnImport, TRImport)
                End If

                If tratament.Equals("intreb") Then
                    If dePusMat Then
                        query = "UPDATE SC SET " & getSetColoane("Link_MaterialOferta_CPSA", "SC", "C") & " FROM " & Link_MaterialOferta_CPSATemp & " AS C INNER JOIN Link_MaterialOferta_CPSA AS SC ON C.codMaterialOferta = SC.codMaterialOferta  INNER JOIN " & _MaterialOferta & " AS P ON C.codMaterialOferta = P.codMaterialOferta"
                        executeNonQuery(query, cnImport, TRImport)
                    End If
                End If


                ' Prunes the link staging table to materials still in _MaterialOferta. The CPSA
                ' and CAEN steps read this table to choose which codes to bring, so without the
                ' prune they would take codes used only by dropped materials.
                query = "DELETE FROM " & Link_MaterialOferta_CPSATemp & " WHERE " & Link_MaterialOferta_CPSATemp & ".codMaterialOferta NOT IN (SELECT C1.codMaterialOferta FROM " & vbCrLf & Link_MaterialOferta_CPSATemp & " AS C1 INNER JOIN " & _MaterialOferta & " AS CP ON C1.codMaterialOferta = CP.codMaterialOferta)"
                executeNonQuery(query, cnImport, TRImport)


                bgw.ReportProgress(1, New Class_Param_Progress(6, 4, "Import CPSA..."))
                ' CPSA rows are keyed by the pair (codCAEN, codCPSA). A pair is inserted when it
                ' is missing from the live table and at least one remaining link uses it. Example:
                ' staged (10, 5) with a link to (10, 5) and no live (10, 5) is inserted, while
                ' staged (10, 6) with no link is skipped.
                query = "INSERT INTO CPSA (" & getSelectColoane("CPSA") & ") SELECT " & vbCrLf & getSelectColoane(CPSATemp, "C") & " FROM " & vbCrLf & CPSATemp & " AS C LEFT JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA " & vbCrLf & " WHERE SC.codCAEN IS NULL AND EXISTS (SELECT 1 FROM " & Link_MaterialOferta_CPSATemp & " AS P WHERE C.codCAEN = P.codCAEN AND C.codCPSA = P.codCPSA)"
                executeNonQuery(query, cnImport, TRImport)


                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & getSetColoane("CPSA", "SC", "C") & " FROM " & CPSATemp & " AS C INNER JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA  INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON C.codCAEN = P.codCAEN AND C.codCPSA = P.codCPSA"
                    executeNonQuery(query, cnImport, TRImport)
                End If

                ' CPSA and, below, CAEN have their own dialogs under "intreb", independent of the
                ' material answer.
                If tratament.Equals("intreb") Then

                    query = "SELECT SC.denumire FROM " & CPSATemp & " AS C INNER JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA  INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON C.codCAEN = P.codCAEN AND C.codCPSA = P.codCPSA"
                    daImport = New SqlDataAdapter(query, cnImport)
                    daImport.SelectCommand.Transaction = TRImport
                    dtimport.Clear()
                    daImport.Fill(dtimport)
                    Dim msg As New msgDifImpIndic()
                    msg.dgvDif.DataSource = dtimport
                    If dtimport.Rows.Count > 0 Then
                        If msg.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & getSetColoane("CPSA", "SC", "C") & " FROM " & CPSATemp & " AS C INNER JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA  INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON C.codCAEN = P.codCAEN AND C.codCPSA = P.codCPSA"
                            executeNonQuery(query, cnImport, TRImport)
                        End If
                    End If
                End If

                bgw.ReportProgress(1, New Class_Param_Progress(6, 5, "Import CAEN..."))
                ' A CAEN code is inserted when it is missing and reachable through a staged CPSA
                ' row that some remaining link uses. EXISTS joins staged CPSA to the pruned links
                ' on both key columns.
                query = "INSERT INTO CAEN (" & getSelectColoane("CAEN") & ") SELECT " & vbCrLf & getSelectColoane(CAENTemp, "C") & " FROM " & vbCrLf & CAENTemp & " AS C LEFT JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & vbCrLf & " WHERE SC.codCAEN IS NULL AND EXISTS (SELECT 1 FROM " & CPSATemp & " AS S " & vbCrLf & " INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON S.codCAEN = P.codCAEN AND S.codCPSA = P.codCPSA WHERE C.codCAEN = S.codCAEN)"
                executeNonQuery(query, cnImport, TRImport)

                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & getSetColoane("CAEN", "SC", "C") & " FROM " & CAENTemp & " AS C INNER JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & vbCrLf & " INNER JOIN " & CPSATemp & " AS S ON C.codCAEN = S.codCAEN " & vbCrLf & " INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON S.codCAEN = P.codCAEN AND S.codCPSA = P.codCPSA"
                    executeNonQuery(query, cnImport, TRImport)
                End If

                If tratament.Equals("intreb") Then

                    query = "SELECT SC.denumire FROM " & CAENTemp & " AS C INNER JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & vbCrLf & " INNER JOIN " & CPSATemp & " AS S ON C.codCAEN = S.codCAEN " & vbCrLf & " INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON S.codCAEN = P.codCAEN AND S.codCPSA = P.codCPSA"
                    daImport = New SqlDataAdapter(query, cnImport)
                    daImport.SelectCommand.Transaction = TRImport
                    dtimport.Clear()
                    daImport.Fill(dtimport)
                    Dim msg As New msgDifImpIndic()
                    msg.dgvDif.DataSource = dtimport
                    If dtimport.Rows.Count > 0 Then
                        If msg.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & getSetColoane("CAEN", "SC", "C") & " FROM " & CAENTemp & " AS C INNER JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & vbCrLf & " INNER JOIN " & CPSATemp & " AS S ON C.codCAEN = S.codCAEN " & vbCrLf & " INNER JOIN " & Link_MaterialOferta_CPSATemp & " AS P ON S.codCAEN = P.codCAEN AND S.codCPSA = P.codCPSA"
                            executeNonQuery(query, cnImport, TRImport)
                        End If
                    End If
                End If

                ' Everything after Commit runs outside the transaction. If a drop fails, the
                ' imported rows stay, yet the outer Catch still reports the import as failed.
                TRImport.Commit()

                cnImport.Close()

                bgw.ReportProgress(1, New Class_Param_Progress(6, 6, "Stergere temporare..."))

                ' Drops the caller's partner and material tables as well as the four staging
                ' tables, so on success all six are gone.
                query = "DROP TABLE [dbo].[" & _MaterialOferta & "]"
                executeNonQuery(query, cnImport)

                query = "DROP TABLE [dbo].[" & Link_MaterialOferta_CPSATemp & "]"
                executeNonQuery(query, cnImport)

                query = "DROP TABLE [dbo].[" & PretMaterialOfertaTmp & "]"
                executeNonQuery(query, cnImport)

                query = "DROP TABLE [dbo].[" & _Parteneri & "]"
                executeNonQuery(query, cnImport)

                query = "DROP TABLE [dbo].[" & CAENTemp & "]"
                executeNonQuery(query, cnImport)

                query = "DROP TABLE [dbo].[" & CPSATemp & "]"
                executeNonQuery(query, cnImport)

                MessageBox.Show("Operatiunea de import a OFERTELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                Try
                    ' Runs on every exit from the inner block and undoes the inserts and updates
                    ' only when a failure came before Commit. After Commit, or once the server has
                    ' ended the transaction, Rollback throws InvalidOperationException, which the
                    ' empty Catch absorbs.
                    TRImport.Rollback()
                Catch exRollback As Exception
                    ' Throws an InvalidOperationException if the connection 
                    ' is closed or the transaction has already been rolled 
                    ' back on the server. 
                End Try
            End Try

        Catch ex As Exception
            ' Failures from staging, the transaction or the drops all end here. The user sees the
            ' error, then each staging table created by this run is dropped. The caller's partner
            ' and material tables are not in tabeleTemp and stay.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            cnImport.Close()
            For Each tabela As String In tabeleTemp
                Try
                    ' IF OBJECT_ID skips tables already dropped on the success path. Each drop has
                    ' its own Try, so one failure does not stop the rest.
                    executeNonQuery("IF OBJECT_ID('[dbo].[" & tabela & "]') IS NOT NULL DROP TABLE [dbo].[" & tabela & "]", cnImport)
                Catch
                End Try
            Next
        Finally
            ' SrcBulkCopy1 is still Nothing if the failure came before it was created.
            If SrcBulkCopy1 IsNot Nothing Then SrcBulkCopy1.Close()
            cnImport.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Builds a comma-separated column list for denTabela in column_id order, prefixed by the alias
    ''' when one is given. Example: columns codCAEN and denumire give C.[codCAEN],C.[denumire] with
    ''' alias C, or [codCAEN],[denumire] with none. An unknown table gives an empty string. The
    ''' INSERT statements pair target and source lists by position, which is why column_id fixes the
    ''' order.
    ''' </summary>
    Private Function getSelectColoane(ByVal denTabela As String, Optional ByVal aliasTabela As String = "") As String

        Dim query As String = String.Empty

        Dim result As String = String.Empty
        Dim cn As New SqlConnection(dataBaseConnectionString)
        Dim da As SqlDataAdapter = Nothing
        Dim dt As New DataTable()

        ' The name goes in as a parameter and is matched against sys.tables by name alone. The
        ' query uses its own connection outside TRImport, and it sees the staging tables because
        ' they were created before the transaction began.
        query = "SELECT name" & vbCrLf & "FROM sys.columns" & vbCrLf & "WHERE object_id IN" & vbCrLf & "    (SELECT object_id" & vbCrLf & "     FROM sys.tables" & vbCrLf & "     WHERE name = @denTabela)" & vbCrLf & "ORDER BY column_id"
        Try
            da = New SqlDataAdapter(query, cn)
            da.SelectCommand.Parameters.AddWithValue("@denTabela", denTabela)
            da.Fill(dt)

            For Each dr As DataRow In dt.Rows
                If aliasTabela.Equals(String.Empty) Then
                    result += "[" & CStr(dr("name")) & "],"
                Else
                    result += aliasTabela & ".[" & CStr(dr("name")) & "],"
                End If

            Next
        Catch
            Throw
        End Try

        ' Removes the trailing comma left by the loop; this is skipped when no column was found.
        If result.Length > 0 Then
            result = result.Substring(0, result.Length - 1)
        End If
        Return result

    End Function

    ''' <summary>
    ''' Builds the SET list for UPDATE ... FROM, assigning every column of denTabela from the
    ''' same-named column of the second alias, key columns included. Example: columns codCAEN and
    ''' denumire with aliases SC and C give SC.[codCAEN] = C.[codCAEN],SC.[denumire] = C.[denumire].
    ''' Pairing is by name, so no ORDER BY is needed, but the source must have every column the
    ''' target has.
    ''' </summary>
    Private Function getSetColoane(ByVal denTabela As String, ByVal aliasTabela1 As String, ByVal aliasTabela2 As String) As String

        Dim query As String = String.Empty

        Dim result As String = String.Empty
        Dim cn As New SqlConnection(dataBaseConnectionString)
        Dim da As SqlDataAdapter = Nothing
        Dim dt As New DataTable()

        query = "SELECT name" & vbCrLf & "FROM sys.columns" & vbCrLf & "WHERE object_id IN" & vbCrLf & "    (SELECT object_id" & vbCrLf & "     FROM sys.tables" & vbCrLf & "     WHERE name = @denTabela)"
        Try
            da = New SqlDataAdapter(query, cn)
            da.SelectCommand.Parameters.AddWithValue("@denTabela", denTabela)
            da.Fill(dt)

            For Each dr As DataRow In dt.Rows
                result += aliasTabela1 & ".[" & CStr(dr("name")) & "] = " & aliasTabela2 & ".[" & CStr(dr("name")) & "],"
            Next
        Catch
            Throw
        End Try

        If result.Length > 0 Then
            result = result.Substring(0, result.Length - 1)
        End If
        Return result

    End Function


End Class
