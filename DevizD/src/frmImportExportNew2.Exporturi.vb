' Builds the wizard's Excel reports and one estimate insert. Each report class takes a parameter
' object, reads the Structura or Resursa tables through utilDB's connection string, and passes a
' DataTable to scrieFoaie. scrieFoaie writes a title in the first cell and the table two rows
' below it, then saves a new .xls workbook. The payment-situation reports share two helpers:
' situatiiPlata selects the Decont-level children of a structure, optionally limited to a date
' interval, and denumireStructura supplies the title prefix. I01_AdaugaResursaFictiva instead
' writes one row inside the caller's connection and transaction. The load chart builds its own
' workbook, with rounding and column widths.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports SpreadsheetGear

' The importers' and exporters' shared helpers of the wizard, called from the other windows.
Partial Public Class frmImportExportNew2

    ''' <summary>What the archive export of an investment window takes (bgwArhivare).</summary>
    Public Class E00_ParametriExportDevizISDP
        ''' <summary>
        ''' Both fields start as empty strings rather than Nothing, so they can be read or
        ''' concatenated before being set.
        ''' </summary>
        Public Calefisier As String = String.Empty
        Public coduriStructuri As String = String.Empty
    End Class

    ''' <summary>Pieces of the Excel estimate import used by the other importers.</summary>
    Public Class I01_ImportDevizeExcel

        ''' <summary>Resursa.tip of the imported line.</summary>
        Public Enum tipLinie
            ''' <summary>
            ''' These numbers are stored in Resursa.tip through CLng and used to filter that column
            ''' in R04_Export_LA, so changing a value changes which stored rows match.
            ''' </summary>
            Material = 1
            Manopera = 2
            Utilaj = 3
            Transport = 4
        End Enum

        ''' <summary>
        ''' Adds to the estimate a resource that exists only in it (no catalogue source): the line
        ''' of the file with its own symbol, name, unit and price.
        ''' </summary>
        Public Shared Sub I01_AdaugaResursaFictiva(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal codSursa As Long, _
                                                   ByVal simbol As String, ByVal denumire As String, ByVal um As String, ByVal pret As Object, ByVal tip As tipLinie)
            ' The name fills both denumire and DenumireAlternativa, and the price fills both pret
            ' and Pret449. The currency is fixed at 'lei', and both price dates take the server's
            ' current time.
            Dim cmd As New SqlCommand("INSERT INTO Resursa (codDeviz, codResursa, codSursa, tip, Simbol, denumire, DenumireAlternativa, UM, pret, Pret449, Moneda, DataSetarePret, DataPret)" & vbCrLf & _
                                      "VALUES (@codDeviz, @codResursa, @codSursa, @tip, @Simbol, @denumire, @denumire, @UM, @pret, @pret, 'lei', GETDATE(), GETDATE())", cnn, tran)
            ' The command timeout reuses the connection timeout in seconds, so Connect Timeout=30
            ' in the connection string also gives the insert 30 seconds.
            cmd.CommandTimeout = cnn.ConnectionTimeout
            cmd.Parameters.AddWithValue("@codDeviz", codDeviz)
            cmd.Parameters.AddWithValue("@codResursa", codResursa)
            cmd.Parameters.AddWithValue("@codSursa", codSursa)
            cmd.Parameters.AddWithValue("@tip", CLng(tip))
            ' If(x, String.Empty) stores a Nothing argument as an empty string rather than NULL.
            ' The same applies to the name and unit below.
            cmd.Parameters.AddWithValue("@Simbol", If(simbol, String.Empty))
            cmd.Parameters.AddWithValue("@denumire", If(denumire, String.Empty))
            cmd.Parameters.AddWithValue("@UM", If(um, String.Empty))
            ' The price arrives as Object and is bound as the decimal that Optim.getDecimalValue
            ' returns.
            cmd.Parameters.AddWithValue("@pret", Optim.getDecimalValue(pret))
            ' The insert runs inside tran, so it only becomes permanent when the caller commits
            ' that transaction.
            cmd.ExecuteNonQuery()
        End Sub
    End Class

#Region "Exporturi Excel"

    ''' <summary>Writes a title and the table under it into a new workbook saved at caleFisier.</summary>
    Private Shared Sub scrieFoaie(ByVal caleFisier As String, ByVal titlu As String, ByVal dt As DataTable)
        Dim wb As IWorkbook = Factory.GetWorkbook()
        Dim foaie As IWorksheet = wb.Worksheets(0)
        ' Excel limits sheet names to 31 characters, so the table name is cut to fit.
        ' "SituatiiPlata" has 13 characters and stays whole.
        foaie.Name = Microsoft.VisualBasic.Left(dt.TableName, 31)
        foaie.Cells(0, 0).Value = titlu
        ' The table starts on the third row, leaving an empty row between it and the title.
        foaie.Cells(2, 0).CopyFromDataTable(dt, 0)
        ' Excel8 is the Excel 97-2003 binary format, so caleFisier should end in .xls.
        wb.SaveAs(caleFisier, FileFormat.Excel8)
        wb.Close()
    End Sub

    ''' <summary>The payment situations (Decont level) under a structure, by date.</summary>
    Private Shared Function situatiiPlata(ByVal codStructura As Long, ByVal dataInceput As Date, ByVal dataSfarsit As Date, ByVal cuInterval As Boolean) As DataTable
        Dim dt As New DataTable("SituatiiPlata")
        Dim sql As String = "SELECT     codStructura, Simbol, Denumire, Data, Valoare" & vbCrLf & _
                            "FROM         Structura" & vbCrLf & _
                            "WHERE     (codParinte = @codStructura) AND (Nivel = @Nivel)"
        ' The upper bound is exclusive and one day is added to it, so the whole last day is
        ' included. For 01/03 to 31/03 the filter becomes Data >= 01/03 00:00 and Data < 01/04
        ' 00:00, so a situation timed 31/03 15:00 still counts.
        If cuInterval Then sql &= " AND (Data >= @DataInceput) AND (Data < @DataSfarsit)"
        sql &= vbCrLf & "ORDER BY Data"
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim da As New SqlDataAdapter(sql, cnn)
            da.SelectCommand.Parameters.AddWithValue("@codStructura", codStructura)
            ' Only children at the DecontDeviz level are selected, which are the payment
            ' situations.
            da.SelectCommand.Parameters.AddWithValue("@Nivel", CLng(enum_NivelStructuri.DecontDeviz))
            da.SelectCommand.Parameters.AddWithValue("@DataInceput", dataInceput.Date)
            ' Both date parameters are bound even when cuInterval is False. AddDays(1) therefore
            ' runs on every call, so the end date passed in must leave room for one more day.
            da.SelectCommand.Parameters.AddWithValue("@DataSfarsit", dataSfarsit.Date.AddDays(1))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Shared Function denumireStructura(ByVal codStructura As Long) As String
        ' The Long code is concatenated directly into the SQL text. The result is used as the
        ' first part of every report title.
        Return Optim.getStringValue(utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura = " & codStructura))
    End Function

    ''' <summary>The payment situations of an interval (DPRTP).</summary>
    Public Class R01_Export_DPRTP
        Public Class ParametriExport_DPRTP
            Public DataInceput As Date
            Public DataSfarsit As Date
            Public codStructura As Long
            Public caleFisier As String

            Public Sub New(ByVal dataInceput As Date, ByVal dataSfarsit As Date, ByVal codStructura As Long, ByVal caleFisier As String)
                Me.DataInceput = dataInceput
                Me.DataSfarsit = dataSfarsit
                Me.codStructura = codStructura
                Me.caleFisier = caleFisier
            End Sub
        End Class

        Public Shared Sub R01_Export_DPRTP(ByVal par As ParametriExport_DPRTP)
            ' True applies the interval filter with both dates included.
            Dim dt As DataTable = situatiiPlata(par.codStructura, par.DataInceput, par.DataSfarsit, True)
            scrieFoaie(par.caleFisier, denumireStructura(par.codStructura) & " - situatii de plata " & _
                       par.DataInceput.ToString("dd/MM/yyyy") & " - " & par.DataSfarsit.ToString("dd/MM/yyyy"), dt)
        End Sub

        Public Shared Sub Exporta(ByVal par As ParametriExport_DPRTP)
            R01_Export_DPRTP(par)
        End Sub
    End Class

    ''' <summary>The centraliser of all payment situations of a structure (CSP).</summary>
    Public Class R02_Export_CSP
        Public Class ParametriExport_CSP
            Public codStructura As Long
            Public caleFisier As String

            Public Sub New(ByVal codStructura As Long, ByVal caleFisier As String)
                Me.codStructura = codStructura
                Me.caleFisier = caleFisier
            End Sub
        End Class

        Public Shared Sub R02_Export_CSP(ByVal par As ParametriExport_CSP)
            ' With the filter off the dates are not used, but Date.MaxValue.AddDays(1) inside
            ' situatiiPlata would throw ArgumentOutOfRangeException. Passing MaxValue minus one
            ' day keeps that addition in range.
            Dim dt As DataTable = situatiiPlata(par.codStructura, Date.MinValue, Date.MaxValue.AddDays(-1), False)
            Dim total As Decimal = 0
            ' The total is summed before the TOTAL row is added, so that row is not counted in
            ' itself. It fills only Denumire and Valoare and leaves the other columns DBNull.
            For Each dr As DataRow In dt.Rows
                total += Optim.getDecimalValue(dr("Valoare"))
            Next
            Dim linieTotal As DataRow = dt.NewRow
            linieTotal("Denumire") = "TOTAL"
            linieTotal("Valoare") = total
            dt.Rows.Add(linieTotal)
            scrieFoaie(par.caleFisier, denumireStructura(par.codStructura) & " - centralizator situatii de plata", dt)
        End Sub
    End Class

    ''' <summary>The chosen payment situations of an interval (BCSP).</summary>
    Public Class R03_Export_BCSP
        Public Class ParametriExport_BCSP
            Public Class codSP_DataSP
                Public codSP As Long
                Public DataSP As Date

                Public Sub New(ByVal codSP As Long, ByVal dataSP As Date)
                    Me.codSP = codSP
                    Me.DataSP = dataSP
                End Sub
            End Class

            Public DataInceput As Date
            Public DataSfarsit As Date
            Public codStructura As Long
            Public caleFisier As String
            Public SituatiiPlata As List(Of codSP_DataSP)
            Public codFisier As Long

            Public Sub New(ByVal dataInceput As Date, ByVal dataSfarsit As Date, ByVal codStructura As Long, ByVal caleFisier As String, ByVal situatiiPlata As List(Of codSP_DataSP), ByVal codFisier As Long)
                Me.DataInceput = dataInceput
                Me.DataSfarsit = dataSfarsit
                Me.codStructura = codStructura
                Me.caleFisier = caleFisier
                Me.SituatiiPlata = situatiiPlata
                Me.codFisier = codFisier
            End Sub
        End Class

        Public Shared Sub R03_Export_BCSP(ByVal par As ParametriExport_BCSP)
            Dim dt As DataTable = situatiiPlata(par.codStructura, par.DataInceput, par.DataSfarsit, True)
            ' Only the codSP of each chosen situation is kept. A code listed twice is kept once.
            Dim alese As New HashSet(Of Long)
            For Each sp As ParametriExport_BCSP.codSP_DataSP In par.SituatiiPlata
                alese.Add(sp.codSP)
            Next
            ' dt.Select() returns a separate array, so deleting rows while looping does not
            ' disturb the loop. Delete only marks rows, and AcceptChanges removes them before
            ' writing. A chosen situation outside the date interval is never in dt, so it is not
            ' exported.
            For Each dr As DataRow In dt.Select()
                If Not alese.Contains(CLng(dr("codStructura"))) Then dr.Delete()
            Next
            dt.AcceptChanges()
            scrieFoaie(par.caleFisier, denumireStructura(par.codStructura) & " - situatii de plata " & _
                       par.DataInceput.ToString("dd/MM/yyyy") & " - " & par.DataSfarsit.ToString("dd/MM/yyyy"), dt)
        End Sub

        ''' <summary>
        ''' Runs R03_Export_BCSP with the same parameters.
        ''' </summary>
        Public Shared Sub v(ByVal par As ParametriExport_BCSP)
            R03_Export_BCSP(par)
        End Sub
    End Class

    ''' <summary>The resource lists of a structure's estimates: materials (LA4) or equipment (LA5).</summary>
    Public Class R04_Export_LA4_5
        Public Class ParametriExport_LA
            Public codStructura As Long
            Public LA5 As Boolean
            Public caleFisier As String

            Public Sub New(ByVal codStructura As Long, ByVal LA5 As Boolean, ByVal caleFisier As String)
                Me.codStructura = codStructura
                Me.LA5 = LA5
                Me.caleFisier = caleFisier
            End Sub
        End Class

        Public Shared Sub R04_Export_LA(ByVal par As ParametriExport_LA)
            ' Collects the estimate codes of the structure and its substructures as a comma list
            ' for the IN clause. An empty list becomes "NULL", and IN (NULL) matches no row, so an
            ' empty sheet is written instead of the query failing.
            Dim coduriDeviz As String = UtilInv.getCoduriDeviz(par.codStructura.ToString & UtilInv.getCoduriSubStructuri(par.codStructura.ToString, True))
            If String.IsNullOrEmpty(coduriDeviz) Then coduriDeviz = "NULL"
            ' LA5 selects equipment (Utilaj = 3); otherwise materials (Material = 1) are selected.
            Dim tip As I01_ImportDevizeExcel.tipLinie = CType(IIf(par.LA5, I01_ImportDevizeExcel.tipLinie.Utilaj, I01_ImportDevizeExcel.tipLinie.Material), I01_ImportDevizeExcel.tipLinie)
            Dim dt As New DataTable(CStr(IIf(par.LA5, "LA5", "LA4")))
            Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
                ' Grouping by every selected column merges identical resources across estimates.
                ' The same symbol with two different prices still appears on two lines.
                Dim da As New SqlDataAdapter("SELECT     Simbol, denumire AS Denumire, UM, pret AS Pret" & vbCrLf & _
                                             "FROM         Resursa" & vbCrLf & _
                                             "WHERE     (codDeviz IN (" & coduriDeviz & ")) AND (tip = @tip)" & vbCrLf & _
                                             "GROUP BY Simbol, denumire, UM, pret" & vbCrLf & _
                                             "ORDER BY Simbol", cnn)
                da.SelectCommand.Parameters.AddWithValue("@tip", CLng(tip))
                da.Fill(dt)
            End Using
            scrieFoaie(par.caleFisier, denumireStructura(par.codStructura) & CStr(IIf(par.LA5, " - lista utilajelor", " - lista materialelor")), dt)
        End Sub
    End Class

    ''' <summary>The load chart of a project's resources (frmPM).</summary>
    Public Class R05_GraficIncarcarePM
        Public Shared Sub Export(ByVal proiect As ProiectPM, ByVal dt As DataTable, ByVal numeFisier As String, ByVal rezolutie As Object, ByVal latimeColoana As Integer, _
                                 ByVal tipLista As enum_ListaStandardTip, ByVal titlu As String, ByVal zecimale As Integer)
            ' The table is copied so rounding does not change the caller's table.
            Dim dtExport As DataTable = dt.Copy
            For Each dr As DataRow In dtExport.Rows
                For Each col As DataColumn In dtExport.Columns
                    ' Read-only columns and nulls are skipped. Double values go through Decimal
                    ' and are stored back rounded. With zecimale = 2, 12.345 becomes 12.34,
                    ' because Math.Round on Decimal rounds half to even by default.
                    If Not col.ReadOnly AndAlso (col.DataType Is GetType(Decimal) OrElse col.DataType Is GetType(Double)) AndAlso Not IsDBNull(dr(col)) Then
                        dr(col) = Math.Round(Convert.ToDecimal(dr(col)), zecimale)
                    End If
                Next
            Next
            ' The table name is set only when empty, because the sheet name below is fixed.
            If String.IsNullOrEmpty(dtExport.TableName) Then dtExport.TableName = "Incarcare"
            Dim wb As IWorkbook = Factory.GetWorkbook()
            Dim foaie As IWorksheet = wb.Worksheets(0)
            foaie.Name = "Incarcare"
            foaie.Cells(0, 0).Value = titlu
            ' The project name goes on the second row only when a project is given. The table
            ' always starts on the fourth row.
            If proiect IsNot Nothing Then foaie.Cells(1, 0).Value = proiect.DenumireProiect
            foaie.Cells(3, 0).CopyFromDataTable(dtExport, 0)
            ' The loop starts at 1, so the first column keeps its default width. Setting the width
            ' on a header cell sizes that whole column.
            For c As Integer = 1 To dtExport.Columns.Count - 1
                foaie.Cells(3, c).ColumnWidth = latimeColoana
            Next
            wb.SaveAs(numeFisier, FileFormat.Excel8)
            wb.Close()
        End Sub
    End Class

#End Region

End Class
