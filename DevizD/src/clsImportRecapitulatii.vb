' Imports a recapitulation dataset into SQL Server within one transaction, and runs synchronously
' on the thread that constructs the class. ExecutaImport runs the steps in a fixed order:
' collections, deletion and reinsertion of recapitulations, index categories, indices, then link
' rows, reporting progress between steps. Each step marks dataset rows as Added or Modified and
' lets a SqlDataAdapter write them through commands bound to the shared connection and transaction
' fields. A final check of the XmlCompatibil rows decides whether the package is recorded. Any
' exception shows an error dialog and rolls the whole import back.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class clsImportRecapitulatii

    ''' <summary>
    ''' Receives the progress reports. ReportProgress throws InvalidOperationException unless the
    ''' worker has WorkerReportsProgress set, and that exception would send the import into the
    ''' rollback path.
    ''' </summary>
    Private bkgw As BackgroundWorker
    ''' <summary>
    ''' A single connection shared by every step. ExecutaImport opens it and closes it in its
    ''' Finally block, so the steps must only be called from inside ExecutaImport.
    ''' </summary>
    Private cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    Private cmd As SqlCommand = cnn.CreateCommand()
    Private sql As String = String.Empty
    ''' <summary>
    ''' Every command in every step gets this transaction. SqlClient rejects a command that runs on
    ''' a connection with a pending local transaction unless the command carries that transaction.
    ''' </summary>
    Private tran As SqlTransaction
    Private dataSetulDC As dsImportExportRecapitulatie
    Private _tratament As String = ""

    ''' <summary>
    ''' The constructor performs the entire import before it returns, so constructing the object is
    ''' the only call needed.
    ''' </summary>
    Public Sub New(ByVal bgw As BackgroundWorker, ByVal DsImportExportRecapitulatieCL As dsImportExportRecapitulatie, ByVal tra As String)
        dataSetulDC = DsImportExportRecapitulatieCL
        bkgw = bgw
        _tratament = tra
        ' AcceptChanges makes every row Unchanged. The later SetAdded and SetModified calls accept
        ' only Unchanged rows, so rows arriving as Added or Modified would throw without this.
        dataSetulDC.AcceptChanges()
        ExecutaImport()
    End Sub

    Private Sub ExecutaImport()
        cnn.Open()
        tran = cnn.BeginTransaction()
        Try
            frmWinDocBase.frmCronometru_startCronometrare()
            ' Each progress value is reported before the step that follows it. The bar reaches 100
            ' just before the package check, not after the commit.
            bkgw.ReportProgress(2, "Pregatire import Recapitulatie")
            importColectieRecap()
            bkgw.ReportProgress(10, "Pregatire import Recapitulatie")
            stergereRecapitulatie()
            bkgw.ReportProgress(15, "Pregatire import Recapitulatie")
            importRecapitulatie()
            bkgw.ReportProgress(25, "Pregatire import Recapitulatie")
            ImportaCategoriiIndici()
            bkgw.ReportProgress(30, "Pregatire import Recapitulatie")
            ImportaIndici()
            bkgw.ReportProgress(50, "Pregatire import Recapitulatie")
            ImportaLinkIndici()
            bkgw.ReportProgress(100, "Pregatire import Recapitulatie")
            ' A False result is turned into an exception, so the catch block rolls back everything
            ' the earlier steps wrote.
            If Not addInTabelDataconstruct(cnn, tran) Then
                Throw New Exception("Inregistrare date transferate")
            End If
            tran.Commit()
        Catch ex As Exception
            Dim frmEroare As New msgErr("Importul datelor a esuat !", "Mesaj eroare:" & vbCrLf & ex.ToString())
            frmEroare.ShowDialog()
            ' Rollback sits in its own Try so that a failed rollback, for example on a broken
            ' connection, cannot replace the error the user has already been shown.
            Try
                tran.Rollback()
            Catch exRollback As Exception
            End Try
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Upserts collections by codColectie. If code 7 already exists in the database, its row is
    ''' marked Modified and gets the UPDATE. A new code 8 is marked Added and gets the INSERT.
    ''' </summary>
    Private Sub importColectieRecap()
        Dim da As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@codColectie", SqlDbType.BigInt, 0, "codColectie")
        cmdInsert.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdInsert.CommandText = "   INSERT INTO ColectiiRecapitulatii (codColectie, Denumire) " & vbCrLf & "       VALUES(@codColectie, @Denumire)"
        da.InsertCommand = cmdInsert
        Dim cmdUpdate As New SqlCommand()
        cmdUpdate.Connection = cnn
        cmdUpdate.Transaction = tran
        cmdUpdate.Parameters.Clear()
        cmdUpdate.Parameters.Add("@codColectie", SqlDbType.BigInt, 0, "codColectie")
        cmdUpdate.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdUpdate.CommandText = "   UPDATE ColectiiRecapitulatii SET Denumire=@Denumire WHERE codColectie=@codColectie"
        da.UpdateCommand = cmdUpdate
        Dim exista As Boolean
        Dim rand As dsImportExportRecapitulatie.ColectiiRecapitulatiiRow
        Dim sqlVerificare As String
        For Each rand In dataSetulDC.ColectiiRecapitulatii.Rows
            ' The lookup runs inside the same transaction, so it sees rows written earlier in this
            ' import.
            sqlVerificare = "SELECT codColectie FROM ColectiiRecapitulatii WHERE codColectie=" & CStr(rand.codColectie)
            exista = False
            If Not IsNothing(utilDB.executeScalar(sqlVerificare, cnn, tran)) Then
                exista = True
            End If
            If exista Then
                rand.SetModified()
            Else
                rand.SetAdded()
            End If
        Next
        ' Update picks the command for each row from its RowState. Added rows use the INSERT
        ' command and Modified rows use the UPDATE command.
        da.Update(dataSetulDC.ColectiiRecapitulatii)
    End Sub

    ''' <summary>
    ''' Deletes every database recapitulation whose code appears in the dataset. This must run
    ''' before importRecapitulatie, which inserts all rows unconditionally.
    ''' </summary>
    Private Sub stergereRecapitulatie()
        Dim rand As dsImportExportRecapitulatie.RecapitulatiiRow
        Dim sqlStergere As String
        For Each rand In dataSetulDC.Recapitulatii.Rows
            sqlStergere = "DELETE FROM Recapitulatii WHERE CodRecapitulatie=" & CStr(rand.CodRecapitulatie)
            utilDB.executeNonQuery(sqlStergere, cnn, tran)
        Next
    End Sub

    Private Sub importRecapitulatie()
        Dim da As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@codColectie", SqlDbType.BigInt, 0, "codColectie")
        cmdInsert.Parameters.Add("@CodRecapitulatie", SqlDbType.BigInt, 0, "CodRecapitulatie")
        cmdInsert.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdInsert.Parameters.Add("@Tip", SqlDbType.BigInt, 0, "Tip")
        cmdInsert.CommandText = "   INSERT INTO Recapitulatii (codColectie, CodRecapitulatie, Denumire, Tip) " & vbCrLf & "       VALUES(@codColectie, @CodRecapitulatie, @Denumire, @Tip)"
        da.InsertCommand = cmdInsert
        Dim rand As dsImportExportRecapitulatie.RecapitulatiiRow
        ' Every row is marked Added, because any matching database rows were removed by
        ' stergereRecapitulatie.
        For Each rand In dataSetulDC.Recapitulatii.Rows
            rand.SetAdded()
        Next
        da.Update(dataSetulDC.Recapitulatii)
    End Sub

    ''' <summary>
    ''' Applies the same existence-check upsert as importColectieRecap, this time to CategoriiIndici
    ''' keyed on codCategorie.
    ''' </summary>
    Private Sub ImportaCategoriiIndici()
        Dim da As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@codCategorie", SqlDbType.BigInt, 0, "codCategorie")
        cmdInsert.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdInsert.CommandText = "   INSERT INTO CategoriiIndici (codCategorie, Denumire) " & vbCrLf & "       VALUES(@codCategorie, @Denumire)"
        da.InsertCommand = cmdInsert
        Dim cmdUpdate As New SqlCommand()
        cmdUpdate.Connection = cnn
        cmdUpdate.Transaction = tran
        cmdUpdate.Parameters.Clear()
        cmdUpdate.Parameters.Add("@codCategorie", SqlDbType.BigInt, 0, "codCategorie")
        cmdUpdate.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdUpdate.CommandText = "   UPDATE CategoriiIndici SET Denumire=@Denumire WHERE codCategorie=@codCategorie"
        da.UpdateCommand = cmdUpdate
        Dim exista As Boolean
        Dim rand As dsImportExportRecapitulatie.CategoriiIndiciRow
        Dim sqlVerificare As String
        For Each rand In dataSetulDC.CategoriiIndici.Rows
            sqlVerificare = "SELECT codCategorie FROM CategoriiIndici WHERE codCategorie=" & CStr(rand.codCategorie)
            exista = False
            If Not IsNothing(utilDB.executeScalar(sqlVerificare, cnn, tran)) Then
                exista = True
            End If
            If exista Then
                rand.SetModified()
            Else
                rand.SetAdded()
            End If
        Next
        da.Update(dataSetulDC.CategoriiIndici)
    End Sub

    ''' <summary>
    ''' Reads the whole IndiciRecapitulatii table once and checks for existing codes in memory,
    ''' rather than running one query per imported row.
    ''' </summary>
    Private Sub ImportaIndici()
        Dim daImport As SqlDataAdapter
        Dim daExistente As New SqlDataAdapter()
        Dim cmdSelect As New SqlCommand()
        cmdSelect.Connection = cnn
        cmdSelect.Transaction = tran
        cmdSelect.CommandText = "SELECT * FROM IndiciRecapitulatii"
        Dim cmdInsert, cmdUpdate As SqlCommand
        Dim dsExistente As New DataSet()
        dsExistente.Clear()
        daExistente.SelectCommand = cmdSelect
        daExistente.Fill(dsExistente)
        daImport = New SqlDataAdapter()
        cmdInsert = New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@Aplicat", SqlDbType.VarChar, 240, "Aplicat")
        cmdInsert.Parameters.Add("@codCategorie", SqlDbType.BigInt, 0, "codCategorie")
        cmdInsert.Parameters.Add("@CodIndice", SqlDbType.BigInt, 0, "CodIndice")
        cmdInsert.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdInsert.Parameters.Add("@Tip", SqlDbType.VarChar, 240, "Tip")
        cmdInsert.CommandText = "   INSERT INTO IndiciRecapitulatii (Aplicat, codCategorie, CodIndice, Denumire, Tip) " & vbCrLf & "       VALUES(@Aplicat, @codCategorie, @CodIndice, @Denumire, @Tip)"
        daImport.InsertCommand = cmdInsert
        cmdUpdate = New SqlCommand()
        cmdUpdate.Connection = cnn
        cmdUpdate.Transaction = tran
        cmdUpdate.Parameters.Clear()
        cmdUpdate.Parameters.Add("@Aplicat", SqlDbType.VarChar, 240, "Aplicat")
        cmdUpdate.Parameters.Add("@codCategorie", SqlDbType.BigInt, 0, "codCategorie")
        cmdUpdate.Parameters.Add("@CodIndice", SqlDbType.BigInt, 0, "CodIndice")
        cmdUpdate.Parameters.Add("@Denumire", SqlDbType.VarChar, 240, "Denumire")
        cmdUpdate.Parameters.Add("@Tip", SqlDbType.VarChar, 240, "Tip")
        ' The UPDATE matches on CodIndice alone, so it overwrites Aplicat, codCategorie, Denumire
        ' and Tip on the existing row.
        cmdUpdate.CommandText = "   UPDATE IndiciRecapitulatii SET Aplicat=@Aplicat, codCategorie=@codCategorie, Denumire=@Denumire, Tip=@Tip WHERE CodIndice=@CodIndice"
        daImport.UpdateCommand = cmdUpdate
        Dim exista As Boolean
        Dim rand As dsImportExportRecapitulatie.IndiciRecapitulatiiRow
        Dim randExistent As DataRow
        For Each rand In dataSetulDC.IndiciRecapitulatii.Rows
            exista = False
            ' DataTable.Select returns the rows whose CodIndice matches. For imported CodIndice
            ' 12, a stored row with 12 marks the import row Modified. No match leaves exista
            ' False, and the row is marked Added.
            For Each randExistent In dsExistente.Tables(0).Select("CodIndice=" & CStr(rand.CodIndice))
                exista = True
                rand.SetModified()
            Next
            If Not exista Then
                rand.SetAdded()
            End If
        Next
        daImport.Update(dataSetulDC.IndiciRecapitulatii)
    End Sub

    ''' <summary>
    ''' Link rows get no existence check. Every row is inserted, so a link already in the database
    ''' with a conflicting key would raise an exception and roll the import back.
    ''' </summary>
    Private Sub ImportaLinkIndici()
        Dim da As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@CodIndice", SqlDbType.BigInt, 0, "CodIndice")
        cmdInsert.Parameters.Add("@CodRecapitulatie", SqlDbType.BigInt, 0, "CodRecapitulatie")
        cmdInsert.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")
        cmdInsert.Parameters.Add("@TipValoare", SqlDbType.VarChar, 244, "TipValoare")
        cmdInsert.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cmdInsert.CommandText = "   INSERT INTO Link_Recapitulatii_IndiciRecapitulatii (CodIndice, CodRecapitulatie, Pozitie, TipValoare, Valoare) " & vbCrLf & "       VALUES(@CodIndice, @CodRecapitulatie, @Pozitie, @Tipvaloare, @Valoare)"
        da.InsertCommand = cmdInsert
        Dim rand As dsImportExportRecapitulatie.Link_Recapitulatii_IndiciRecapitulatiiRow
        For Each rand In dataSetulDC.Link_Recapitulatii_IndiciRecapitulatii.Rows
            rand.SetAdded()
        Next
        da.Update(dataSetulDC.Link_Recapitulatii_IndiciRecapitulatii)
    End Sub

    ''' <summary>
    ''' Decides from XmlCompatibil whether the transferred package is recorded. The True or False
    ''' result controls whether ExecutaImport commits.
    ''' </summary>
    Private Function addInTabelDataconstruct(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Boolean
        ' Every path through the loop body returns, so only the first XmlCompatibil row is ever
        ' examined.
        For Each randXml As dsImportExportRecapitulatie.XmlCompatibilRow In dataSetulDC.XmlCompatibil.Rows
            Dim rbFormat As clsFormatareRadioButton
            Dim codMaxPachet As Long
            Dim codPachet, denumirePachet As String
            Dim frmSelect As FrmSelectDB
            Dim formatCelula As clsFormatareCelulaGrid
            formatCelula = clsFormatareCelulaGrid.GetInstance()
            codPachet = randXml.codPachet.ToString()
            codMaxPachet = Optim.getLongValue(randXml.codMaxPachet)
            denumirePachet = randXml("DenumirePachetOriginala").ToString()
            Dim versiune As Long = Optim.getLongValue(randXml("Versiune"))
            ' A codMaxPachet below this threshold succeeds without recording anything. Values at
            ' or above it go on to addPachetTransferat.
            If codMaxPachet < 17000000000L Then
                Return True
            End If
            rbFormat = New clsFormatareRadioButton(0)
            frmSelect = New FrmSelectDB()
            ' The package record is written on the import's connection and transaction, so it
            ' commits or rolls back together with the imported data.
            If Not frmSelect.addPachetTransferat(cnn, tran, codPachet, codMaxPachet, denumirePachet, formatCelula.getID_HASP(Type.GetType("System.Int64")).ToString(), Now, formatCelula.getNumeUserConectat(New Byte() {}, rbFormat.getSerialFirstPartition().ToString(), True), versiune) Then
                Return False
            End If
            Return True
        Next
        ' Reached only when XmlCompatibil has no rows. False then makes ExecutaImport throw and
        ' roll back.
        Return False
    End Function

End Class
