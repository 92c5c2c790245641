' Imports a DataSet into the database in one SQL transaction. Each "Deviz…" table becomes new
' price-base records, and the matching "Resursa_…" table becomes rows in Resursa. The constructor
' does the whole job: it reads the structure code of level 1501 and creates one Deviz record per
' row through UtilInv. It fills that record's columns with an UPDATE, then inserts each resource
' row with an INSERT built from the table's columns. Progress goes to the BackgroundWorker once
' per table, success commits and shows a message, and any exception rolls everything back and
' shows an error.
Option Compare Text

Imports GarneTo.Utilitare

Public Class ImportBP
    Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, _
            ByVal ds As System.Data.DataSet, _
            ByVal coduriBazePret As System.Collections.Hashtable)

        Dim cn As New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim tr As System.Data.SqlClient.SqlTransaction
        ' The structure code is read once and used for every price base created below.
        Dim codStructura As Int64 = utilDB.executeScalar( _
                "SELECT codStructura FROM Structura WHERE Nivel = " & _
                1501L.ToString, cn)

        Dim vCodDeviz As Int64
        Dim Position As Integer = 0
        Dim tblResursa As DataTable = Nothing
        Dim Sir As String = ""

        cn.Open()
        ' Every write below gets this transaction, including those done through UtilInv and
        ' utilDB, so the final Commit or Rollback covers the whole import.
        tr = cn.BeginTransaction()


        Dim tblDev As DataTable
        Dim r As DataRow
        Dim sir_updDeviz As String
        Dim c As DataColumn
        Dim rowResursa As DataRow
        Dim sirCampuri As String
        Dim sirValori As String

        Dim columnResursa As DataColumn
        Dim cmdResursa As System.Data.SqlClient.SqlCommand
        Dim qb As New System.Data.SqlClient.SqlCommandBuilder()
        Try
            For Each tblDev In ds.Tables
                'report progress
                Position += 1
                ' Position counts every table, not only Deviz ones, so the last report equals the
                ' table count, for example 3 of 3.
                bgw.ReportProgress(1, _
                                    New Class_Param_Progress(ds.Tables.Count, Position, "..."))


                ' The length check keeps the five-character Substring from throwing on short names
                ' such as "Dev". String.Equals compares ordinally, so Option Compare Text does not
                ' make this test case-insensitive.
                If tblDev.TableName.Length > 4 AndAlso tblDev.TableName.Substring(0, 5).Equals("Deviz") Then


                    For Each r In tblDev.Rows


                        ' Each row gets a fresh record named after its Denumire. The returned code
                        ' is the key for the UPDATE below and, after the loop, for the resources.
                        vCodDeviz = UtilInv.addBazaPretNoua_2011(codStructura, r("Denumire").ToString, cn, tr, True)
                        sir_updDeviz = String.Empty
                        For Each c In tblDev.Columns
                            ' Only the listed columns enter the SET list and all others are
                            ' ignored. Empty text becomes NULL and quotes are doubled, so O'Neil
                            ' is written as 'O''Neil'. calculrotunjit is always set to 0, whatever
                            ' the row holds.
                            Select Case c.ColumnName.ToLower
                                Case "denumire", "moneda", "simbol", "um", "wbs"
                                    sir_updDeviz &= c.ColumnName & "="
                                    If r(c.ColumnName).ToString.Equals(String.Empty) Then
                                        sir_updDeviz &= "NULL,"
                                    Else
                                        sir_updDeviz &= "'" & r(c.ColumnName).ToString.Replace("'", "''") & "',"
                                    End If
                                Case "data"
                                    sir_updDeviz &= c.ColumnName & "="
                                    If r(c.ColumnName).ToString.Equals(String.Empty) Then
                                        sir_updDeviz &= "NULL,"
                                    Else
                                        sir_updDeviz &= Optim.DataInString(Optim.getDateValue(r(c.ColumnName))) & ","
                                    End If
                                Case "calculrotunjit"
                                    sir_updDeviz &= c.ColumnName & "=CAST(0 AS BIT),"
                            End Select
                        Next
                        ' Drops the trailing comma, turning "Denumire='X',um='m'," into
                        ' "Denumire='X',um='m'".
                        sir_updDeviz = sir_updDeviz.Substring(0, sir_updDeviz.Length - 1)
                        Sir = "UPDATE Deviz SET " & sir_updDeviz & " WHERE codDeviz=" & vCodDeviz
                        utilDB.executeNonQuery(Sir, cn, tr)
                    Next


                    ' Everything after the six-character prefix must be a number. For example,
                    ' "Deviz_12" gives 12 and looks up "Resursa_12". A non-numeric suffix throws,
                    ' and the whole import rolls back.
                    Dim CodStructuraVariantaOferta As Int64 = CInt(tblDev.TableName.Substring(6))


                    tblResursa = ds.Tables("Resursa_" & CodStructuraVariantaOferta)

                    ' A Deviz table with no matching resource table inserts nothing.
                    If Not tblResursa Is Nothing Then
                        For Each rowResursa In tblResursa.Rows

                            ' vCodDeviz still holds the code of the last row handled in this Deviz
                            ' table, so every resource links to that record. The DataSet row
                            ' itself is changed as well.
                            rowResursa("codDeviz") = vCodDeviz
                            ' A new command for each row means parameters from the previous row do
                            ' not carry over, and numbering restarts at @p0.
                            cmdResursa = New System.Data.SqlClient.SqlCommand(String.Empty, cn, tr)
                            sirCampuri = String.Empty
                            sirValori = String.Empty

                            For Each columnResursa In tblResursa.Columns
                                Select Case columnResursa.ColumnName.ToLower
                                    Case "codCPV"
                                        ' ignor in BD

                                    Case "datapret", "datapretauto", "datasetarepret", "denumire", _
                                        "denumirealternativa", "denumireauto", "denumiregrup1", _
                                        "denumiregrup1oferta", "denumiregrup2", "denumiregrup2oferta", _
                                        "denumireoferta", "denumirepartener", _
                                        "moneda", "monedaaltecheltuieli", "monedacarburant", "monedapretauto", "monedapretmanopera", _
                                        "simbol", "simboloferta", _
                                        "sursapret", _
                                        "proprietateauto", "tipauto", "tiputilaj", _
                                        "um", "umoferta", _
                                        "denumiretransport", "denumiregrupamateriale", "simbolgrupamateriale", _
                                        "denumiretransportarticulat", "denumiregrupaarticulat", _
                                        "notasubsol"


                                        ' Column names are quoted by SqlCommandBuilder, so names
                                        ' that clash with SQL keywords still work.
                                        sirCampuri &= qb.QuoteIdentifier(columnResursa.ColumnName) & ","
                                        ' aici nu se fac inca optimizari....
                                        If rowResursa(columnResursa.ColumnName).ToString.Equals(String.Empty) Then
                                            sirValori &= "NULL,"
                                        Else

                                            ' Date columns go through Optim.DataInString. Other
                                            ' text columns pass through OptimizareStrForSql and
                                            ' are wrapped in single quotes.
                                            If columnResursa.DataType Is Type.GetType("System.DateTime") Then
                                                sirValori &= Optim.DataInString( _
                                                    CDate(rowResursa(columnResursa.ColumnName).ToString)) & ","
                                            Else
                                                sirValori &= "'" & _
                                                    utilDB.OptimizareStrForSql( _
                                                        rowResursa(columnResursa.ColumnName).ToString, True) & "',"
                                            End If


                                        End If

                                    Case Else
                                        sirCampuri &= qb.QuoteIdentifier(columnResursa.ColumnName) & ","
                                        ' aici nu se fac inca optimizari....
                                        If rowResursa(columnResursa.ColumnName).ToString.Equals(String.Empty) Then
                                            sirValori &= "NULL,"
                                        Else
                                            ' Numeric values are written inline after conversion
                                            ' through Optim.getDecimalValue and
                                            ' utilDB.VirgulaInPunctDec.
                                            If columnResursa.DataType Is Type.GetType("System.Decimal") OrElse _
                                                columnResursa.DataType Is Type.GetType("System.Double") OrElse _
                                                columnResursa.DataType Is Type.GetType("System.Integer") OrElse _
                                                columnResursa.DataType Is Type.GetType("System.Int64") OrElse _
                                                columnResursa.DataType Is Type.GetType("System.Int32") _
                                                 Then

                                                sirValori &= utilDB.VirgulaInPunctDec( _
                                                    Optim.getDecimalValue(rowResursa(columnResursa.ColumnName).ToString)) & ","

                                            ElseIf columnResursa.DataType Is Type.GetType("System.Boolean") Then
                                                ' Booleans are written as CAST(1 AS BIT) or CAST(0
                                                ' AS BIT) according to Optim.getBoolValue.
                                                sirValori &= "CAST(" & _
                                                    IIf(Optim.getBoolValue(rowResursa(columnResursa.ColumnName).ToString), "1", "0") & _
                                                    " AS BIT),"
                                            Else

                                                ' Any other type is sent as a parameter named after
                                                ' the current parameter count. For example, the
                                                ' third such column in a row becomes @p2.
                                                Dim numeParam As String = "@p" & cmdResursa.Parameters.Count.ToString
                                                cmdResursa.Parameters.AddWithValue(numeParam, rowResursa(columnResursa.ColumnName))
                                                sirValori &= numeParam & ","
                                            End If

                                        End If
                                End Select
                            Next
                            ' Both lists lose their trailing comma, so the column and value lists
                            ' stay the same length.
                            sirCampuri = sirCampuri.Substring(0, sirCampuri.Length - 1)
                            sirValori = sirValori.Substring(0, sirValori.Length - 1)
                            Sir = "INSERT INTO Resursa (" & sirCampuri & ") VALUES (" & sirValori & ")"
                            cmdResursa.CommandText = Sir
                            cmdResursa.ExecuteNonQuery()


                        Next
                    End If
                End If
            Next


            ' The commit runs only after every table has been processed, so a partial import is
            ' never saved.
            tr.Commit()

            MessageBox.Show("Importat cu Succes!")

        Catch ex As Exception
            ' The rollback undoes every Deviz and Resursa write. Progress is then reported as 1 of
            ' 1 with the interrupted text before the error box appears.
            tr.Rollback()
            bgw.ReportProgress(1, _
                               New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)

        Finally
            ' The connection is closed both after a commit and after a rollback.
            cn.Close()
        End Try

    End Sub
End Class
