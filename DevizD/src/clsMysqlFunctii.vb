' Records packages and replaces their stored offer prices and indicator rows in a MySQL database.
' The constructor that takes arguments writes one package row as soon as the object is created.
' The parameterless constructor builds an object for the two replace methods, which share one
' connection, command and adapter. Each replace method deletes the rows stored for a series and
' inserts every row of the dataset's first table, inside one transaction. The connection is opened
' at the start of each call and closed when it ends.
Option Compare Text
Imports Microsoft.VisualBasic
Imports GarneTo.FormatareControale
Imports MySql.Data.MySqlClient
Imports GarneTo.Utilitare

Public Class clsMysqlFunctii
    ''' <summary>
    ''' Shared by every method on the instance. Each call sets its connection string and opens it,
    ''' then closes it in a Finally block.
    ''' </summary>
    Dim cnnMySQL As New MySqlConnection()
    ''' <summary>
    ''' Reused by every method, so each one clears and rebuilds the parameters before setting new
    ''' SQL.
    ''' </summary>
    Dim myCommand As New MySqlCommand()
    Dim myAdapter As New MySqlDataAdapter()
    Dim clsG As New clsGetIt


    '17.08.2012
    Public Sub New(ByVal denumire As String, ByVal Serie As String, ByVal DenumireFisier As String, ByVal Data As Date, _
                   ByVal Observatii As String, ByVal codMaxPachet As Long, ByVal versiune As Long)
        ' When getId(1) returns "err", the method exits and no insert happens. Otherwise the same
        ' value becomes the connection string.
        If clsG.getId(1).ToString = "err" Then Exit Sub
        cnnMySQL.ConnectionString = clsG.getId(1)
        ' Open runs before the Try block, so if it fails there is no Finally and nothing to close.
        cnnMySQL.Open()
        Try

        myCommand.Connection = cnnMySQL
        ' Text values go through OptimizareStrForSql and are wrapped in single quotes here. The
        ' date string from DataInString is placed unquoted, so it must carry its own quoting. The
        ' two numbers are appended as they are, so codMaxPachet 12 and versiune 3 end the
        ' statement with " 12, 3)".
        myCommand.CommandText = "INSERT INTO VelleVia(Denumire, SeriePachetDC, NumeFisier, Data, Observatie,codMaxPachet,Versiune) values(" _
                                & "'" & utilDB.OptimizareStrForSql(denumire, True) & "'," _
                                & "'" & utilDB.OptimizareStrForSql(Serie, True) & "'," _
                                & "'" & utilDB.OptimizareStrForSql(DenumireFisier, True) & "'," _
                                & Optim.DataInString(Data) & "," _
                                & "'" & utilDB.OptimizareStrForSql(Observatii, True) & "'," & _
                                 " " & codMaxPachet & ", " & versiune & ")"

        ' Allows 30 seconds for the insert before it fails with an exception.
        myCommand.CommandTimeout = 30
        myCommand.ExecuteNonQuery()

        Finally
            cnnMySQL.Close()
        End Try

    End Sub

   
    ''' <summary>
    ''' Leaves the connection unconfigured, because each replace method sets it up itself.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Replaces the offer prices of a series: it deletes the rows matching seriePachet, then
    ''' inserts every row of Tables(0). Each inserted row takes SeriePachetDC from its own column,
    ''' not from seriePachet.
    ''' </summary>
    Public Sub ExecutaActualizareInformatiiPachet(ByVal datasetul As DataSet, _
                                                  ByVal tipCategOferta As enum_tipCategorieOferteSauNorme, _
                                                  ByVal seriePachet As String, ByVal caca As String)

        If clsG.getId(1).ToString = "err" Then Exit Sub
        cnnMySQL.ConnectionString = clsG.getId(1)
        cnnMySQL.Open()
        ' Starts as Nothing so the Catch block can tell whether BeginTransaction got as far as
        ' creating a transaction.
        Dim tranzactie As MySqlTransaction = Nothing
        Try
        tranzactie = cnnMySQL.BeginTransaction()
        myCommand.Connection = cnnMySQL
        myCommand.Transaction = tranzactie
        myCommand.CommandText = "DELETE FROM PreturiOferteMateriale WHERE SeriePachetDC=?SeriePachetDC"
        myCommand.Parameters.Clear()
        myCommand.Parameters.AddWithValue("?SeriePachetDC", seriePachet)
        myCommand.ExecuteNonQuery()

        ' AcceptChanges drops Deleted rows and marks the rest Unchanged, and SetAdded then marks
        ' each one Added. Update therefore runs the insert for every remaining row. For example,
        ' three rows with one Deleted give two inserts. The call also changes the state of every
        ' table in the caller's dataset.
        datasetul.AcceptChanges()
        For Each rnd As DataRow In datasetul.Tables(0).Rows
            rnd.SetAdded()
        Next
        ' A new adapter each call, with only InsertCommand set, which is enough because every row
        ' is now Added.
        myAdapter = New MySqlDataAdapter

        myCommand.Parameters.Clear()
        ' Each parameter names a source column, so Update fills it from that column of the current
        ' row. The sizes bound the text values, and 0 is given for the fixed-size types.
        myCommand.Parameters.Add("?SeriePachetDC", MySqlDbType.VarChar, 240, "SeriePachetDC")
        myCommand.Parameters.Add("?codPretMaterialOferta", MySqlDbType.Int64, 0, "codPretMaterialOferta")
        myCommand.Parameters.Add("?codFurnizor", MySqlDbType.Int64, 0, "codFurnizor")
        myCommand.Parameters.Add("?DenumireFurnizor", MySqlDbType.VarChar, 240, "DenumireFurnizor")
        myCommand.Parameters.Add("?EmailFurnizor", MySqlDbType.VarChar, 240, "EmailFurnizor")
        myCommand.Parameters.Add("?Localitate", MySqlDbType.VarChar, 240, "Localitate")
        myCommand.Parameters.Add("?DenumireMaterialOferta", MySqlDbType.Text, 0, "DenumireMaterialOferta")
        myCommand.Parameters.Add("?UM", MySqlDbType.VarChar, 240, "UM")
        myCommand.Parameters.Add("?Categorie", MySqlDbType.VarChar, 240, "Categorie")
        myCommand.Parameters.Add("?Pret", MySqlDbType.Decimal, 0, "Pret")
        myCommand.Parameters.Add("?Moneda", MySqlDbType.VarChar, 240, "Moneda")
        myCommand.Parameters.Add("?Data", MySqlDbType.Date, 0, "Data")

        '?SeriePachetDC, ?codPretMaterialOferta, ?codFurnizor, ?DenumireFurnizor, ?EmailFurnizor, 
        '?Localitate, ?DenumireMaterialOferta, ?UM, ?Categorie, ?Pret, ?Moneda, ?Data

        myCommand.CommandText = "INSERT INTO PreturiOferteMateriale (SeriePachetDC, codPretMaterialOferta, codFurnizor, DenumireFurnizor, " & vbCrLf & _
                               "                           EmailFurnizor, Localitate, DenumireMaterialOferta, UM,Categorie, Pret, " & vbCrLf & _
                               "                           Moneda, Data) " & vbCrLf & _
                               "VALUES (?SeriePachetDC, ?codPretMaterialOferta, ?codFurnizor, ?DenumireFurnizor, ?EmailFurnizor, " & vbCrLf & _
                               "       ?Localitate, ?DenumireMaterialOferta, ?UM, ?Categorie, ?Pret, ?Moneda, ?Data)"

        ' myCommand already holds the open connection and the transaction, so the inserts run
        ' inside the same transaction as the delete.
        myAdapter.InsertCommand = myCommand

        ' Only Tables(0) is written. The delete above runs in the same transaction, so
        ' if an insert fails the series keeps its old rows.
        myAdapter.Update(datasetul.Tables(0))
        ' Runs only after every row has been inserted.
        tranzactie.Commit()
        Catch
            ' The rollback restores the deleted rows, and Throw passes the original exception to
            ' the caller after Finally closes the connection.
            If tranzactie IsNot Nothing Then tranzactie.Rollback()
            Throw
        Finally
            cnnMySQL.Close()
        End Try

      
    End Sub

    ''' <summary>
    ''' Same replace pattern for the Indicatoare table, keyed on seriePachet, with thirteen columns
    ''' mapped from Tables(0).
    ''' </summary>
    Public Sub ExecutaInformatiiPachetNorme(ByVal datasetul As DataSet, _
                                            ByVal tipCategNorme As enum_tipCategorieOferteSauNorme, _
                                            ByVal seriePachet As String)


        If clsG.getId(1).ToString = "err" Then Exit Sub
        cnnMySQL.ConnectionString = clsG.getId(1)
        cnnMySQL.Open()
        Dim tranzactie As MySqlTransaction = Nothing
        Try
        tranzactie = cnnMySQL.BeginTransaction()
        myCommand.Connection = cnnMySQL
        myCommand.Transaction = tranzactie
        myCommand.CommandText = "DELETE FROM Indicatoare WHERE SeriePachetDC=?SeriePachetDC"
        myCommand.Parameters.Clear()
        myCommand.Parameters.AddWithValue("?SeriePachetDC", seriePachet)
        myCommand.ExecuteNonQuery()

        ' Marks every remaining row Added so all of them are inserted, as in the offers method.
        datasetul.AcceptChanges()
        For Each rnd As DataRow In datasetul.Tables(0).Rows
            rnd.SetAdded()
        Next

        myAdapter = New MySqlDataAdapter

        myCommand.Parameters.Clear()
        ' Columns named here must match the column names in Tables(0), because the values are read
        ' from them row by row.
        myCommand.Parameters.Add("?SeriePachetDC", MySqlDbType.VarChar, 240, "SeriePachetDC")
        myCommand.Parameters.Add("?Versiune", MySqlDbType.Int64, 0, "Versiune")
        myCommand.Parameters.Add("?codColectie", MySqlDbType.Int64, 0, "codColectie")
        myCommand.Parameters.Add("?DenumireColectie", MySqlDbType.VarChar, 240, "DenumireColectie")
        myCommand.Parameters.Add("?codIndicator", MySqlDbType.Int64, 0, "codIndicator")
        myCommand.Parameters.Add("?DenumireIndicator", MySqlDbType.VarChar, 240, "DenumireIndicator")
        myCommand.Parameters.Add("?codCapitol", MySqlDbType.Int64, 0, "codCapitol")
        myCommand.Parameters.Add("?DenumireCapitol", MySqlDbType.VarChar, 240, "DenumireCapitol")
        myCommand.Parameters.Add("?codArticol", MySqlDbType.Int64, 0, "codArticol")
        myCommand.Parameters.Add("?DenumireArticol", MySqlDbType.VarChar, 240, "DenumireArticol")
        myCommand.Parameters.Add("?codVarianta", MySqlDbType.Int64, 0, "codVarianta")
        myCommand.Parameters.Add("?DenumireVarianta", MySqlDbType.VarChar, 240, "DenumireVarianta")
        myCommand.Parameters.Add("?UM", MySqlDbType.VarChar, 240, "UM")
        '?SeriePachetDC, ?Versiune, ?codColectie, ?DenumireColectie, 
        '?codIndicator, ?DenumireIndicator, ?codCapitol, ?DenumireCapitol, 
        '?codArticol, ?DenumireArticol, ?codVarianta, ?DenumireVarianta, ?UM

        myCommand.CommandText = "INSERT INTO Indicatoare (SeriePachetDC, Versiune, codColectie, DenumireColectie, " & vbCrLf & _
                                "                        codIndicator, DenumireIndicator, codCapitol, DenumireCapitol, " & vbCrLf & _
                                "                        codArticol, DenumireArticol, codVarianta, DenumireVarianta, UM) " & vbCrLf & _
                                "VALUES (?SeriePachetDC, ?Versiune, ?codColectie, ?DenumireColectie, " & vbCrLf & _
                                "                        ?codIndicator, ?DenumireIndicator, ?codCapitol, ?DenumireCapitol, " & vbCrLf & _
                                "                        ?codArticol, ?DenumireArticol, ?codVarianta, ?DenumireVarianta, ?UM) "

        myAdapter.InsertCommand = myCommand
        myAdapter.Update(datasetul.Tables(0))
        ' The delete and all the inserts become visible together, or none of them do.
        tranzactie.Commit()
        Catch
            If tranzactie IsNot Nothing Then tranzactie.Rollback()
            Throw
        Finally
            cnnMySQL.Close()
        End Try

    End Sub


End Class
