''' <summary>
''' Builds Jet OLE DB connection strings for password-protected Access files and runs SQL through
''' them, either on a connection opened and closed per call from a file path or on a connection the
''' caller supplies. Built on these, it links each plain table of one Access file into another under
''' a name prefix, drops every Access-linked table from a file, and copies a DataTable into a new
''' Access table by generating a CREATE TABLE from the column types and then one INSERT per row.
''' VirgulaInPunct turns numbers into dot-decimal SQL literals for that copy, and DataInString
''' formats a date as month/day/year text.
''' </summary>
Public Class utilDBMSAccess

    ''' <summary>
    ''' Database password used by CnnString and by the link, unlink and copy routines below, so
    ''' every file they touch must share it.
    ''' </summary>
    Private Shared _dbPassWord As String = "◙♫↕▬→▲♀►¶↑∟♂☼‼↨←♪◄§↓"
    ''' <summary>
    ''' Password used only by CnnStringISDP and returned by dbPassWordISDP; the rest of this class
    ''' never uses it.
    ''' </summary>
    Private Shared _dbPassWordISDP As String = "§↓◙♫♀►↨¶☼↕‼←♪▬↑∟♂→▲◄"

    Public Shared ReadOnly Property CnnString(ByVal caleDB As String) As String
        Get
            Return " Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + caleDB + ";Persist Security Info=False;Jet OLEDB:Database Password=" + _dbPassWord + ";"
        End Get
    End Property


    Public Shared ReadOnly Property CnnStringISDP(ByVal caleDB As String) As String
        Get
            Return " Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + caleDB + ";Persist Security Info=False;Jet OLEDB:Database Password=" + _dbPassWordISDP + ";"
        End Get
    End Property


    Public Shared ReadOnly Property dbPassWord() As String
        Get
            Return _dbPassWord
        End Get
    End Property

    Public Shared ReadOnly Property dbPassWordISDP() As String
        Get
            Return _dbPassWordISDP
        End Get
    End Property

    ''' <summary>
    ''' Opens its own connection from CnnString, so the file must use the main password. The Finally
    ''' closes the connection even when the command throws. The result is the first column of the
    ''' first row.
    ''' </summary>
    Public Shared Function ExecuteScalar(ByVal commandText As String, ByVal caleDB As String) As Object
        Dim cnn As New System.Data.OleDb.OleDbConnection(CnnString(caleDB))
        Dim cmd As New System.Data.OleDb.OleDbCommand(commandText, cnn)
        Try
            cnn.Open()
            Return cmd.ExecuteScalar
        Finally
            cnn.Close()
            cnn.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Same per-call connection as ExecuteScalar above. The rows-affected count comes back boxed as
    ''' Object.
    ''' </summary>
    Public Shared Function ExecuteNonQuery(ByVal commandText As String, ByVal caleDB As String) As Object
        Dim cnn As New System.Data.OleDb.OleDbConnection(CnnString(caleDB))
        Dim cmd As New System.Data.OleDb.OleDbCommand(commandText, cnn)
        Try
            cnn.Open()
            Return cmd.ExecuteNonQuery
        Finally
            cnn.Close()
            cnn.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' The caller's connection must already be open; this overload neither opens nor closes it.
    ''' </summary>
    Public Shared Function ExecuteScalar(ByVal commandText As String, ByVal cnn As System.Data.OleDb.OleDbConnection) As Object
        Dim cmd As New System.Data.OleDb.OleDbCommand(commandText, cnn)
        Return cmd.ExecuteScalar
    End Function

    ''' <summary>
    ''' As with the overload above, the connection must already be open and stays open afterwards.
    ''' </summary>
    Public Shared Function ExecuteNonQuery(ByVal commandText As String, ByVal cnn As System.Data.OleDb.OleDbConnection) As Object
        Dim cmd As New System.Data.OleDb.OleDbCommand(commandText, cnn)
        Return cmd.ExecuteNonQuery
    End Function

    ''' <summary>
    ''' Opens the connection itself, so a connection that is already open makes Open throw. The
    ''' reader keeps that connection open, and the caller must close both, as stergereLinkedTables
    ''' does.
    ''' </summary>
    Public Shared Function ExecuteReader(ByVal commandText As String, ByRef connection As System.Data.OleDb.OleDbConnection) As System.Data.OleDb.OleDbDataReader
        Dim cmd As New System.Data.OleDb.OleDbCommand(commandText, connection)
        connection.Open()
        Dim rezultat As System.Data.OleDb.OleDbDataReader
        rezultat = cmd.ExecuteReader()
        Return rezultat
    End Function

    ''' <summary>
    ''' Runs in the order opened: cn on caleDB, where the links are created, then cnDestinatie on
    ''' caleDBSursaLinkedTables, whose tables are linked. If a link name already exists, Append
    ''' throws, the Finally closes both connections and the exception reaches the caller.
    ''' </summary>
    Public Shared Sub generareLinkedTables(ByVal caleDB As String, ByVal caleDBSursaLinkedTables As String, ByVal PrefixTabeleLinked As String)
        Dim cn As New ADODB.Connection
        Dim cat As New ADOX.Catalog
        Dim newTable As New ADOX.Table
        Dim cnDestinatie As New ADODB.Connection
        Dim catSursaLinkedTables As New ADOX.Catalog
        Dim tabelSursaLinkedTables As New ADOX.Table
        Dim listTabeleGasiteInCatalogSursaLinkedTables As New ArrayList

        cn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + caleDB + ";Persist Security Info=False;Jet OLEDB:Database Password=" + _dbPassWord + ";")
        cat.ActiveConnection = cn

        Try
            cnDestinatie.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + caleDBSursaLinkedTables + ";Persist Security Info=False;Jet OLEDB:Database Password=" + _dbPassWord + ";")
            catSursaLinkedTables.ActiveConnection = cnDestinatie

            For Each tabelSursaLinkedTables In catSursaLinkedTables.Tables

                ' ADOX reports plain user tables as "TABLE", so system tables, views and existing
                ' links in the source are not relinked.
                If tabelSursaLinkedTables.Type = "TABLE" Then
                    newTable = New ADOX.TableClass()
                    ' For example, prefix "x_" and source table "Clienti" give a link named
                    ' "x_Clienti" that points at "Clienti".
                    newTable.Name = PrefixTabeleLinked + tabelSursaLinkedTables.Name
                    newTable.ParentCatalog = cat
                    ' The Jet provider properties are set only after ParentCatalog is assigned,
                    ' because ADOX exposes them once the table belongs to a catalog.
                    newTable.Properties("Jet OLEDB:Create Link").Value = True
                    newTable.Properties("Jet OLEDB:Link Datasource").Value = caleDBSursaLinkedTables
                    ' The provider string carries the password so Jet can open the source file
                    ' whenever the link is used.
                    newTable.Properties("Jet OLEDB:Link Provider String").Value = "MS Access;Pwd=" + _dbPassWord
                    newTable.Properties("Jet OLEDB:Remote Table Name").Value = tabelSursaLinkedTables.Name
                    cat.Tables.Append(newTable)
                End If

            Next
        Finally
            ' Each Close has its own Try, so a failure closing one connection neither skips the
            ' other nor replaces an exception already in flight.
            Try
                cn.Close()
            Catch
            End Try
            Try
                cnDestinatie.Close()
            Catch
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Removes every table that MSysObjects lists with Type 6 (a link to another Access file),
    ''' whatever its prefix.
    ''' </summary>
    Public Shared Sub stergereLinkedTables(ByVal caleDB As String)
        Dim cn As New ADODB.Connection
        Dim cat As New ADOX.Catalog
        Dim tabel As New ADOX.Table
        Dim cnDestinatie As New ADODB.Connection
        Dim catSursaLinkedTables As New ADOX.Catalog
        Dim tabelSursaLinkedTables As New ADOX.Table
        Dim listTabeleGasiteInCatalogSursaLinkedTables As New ArrayList

        Dim cnx As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + caleDB + ";User ID=Admin;Jet OLEDB:Database Password=" + _dbPassWord)
        Dim comanda As String = "SELECT Name FROM MSysObjects WHERE Type=6"
        Dim readerReferinte As System.Data.OleDb.OleDbDataReader = utilDBMSAccess.ExecuteReader(comanda, cnx)

        ' All names are read and the reader and connection closed before any DROP, since each DROP
        ' opens a separate connection to the same file.
        While readerReferinte.Read
            listTabeleGasiteInCatalogSursaLinkedTables.Add(readerReferinte.Item("Name"))
        End While
        readerReferinte.Close()
        cnx.Close()

        If listTabeleGasiteInCatalogSursaLinkedTables.Count > 0 Then
            For i As Integer = 0 To listTabeleGasiteInCatalogSursaLinkedTables.Count - 1
                ' Brackets let names containing spaces or reserved words be dropped.
                comanda = "DROP TABLE [" + listTabeleGasiteInCatalogSursaLinkedTables.Item(i).ToString + "]"
                utilDBMSAccess.ExecuteNonQuery(comanda, caleDB)
            Next
        End If

        System.Threading.Thread.Sleep(1500)
    End Sub


    ''' <summary>
    ''' excluzindColoanele lists the names to skip, each in angle brackets, for example
    ''' "&lt;Id&gt;&lt;Note&gt;"; an empty string keeps every column. The destination table must not
    ''' already exist, or the CREATE TABLE fails.
    ''' </summary>
    Public Shared Sub clonareTabelaInBazaDeDate(ByVal denumireTabelaDB As String, ByVal caleDBDestinatie As String, ByVal tabela As DataTable, ByVal conditieSuplimentara As String, ByVal excluzindColoanele As String, ByVal bgw As System.ComponentModel.BackgroundWorker)
        Dim connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + caleDBDestinatie + ";Jet OLEDB:Database Password=" + _dbPassWord + ";")

        Dim comanda As String = "CREATE TABLE " + denumireTabelaDB + " ("
        For Each coloana As DataColumn In tabela.Columns
            If excluzindColoanele = "" OrElse Not excluzindColoanele.Contains("<" + coloana.ColumnName + ">") Then
                Select Case coloana.DataType.ToString
                    Case "System.String"
                        comanda = comanda + coloana.ColumnName + " varchar(255)," + vbCrLf
                    Case "System.Double", "System.Int64"
                        ' Int64 is stored as double, matching the Int64 case in the INSERT loop
                        ' below.
                        comanda = comanda + coloana.ColumnName + " double," + vbCrLf
                    Case "System.Decimal"
                        comanda = comanda + coloana.ColumnName + " decimal(28,10)," + vbCrLf
                    Case "System.Int32", "System.Int16", "System.Boolean"
                        comanda = comanda + coloana.ColumnName + " Integer," + vbCrLf
                    Case "System.DateTime"
                        comanda = comanda + coloana.ColumnName + " DateTime," + vbCrLf
                    Case Else
                        ' A column of any other type is left out of the table, and out of the INSERTs below.
                        excluzindColoanele = excluzindColoanele + "<" + coloana.ColumnName + ">"
                End Select
            End If
        Next
        ' Strips the last ",", plus its line break, and closes the column list. If no column is
        ' kept, LastIndexOf gives -1 and Substring throws.
        comanda = comanda.Substring(0, comanda.LastIndexOf(",")) + ")"
        utilDBMSAccess.ExecuteNonQuery(comanda, caleDBDestinatie)

        Dim pas As Integer = 0
        ' conditieSuplimentara is a DataTable.Select filter expression; an empty filter selects
        ' all rows.
        Dim rows() As DataRow = tabela.Select(conditieSuplimentara)
        Dim nr_total_linii As Integer = rows.Length
        For Each linie As DataRow In rows
            pas = pas + 1
            Dim coloane As String = ""
            Dim valori As String = ""
            For Each coloana As DataColumn In tabela.Columns

                ' The exclusion list now also holds the columns of unsupported type added above,
                ' so the INSERT columns match the created table.
                If excluzindColoanele = "" OrElse Not excluzindColoanele.Contains("<" + coloana.ColumnName + ">") Then
                    coloane = coloane + coloana.ColumnName + ","

                    If IsDBNull(linie.Item(coloana.ColumnName)) Then
                        valori = valori + "NULL" + ","
                    Else
                        Select Case coloana.DataType.ToString

                            Case "System.String"
                                Dim valStr As String = linie.Item(coloana.ColumnName)
                                ' Truncation keeps strings within the varchar(255) column.
                                If valStr.Length > 255 Then
                                    valStr = valStr.Substring(0, 255)
                                End If
                                valori = valori + "'" + utilDB.OptimizareStrForSql(valStr, True) + "',"

                            Case "System.Double", "System.Decimal"
                                ' A Decimal value becomes Double on this call, so it keeps only
                                ' Double precision.
                                valori = valori + utilDBMSAccess.VirgulaInPunct(linie.Item(coloana.ColumnName)) + ","

                            Case "System.Int32", "System.Int16", "System.Boolean"
                                ' CInt turns True into -1 and False into 0.
                                valori = valori + CStr(CInt(linie.Item(coloana.ColumnName))) + ","

                            Case "System.Int64"
                                valori = valori + CStr(CLng(linie.Item(coloana.ColumnName))) + ","

                            Case "System.DateTime"
                                ' The text from Optim.DataInString is inserted as it stands, with
                                ' no quotes added here.
                                valori = valori + "" + Optim.DataInString(CDate(linie.Item(coloana.ColumnName))) + ","

                        End Select
                    End If

                End If

            Next
            ' Drops the trailing comma from both lists; at least one column survives, since the
            ' CREATE TABLE step above would have thrown otherwise.
            coloane = coloane.Substring(0, coloane.LastIndexOf(","))
            valori = valori.Substring(0, valori.LastIndexOf(","))
            comanda = "INSERT INTO " + denumireTabelaDB + "(" + coloane + ") VALUES (" + valori + ")"
            utilDBMSAccess.ExecuteNonQuery(comanda, caleDBDestinatie)

            ' Progress is reported every tenth row, so with 25 rows it fires at rows 10 and 20
            ' only.
            If Not IsNothing(bgw) AndAlso pas Mod 10 = 0 Then
                bgw.ReportProgress(1, New Class_Param_Progress(nr_total_linii, pas, tabela.TableName))
            End If

        Next
    End Sub


    ''' <summary>
    ''' Builds the number text by hand so the separator is always a dot, whatever the current
    ''' culture. Example: -3.25 gives integer part "3" and fraction 0.25, CStr(CDec(0.25)) gives
    ''' "0.25" or "0,25", cutting the first two characters leaves "25", and the result is "-3.25".
    ''' </summary>
    Public Shared Function VirgulaInPunct(ByVal dec As Double) As String
        Dim decimale As Double
        Dim rezultatString As String

        Dim valoareRotunjita As Double = Math.Round(dec, 15)
        Dim partieaDeCalculfrac As String
        Dim semn = ""
        rezultatString = Fix(Math.Abs(valoareRotunjita))
        decimale = Math.Abs(valoareRotunjita) - Fix(Math.Abs(valoareRotunjita))

        ' The sign comes from the original value, because the parts above are taken from its
        ' absolute value.
        If dec < 0 Then
            semn = "-"
        End If

        ' A whole number returns without a decimal point, so 5.0 gives "5".
        If decimale = 0 Then
            Return semn + rezultatString
        Else
            partieaDeCalculfrac = CStr(CDec(decimale))
            partieaDeCalculfrac = partieaDeCalculfrac.Substring(2, partieaDeCalculfrac.Length - 2)
            Return semn + rezultatString + "." + partieaDeCalculfrac
        End If
    End Function


    ''' <summary>
    ''' Produces month/day/year with day and month padded to two digits and the year unpadded; day 5
    ''' of month 11 gives "11/05/" followed by the year.
    ''' </summary>
    Public Shared Function DataInString(ByVal data As DateTime) As String
        Dim rezultat As String
        Dim zi As String
        Dim luna As String
        If data.Day < 10 Then
            zi = "0" + CType(data.Day, String)
        Else
            zi = data.Day.ToString
        End If
        If data.Month < 10 Then
            luna = "0" + CType(data.Month, String)
        Else
            luna = data.Month.ToString
        End If
        rezultat = luna + "/" + zi + "/" + CType(data.Year, String)
        Return rezultat
    End Function
End Class
