' Exports one or more price bases into a single password-protected archive at cale. One SQL
' connection and one transaction are opened first and passed to every helper call, so all reads
' share them. For each key of coduriBazePret, the code resolves the key's deviz codes, then fills
' a Deviz_ table and a Resursa_ table named after those codes. It then adds the caller's tree
' table and a Versiune table. The transaction is committed only when every step succeeded and
' rolled back otherwise, and the connection is closed either way.
Imports GarneTo.Utilitare

Public Class ExportBazePret
    ''' <summary>
    ''' All the work runs in the constructor and nothing is kept on the instance. Progress counts
    ''' Keys.Count * 2 + 1 steps: with 3 price bases the total is 7, the bases report steps 1–2, 3–4
    ''' and 5–6, and Versiune reports step 7.
    ''' </summary>
    Public Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String, ByVal coduriBazePret As Hashtable, ByVal copac As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable)
        Dim conn As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim comm As System.Data.SqlClient.SqlCommand = conn.CreateCommand()
        Dim transaction As System.Data.SqlClient.SqlTransaction
        conn.Open()
        transaction = conn.BeginTransaction
        comm.Transaction = transaction
        Dim da As System.Data.SqlClient.SqlDataAdapter = New System.Data.SqlClient.SqlDataAdapter(comm)
        Dim completed As Boolean = False
        Dim sql As String = String.Empty

        Dim dtbDeviz As DataTable = New DataTable("Deviz")
        Dim dtbResurs As DataTable = New DataTable("Resursa")
        Dim dtbVers As DataTable = New DataTable("Versiune")
        Dim progress As Integer = 1
        Dim dataset As DataSet = New DataSet("BazePret")
        Try
            ' The caller's table is renamed in place, so the caller's object keeps the name Copac
            ' afterwards.
            copac.TableName = "Copac"
            For Each cod As Long In coduriBazePret.Keys
                Dim codB As String = UtilInv.getCoduriDeviz(cod.ToString, conn, transaction)
                bgw.ReportProgress(1, New Class_Param_Progress(coduriBazePret.Keys.Count * 2 + 1, progress, "Export tabela Deviz a bazei de pret " & coduriBazePret.Item(cod).ToString & "..."))
                ' New tables are made on every pass, because a DataTable can belong to only one
                ' DataSet.
                dtbDeviz = New DataTable("Deviz")
                dtbResurs = New DataTable("Resursa")
                sql = frmImportExportNew2.getSQL_CopiereBDCurent_BDDat(conn, transaction, "Deviz", "codDeviz", codB.ToString, "", "")
                da.SelectCommand.CommandText = sql
                ' Table names embed codB, so two keys that resolve to the same codB give duplicate
                ' names. Tables.Add then throws, and the Catch handles the failure.
                dtbDeviz.TableName = "Deviz_" & codB.ToString
                da.Fill(dtbDeviz)
                bgw.ReportProgress(1, New Class_Param_Progress(coduriBazePret.Keys.Count * 2 + 1, progress + 1, "Export tabela Resurse a bazei de pret " & coduriBazePret.Item(cod).ToString & "..."))
                sql = frmImportExportNew2.getSQL_CopiereBDCurent_BDDat(conn, transaction, "Resursa", "codDeviz", codB.ToString, "", "")
                da.SelectCommand.CommandText = sql
                dtbResurs.TableName = "Resursa_" & codB.ToString
                da.Fill(dtbResurs)
                dataset.Tables.Add(dtbDeviz)
                dataset.Tables.Add(dtbResurs)
                progress += 2
            Next
            bgw.ReportProgress(1, New Class_Param_Progress(coduriBazePret.Keys.Count * 2 + 1, coduriBazePret.Keys.Count * 2 + 1, "Export tabela Versiune..."))

            ' The Versiune rows are tagged Tip export_bazepret with an empty IndexCC, so the
            ' archive records which kind of export produced it.
            sql = "SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_bazepret' AS Tip FROM Versiune"
            da.SelectCommand.CommandText = sql
            da.Fill(dtbVers)
            dataset.Tables.Add(copac)
            dataset.Tables.Add(dtbVers)
            completed = True
        Catch ex As Exception
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' The transaction is closed before the connection is closed.
            If completed Then transaction.Commit() Else transaction.Rollback()
            conn.Close()

            ' The archive and the success message are written only when completed is set, so a
            ' failed export leaves the target path untouched.
            If completed Then Arhivare.arhiveaza(cale, dataset, False, "", "<archive-password>")
            If completed Then MessageBox.Show("Operatiunea de export a BAZELOR de PRET s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
