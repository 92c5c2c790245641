' Imports index, price and salary data from a typed dataset into SQL Server tables inside one
' transaction, reporting progress through a BackgroundWorker. The constructor accepts the incoming
' dataset's pending changes and immediately runs the whole import, so creating the object does the
' work. ExecutaImport opens the shared connection, starts one transaction and calls the table
' imports in a fixed order. Each import loads the current database table into a local DataSet,
' marks incoming rows as Added, Modified or Deleted, and pushes them through a SqlDataAdapter
' whose commands share that connection and transaction. A final step records the transferred
' package; if it fails or any step throws, the transaction is rolled back, an error dialog is
' shown and the connection is closed.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.ComponentModel
Imports System.Collections

Public Class clsImportIndiciDC

    ''' <summary>
    ''' Used only to report fixed progress percentages between the import steps.
    ''' </summary>
    Private bkgw As BackgroundWorker
    ''' <summary>
    ''' Created together with the object but opened only in ExecutaImport; every import method
    ''' receives it along with tranc, so all reads and writes run in the same transaction.
    ''' </summary>
    Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
    Dim cmd As SqlCommand = con.CreateCommand()
    Dim sql As String = String.Empty

    ''' <summary>
    ''' Begun in ExecutaImport and committed only after every step, including the package record,
    ''' has succeeded.
    ''' </summary>
    Private tranc As SqlTransaction
    ''' <summary>
    ''' Incoming data; each import reads one of its tables and ends with AcceptChanges, so the next
    ''' step again starts from rows in the Unchanged state.
    ''' </summary>
    Private dataSetulDC As dsImportExportIndici

    Private _tratament As String = ""

    ''' <summary>
    ''' Runs the import synchronously, so when construction returns the data has been either
    ''' committed or rolled back.
    ''' </summary>
    Public Sub New(ByVal bgw As BackgroundWorker, ByVal DsImportExportIndiciXL As dsImportExportIndici, ByVal tra As String)
        dataSetulDC = DsImportExportIndiciXL
        bkgw = bgw

        _tratament = tra
        ' Puts every incoming row into the Unchanged state, which SetAdded and SetModified
        ' require; without it, rows loaded as Added would make those calls throw.
        dataSetulDC.AcceptChanges()

        ExecutaImport()
    End Sub

    Private Sub ExecutaImport()
        con.Open()
        ' A single transaction spans all five imports and the package record, so a failure in any
        ' one of them undoes the others.
        tranc = CType(con.BeginTransaction(), SqlTransaction)
        Try

            ' ReportProgress throws unless the worker has WorkerReportsProgress enabled; that
            ' happens inside the Try, so it would roll back the import.
            bkgw.ReportProgress(2, "Import indici CAEN")
            '1 -Indici CAEN
            Me.importIndiciCAEN(con, tranc)

            bkgw.ReportProgress(10, "Import Indice Total")
            'Indice Total
            Me.importIndiceTotal(con, tranc)

            bkgw.ReportProgress(30, "Import Pret Carburant")
            'Pret Carburant
            Me.ImportPretCarburant(con, tranc)


            bkgw.ReportProgress(60, "Import Pret Energie Electrica")
            'PretEnergieElectrica
            Me.ImportPretEnergieElectrica(con, tranc)



            bkgw.ReportProgress(85, "Import Salariu Mediu")
            'Salariu Mediu
            Me.ImportSalariuMediu(con, tranc)

            bkgw.ReportProgress(98, "Validare Import")

            ' A False result is turned into an exception so that it goes through the same rollback
            ' path as any other failure.
            If Not Me.addInTabelVellevia(con, tranc) Then
                Throw New Exception("Inregistrare date transferate")
            End If

            bkgw.ReportProgress(100, "Ok")
            tranc.Commit()
        Catch ex As Exception
            ' The dialog shows the full exception text, including the stack trace.
            Dim meserr As New msgErr("Importul datelor a esuat !", "Mesaj eroare:" & vbCrLf & ex.ToString())
            meserr.ShowDialog()

            ' Rollback can itself fail, for example when the connection is already broken; that
            ' error is swallowed so Finally still closes the connection.
            Try
                tranc.Rollback()
            Catch
            End Try
        Finally
            con.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Replaces whole codCAEN/PrefixData groups in IndiceCAEN with the incoming rows, moves their
    ''' dates to the first of a month, then updates the reference date for each PrefixData in
    ''' IndexReferinta.
    ''' </summary>
    Private Sub importIndiciCAEN(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim NrRandUpdate As Integer
        Dim daCAEN As New SqlDataAdapter()

        Dim cmd As New SqlCommand()
        cmd.Connection = cnn
        cmd.Transaction = tran
        cmd.CommandText = "SELECT * FROM IndiceCAEN"

        Dim dsCAEN As New DataSet()
        dsCAEN.Clear()

        daCAEN.SelectCommand = cmd
        ' The whole table is loaded once so that the incoming groups can be matched locally with
        ' DataTable.Select instead of one query per row.
        daCAEN.Fill(dsCAEN)

        Dim daTMP As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        ' Each parameter is bound to a source column by name, so the adapter fills it from each
        ' row it sends.
        cmdInsert.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        cmdInsert.Parameters.Add("@codIndice", SqlDbType.BigInt, 0, "codIndice")
        cmdInsert.Parameters.Add("@Data", SqlDbType.DateTime, 0, "Data")
        cmdInsert.Parameters.Add("@PrefixData", SqlDbType.BigInt, 0, "PrefixData")
        cmdInsert.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cmdInsert.CommandText = "   INSERT INTO [IndiceCAEN] ([codCAEN], [codIndice], [Data], [PrefixData], [Valoare]) " & vbCrLf & "       VALUES(@codCAEN, @codIndice, @Data, @PrefixData,@Valoare)"
        daTMP.InsertCommand = cmdInsert

        Dim cmdModificare As New SqlCommand()
        cmdModificare.Connection = cnn
        cmdModificare.Transaction = tran
        cmdModificare.Parameters.Clear()
        cmdModificare.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        cmdModificare.Parameters.Add("@codIndice", SqlDbType.BigInt, 0, "codIndice")
        cmdModificare.Parameters.Add("@Data", SqlDbType.DateTime, 0, "Data")
        cmdModificare.Parameters.Add("@PrefixData", SqlDbType.BigInt, 0, "PrefixData")
        cmdModificare.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cmdModificare.CommandText = "   DELETE FROM IndiceCAEN WHERE codCAEN=@codCAEN AND PrefixData=@PrefixData"
        daTMP.DeleteCommand = cmdModificare

        'pentru fiecare rand modificat se sterg toate randurile cu acelasi Prefix din BD
        Dim d As dsImportExportIndici.IndiciCAENRow
        Dim ir As Integer
        ' Each incoming codCAEN/PrefixData group replaces the stored group as a whole. One old row
        ' per group is marked deleted here, since its DELETE removes the whole group, the other
        ' old rows are only dropped from the local table, and the new ones are inserted after.
        For Each d In dataSetulDC.IndiciCAEN.Rows
            ' Select returns only current rows, so once a group's rows are deleted or removed, a
            ' later incoming row of the same group matches nothing and no second DELETE is queued.
            Dim rowsCAEN() As System.Data.DataRow = dsCAEN.Tables(0).Select("codCAEN=" & d.codCAEN & " AND PrefixData=" & d.PrefixData)
            Dim primulRand As Boolean = True
            For Each rowCAEN As System.Data.DataRow In rowsCAEN
                If primulRand Then
                    rowCAEN.Delete()
                    primulRand = False
                Else
                    ' Removing an Unchanged row drops it from the local table without queuing any
                    ' command.
                    dsCAEN.Tables(0).Rows.Remove(rowCAEN)
                End If
            Next
        Next

        ' Only the rows marked Deleted are pending, so this runs one DELETE per matched group and
        ' nothing else.
        daTMP.Update(dsCAEN.Tables(0))
        dataSetulDC.AcceptChanges()

        For Each r As dsImportExportIndici.IndiciCAENRow In dataSetulDC.IndiciCAEN.Rows
            ' Marks every incoming row Added so the next Update inserts all of them; the groups
            ' were already cleared by the DELETEs.
            r.SetAdded()
        Next

        NrRandUpdate = 0
        ir = 0


        'prima data a ultimei zile lucratoare din luna precedenta
        For Each rowFisierXML As dsImportExportIndici.IndiciCAENRow In dataSetulDC.IndiciCAEN.Rows
            ' Adds one day and takes the first of that month: the last day of a month becomes the
            ' first of the next month, including the roll into the next year, and any other day
            ' becomes the first of its own month.
            rowFisierXML.Data = New Date(Year(rowFisierXML.Data.AddDays(1)), Month(rowFisierXML.Data.AddDays(1)), 1)
        Next
        ' The rows are still Added after the date change, so this inserts them with the shifted
        ' dates.
        daTMP.Update(dataSetulDC.IndiciCAEN)
        dataSetulDC.AcceptChanges()

        'ajustez pretul de referinta pentru indicii caen
        Dim listaPrefixData As ArrayList = New ArrayList
        ' Visits each distinct PrefixData once; the first incoming row with that prefix supplies
        ' the date, and later rows with the same prefix are skipped.
        For Each row As dsImportExportIndici.IndiciCAENRow In dataSetulDC.IndiciCAEN.Rows
            Dim v_Existent As Boolean = False
            For Each li As Integer In listaPrefixData
                If li = row.PrefixData Then
                    v_Existent = True
                    Exit For
                End If
            Next
            If v_Existent Then Continue For
            listaPrefixData.Add(row.PrefixData)

            ' Uses the already shifted Data of that first row as the new reference date.
            Dim sqlSelect As String = "UPDATE IndexReferinta SET DataPretReferinta=" & Optim.DataInString(row.Data) _
                        & " WHERE IndexPretReferinta=" & row.PrefixData

            ' Runs in the same transaction, so a later failure rolls this update back too.
            utilDB.executeNonQuery(sqlSelect, cnn, tran)

        Next
    End Sub

    ''' <summary>
    ''' Upserts IndiceTotal by codIndiceTotal: incoming rows whose key already exists are updated,
    ''' all others are inserted.
    ''' </summary>
    Private Sub importIndiceTotal(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim daIndiceTotal As New SqlDataAdapter()

        Dim cmd As New SqlCommand()
        cmd.Connection = cnn
        cmd.Transaction = tran
        cmd.CommandText = "SELECT * FROM IndiceTotal"

        Dim dsIndiceTotal As New DataSet()
        dsIndiceTotal.Clear()

        daIndiceTotal.SelectCommand = cmd
        ' Loaded only to test which incoming keys already exist in the database.
        daIndiceTotal.Fill(dsIndiceTotal)

        Dim daTMP As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()

        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@codIndiceTotal", SqlDbType.BigInt, 0, "codIndicetotal")
        cmdInsert.Parameters.Add("@Data", SqlDbType.DateTime, 0, "Data")
        cmdInsert.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cmdInsert.Parameters.Add("@ValoareCarburant", SqlDbType.Float, 0, "ValoareCarburant")
        cmdInsert.Parameters.Add("@ValoareEnergie", SqlDbType.Float, 0, "ValoareEnergie")
        cmdInsert.CommandText = "   INSERT INTO IndiceTotal (codIndiceTotal, Data, Valoare, ValoareCarburant, ValoareEnergie) " & vbCrLf & "       VALUES(@codIndiceTotal, @Data, @Valoare, @ValoareCarburant,@ValoareEnergie)"
        daTMP.InsertCommand = cmdInsert

        Dim cmdModificare As New SqlCommand()
        cmdModificare.Connection = cnn
        cmdModificare.Transaction = tran
        cmdModificare.Parameters.Clear()
        cmdModificare.Parameters.Add("@codIndiceTotal", SqlDbType.BigInt, 0, "codIndicetotal")
        cmdModificare.Parameters.Add("@Data", SqlDbType.DateTime, 0, "Data")
        cmdModificare.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")
        cmdModificare.Parameters.Add("@ValoareCarburant", SqlDbType.Float, 0, "ValoareCarburant")
        cmdModificare.Parameters.Add("@ValoareEnergie", SqlDbType.Float, 0, "ValoareEnergie")
        cmdModificare.CommandText = "   UPDATE IndiceTotal SET Data=@Data, Valoare=@Valoare, ValoareCarburant=@ValoareCarburant, ValoareEnergie=@ValoareEnergie" & " WHERE codIndiceTotal=@codIndiceTotal"
        daTMP.UpdateCommand = cmdModificare

        For Each r As dsImportExportIndici.IndiceTotalRow In dataSetulDC.IndiceTotal.Rows
            Dim exista As Boolean = False
            ' A matching key marks the row Modified, which makes the adapter run the UPDATE; rows
            ' start Unchanged from the earlier AcceptChanges.
            For Each rowTMP As System.Data.DataRow In dsIndiceTotal.Tables(0).Select("codIndiceTotal=" & r.codIndiceTotal)
                exista = True
                r.SetModified()
            Next
            ' Without a match the row is marked Added and goes through the INSERT.
            If Not exista Then r.SetAdded()
        Next
        daTMP.Update(dataSetulDC.IndiceTotal)
        dataSetulDC.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Upserts PretCarburant by calendar day: an incoming price replaces the stored one for the
    ''' same day, otherwise a new row is inserted.
    ''' </summary>
    Private Sub ImportPretCarburant(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim daPretCarburant As New SqlDataAdapter()

        Dim cmd As New SqlCommand()
        cmd.Connection = cnn
        cmd.Transaction = tran
        ' The computed AN, LUNA and ZI columns let the local Select match by day while ignoring
        ' the time part of the stored datetime.
        cmd.CommandText = "SELECT *, YEAR(data) AS AN, MONTH(data) AS LUNA , DAY(data) AS ZI FROM PretCarburant"

        Dim dsPretCarburant As New DataSet()
        dsPretCarburant.Clear()

        daPretCarburant.SelectCommand = cmd
        daPretCarburant.Fill(dsPretCarburant)

        Dim daTMP As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@data", SqlDbType.DateTime, 0, "data")
        cmdInsert.Parameters.Add("@Pret", SqlDbType.Float, 0, "Pret")
        cmdInsert.CommandText = "   INSERT INTO PretCarburant (data, Pret) " & vbCrLf & "       VALUES(@data, @Pret)"
        daTMP.InsertCommand = cmdInsert

        Dim cmdModificare As New SqlCommand()
        cmdModificare.Connection = cnn
        cmdModificare.Transaction = tran
        cmdModificare.Parameters.Clear()
        cmdModificare.Parameters.Add("@data", SqlDbType.DateTime, 0, "data")
        cmdModificare.Parameters.Add("@Pret", SqlDbType.Float, 0, "Pret")
        ' The WHERE compares the full datetime, so the parameter must carry exactly the stored
        ' value, not just the same day.
        cmdModificare.CommandText = "   UPDATE PretCarburant SET Pret=@Pret WHERE data=@data"
        daTMP.UpdateCommand = cmdModificare

        For Each r As dsImportExportIndici.PretCarburantRow In dataSetulDC.PretCarburant.Rows
            Dim exista As Boolean = False
            ' The filter is built from the year, month and day of the incoming date as plain
            ' numbers.
            Dim rows() As System.Data.DataRow = dsPretCarburant.Tables(0).Select("AN=" & Optim.getDateValue(r.data).Year & " AND LUNA=" & Optim.getDateValue(r.data).Month & " AND ZI=" & Optim.getDateValue(r.data).Day)
            For Each rowTMP As System.Data.DataRow In rows
                ' Copies the stored datetime into the incoming row: an incoming midnight value
                ' matched to a stored value with a time part then hits the WHERE exactly.
                ' Assigning the column also marks the row Modified, so Update sends the incoming
                ' Pret as an UPDATE.
                r.data = CDate(rowTMP.Item("data"))
                exista = True
            Next
            ' Without a match the row is marked Added and inserted with its own date.
            If Not exista Then r.SetAdded()
        Next
        daTMP.Update(dataSetulDC.PretCarburant)
        ' Resets all rows to Unchanged so they are not sent again.
        dataSetulDC.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Same day-based upsert as ImportPretCarburant, applied to PretEnergieElectrica and its
    ''' PretEnergie column.
    ''' </summary>
    Private Sub ImportPretEnergieElectrica(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim daPretEnergieElectrica As New SqlDataAdapter()

        Dim cmd As New SqlCommand()
        cmd.Connection = cnn
        cmd.Transaction = tran
        cmd.CommandText = "SELECT *, YEAR(data) AS AN, MONTH(data) AS LUNA , DAY(data) AS ZI  FROM PretEnergieElectrica"

        Dim dsPretEnergieElectrica As New DataSet()
        dsPretEnergieElectrica.Clear()

        daPretEnergieElectrica.SelectCommand = cmd
        daPretEnergieElectrica.Fill(dsPretEnergieElectrica)

        Dim daTMP As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@data", SqlDbType.DateTime, 0, "data")
        cmdInsert.Parameters.Add("@PretEnergie", SqlDbType.Float, 0, "PretEnergie")
        cmdInsert.CommandText = "   INSERT INTO PretEnergieElectrica (data, PretEnergie) " & vbCrLf & "       VALUES(@data, @PretEnergie)"
        daTMP.InsertCommand = cmdInsert

        Dim cmdModificare As New SqlCommand()
        cmdModificare.Connection = cnn
        cmdModificare.Transaction = tran
        cmdModificare.Parameters.Clear()
        cmdModificare.Parameters.Add("@data", SqlDbType.DateTime, 0, "data")
        cmdModificare.Parameters.Add("@PretEnergie", SqlDbType.Float, 0, "PretEnergie")
        cmdModificare.CommandText = "   UPDATE PretEnergieElectrica SET PretEnergie=@PretEnergie WHERE data=@data"
        daTMP.UpdateCommand = cmdModificare

        For Each r As dsImportExportIndici.PretEnergieElectricaRow In dataSetulDC.PretEnergieElectrica.Rows
            Dim exista As Boolean = False
            Dim rows() As System.Data.DataRow = dsPretEnergieElectrica.Tables(0).Select("AN=" & Optim.getDateValue(r.data).Year & " AND LUNA=" & Optim.getDateValue(r.data).Month & " AND ZI=" & Optim.getDateValue(r.data).Day)
            For Each rowTMP As System.Data.DataRow In rows
                ' Takes the stored datetime so the UPDATE's exact match on data succeeds, and
                ' leaves the row Modified.
                r.data = CDate(rowTMP.Item("data"))
                exista = True
            Next
            ' Rows with no stored day become INSERTs.
            If Not exista Then r.SetAdded()
        Next

        daTMP.Update(dataSetulDC.PretEnergieElectrica)
        dataSetulDC.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Same day-based upsert as ImportPretCarburant, applied to SalariuMediu and its Salariu
    ''' column.
    ''' </summary>
    Private Sub ImportSalariuMediu(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)

        Dim daSalariuMediu As New SqlDataAdapter()

        Dim cmd As New SqlCommand()
        cmd.Connection = cnn
        cmd.Transaction = tran
        cmd.CommandText = "SELECT *, YEAR(data) AS AN, MONTH(data) AS LUNA , DAY(data) AS ZI  FROM SalariuMediu"

        Dim dsSalariuMediu As New DataSet()
        dsSalariuMediu.Clear()

        daSalariuMediu.SelectCommand = cmd
        daSalariuMediu.Fill(dsSalariuMediu)

        Dim daTMP As New SqlDataAdapter()
        Dim cmdInsert As New SqlCommand()
        cmdInsert.Connection = cnn
        cmdInsert.Transaction = tran
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@data", SqlDbType.DateTime, 0, "data")
        cmdInsert.Parameters.Add("@Salariu", SqlDbType.Float, 0, "Salariu")
        cmdInsert.CommandText = "   INSERT INTO SalariuMediu (data, Salariu) " & vbCrLf & "       VALUES(@Data, @Salariu)"
        daTMP.InsertCommand = cmdInsert

        Dim cmdModificare As New SqlCommand()
        cmdModificare.Connection = cnn
        cmdModificare.Transaction = tran
        cmdModificare.Parameters.Clear()
        cmdModificare.Parameters.Add("@data", SqlDbType.DateTime, 0, "data")
        cmdModificare.Parameters.Add("@Salariu", SqlDbType.Float, 0, "Salariu")
        cmdModificare.CommandText = "   UPDATE SalariuMediu SET Salariu=@Salariu WHERE data=@data"
        daTMP.UpdateCommand = cmdModificare

        For Each r As dsImportExportIndici.SalariuMediuRow In dataSetulDC.SalariuMediu.Rows
            Dim exista As Boolean = False
            Dim rows() As System.Data.DataRow = dsSalariuMediu.Tables(0).Select("AN=" & Optim.getDateValue(r.data).Year & " AND LUNA=" & Optim.getDateValue(r.data).Month & " AND ZI=" & Optim.getDateValue(r.data).Day)
            For Each rowTMP As System.Data.DataRow In rows
                ' Takes the stored datetime so the UPDATE's exact match on data succeeds, and
                ' leaves the row Modified.
                r.data = CDate(rowTMP.Item("data"))
                exista = True
            Next
            ' Rows with no stored day become INSERTs.
            If Not exista Then r.SetAdded()
        Next

        daTMP.Update(dataSetulDC.SalariuMediu)
        dataSetulDC.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Records the transferred package from the XmlCompatibil table. Every path inside the loop
    ''' returns, so only the first row is ever examined, and an empty table gives False, which rolls
    ''' back the whole import.
    ''' </summary>
    Private Function addInTabelVellevia(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Boolean

        For Each row As dsImportExportIndici.XmlCompatibilRow In dataSetulDC.XmlCompatibil.Rows
            Dim formatareRadio As clsFormatareRadioButton
            Dim frmSelection As FrmSelectDB

            Dim cfc As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance()
            Dim codPachet As String = row.codPachet.ToString
            ' Optim.getLongValue reads codMaxPachet and Versiune as Long values for the threshold
            ' test and for the record.
            Dim codMaxPachet As Long = Optim.getLongValue(row.codMaxPachet)
            Dim denumirePachet As String = row.Item("DenumirePachetOriginala").ToString
            Dim versiune As Long = Optim.getLongValue(row.Item("Versiune"))

            ' When the code is below this threshold, the import is accepted without writing a
            ' package record.
            If codMaxPachet < 17000000000 Then
                Return True
            End If

            formatareRadio = New clsFormatareRadioButton(0)
            frmSelection = New FrmSelectDB()

            ' Passes the same connection and transaction, so the package record is committed or
            ' rolled back together with the imported data. The other values are the package code,
            ' the maximum code, the original name, an ID from getID_HASP, the current time, the
            ' connected user's name and the version.
            If Not frmSelection.addPachetTransferat _
                    (cnn, _
                    tran, _
                    codPachet, _
                    codMaxPachet, _
                    denumirePachet, _
                    cfc.getID_HASP(Type.GetType("System.Int64")).ToString, _
                    Now(), _
                    cfc.getNumeUserConectat(New Byte() {}, formatareRadio.getSerialFirstPartition().ToString, True), _
                    versiune _
                    ) Then

                ' A failed record makes ExecutaImport throw and roll back.
                Return False
            End If

            ' Returns after the first row whether or not more rows follow.
            Return True
        Next

        ' Reached only when XmlCompatibil has no rows.
        Return False

    End Function

End Class
