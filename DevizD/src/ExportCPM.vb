' Exports a structure's estimates to an MS Access file. Export unpacks an ArrayList of parameters
' and builds the data in memory through DateExport. It then copies the template dbPM.MDB from the
' application folder over the target path and clones each table of the DataSet into that file.
' DateExport reuses one SqlDataAdapter, swapping its command text for each query, and reshapes the
' corpDeviz rows in memory before renaming columns for the target. Both methods report progress on
' a shared 12-step scale: DateExport uses steps 1–5, and Export uses the steps after that.
Option Compare Text

Imports System.IO
Imports GarneTo.Utilitare.dsDeviz
Imports System.Collections.Generic
Imports GarneTo.Utilitare

Public Class ExportCPM
    ''' <summary>
    ''' param must be an ArrayList in which item 0 is the path, item 2 the structure code, item 3
    ''' the level and item 4 the child-code list. Item 1 is not read. Numbers go through ToString
    ''' and then to Int64, so a non-numeric value throws into the Catch.
    ''' </summary>
    Public Shared Sub Export(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal param As Object)
        Dim completed As Boolean = False

        Try
            Dim nivel As Int64 = CType(CType(param, ArrayList).Item(3).ToString, Int64)
            Dim codStructura As Int64 = CType(CType(param, ArrayList).Item(2).ToString, Int64)
            Dim copii As String = CType(param, ArrayList).Item(4).ToString
            Dim cale As String = CType(param, ArrayList).Item(0).ToString
            Dim dsExportCPM As DataSet = DateExport(bgw, nivel, codStructura, copii)

            ' Overwrite is True, so an existing file at cale is replaced. A missing template
            ' throws and is caught below.
            File.Copy(Application.StartupPath & "\dbPM.MDB", cale, True)
            ' index is raised before each report, so the first table is step 6. At level 100 the
            ' six tables take steps 6–11. Otherwise the four tables take steps 6–9 and the bar
            ' then jumps to 12.
            Dim index As Integer = 5
            For Each dtb As System.Data.DataTable In dsExportCPM.Tables
                index += 1
                bgw.ReportProgress(1, New Class_Param_Progress(12, index, dtb.TableName))
                utilDBMSAccess.clonareTabelaInBazaDeDate(dtb.TableName, cale, dtb, "", "", bgw)
            Next
            bgw.ReportProgress(1, New Class_Param_Progress(12, 12, ""))
            completed = True
        Catch ex As Exception
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Export intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Export esuat!", "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            If completed Then MessageBox.Show("Exportul catre CPM s-a realizat cu succes!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The export's tables: Proiect, for an investment (level 100) Echipamente and
    ''' ParteneriInvestitie, then DetaliiInvObDev, corpDeviz and Versiune. ExportMSPM reads the same
    ''' tables. copii is the non-empty list of child codes described above.
    ''' </summary>
    Public Shared Function DateExport(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal nivel As Int64, ByVal codStructura As Int64, ByVal copii As String) As DataSet
        Dim sql As String = String.Empty

        Dim daExportCPM As System.Data.SqlClient.SqlDataAdapter = Nothing
        Dim dsExportCPM As DataSet = New DataSet

        Dim dtbProiect As System.Data.DataTable = Nothing
        Dim dtbEchipamente As System.Data.DataTable = Nothing
        Dim dtbParteneriInvestitie As System.Data.DataTable = Nothing
        Dim dtbDetaliiInvObDev As DataTable = Nothing
        Dim dtbCorpDeviz As corpDevizDataTable = Nothing
        Dim dtbVersiune As System.Data.DataTable = New System.Data.DataTable("Versiune")

        bgw.ReportProgress(1, New Class_Param_Progress(12, 1, "Proiect..."))
        Dim conn As System.Data.SqlClient.SqlConnection

        'conectare la baza de date
        If nivel = 100 Then
            ' Each row of Versiune yields a constant row. Tip is WinDoc for an investment (level
            ' 100) and RE for any other level.
            sql = "SELECT 101 Versiune, 'WinDoc' Tip FROM Versiune"
        Else
            sql = "SELECT 101 Versiune, 'RE' Tip FROM Versiune"
        End If
        ' The connection is never opened explicitly. SqlDataAdapter.Fill opens a closed connection
        ' and closes it again on each call.
        conn = New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        daExportCPM = New System.Data.SqlClient.SqlDataAdapter(sql, conn)
        ' Every later query reuses this SelectCommand, so the 600-second timeout applies to all of
        ' them.
        daExportCPM.SelectCommand.CommandTimeout = 600

        dtbProiect = New System.Data.DataTable("Proiect")
        daExportCPM.Fill(dtbProiect)

        bgw.ReportProgress(1, New Class_Param_Progress(12, 2, "ParteneriInvestitie..."))
        ' ParteneriInvestitie is built in memory rather than read from the database. It has three
        ' text columns and one row of empty strings.
        dtbParteneriInvestitie = New System.Data.DataTable("ParteneriInvestitie")
        dtbParteneriInvestitie.Columns.Add("Beneficiar")
        dtbParteneriInvestitie.Columns.Add("Executant")
        dtbParteneriInvestitie.Columns.Add("Proiectant")
        dtbParteneriInvestitie.Rows.Add(New Object() {"", "", ""})

        bgw.ReportProgress(1, New Class_Param_Progress(12, 3, "Echipamente..."))
        ' Selects equipment on level-1008 nodes whose code is codStructura or one of copii. A
        ' price not in lei, compared case-insensitively through LOWER, is converted with the
        ' structure's CursEuro: Pret 10 with CursEuro 5 gives 50.
        sql = "SELECT     Echipament.codStructura AS cod, " & vbCrLf & _
              "	Echipament.codEchipament, " & vbCrLf & _
              "	Echipament.Pret * (CASE WHEN LOWER(Echipament.Moneda) = 'lei' THEN 1 ELSE Structura.CursEuro END) AS Pret, " & vbCrLf & _
              "	Echipament.Denumire, " & vbCrLf & _
              "	Echipament.Cantitate, " & vbCrLf & _
              "	Echipament.UM, " & vbCrLf & _
              "	'O' AS Provenienta" & vbCrLf & _
              "FROM         Echipament INNER JOIN" & vbCrLf & _
              "                      Structura ON Echipament.codStructura = Structura.codStructura" & vbCrLf & _
              "WHERE     (Structura.codStructura IN (" & codStructura & ", " & copii & ")) AND (Structura.Nivel = 1008)"
        dtbEchipamente = New System.Data.DataTable("Echipamente")
        daExportCPM.SelectCommand.CommandText = sql
        daExportCPM.Fill(dtbEchipamente)
        dtbEchipamente.Columns.Add("AutoNr", Type.GetType("System.Int32"))
        ' Numbers the rows in Select() order starting above 1000000, so the first row gets
        ' 1000001, the second 1000002, and so on.
        Dim autoIncrementCodDeviz As Integer = 1000000
        For Each row As DataRow In dtbEchipamente.Select()
            autoIncrementCodDeviz += 1
            row.Item("AutoNr") = autoIncrementCodDeviz
        Next

        bgw.ReportProgress(1, New Class_Param_Progress(12, 4, "DetaliiInvObDev..."))
        ' The first branch yields one row per estimate (levels 1001/1005) under an object (levels
        ' 101–1000) under an investment (level 100), joined to Deviz for codDeviz and tagged D.
        ' The second branch yields one row per object, tagged O. It has NULL estimate columns, the
        ' earliest start and end dates, and the summed Valoare. UNION ALL takes column names from
        ' the first branch, so Expr1 appears as Valoare. Rows match only when codStructura or
        ' copii are investment codes.
        sql = "SELECT     Investitie.codStructura AS CodInvestitie, Investitie.Simbol AS SimbolInvestitie, Investitie.Denumire AS DenumireInvestitie, " & vbCrLf & _
                     "                      Obiect.codStructura AS codObiect, Obiect.Simbol AS SimbolObiect, Obiect.Denumire AS DenumireObiect, Devize.codDeviz AS codDeviz, " & vbCrLf & _
                     "                      Deviz.Simbol AS SimbolDeviz, Deviz.Denumire AS DenumireDeviz, Deviz.DataInceput AS dataInceput, Deviz.DataSfarsit AS dataSfarsit, " & vbCrLf & _
                     "                      Deviz.Cantitate, Deviz.UM, Deviz.Valoare, Deviz.Tip" & vbCrLf & _
                     "FROM         (SELECT     codStructura, Simbol, Denumire" & vbCrLf & _
                     "                       FROM          Structura " & vbCrLf & _
                     "                       WHERE      (Nivel = 100)) AS Investitie INNER JOIN" & vbCrLf & _
                     "                          (SELECT     codParinte, codStructura, Simbol, Denumire" & vbCrLf & _
                     "                            FROM          Structura" & vbCrLf & _
                     "                            WHERE      (Nivel > 100) AND (Nivel < 1001)) AS Obiect ON Investitie.codStructura = Obiect.codParinte INNER JOIN" & vbCrLf & _
                     "                          (SELECT     codParinte, codStructura, Simbol, Denumire, DataInceput, DataSfarsit, 'D' AS Tip, Cantitate, UM, Valoare" & vbCrLf & _
                     "                            FROM          Structura" & vbCrLf & _
                     "                            WHERE      (Nivel IN (1001, 1005))) AS Deviz ON Obiect.codStructura = Deviz.codParinte INNER JOIN " & vbCrLf & _
                     "                            Deviz AS Devize ON Devize.codStructura = Deviz.codStructura" & vbCrLf & _
                     "WHERE Investitie.codStructura IN (" & codStructura & ", " & copii & ")" & vbCrLf & _
                     "UNION ALL" & vbCrLf & _
                     "SELECT     Investitie.codStructura AS CodInvestitie, Investitie.Simbol AS SimbolInvestitie, Investitie.Denumire AS DenumireInvestitie, Obiect.codStructura AS codObiect, " & vbCrLf & _
                     "                      Obiect.Simbol AS SimbolObiect, Obiect.Denumire AS DenumireObiect, NULL AS codDeviz, NULL AS SimbolDeviz, NULL AS DenumireDeviz, MIN(Deviz.DataInceput) " & vbCrLf & _
                     "                      AS dataInceput, MIN(Deviz.DataSfarsit) AS dataSfarsit, Obiect.Cantitate, Obiect.UM, SUM(Deviz.Valoare) AS Expr1, Obiect.Tip" & vbCrLf & _
                     "FROM         (SELECT     codStructura, Simbol, Denumire" & vbCrLf & _
                     "                       FROM          Structura" & vbCrLf & _
                     "                       WHERE      (Nivel = 100)) AS Investitie INNER JOIN" & vbCrLf & _
                     "                          (SELECT     codParinte, codStructura, Simbol, Denumire, 'O' AS Tip, Cantitate, UM" & vbCrLf & _
                     "                            FROM          Structura AS Structura_2" & vbCrLf & _
                     "                            WHERE      (Nivel > 100) AND (Nivel < 1001)) AS Obiect ON Investitie.codStructura = Obiect.codParinte INNER JOIN" & vbCrLf & _
                     "                          (SELECT     codParinte, codStructura, Simbol, Denumire, DataInceput, DataSfarsit, Valoare" & vbCrLf & _
                     "                            FROM          Structura AS Structura_1" & vbCrLf & _
                     "                            WHERE      (Nivel IN (1001, 1005))) AS Deviz ON Obiect.codStructura = Deviz.codParinte" & vbCrLf & _
                     "WHERE     (Investitie.codStructura IN (" & codStructura & ", " & copii & "))" & vbCrLf & _
                     "GROUP BY Investitie.codStructura, Investitie.Simbol, Investitie.Denumire, Obiect.codStructura, Obiect.Simbol, Obiect.Denumire, Obiect.Tip, Obiect.UM, Obiect.Cantitate"
        dtbDetaliiInvObDev = New DataTable("DetaliiInvObDev")
        daExportCPM.SelectCommand.CommandText = sql
        daExportCPM.Fill(dtbDetaliiInvObDev)

        Dim dtbBFilter As New DataTable("corpDeviz")
        ' campuriDevizBF is the inner SQL for all estimates of the structure and its children. It
        ' is used as the subquery below and also scanned as text for the numbered columns it
        ' exposes.
        Dim campuriDevizBF As String = utilEdDev.getSQLSCorpDeviz(UtilInv.getCoduriDeviz(codStructura & ", " & copii), "", "NULL", "")

        Dim CRbf As String = String.Empty, Pozbf As String = String.Empty, CNTbf As String = String.Empty
        Dim Idx1bf As String = String.Empty, Idx2bf As String = String.Empty, Idx3bf As String = String.Empty
        Dim Idx4bf As String = String.Empty, Spor1bf As String = String.Empty, Spor2bf As String = String.Empty
        Dim Spor3bf As String = String.Empty, Spor4bf As String = String.Empty, Expbf As String = String.Empty
        Dim i As Integer

        ' For each suffix 0–5, a column is added to the outer SELECT only if its name occurs in
        ' the inner SQL text. If only CR_0 and CR_1 occur, CRbf becomes ", corpDeviz.CR_0,
        ' corpDeviz.CR_1".
        For i = 0 To 5
            If campuriDevizBF.Contains("CR_" & i) Then
                CRbf &= ", corpDeviz.CR_" & i
            End If
            If campuriDevizBF.Contains("Poz_" & i) Then
                Pozbf &= ", corpDeviz.Poz_" & i
            End If
            If campuriDevizBF.Contains("Cnt_" & i) Then
                CNTbf &= ", corpDeviz.Cnt_" & i
            End If

            If campuriDevizBF.Contains("Idx1_" & i) Then
                Idx1bf &= ", corpDeviz.Idx1_" & i
            End If
            If campuriDevizBF.Contains("Idx2_" & i) Then
                Idx2bf &= ", corpDeviz.Idx2_" & i
            End If
            If campuriDevizBF.Contains("Idx3_" & i) Then
                Idx3bf &= ", corpDeviz.Idx3_" & i
            End If
            If campuriDevizBF.Contains("Idx4_" & i) Then
                Idx4bf &= ", corpDeviz.Idx4_" & i
            End If

            If campuriDevizBF.Contains("Spor1_" & i) Then
                Spor1bf &= ", corpDeviz.Spor1_" & i
            End If
            If campuriDevizBF.Contains("Spor2_" & i) Then
                Spor2bf &= ", corpDeviz.Spor2_" & i
            End If
            If campuriDevizBF.Contains("Spor3_" & i) Then
                Spor3bf &= ", corpDeviz.Spor3_" & i
            End If
            If campuriDevizBF.Contains("Spor4_" & i) Then
                Spor4bf &= ", corpDeviz.Spor4_" & i
            End If

            If campuriDevizBF.Contains("Xpn_" & i) Then
                Expbf &= ", corpDeviz.Xpn_" & i
            End If
        Next

        ' Poz_SF is always selected. codGrupResursa becomes codArticol, and it becomes codNC only
        ' on NC lines. codObiect is the parent of the estimate's structure node, and MonedaLucru
        ' is fixed to lei.
        sql = "SELECT     corpDeviz.codDecont, corpDeviz.codDeviz, corpDeviz.Explicitat, corpDeviz.codResursa, corpDeviz.codGrupResursa AS codArticol, " & vbCrLf & _
                      "                      corpDeviz.PozitieInDeviz, corpDeviz.Nivel, corpDeviz.codLista, corpDeviz.CntDB, corpDeviz.InaltimeLinie, corpDeviz.FormulaCantitateNC, " & vbCrLf & _
                      "                      corpDeviz.SporDB1, corpDeviz.SporDB2, corpDeviz.SporDB3, corpDeviz.SporDB4, corpDeviz.IdxDB1, corpDeviz.IdxDB2, corpDeviz.IdxDB3, corpDeviz.IdxDB4, " & vbCrLf & _
                      "                      corpDeviz.XpnDB, corpDeviz.codPartener" & CRbf & Pozbf & ", corpDeviz.Poz_SF" & CNTbf & vbCrLf & _
                      "                      " & Idx1bf & Idx2bf & Idx3bf & Idx4bf & vbCrLf & _
                      "                      " & Spor1bf & Spor2bf & Spor3bf & Spor4bf & vbCrLf & _
                      "                      " & Expbf & ", corpDeviz.Simbol, corpDeviz.Sursa, corpDeviz.Tip, corpDeviz.TipUtilaj, corpDeviz.DenumireAlternativa AS Denumire, " & vbCrLf & _
                      "                      corpDeviz.UM, corpDeviz.Greutate, corpDeviz.OreManopera, corpDeviz.OreUtilaj, corpDeviz.Distanta, corpDeviz.ToneTransportate, " & vbCrLf & _
                      "                      corpDeviz.Pret1, corpDeviz.Pret1_Reteta, corpDeviz.Pret1_Explicitat, corpDeviz.Moneda1, " & vbCrLf & _
                      "                      corpDeviz.Pret2, corpDeviz.Pret2_Reteta, corpDeviz.Pret2_Explicitat, corpDeviz.Moneda2, " & vbCrLf & _
                      "                      corpDeviz.Pret3, corpDeviz.Pret3_Reteta, corpDeviz.Pret3_Explicitat, corpDeviz.Moneda3, " & vbCrLf & _
                      "                      corpDeviz.Pret4, corpDeviz.Pret4_Reteta, corpDeviz.Pret4_Explicitat, corpDeviz.Moneda4, " & vbCrLf & _
                      "                      corpDeviz.Pret, corpDeviz.codPretSursa, corpDeviz.Moneda, corpDeviz.NotaSubsol, corpDeviz.Cantitate, corpDeviz.Index1, corpDeviz.Index2, corpDeviz.Index3, " & vbCrLf & _
                      "                      corpDeviz.Index4, corpDeviz.Spor1, corpDeviz.Spor2, corpDeviz.Spor3, corpDeviz.Spor4, Structura.codParinte AS codObiect, 0 AS PozitieGrup, 0 AS PozitieInArticol, " & vbCrLf & _
                      "                      'lei' AS MonedaLucru, CASE WHEN corpDeviz.Sursa = 'NC' THEN corpDeviz.codGrupResursa ELSE NULL END AS codNC" & vbCrLf & _
                      "                       , corpDeviz.ProcentMaterialMarunt" & vbCrLf & _
                      "FROM         (" & campuriDevizBF & ") " & vbCrLf & _
                      "                      AS corpDeviz INNER JOIN" & vbCrLf & _
                      "                      Deviz ON corpDeviz.codDeviz = Deviz.codDeviz INNER JOIN" & vbCrLf & _
                      "                      Structura ON Deviz.codStructura = Structura.codStructura"

        dtbCorpDeviz = New dsDeviz.corpDevizDataTable

        ' Column types can change only while the table holds no rows, so this loop runs before
        ' Fill. Under Option Compare Text the name comparison ignores case.
        For Each coll As DataColumn In dtbCorpDeviz.Columns
            If coll.DataType.ToString = "System.Decimal" Then coll.DataType = Type.GetType("System.Double")
        Next

        daExportCPM.SelectCommand.CommandText = sql
        daExportCPM.Fill(dtbCorpDeviz)

        ' Delete marks the filled rows as Deleted rather than removing them. Later Select calls
        ' return only current rows, so they skip these.
        For Each row As corpDevizRow In dtbCorpDeviz.Select(dtbCorpDeviz.TipColumn.ColumnName & " = 5")
            row.Delete()
        Next

        'daca avem deviz HG prindem si expresiile ajustatoare
        For Each row As corpDevizRow In dtbCorpDeviz.Select(dtbCorpDeviz.UMColumn.ColumnName & " = '%'")
            row.SporDB1 = Decimal.Zero
            row.IdxDB1 = Decimal.Zero

            row.Item("Idx1_0") = 0
            row.Item("Idx1_1") = 0
            row.Item("Spor1_0") = 0
            row.Item("Spor1_1") = 0
            Dim sql1 As String = dtbCorpDeviz.codDevizColumn.ColumnName & " = " & row.codDeviz & " AND " & vbCrLf & _
                                 "codArticol = " & row.Item("codArticol").ToString & " AND " & vbCrLf & _
                                 "PozitieInDeviz = " & row.Item("PozitieInDeviz").ToString & " AND " & vbCrLf & _
                                 dtbCorpDeviz.SursaColumn.ColumnName & " IN ('A', 'D', 'NC')"

            Dim rowHG As corpDevizRow = CType(dtbCorpDeviz.Select(sql1)(0), corpDevizRow)
            Dim cant As Decimal

            If rowHG.IsCantitateNull Then
                cant = Decimal.Zero
            Else
                cant = rowHG.Cantitate
            End If
            ' The price is the matched line's Pret1 divided by (1 + Cnt_1/100), then multiplied by
            ' its quantity. Pret1 200, Cnt_1 25 and cant 4 give 200/1.25*4 = 640.
            Dim pretNouInd As Decimal = Optim.getDecimalValue(rowHG.Item(dtbCorpDeviz.Pret1Column.ColumnName)) / _
                                        (Decimal.One + Optim.getDecimalValue(row.Item("Cnt_1")) / 100) _
                                        * cant

            row.Pret1 = pretNouInd
            row.Pret = row.Pret1

            ' Cnt_1 is read for the price above before it is overwritten here. With cant 4,
            ' Cantitate 50 becomes 0.5/4 = 0.125 and Cnt_1 25 becomes 0.0625. When cant is zero,
            ' both are left as they were, avoiding division by zero.
            If cant <> Decimal.Zero Then
                row.Cantitate = (Optim.getDecimalValue(row.Item("Cantitate")) / 100) / cant
                row.Item("Cnt_1") = (Optim.getDecimalValue(row.Item("Cnt_1")) / 100) / cant
            End If
            row.Moneda = rowHG.Moneda
            row.Moneda1 = rowHG.Moneda1
        Next

        ' For each NC line, every other line whose CR_0 equals that NC line's codNC receives the
        ' same value in codNC, taken from its own CR_0. The filter needs the CR_0 column to have
        ' been selected.
        For Each row As corpDevizRow In dtbCorpDeviz.Select(dtbCorpDeviz.SursaColumn.ColumnName & " = 'NC'")
            For Each rowMat As corpDevizRow In dtbCorpDeviz.Select("CR_0 = " & row.Item("codNC").ToString & " AND " & dtbCorpDeviz.SursaColumn.ColumnName & " <> 'NC'")
                rowMat.Item("codNC") = rowMat.Item("CR_0")
            Next
        Next

        ' Runs while the columns still carry the names used above. The renames for the Access
        ' target follow it.
        utilEdDev.SetExpressionsCorpDeviz(False, dtbCorpDeviz, "lei", Decimal.One, "NULL", True, True, True, Nothing, False, False, True, 0L, 0L, 0L)

        dtbCorpDeviz.Columns.Item("Sursa").ColumnName = "Provenienta"
        ' The existing Pozitie column is removed before PozitieInDeviz takes that name, since two
        ' columns with the same name would throw.
        dtbCorpDeviz.Columns.Remove("Pozitie")
        dtbCorpDeviz.Columns.Item("PozitieInDeviz").ColumnName = "Pozitie"
        dtbCorpDeviz.Columns.Item("Pret1Indexat").ColumnName = "PretUnitarMaterialeMonedaLucru"
        dtbCorpDeviz.Columns.Item("Pret2Indexat").ColumnName = "PretUnitarManoperaMonedaLucru"
        dtbCorpDeviz.Columns.Item("Pret3Indexat").ColumnName = "PretUnitarUtilajMonedaLucru"
        dtbCorpDeviz.Columns.Item("Pret4Indexat").ColumnName = "PretUnitarTransportMonedaLucru"
        ' Lifts the typed schema's non-null rule on codResursa, so rows without a resource code
        ' remain valid.
        dtbCorpDeviz.codResursaColumn.AllowDBNull = True
        ' Each line's resource kind as the MS Project export reads it, the reports' TipCorectat: its Tip.
        dtbCorpDeviz.Columns.Add("TipCorectat", dtbCorpDeviz.TipColumn.DataType, dtbCorpDeviz.TipColumn.ColumnName)

        bgw.ReportProgress(1, New Class_Param_Progress(12, 5, "Export DataSet..."))
        dsExportCPM.Tables.Add(dtbProiect)
        ' Echipamente and ParteneriInvestitie are exported only for an investment. The order of
        ' Tables.Add here is the order in which Export clones the tables.
        If nivel = 100 Then
            dsExportCPM.Tables.Add(dtbEchipamente)
            dsExportCPM.Tables.Add(dtbParteneriInvestitie)
        End If
        dsExportCPM.Tables.Add(dtbDetaliiInvObDev)
        dsExportCPM.Tables.Add(dtbCorpDeviz)

        ' The Versiune rows are tagged Tip export_resurse, with an empty IndexCC.
        sql = "SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_resurse' AS Tip FROM Versiune"
        daExportCPM.SelectCommand.CommandText = sql
        daExportCPM.Fill(dtbVersiune)
        dsExportCPM.Tables.Add(dtbVersiune)
        Return dsExportCPM
    End Function
End Class
