' Exports settlement (decont) data for a chosen set of structure codes to an XML file with
' embedded schema, then passes the file name and dataset to an archiving helper. The constructor
' runs the whole export at once through Importa. Importa reuses one SqlDataAdapter, changing only
' its command text, to fill a header table, the investment/object/deviz detail table, the
' corpDeviz table with computed columns, and the Versiune table. Progress goes out through the
' supplied BackgroundWorker, and any exception is caught and shown to the user, not rethrown.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports GarneTo.Utilitare
Imports ICSharpCode.SharpZipLib.Zip

Public Class ExportDecontCPM
    ''' <summary>
    ''' All the work happens during construction. The param ArrayList is read by position: file name
    ''' at 0, codStructura at 2, ID_Firma at 3, the comma-separated codStructuri at 4 and anDecont
    ''' at 5.
    ''' </summary>
    Sub New(ByRef bgw As BackgroundWorker, ByVal param As Object)
        Importa(bgw, param)
    End Sub
    Private Sub Importa(ByVal bgw As BackgroundWorker, ByVal param As Object)
        Dim sSQL As String = String.Empty
        Dim oCmd As SqlDataAdapter = Nothing
        Dim ds As New DataSet
        Dim dtProiect As DataTable = Nothing
        Dim dtDez As DataTable = Nothing
        Dim dtcorpDeviz As DataTable = Nothing
        Dim dt_DetaliiInvObDev As DataTable = Nothing
        Dim Versiune As New DataTable("Versiune")
        ' Set to True only after archiving succeeds. The Finally block checks it, so the success
        ' message appears only on a full run, not after the early return or an exception.
        Dim okImportate As Boolean = False
        Try
            bgw.ReportProgress(1, New Class_Param_Progress(4, 1, "Proiect..."))
            ' Each item goes through ToString and then a conversion. A missing index or a
            ' non-numeric value throws here, inside the Try, and ends in the error dialog.
            Dim ID_Firma As Long = CType(DirectCast(param, ArrayList).Item(3).ToString, Long)
            Dim codStructura As Long = CType(DirectCast(param, ArrayList).Item(2).ToString, Long)
            Dim codStructuri As String = CType(DirectCast(param, ArrayList).Item(4).ToString, String)
            Dim fileName As String = CType(DirectCast(param, ArrayList).Item(0).ToString, String)
            Dim anDecont As Long = CType(DirectCast(param, ArrayList).Item(5).ToString, Long)

            Dim dbCon As SqlConnection
            ' The two branches differ only in the Tip literal, 'WinDoc' when ID_Firma is 100 and
            ' 'RE' otherwise. The adapter created here is reused by every later query, so both
            ' branches must build it.
            If ID_Firma = 100 Then
                sSQL = "SELECT 101 Versiune, 'WinDoc' Tip FROM Versiune"
                dbCon = New SqlConnection(utilDB.dataBaseConnectionString)
                oCmd = New SqlDataAdapter(sSQL, dbCon)
                dtProiect = New DataTable("Proiect")
                oCmd.Fill(dtProiect)
            Else
                sSQL = "SELECT 101 Versiune, 'RE' Tip FROM Versiune"
                dbCon = New SqlConnection(utilDB.dataBaseConnectionString)
                oCmd = New SqlDataAdapter(sSQL, dbCon)
                dtProiect = New DataTable("Proiect")
                oCmd.Fill(dtProiect)
            End If

            bgw.ReportProgress(1, New Class_Param_Progress(4, 2, "DetaliiInvObDev..."))
            ' The first half of the UNION ALL returns one 'D' row per Structura row with Nivel
            ' 1001 that also exists in Deviz. It walks up through its Nivel 101–1000 parent to a
            ' Nivel 100 root. The second half returns one 'O' row per such parent, with the
            ' earliest dates, the summed Valoare and NULL deviz columns. Both halves keep only
            ' roots whose code is among the sanitized codes.
            sSQL = "SELECT     Investitie.codStructura AS CodInvestitie, Investitie.Simbol AS SimbolInvestitie, Investitie.Denumire AS DenumireInvestitie, 
                      Obiect.codStructura AS codObiect, Obiect.Simbol AS SimbolObiect, Obiect.Denumire AS DenumireObiect, Devize.codDeviz AS codDeviz, 
                      Deviz.Simbol AS SimbolDeviz, Deviz.Denumire AS DenumireDeviz, Deviz.DataInceput AS dataInceput, Deviz.DataSfarsit AS dataSfarsit, 
                      Deviz.Cantitate, Deviz.UM, Deviz.Valoare, Deviz.Tip
FROM         (SELECT     codStructura, Simbol, Denumire
                       FROM          Structura 
                       WHERE      (Nivel = 100)) AS Investitie INNER JOIN
                          (SELECT     codParinte, codStructura, Simbol, Denumire
                            FROM          Structura
                            WHERE      (Nivel > 100) AND (Nivel < 1001)) AS Obiect ON Investitie.codStructura = Obiect.codParinte INNER JOIN
                          (SELECT     codParinte, codStructura, Simbol, Denumire, DataInceput, DataSfarsit, 'D' AS Tip, Cantitate, UM, Valoare
                            FROM          Structura
                            WHERE      (Nivel = 1001)) AS Deviz ON Obiect.codStructura = Deviz.codParinte INNER JOIN 
                            Deviz AS Devize ON Devize.codStructura = Deviz.codStructura
WHERE Investitie.codStructura IN (" & CoduriNumerice(codStructura & ", " & codStructuri) & ")
UNION ALL
SELECT     Investitie.codStructura AS CodInvestitie, Investitie.Simbol AS SimbolInvestitie, Investitie.Denumire AS DenumireInvestitie, 
                      Obiect.codStructura AS codObiect, Obiect.Simbol AS SimbolObiect, Obiect.Denumire AS DenumireObiect, NULL AS codDeviz, NULL 
                      AS SimbolDeviz, NULL AS DenumireDeviz, MIN(Deviz.DataInceput) AS dataInceput, MIN(Deviz.DataSfarsit) AS dataSfarsit, 
					  NULL AS Cantitate, NULL AS UM, SUM(Deviz.Valoare), Obiect.Tip
FROM         (SELECT     codStructura, Simbol, Denumire
                       FROM          Structura
                       WHERE      (Nivel = 100)) AS Investitie INNER JOIN
                          (SELECT     codParinte, codStructura, Simbol, Denumire, 'O' AS Tip
                            FROM          Structura
                            WHERE      (Nivel > 100) AND (Nivel < 1001)) AS Obiect ON Investitie.codStructura = Obiect.codParinte INNER JOIN
                          (SELECT     codParinte, codStructura, Simbol, Denumire, DataInceput, DataSfarsit, Valoare
                            FROM          Structura
                            WHERE      (Nivel = 1001)) AS Deviz ON Obiect.codStructura = Deviz.codParinte
WHERE Investitie.codStructura IN (" & CoduriNumerice(codStructura & ", " & codStructuri) & ")
GROUP BY Investitie.codStructura, Investitie.Simbol, Investitie.Denumire, Obiect.codStructura, Obiect.Simbol, Obiect.Denumire, Obiect.Tip"
            dt_DetaliiInvObDev = New DataTable("DetaliiInvObDev")
            ' Fill opens the connection itself when it is closed and closes it again afterward, so
            ' no explicit Open or Close is needed.
            oCmd.SelectCommand.CommandText = sSQL
            oCmd.Fill(dt_DetaliiInvObDev)


            dtcorpDeviz = New DataTable("corpDeviz")
            sSQL = utilEdDev.getSQLSCorpDeviz( _
                    UtilInv.getCoduriDevizDinDecont(codStructuri), _
                    codStructuri, "NULL", "")

            ' The corpDeviz rows are filled into the typed dsDeviz table, and
            ' SetExpressionsCorpDeviz then adds expressions to it. The plain table created earlier
            ' for dtcorpDeviz is replaced below.
            dtDez = New dsDeviz.corpDevizDataTable

            oCmd.SelectCommand.CommandText = sSQL
            oCmd.Fill(dtDez)

            ' Realizat and Total are passed as the quantity columns. Conversion is to lei at a
            ' ratio of 1, with no rounding and zero decimals for quantity, unit price and total
            ' price.
            Dim lstTipuriMoneda As New List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
            lstTipuriMoneda.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Realizat)
            lstTipuriMoneda.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Total)
            utilEdDev.SetExpressionsCorpDeviz(True, dtDez, monedaConversie:="lei", RaportConversie:=1, NULLValue:="NULL", _
                        afisPozSCC:=True, afisPozReteta:=True, afisPozListe:=True, coloanaCantitateCuSporDecont:=lstTipuriMoneda, _
                        CalculRotunjit:=False, CalculRotunjitNC:=False, setExpresieRest:=True, numarZecimaleCantitate:=0, _
                        numarZecimalePretUnitar:=0, numarZecimalePretTotal:=0)

            ' Clone copies the schema, column expressions included. Clearing each Expression turns
            ' the computed columns into plain columns. ImportRow then copies each row's current
            ' values, so the exported table holds the evaluated numbers rather than formulas.
            dtcorpDeviz = dtDez.Clone
            For Each col As DataColumn In dtcorpDeviz.Columns
                col.Expression = Nothing
            Next

            For Each row As DataRow In dtDez.Rows
                dtcorpDeviz.ImportRow(row)
            Next

            ' If no row has a value in Realizat or in Adaugat, nothing is worth exporting. The
            ' worker gets progress 101 and no file is written. okImportate stays False, so no
            ' success message appears.
            If IsDBNull(dtDez.Compute("MAX(Realizat)", "")) AndAlso IsDBNull(dtDez.Compute("MAX(Adaugat)", "")) Then
                bgw.ReportProgress(101)
                Return
            End If

            bgw.ReportProgress(1, New Class_Param_Progress(4, 3, "Export DataSet..."))
            ' All four tables go into one DataSet. WriteXml with WriteSchema stores their
            ' structure alongside the rows, so the file can be read back with the same column
            ' types.
            ds.Tables.Add(dtProiect)
            ds.Tables.Add(dt_DetaliiInvObDev)
            ds.Tables.Add(dtcorpDeviz)
            sSQL = "SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_resurse' AS Tip FROM Versiune"
            oCmd.SelectCommand.CommandText = sSQL
            oCmd.Fill(Versiune)
            ds.Tables.Add(Versiune)
            ds.WriteXml(fileName, XmlWriteMode.WriteSchema)
            ' The written file name and the in-memory dataset both go to the archiving helper,
            ' together with a password argument.
            Arhivare.arhiveaza(fileName, ds, False, , "<archive-password>")

            bgw.ReportProgress(1, New Class_Param_Progress(4, 4, ""))
            okImportate = True
        Catch ex As System.Exception
            ' The exception is shown with details and copy buttons, then swallowed. The
            ' BackgroundWorker therefore sees a normal completion.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Export intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, _
                 detailsButton:=True, copyButton:=True, _
                 caption:="Export esuat!", ErrorMessage:="Export esuat! Luati legatura cu serviciul tehnic GarneTo!", _
                 ex:=ex)
        Finally
            If okImportate Then MessageBox.Show("Exportul deconturilor catre CPM s-a realizat cu succes!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps only the comma-separated parts that parse as Long and rejoins them with ", ". For
    ''' example, "5, 12, abc, " becomes "5, 12". An empty codStructuri still leaves the single
    ''' codStructura.
    ''' </summary>
    Private Function CoduriNumerice(ByVal coduri As String) As String
        Dim lista As New List(Of String)
        Dim cod As Long
        For Each parte As String In coduri.Split(","c)
            If Long.TryParse(parte.Trim, cod) Then lista.Add(cod.ToString)
        Next
        Return String.Join(", ", lista)
    End Function
End Class
