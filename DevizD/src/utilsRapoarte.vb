' Builds three Crystal Reports documents from the dataset in _DSRap, each driven by the first
' OptiuniRaportare row. Each getter property first runs its FILL_ routine. That routine queries
' SQL Server using the corp-deviz SELECT text from getSQLSCorpDeviz and loads one dataset table
' (tmpCorpDeviz, Tabel_C6 or Tabel_C7) plus the header data. The getter then creates the report,
' sets orientation, identifier header and footer, stamp image, line colours and fonts, and binds
' the whole dataset. A getter returns Nothing when its table stays empty and no empty extract was
' asked for. Option Compare Text makes the VB string tests here, such as Orientare_Tip =
' "Landscape", case-insensitive.
Option Compare Text

Imports ClasaMasuratori
Imports PMMFClase
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Math
Imports ConstantePV
Imports getGestiuni
Imports GarneTo.Diagnoza
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GarneTo.Utilitare
Imports System.Linq
Imports ConstructPM
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilEdDev


Public Partial Class utilsRapoarte

    ''' <summary>
    ''' Each FILL_ routine clears and reloads its own table in this dataset, so the last fill wins.
    ''' Every report is bound to the whole dataset, not only to its own table.
    ''' </summary>
    Public _DSRap As DSRapoarte
    Private _demo As Boolean

    Private _nrPaginiTotate As Integer

#Region "Rapoarte"

    ''' <summary>
    ''' This getter has side effects: each read refills tmpCorpDeviz from the database and writes to
    ''' the option row, so reading it twice queries twice.
    ''' </summary>
    Private ReadOnly Property getC5AM() As crr5AM
        Get
            ' Select()(0) takes the first options row. With an empty OptiuniRaportare table this
            ' indexing throws instead of yielding Nothing.
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            ' The flag is written into the shared option row before the fill, so it stays False
            ' for anything else that later reads the same row.
            linieOptiuni.Curs_euro_Afisare = False
            FILL_C5AM(linieOptiuni)
            ' These two calls run between the fill and the row-count test, so the test below sees
            ' tmpCorpDeviz as they leave it.
            ExplicitareNorme()
            NumerotareNoteSubsol()

            ' Unlike C6AM and C7AM there is no blank-row fallback here: an empty tmpCorpDeviz
            ' always yields Nothing.
            If _DSRap.tmpCorpDeviz.Count > 0 Then
                Dim C5AM As New crr5AM

                ' The comparison is case-insensitive because of Option Compare Text, so
                ' "landscape" also takes this branch. Any other value, including an empty one,
                ' falls to portrait.
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    C5AM.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    ' This width is passed to formatsectiuneRaport for every section of the main
                    ' report and, in this report, of every subreport as well.
                    Dim latime As Integer = 4989
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In C5AM.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, latime)
                    Next
                    For Each subraport As ReportDocument In C5AM.Subreports
                        For Each sectiuneSubraport As CrystalDecisions.CrystalReports.Engine.Section In subraport.ReportDefinition.Sections
                            formatsectiuneRaport(sectiuneSubraport, latime)
                        Next
                    Next
                    ' The header and footer identifiers get the same arguments in both branches.
                    ' In landscape they run after the sections have been resized.
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C5AM", linieOptiuni, C5AM)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C5AM", linieOptiuni, C5AM)
                Else
                    C5AM.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C5AM", linieOptiuni, C5AM)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C5AM", linieOptiuni, C5AM)
                End If
                ' The boolean argument repeats the orientation test, and the stamp slot is the
                ' first object of sectiunePozaStampilaTrial.
                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, C5AM.sectiunePozaStampilaTrial.ReportObjects(0), C5AM.spatiuStampila)
                formatareCuloareLiniiRaport(C5AM.ReportDefinition.Sections, C5AM.Subreports, linieOptiuni.Culoare_linii_tabel)
                ' The four identifier subreports are looked up by file name, so these strings must
                ' match the subreport names in the report design.
                formatareCuloareLiniiSubraport(C5AM.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C5AM.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C5AM.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C5AM.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                ' Font formatting walks the main sections and the subreports, and also takes the
                ' export flag _exportRaptDinDosRap and the option row.
                formatareFontTextObject(C5AM.ReportDefinition.Sections, C5AM.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                ' Binding comes after the fill and after all layout changes, so the report reads
                ' every table of the dataset, including the header tables filled by FILL_C5AM.
                C5AM.SetDataSource(_DSRap)

                Return C5AM
            End If

            Return Nothing
        End Get

    End Property

    ''' <summary>
    ''' Fills tmpCorpDeviz for C5AM and the header tables, and stores the drafting date on the
    ''' option row. Every query on com runs inside one transaction that the Finally block rolls
    ''' back. Any database change made through com while filling is therefore discarded, and only
    ''' the in-memory dataset keeps the result.
    ''' </summary>
    Private Sub FILL_C5AM(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim denumireColoana As String = "DenumireAlternativa"


        ' The third argument is "0", whereas FILL_C6AM passes "NULL". The same SELECT text serves
        ' either as the whole query (level 1005) or as the inner source CDFinal.
        Dim sqlSelectCorpDeviz As String = getSQLSCorpDeviz(getCoduriDeviz(), "", "0", "")

        Dim conn As SqlConnection = New SqlConnection(_DataBaseConnectionString)
        ' The drafting date is read from the Structura row of _codStructura before conn.Open runs.
        linieOptiuni.Data_intocmirii = getDateValue(executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, conn))
        conn.Open()
        ' This transaction is always rolled back in the Finally block, whether or not the fill
        ' succeeds.
        Dim trans As SqlTransaction = conn.BeginTransaction()

        Dim com As SqlCommand = New SqlCommand("", conn, trans)
        ' The command timeout is copied from the connection timeout, both in seconds.
        com.CommandTimeout = conn.ConnectionTimeout

        ' The structure's Nivel picks the query shape below. This read is given no connection
        ' argument, so it does not go through conn or the transaction.
        Dim nivelStructura As Long = getLongValue(executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura))

        Dim da As SqlDataAdapter = New SqlDataAdapter(com)

        Try
            ' Level 1005 keeps one row per corp-deviz line with a computed sort order. Every other
            ' level collapses the lines into totals per resource.
            Select Case nivelStructura
                Case 1005
                    ' Replaces the default order column with the expression returned for the
                    ' "CDNF." prefix. The Case Else branch keeps DenumireAlternativa.
                    denumireColoana = getCorpDevizOrderByColumns("CDNF.", 1)
                    ' This call runs on com inside the transaction and before the SELECT. Any
                    ' change it makes is visible to the fill that follows and is then undone by
                    ' the rollback.
                    ModificaExpandatGrupResursaOfertare(getCoduriDeviz, "", com, linieOptiuni)
                    da.SelectCommand.CommandText = sqlSelectCorpDeviz & vbNewLine & _
                        " ORDER BY " & denumireColoana
                Case Else
                    ' Keeps only corp-deviz rows with Tip = 0 and Sursa = 'A' and groups them by
                    ' Simbol, DenumireAlternativa, UM, Sursa and Tip. Quantities are summed, and
                    ' weight and labour hours are weighted by quantity. Example: two lines of one
                    ' resource with Cantitate 2 and 3 and Greutate 10 give Cantitate 5 and
                    ' Greutate 2*10 + 3*10 = 50. Prices, indexes, spors and expansion flags are
                    ' constant zeros, Nivel is 1, and Poz_SF and Poz_0 number the groups in name
                    ' order.
                    da.SelectCommand.CommandText = vbTab & "SELECT " & vbNewLine & _
                        vbTab & vbTab & "  CAST(ROW_NUMBER() OVER (ORDER BY " & _
                            "CDFinal." & denumireColoana & ") AS VARCHAR) AS Poz_SF" & vbNewLine & _
                        vbTab & vbTab & ", MAX(codDecont) AS codDecont" & vbNewLine & _
                        vbTab & vbTab & ", MAX(codDeviz) AS codDeviz" & vbNewLine & _
                        vbTab & vbTab & ", CAST(0 AS Bit) AS Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", MAX(codResursa) AS codResursa" & vbNewLine & _
                        vbTab & vbTab & ", MAX(codGrupResursa) AS codGrupResursa" & vbNewLine & _
                        vbTab & vbTab & ", MIN(PozitieInDeviz) AS PozitieInDeviz" & vbNewLine & _
                        vbTab & vbTab & ", 1 AS Nivel" & vbNewLine & _
                        vbTab & vbTab & ", SUM(CntDB) AS CntDB" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS InaltimeLinie" & vbNewLine & _
                        vbTab & vbTab & ", '' AS FormulaCantitateNC" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS SporDB1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS SporDB2" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS SporDB3, 0 AS SporDB4" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS IdxDB1 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS IdxDB2 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS IdxDB3 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS IdxDB4 " & vbNewLine & _
                        vbTab & vbTab & ", CAST(0 AS Bit) AS XpnDB" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS codPartener" & vbNewLine & _
                        vbTab & vbTab & ", MAX(CR_0) AS CR_0" & vbNewLine & _
                        vbTab & vbTab & ", MAX(CR_1) AS CR_1" & vbNewLine & _
                        vbTab & vbTab & ", row_number()  OVER(ORDER BY " & denumireColoana & " ASC) AS Poz_0" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Poz_1" & vbNewLine & _
                        vbTab & vbTab & ", SUM(Cantitate) AS Cnt_0" & vbNewLine & _
                        vbTab & vbTab & ", 1 AS Cnt_1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx1_0 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx2_0 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx3_0 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx4_0 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx1_1 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx2_1 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx3_1 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Idx4_1 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor1_0" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor2_0" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor3_0" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor4_0" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor1_1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor2_1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor3_1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor4_1" & vbNewLine & _
                        vbTab & vbTab & ", CAST(0 AS Bit) AS Xpn_0" & vbNewLine & _
                        vbTab & vbTab & ", CAST(0 AS Bit) AS Xpn_1" & vbNewLine & _
                        vbTab & vbTab & ", Simbol" & vbNewLine & _
                        vbTab & vbTab & ", Sursa" & vbNewLine & _
                        vbTab & vbTab & ", Tip" & vbNewLine & _
                        vbTab & vbTab & ", MAX(Denumire) AS Denumire" & vbNewLine & _
                        vbTab & vbTab & ", DenumireAlternativa" & vbNewLine & _
                        vbTab & vbTab & ", UM" & vbNewLine & _
                        vbTab & vbTab & ", SUM(Greutate*Cantitate) AS Greutate" & vbNewLine & _
                        vbTab & vbTab & ", SUM(OreManopera*Cantitate) AS OreManopera" & vbNewLine & _
                        vbTab & vbTab & ", SUM(OreUtilaj) AS OreUtilaj, AVG(Distanta) AS Distanta" & vbNewLine & _
                        vbTab & vbTab & ", SUM(ToneTransportate) AS ToneTransportate" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS ProcentMaterialMarunt " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret1_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret1_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret2" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret2_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret2_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda2" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret3" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret3_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret3_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda3" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret4" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret4_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret4_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda4" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret5" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret5_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret5_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda5" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret6" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret6_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret6_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda6" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret7" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret7_Reteta" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret7_Explicitat" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda7" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Pret" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS codPretSursa" & vbNewLine & _
                        vbTab & vbTab & ", '' AS Moneda" & vbNewLine & _
                        vbTab & vbTab & ", '' AS NotaSubsol" & vbNewLine & _
                        vbTab & vbTab & ", SUM(Cantitate) AS Cantitate" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Index1" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Index2" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Index3" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Index4" & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor1 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor2 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor3 " & vbNewLine & _
                        vbTab & vbTab & ", 0 AS Spor4" & vbNewLine & _
                        vbTab & "FROM (" & sqlSelectCorpDeviz & ") AS CDFinal" & vbNewLine & _
                        vbTab & "WHERE (Tip = 0) AND (Sursa = 'A')" & vbNewLine & _
                       vbTab & "GROUP BY Simbol, DenumireAlternativa, UM, Sursa, Tip" & vbNewLine & _
                       vbTab & "ORDER BY CDFinal." & denumireColoana
            End Select

            ' Clearing first matters because Fill adds rows to whatever the table already holds,
            ' so rows from an earlier read would otherwise remain.
            _DSRap.tmpCorpDeviz.Clear()
            da.Fill(_DSRap.tmpCorpDeviz)
            ' Sets the computed column expressions on tmpCorpDeviz once it holds data. The option
            ' row supplies the flags for calculation details, recipe positions and
            ' exploded-resource positions.
            SetExpressionsCorpDeviz(False, _DSRap.tmpCorpDeviz, "lei", 1D, "NULL", linieOptiuni.Pozitie_detalii_calcul_Afisare, linieOptiuni.Pozitie_in_reteta_Afisare, linieOptiuni.Pozitie_resursa_explicitata_Afisare, Nothing, False, False, True, 0, 0, 0)
            ' The last argument is False only for level 1005, which is the branch that loads
            ' ungrouped lines.
            setExpression_tmpCorpDeviz(_DSRap, linieOptiuni.Detalii_Reteta_articole_Afisare, linieOptiuni.Material_explicitat_Afisare, IIf(nivelStructura = 1005, False, True))

            ' Prefixes the expansion expression built by the calls above. Rows with Sursa = 'L'
            ' expand only when Material_explicitat_Afisare holds, while other rows keep the
            ' earlier condition. The option value is written into the text as a literal, so it is
            ' fixed when this line runs. The line must stay after setExpression_tmpCorpDeviz,
            ' because it wraps whatever expression is current.
            _DSRap.tmpCorpDeviz.ExpandatColumn.Expression = "IIF(Sursa='L', " & linieOptiuni.Material_explicitat_Afisare & ", TRUE) AND " & _DSRap.tmpCorpDeviz.ExpandatColumn.Expression
            ' The header tables are filled through the same command, so their queries also run
            ' inside the transaction that is rolled back.
            Fill_AntetRaport(com, linieOptiuni)
            Fill_ElementeAntet(com, linieOptiuni)
        Finally
            ' The rollback is wrapped so that a failure there, for example on a transaction that
            ' has already ended, cannot mask an earlier exception or skip conn.Close.
            Try
                trans.Rollback()
            Catch

            End Try
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds C6AM from Tabel_C6. Like getC5AM, each read resets the euro flag on the option row
    ''' and refills the table from the database.
    ''' </summary>
    Private ReadOnly Property getC6AM() As crr6AM
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            linieOptiuni.Curs_euro_Afisare = False
            FILL_C6AM(linieOptiuni)
            ' An empty table still gives a report when the option for an extract without resources
            ' but with header and signatures is set.
            If _DSRap.Tabel_C6.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare Then
                ' Adding one blank row lets the report print its header and signature areas even
                ' with no resource lines.
                If _DSRap.Tabel_C6.Count = 0 Then
                    Dim rand As DataRow = _DSRap.Tabel_C6.NewRow
                    rand("DenumireTehnologic") = ""
                    _DSRap.Tabel_C6.Rows.Add(rand)
                End If
                Dim C6AM As New crr6AM

                ' In this report only the main report sections are widened for landscape;
                ' subreports keep their designed width.
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    C6AM.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    Dim latime As Integer = 4989
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In C6AM.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, latime)
                    Next

                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C6AM", linieOptiuni, C6AM)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C6AM", linieOptiuni, C6AM)
                Else
                    C6AM.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C6AM", linieOptiuni, C6AM)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C6AM", linieOptiuni, C6AM)
                End If
                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, C6AM.sectiunePozaStampilaTrial.ReportObjects(0), C6AM.spatiuStampila)
                formatareCuloareLiniiRaport(C6AM.ReportDefinition.Sections, C6AM.Subreports, linieOptiuni.Culoare_linii_tabel)
                formatareCuloareLiniiSubraport(C6AM.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C6AM.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C6AM.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C6AM.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(C6AM.ReportDefinition.Sections, C6AM.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                C6AM.SetDataSource(_DSRap)

                Return C6AM
            End If

            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Fills Tabel_C6 with one row per Tip 1 resource found in the corp-deviz rows, joined to
    ''' Resursa, and then fills the header tables and the computed columns. It uses no transaction
    ''' and never calls conn.Open. The data adapter opens a closed connection for Fill and closes it
    ''' again afterwards.
    ''' </summary>
    Private Sub FILL_C6AM(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim denumireColoana As String = "DenumireAlternativa"

        Dim conn As SqlConnection = New SqlConnection(_DataBaseConnectionString)
        linieOptiuni.Data_intocmirii = getDateValue(executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, conn))
        Dim com As SqlCommand = New SqlCommand("", conn)
        com.CommandTimeout = conn.ConnectionTimeout
        Dim Detaliat As Boolean = 1

        ' Here the third argument is "NULL", where FILL_C5AM passes "0".
        Dim sqlSelectCorpDeviz As String = getSQLSCorpDeviz(getCoduriDeviz(), "", "NULL", "")

        Dim da As SqlDataAdapter = New SqlDataAdapter(com)

        ' Cantitate adds SporDB1 as a percentage and counts a missing spor as 0. For example, a
        ' line with Cantitate 10 and a decimal SporDB1 of 5 contributes 10*(1+5/100) = 10.5. The
        ' join on Tip, codResursa and codDeviz ties each line to its own resource row. Grouping on
        ' every selected Resursa column merges all lines of one resource into a single row.
        da.SelectCommand.CommandText = "   SELECT R.codResursa, R.Simbol, " & vbNewLine & _
                                       "       SUM(Cantitate*(1+ISNULL(SporDB1,0)/100)) AS Cantitate, " & vbNewLine & _
                                       "       R.codGrup1, R.codGrup2, " & vbNewLine & _
                                       "       R.Denumire AS DenumireTehnologic, " & vbNewLine & _
                                       "       R.DenumireAlternativa AS Termen, " & vbNewLine & _
                                       "       R.Greutate, R.UM AS UMTehnologic" & vbNewLine & _
                                       "   FROM (" & sqlSelectCorpDeviz & ") AS CD" & vbNewLine & _
                                       vbTab & "    INNER JOIN Resursa R" & vbNewLine & _
                                       vbTab & "         ON CD.Tip=R.Tip" & vbNewLine & _
                                       vbTab & "        AND CD.codResursa=R.codResursa " & vbNewLine & _
                                       vbTab & "        AND CD.codDeviz=R.codDeviz " & vbNewLine & _
                                       "   WHERE CD.Tip=1" & vbNewLine & _
                                       "   GROUP BY R.codResursa, R.Simbol, " & vbNewLine & _
                                       "       R.codGrup1, R.codGrup2, " & vbNewLine & _
                                       "       R.Denumire, " & vbNewLine & _
                                       "       R.DenumireAlternativa, " & vbNewLine & _
                                       "       R.Greutate, R.UM" & vbNewLine & _
                                       "   ORDER BY R." & denumireColoana


        ' Cleared before Fill for the same reason as tmpCorpDeviz: Fill appends to existing rows.
        _DSRap.Tabel_C6.Clear()
        da.Fill(_DSRap.Tabel_C6)

        ' The header tables are filled through com, the same command used for the resource query.
        Fill_AntetRaport(com, linieOptiuni)



        ' The computed columns are set after the fill and read Simbol, codGrup1 and codGrup2 from
        ' the loaded rows.
        setExpressions_Tabel_C6AM()


        Fill_ElementeAntet(com, linieOptiuni)
    End Sub

    ''' <summary>
    ''' Sets the Tabel_C6 display columns. codAfisat shows a single space when Simbol is NULL,
    ''' AlteMateriale is always FALSE, and codCAEN and codCPSA mirror codGrup1 and codGrup2.
    ''' </summary>
    Private Sub setExpressions_Tabel_C6AM()
        _DSRap.Tabel_C6.codAfisatColumn.Expression = "IIF(Simbol IS NULL, ' ', Simbol)"
        _DSRap.Tabel_C6.AlteMaterialeColumn.Expression = "FALSE"
        _DSRap.Tabel_C6.codCAENColumn.Expression = "codGrup1"
        _DSRap.Tabel_C6.codCPSAColumn.Expression = "codGrup2"
    End Sub

    ''' <summary>
    ''' Builds C7AM the same way from Tabel_C7, which FILL_C7AM fills. Each read resets the euro
    ''' flag and refills the table.
    ''' </summary>
    Private ReadOnly Property getC7AM() As crr7AM
        Get
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            linieOptiuni.Curs_euro_Afisare = False
            FILL_C7AM(linieOptiuni)
            ' The empty-table rule is the same as in getC6AM: the extract-without-resources option
            ' still produces a report.
            If _DSRap.Tabel_C7.Count > 0 OrElse linieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare Then
                If _DSRap.Tabel_C7.Count = 0 Then
                    Dim rand As DataRow = _DSRap.Tabel_C7.NewRow
                    ' The blank row sets Denumire, the name column of this table, instead of
                    ' DenumireTehnologic.
                    rand("Denumire") = ""
                    _DSRap.Tabel_C7.Rows.Add(rand)
                End If
                Dim C7AM As New crr7AM

                ' As in getC6AM, landscape widens only the main report sections; subreports are
                ' left at their designed width.
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    C7AM.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                    Dim latime As Integer = 4989
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In C7AM.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, latime)
                    Next


                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C7AM", linieOptiuni, C7AM)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C7AM", linieOptiuni, C7AM)
                Else
                    C7AM.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C7AM", linieOptiuni, C7AM)
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C7AM", linieOptiuni, C7AM)
                End If
                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, C7AM.sectiunePozaStampilaTrial.ReportObjects(0), C7AM.spatiuStampila)
                formatareCuloareLiniiRaport(C7AM.ReportDefinition.Sections, C7AM.Subreports, linieOptiuni.Culoare_linii_tabel)
                formatareCuloareLiniiSubraport(C7AM.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C7AM.Subreports("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C7AM.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(C7AM.Subreports("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareFontTextObject(C7AM.ReportDefinition.Sections, C7AM.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                C7AM.SetDataSource(_DSRap)

                Return C7AM
            End If

            ' Nothing is returned when the table is empty and no empty extract was requested, so
            ' callers must handle a missing report.
            Return Nothing
        End Get
    End Property

#End Region

End Class
