' Imports an offer package held in a typed dataset into SQL Server inside one transaction, and
' reports progress through a BackgroundWorker. The constructor accepts the dataset's pending
' changes so every row starts Unchanged, then runs the import at once, so creating the object
' performs the whole operation. ExecutaImport opens the shared connection and transaction, runs
' the steps in a fixed order (partners, materials, prices, material–CPSA links) through
' ProcesareCuAdaptere, and then records the transferred package. Any exception shows an error
' dialog and rolls the whole import back. The fields cnn, cmd, adp, tran and sql are shared by
' every step, and each command run on cnn must carry tran.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class clsImportOferte
#Region "Variabile"
    ''' <summary>
    ''' Holds the same dataset object as dataSetulDC, so changes the import makes to rows, such as
    ''' suffixed partner names, are visible to the caller.
    ''' </summary>
    Private datasetul As dsImportOferteDC
    Private tratamentul As enum_tratareDateImportFisier
    Private bkgw As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' One connection serves the whole import; ExecutaImport opens it and closes it in its Finally
    ''' block.
    ''' </summary>
    Private cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    ''' <summary>
    ''' Created before the constructor body runs. ExecutaImport attaches the transaction to it, and
    ''' the Parteneri step uses it for its SELECT before replacing it.
    ''' </summary>
    Private cmd As SqlCommand = cnn.CreateCommand
    Private adp As New SqlDataAdapter
    ''' <summary>
    ''' Reused by the staging steps for each SQL statement they send through utilDB.executeNonQuery.
    ''' </summary>
    Dim sql As String = String.Empty
    Private tran As SqlTransaction
    Private dataSetulDC As dsImportOferteDC
#End Region
    ''' <summary>
    ''' The import runs synchronously inside the constructor, and every step calls ReportProgress,
    ''' so the worker passed in must have WorkerReportsProgress enabled.
    ''' </summary>
    Sub New(ByRef backgroundWorkerul As System.ComponentModel.BackgroundWorker, ByRef datasete As dsImportOferteDC, ByVal tratament As enum_tratareDateImportFisier)
        dataSetulDC = datasete
        bkgw = backgroundWorkerul
        datasetul = datasete
        tratamentul = tratament
        ' Marks every row Unchanged so the later steps can set Modified or Added themselves, and
        ' so the bulk copies, which send only Unchanged rows, see all rows.
        dataSetulDC.AcceptChanges()
        ExecutaImport()

    End Sub
#Region "Variabile"
    Private _judeteTemp As String = "Judete"
    Private _ParteneriTemp As String = "Parteneri_tmp"
    Private _CPSATemp As String = "CPSA_Tmp"
    Private _CAENTemp As String = "CAEN_tmp"
    Private _MaterialOfertaTemp As String = "MaterialOferta_tmp"
    Private _PretMaterialOfertaTemp As String = "PretMaterialOferta_tmp"
    Private _Link_MaterialOferta_CPSATemp As String = "Link_MaterialOferta_CPSA_tmp"
#End Region
#Region "Functii importate de la Exel"
    Private Sub ExecutaImport()
        cnn.Open()
        ' SQL Server refuses to run a command on a connection with an open local transaction
        ' unless that command is enlisted in it, which is why each new command below gets tran.
        tran = cnn.BeginTransaction()
        cmd.Transaction = tran
        Try
            ' The steps run parent before child: materials carry codPartener values written by the
            ' partner step, and prices and links carry codMaterialOferta values written by the
            ' material step.
            introducePartenerii()
            introduceInMaterialOferta()
            introduceInPretMaterialOferta()
            introduceInLinkMaterialOferta()
            ' A False result is turned into an exception so that it takes the same rollback path
            ' as a database error.
            If Not addInTabelDataconstruct(cnn, tran) Then
                Throw New Exception("Inregistrare date transferate")
            End If
            tran.Commit()
        Catch ex As Exception
            Dim fer As New msgErr("Importul datelor a esuat !", "Mesaj eroare:" & vbNewLine & ex.ToString)
            fer.ShowDialog()
            ' Rollback is wrapped and its errors ignored, because it can fail when the connection
            ' is already broken, and the dialog above has already reported the first error.
            Try
                tran.Rollback()
            Catch : End Try
        Finally
            cnn.Close()
        End Try
    End Sub
    Private Sub introducePartenerii()
        ' Progress runs 5–10 for partners, 15–60 for materials, 61–95 for prices and ends at 100
        ' after the links.
        bkgw.ReportProgress(5, "Transfer furnizori")
        ProcesareCuAdaptere("Parteneri")
        bkgw.ReportProgress(10, "Furnizori tranferati")

    End Sub
    Private Sub introduceInMaterialOferta()
        bkgw.ReportProgress(15, "Transfer ofertele")

        ProcesareCuAdaptere("Materiale")

        bkgw.ReportProgress(60, "Oferte transferate")
    End Sub
    Private Sub introduceInPretMaterialOferta()
        bkgw.ReportProgress(61, "Transfer preturile")

        ProcesareCuAdaptere("Preturi")

        bkgw.ReportProgress(95, "Preturi transferate")
    End Sub
    Private Sub introduceInLinkMaterialOferta()

        ProcesareCuAdaptere("CAEN")

        bkgw.ReportProgress(100, "Transfer pachet incheiat")
    End Sub
    ''' <summary>
    ''' For each XmlCompatibil row it records the transferred package through
    ''' FrmSelectDB.addPachetTransferat on the caller's connection and transaction. The record holds
    ''' the package code, its maximum code, its original name, the current time and values read from
    ''' clsFormatareCelula. A False result makes ExecutaImport roll back.
    ''' </summary>
    Private Function addInTabelDataconstruct(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Boolean
        For Each r As dsImportOferteDC.XmlCompatibilRow In dataSetulDC.XmlCompatibil.Rows
            Dim pachetID As Long

            Dim numepachet As String
            Dim denumirePachet_Original As String
            Dim mesaj As String = ""
            Dim clsRadioHasp As GarneTo.FormatareControale.clsFormatareRadioButton
            Dim clsFormatareCelula As GarneTo.FormatareControale.clsFormatareCelulaGrid = GarneTo.FormatareControale.clsFormatareCelulaGrid.GetInstance
            Dim frmDB As FrmSelectDB
            numepachet = r.codPachet.ToString
            pachetID = Optim.getLongValue(r.codMaxPachet)

            denumirePachet_Original = r.Item("DenumirePachetOriginala").ToString

            clsRadioHasp = New GarneTo.FormatareControale.clsFormatareRadioButton(0)
            frmDB = New FrmSelectDB
            If Not frmDB.addPachetTransferat(cnn, tran, numepachet, pachetID, denumirePachet_Original, clsFormatareCelula.getID_HASP(System.Type.GetType("System.Int64")).ToString, Now, clsFormatareCelula.getNumeUserConectat(New Byte() {}, clsRadioHasp.getSerialFirstPartition.ToString, True), 0L) Then
                Return False
            End If
            Return True
        Next
    End Function
    ''' <summary>
    ''' Dispatches on the step name. A name that matches no Case does nothing.
    ''' </summary>
    Private Sub ProcesareCuAdaptere(ByVal caz As String)
        Select Case caz
            Case "Parteneri"
                adp = Nothing
                Dim parteneri As New DataSet
                adp = New SqlDataAdapter(cmd)
                ' Loads every stored partner into a local snapshot. The snapshot is read before
                ' any write of this import, so it reflects only what the database held beforehand.
                cmd.CommandText = "SELECT * FROM Parteneri"
                adp.Fill(parteneri)

                cmd = New SqlCommand
                cmd = cnn.CreateCommand
                cmd.Transaction = tran
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Adresa", SqlDbType.VarChar, 255, "Adresa")
                cmd.Parameters.Add("@Atribute", SqlDbType.VarChar, 255, "Atribute")
                cmd.Parameters.Add("@Banca", SqlDbType.VarChar, 255, "Banca")
                cmd.Parameters.Add("@CNPContact", SqlDbType.VarChar, 255, "CNPContact")

                cmd.Parameters.Add("@codCM", SqlDbType.BigInt, 0, "codCM")
                cmd.Parameters.Add("@codFiscal", SqlDbType.VarChar, 255, "codFiscal")
                cmd.Parameters.Add("@codPartener", SqlDbType.BigInt, 0, "codPartener")
                cmd.Parameters.Add("@CodPostal", SqlDbType.VarChar, 255, "CodPostal")
                cmd.Parameters.Add("@Cont", SqlDbType.VarChar, 255, "Cont")
                cmd.Parameters.Add("@Contact", SqlDbType.VarChar, 255, "Contact")
                cmd.Parameters.Add("@Email", SqlDbType.VarChar, 255, "Email")
                cmd.Parameters.Add("@Fax", SqlDbType.VarChar, 255, "Fax")
                cmd.Parameters.Add("@GrupaCM", SqlDbType.VarChar, 255, "GrupaCM")
                cmd.Parameters.Add("@Localitate", SqlDbType.VarChar, 255, "Localitate")
                cmd.Parameters.Add("@Mobil", SqlDbType.VarChar, 255, "Mobil")
                cmd.Parameters.Add("@RegCom", SqlDbType.VarChar, 255, "RegCom")
                cmd.Parameters.Add("@Telefon", SqlDbType.VarChar, 255, "Telefon")
                ' Existing partners get their contact and banking fields overwritten, but
                ' Denumire, Atribute and GrupaCM keep their stored values.
                cmd.CommandText = " UPDATE Parteneri SET Adresa=@Adresa, 
                      Banca=@Banca, 
                      codCM=@codCM, 
                      CNPContact=@CNPContact, 
                      CodFiscal=@CodFiscal, 
                      CodPostal=@CodPostal, 
                      Cont=@Cont, 
                      Contact=@Contact, 
                      Email=@Email, 
                      Fax=@Fax, 
                      Localitate=@Localitate, 
                      Mobil=@Mobil, 
                      RegCom=@RegCom, 
                      Telefon=@Telefon 
 WHERE codPartener=@codPartener"
                ' The adapter is rebuilt around the UPDATE command; the SELECT adapter above was
                ' needed only for Fill.
                adp = New SqlDataAdapter(cmd)
                adp.UpdateCommand = cmd

                cmd = New SqlCommand
                cmd = cnn.CreateCommand
                cmd.Transaction = tran

                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Adresa", SqlDbType.VarChar, 255, "Adresa")
                cmd.Parameters.Add("@Atribute", SqlDbType.VarChar, 255, "Atribute")
                cmd.Parameters.Add("@Banca", SqlDbType.VarChar, 255, "Banca")
                cmd.Parameters.Add("@CNPContact", SqlDbType.VarChar, 255, "CNPContact")

                cmd.Parameters.Add("@codCM", SqlDbType.BigInt, 0, "codCM")
                cmd.Parameters.Add("@codFiscal", SqlDbType.VarChar, 255, "codFiscal")
                cmd.Parameters.Add("@codPartener", SqlDbType.BigInt, 0, "codPartener")
                cmd.Parameters.Add("@CodPostal", SqlDbType.VarChar, 255, "CodPostal")
                cmd.Parameters.Add("@Cont", SqlDbType.VarChar, 255, "Cont")
                cmd.Parameters.Add("@Contact", SqlDbType.VarChar, 255, "Contact")
                cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
                cmd.Parameters.Add("@Email", SqlDbType.VarChar, 255, "Email")
                cmd.Parameters.Add("@Fax", SqlDbType.VarChar, 255, "Fax")
                cmd.Parameters.Add("@GrupaCM", SqlDbType.VarChar, 255, "GrupaCM")
                cmd.Parameters.Add("@Localitate", SqlDbType.VarChar, 255, "Localitate")
                cmd.Parameters.Add("@Mobil", SqlDbType.VarChar, 255, "Mobil")
                cmd.Parameters.Add("@RegCom", SqlDbType.VarChar, 255, "RegCom")
                cmd.Parameters.Add("@Telefon", SqlDbType.VarChar, 255, "Telefon")
                cmd.CommandText = " INSERT INTO Parteneri(Adresa,Atribute, Banca, CNPContact, codCM, codFiscal, codPartener, CodPostal, Cont, 
                       Contact, Denumire, Email, Fax, GrupaCM, Localitate, Mobil, RegCom, Telefon)
 VALUES(@Adresa,@Atribute, @Banca, @CNPContact, @codCM, @codFiscal, @codPartener, @CodPostal, @Cont, 
        @Contact, @Denumire, @Email, @Fax, @GrupaCM, @Localitate, @Mobil, @RegCom, @Telefon)"
                adp.InsertCommand = cmd
                ' Every imported partner ends up either Modified, which runs the UPDATE, or Added,
                ' which runs the INSERT. This relies on the rows being Unchanged after the
                ' constructor's AcceptChanges, because SetModified and SetAdded accept only
                ' Unchanged rows.
                For Each peT As dsImportOferteDC.ParteneriRow In dataSetulDC.Parteneri.Rows
                    For Each rParteneri As DataRow In parteneri.Tables(0).Select("codPartener=" & peT.codPartener)
                        peT.SetModified()
                    Next
                    If peT.RowState <> DataRowState.Modified Then
                        Dim nrRows As Long = 0
                        ' A partner with a new code is matched by name instead; single quotes are
                        ' doubled so the name forms a valid DataTable.Select string literal.
                        For Each rParteneri As DataRow In parteneri.Tables(0).Select("Denumire='" & peT.Item("Denumire").ToString.Replace("'", "''") & "'")
                            nrRows += 1
                        Next
                        peT.SetAdded()
                        If nrRows > 0 Then
                            ' Example: if the database already holds one partner named "Beton",
                            ' nrRows is 1 and the new row is inserted as "Beton[2]". The row stays
                            ' Added after this edit.
                            peT.Denumire = peT.Denumire & "[" & nrRows + 1 & "]"
                        End If
                    End If

                Next
                ' Runs the UPDATE or INSERT for each row according to its state, within the
                ' transaction.
                adp.Update(dataSetulDC.Parteneri)
            Case "Materiale"
                ' Without column mappings, SqlBulkCopy matches columns by position, so the
                ' in-memory table must not carry this extra column. Remove throws if the column is
                ' already gone.
                dataSetulDC.MaterialOferta.Columns.Remove("TipAdaugat")
                ' The bulk copy below sends only Unchanged rows, so any pending change would
                ' otherwise leave rows out.
                dataSetulDC.AcceptChanges()
                Try
                    ' Drops a staging table left from an earlier run. The error raised when the
                    ' table does not exist is swallowed.
                    sql = "DROP TABLE xxxMaterialOferta"
                    utilDB.executeNonQuery(sql, cnn, tran)
                Catch ex As Exception

                End Try
                ' Creates an empty staging table with MaterialOferta's columns, since no material
                ' row has code -1.
                sql = "SELECT * INTO xxxMaterialOferta FROM MaterialOferta WHERE codMaterialOferta=-1"
                utilDB.executeNonQuery(sql, cnn, tran)
                Dim cpSchema As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
                cpSchema.DestinationTableName = "xxxMaterialOferta"
                ' Sends the whole imported material table to the staging table in one bulk
                ' operation inside the transaction.
                cpSchema.WriteToServer(dataSetulDC.MaterialOferta, DataRowState.Unchanged)

                ' Overwrites the stored materials whose codMaterialOferta appears in the staging
                ' table.
                sql = "UPDATE    MaterialOferta                                                               
SET              codEx =XM.codEx, codPartener=XM.codPartener, Denumire =XM.Denumire,   
                UM =XM.UM, Categorie=XM.Categorie                                      
FROM         xxxMaterialOferta AS XM                                                   
               INNER JOIN                                                              
             MaterialOferta MA                                                         
                   ON XM.codMaterialOferta = MA.codMaterialOferta                      "

                utilDB.executeNonQuery(sql, cnn, tran)

                ' The left join with the IS NULL filter keeps only staged materials with no stored
                ' counterpart, so this inserts just the new ones and never duplicates the rows
                ' updated above.
                sql = "INSERT INTO MaterialOferta                                                                             
              ( codEx, codMaterialOferta, codPartener, Denumire, UM, Categorie)                        
    SELECT     XLR.codEx, XLR.codMaterialOferta, XLR.codPartener, XLR.Denumire, XLR.UM, XLR.Categorie  
           FROM         xxxMaterialOferta AS XLR                                                       
                           LEFT OUTER JOIN                                                             
                       MaterialOferta AS LR                                                            
                       ON XLR.codMaterialOferta = LR.codMaterialOferta                                 
    WHERE  (LR.codMaterialOferta IS NULL)                                                              "
                utilDB.executeNonQuery(sql, cnn, tran)

                sql = "DROP TABLE xxxMaterialOferta"
                utilDB.executeNonQuery(sql, cnn, tran)
            Case "Preturi"
                ' Accepts changes across the whole dataset so the price rows are Unchanged for the
                ' bulk copy; this also clears row states in every other table.
                dataSetulDC.AcceptChanges()
                Try
                    sql = "DROP TABLE xxxPretMaterialOferta"
                    utilDB.executeNonQuery(sql, cnn, tran)
                Catch ex As Exception

                End Try
                sql = "SELECT * INTO xxxPretMaterialOferta FROM PretMaterialOferta WHERE codPretMaterialOferta=-1"
                utilDB.executeNonQuery(sql, cnn, tran)
                Dim cpSchema2 As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
                cpSchema2.DestinationTableName = "xxxPretMaterialOferta"
                cpSchema2.WriteToServer(dataSetulDC.PretMaterialOferta, DataRowState.Unchanged)
                ' A stored price matches only when both codPretMaterialOferta and
                ' codMaterialOferta agree. A price code found under another material therefore
                ' counts as new.
                sql = "UPDATE    PretMaterialOferta                                                                     
SET              Data =XM.Data, DataMax=XM.DataMax, IndexPretReferinta =XM.IndexPretReferinta,   
                Moneda =XM.Moneda, Pret=XM.Pret                                                  
FROM         xxxPretMaterialOferta AS XM                                                         
               INNER JOIN                                                                        
             PretMaterialOferta MA                                                               
                   ON XM.codPretMaterialOferta = MA.codPretMaterialOferta  AND                   
                   XM.codMaterialOferta=MA.codMaterialOferta                                     "
                utilDB.executeNonQuery(sql, cnn, tran)


                ' Inserts staged prices whose code pair is absent from PretMaterialOferta, using
                ' the same anti-join as the material step.
                sql = "INSERT INTO PretMaterialOferta                                                                             
              (codMaterialOferta, codPretMaterialOferta, Data, DataMax, IndexPretReferinta, Moneda,Pret)   
    SELECT     XLR.codMaterialOferta, XLR.codPretMaterialOferta, XLR.Data, XLR.DataMax,                    
               XLR.IndexPretReferinta,XLR.Moneda, XLR.Pret                                                            
           FROM         xxxPretMaterialOferta AS XLR                                                       
                           LEFT OUTER JOIN                                                                 
                       PretMaterialOferta AS LR                                                            
                       ON XLR.codMaterialOferta = LR.codMaterialOferta                                     
                       AND XLR.codPretMaterialOferta = LR.codPretMaterialOferta                            
    WHERE  (LR.codMaterialOferta IS NULL)                                                                  "
                utilDB.executeNonQuery(sql, cnn, tran)
                sql = "DROP TABLE xxxPretMaterialOferta"
                utilDB.executeNonQuery(sql, cnn, tran)
            Case "CAEN"
                adp = Nothing
                Dim linkMaterialOfertaCPSA As New DataSet
                cmd = New SqlCommand
                cmd = cnn.CreateCommand
                cmd.Transaction = tran
                adp = New SqlDataAdapter(cmd)

                cmd.CommandText = "SELECT * FROM Link_MaterialOferta_CPSA"
                ' Snapshot of all stored links, read in the transaction after materials and prices
                ' are written; it is used only to find which materials already have links.
                adp.Fill(linkMaterialOfertaCPSA)
                cmd = New SqlCommand
                cmd = cnn.CreateCommand
                cmd.Transaction = tran
                cmd.Parameters.Clear()

                cmd.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt, 0, "codMaterialOferta")
                ' Deletes every stored link of a material in one statement, so a single Deleted
                ' row per material is enough to clear them all.
                cmd.CommandText = "DELETE FROM Link_MaterialOferta_CPSA WHERE codMaterialOferta=@codMaterialOferta"
                adp = New SqlDataAdapter(cmd)
                adp.DeleteCommand = cmd

                cmd = New SqlCommand
                cmd = cnn.CreateCommand
                cmd.Transaction = tran

                cmd.Parameters.Clear()
                cmd.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
                cmd.Parameters.Add("@codCPSA", SqlDbType.BigInt, 0, "codCPSA")
                cmd.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt, 0, "codMaterialOferta")
                cmd.CommandText = "INSERT INTO Link_MaterialOferta_CPSA(codCAEN, codCPSA, codMaterialOferta)
           VALUES(@codCAEN, @codCPSA, @codMaterialOferta)"
                adp.InsertCommand = cmd

                ' Works on a copy so the delete pass does not disturb the imported link rows,
                ' which are inserted afterwards from dataSetulDC.
                Dim dtXCAEN As New dsImportOferteDC.Link_MaterialOferta_CPSADataTable
                dtXCAEN.Clear()
                For Each mat As dsImportOferteDC.Link_MaterialOferta_CPSARow In dataSetulDC.Link_MaterialOferta_CPSA.Rows
                    dtXCAEN.ImportRow(mat)
                Next
                dtXCAEN.AcceptChanges()
                Dim materialeSterse As New System.Collections.Generic.List(Of String)
                For Each linkurile As dsImportOferteDC.Link_MaterialOferta_CPSARow In dtXCAEN.Rows
                    ' A link row is marked Deleted only when its material already has links
                    ' stored, and only the first such row of each material.
                    Dim codMat As String = linkurile.codMaterialOferta.ToString
                    If Not materialeSterse.Contains(codMat) Then
                        For Each r As DataRow In linkMaterialOfertaCPSA.Tables(0).Select("codMaterialOferta=" & codMat)
                            linkurile.Delete()
                            materialeSterse.Add(codMat)
                        Next
                    End If
                Next
                ' Runs only the DELETE statements, because every other row in the copy is
                ' Unchanged. The deletes must come before the inserts below, or they would also
                ' remove the newly written links.
                adp.Update(dtXCAEN)

                ' After AcceptChanges no row is Modified, so every imported link is marked Added
                ' and inserted. The net effect is that a material's stored links are replaced by
                ' the imported ones, while materials with no stored links simply gain them.
                dataSetulDC.Link_MaterialOferta_CPSA.AcceptChanges()
                For Each linkurile As dsImportOferteDC.Link_MaterialOferta_CPSARow In dataSetulDC.Link_MaterialOferta_CPSA.Rows
                    If linkurile.RowState <> DataRowState.Modified Then
                        linkurile.SetAdded()
                    End If
                Next
                ' Runs the INSERT for each link. The adapter's DeleteCommand goes unused here
                ' because no row in this table is Deleted.
                adp.Update(dataSetulDC.Link_MaterialOferta_CPSA)

        End Select

    End Sub
#End Region
    Public Event AdaugPreviziuneEventHandler(ByVal ver As String)
End Class
