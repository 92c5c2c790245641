' Builds the general estimate (DG) Crystal report and fills detailed equipment rows, reading the
' Structura and Echipament database tables and writing into the shared _DSRap dataset. getDG
' drives the report flow. It reads the level of _codStructura, then asks getCodDGprintabil for the
' printable estimate node under the investment, which may promote one in the database. It
' classifies that node with getTipCentralizator, fills the data with FILL_DG, and picks and
' formats one of three report classes. fillEchipamenteDetaliat_C3 is separate: it appends one
' Tabel_C2 row per equipment record, with its value converted to the report currency. Both read
' the first row of _DSRap.OptiuniRaportare, and getDG writes back into that row, so later reports
' built from the same dataset see those changes. Option Compare Text makes every = and Select Case
' string test here case-insensitive.
Option Compare Text
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports CarlosAg.ExcelXmlWriter
Imports DevizD.DSRapoarte
Imports GarneTo
Partial Public Class utilsRapoarte

#Region "Declarari - Reports load"



#End Region
#Region "DG"

    ''' <summary>
    ''' Appends to _DSRap.Tabel_C2 one "detalii capitol" row per Echipament record whose
    ''' codStructura equals codListaEchipament, in Pozitie order. Numbering is pozLista plus a
    ''' running counter, so pozLista "3" gives "3.1", "3.2" and so on, and the counter restarts at
    ''' each call. No rows are added when the query returns nothing.
    ''' </summary>
    Private Sub fillEchipamenteDetaliat_C3(ByVal codListaEchipament As Long, ByVal pozLista As String, ByVal curseuro As Decimal, ByVal tva As Decimal)
        Dim countEch As Integer = 0

        Dim ech As DSRapoarte.Tabel_C2Row = Nothing

        Dim cnEC As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim readerEc As SqlDataReader = Nothing
        Dim strSQL As String = ""

        Dim OptRap As DSRapoarte.OptiuniRaportareRow
        ' Select()(0) requires OptiuniRaportare to hold at least one row; only the first is used,
        ' here for MonedaRaport.
        OptRap = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        strSQL = strSQL + " SELECT * FROM Echipament WHERE codStructura= @codStructura ORDER BY Pozitie"

        Dim cmdEC As New SqlCommand(strSQL, cnEC)
        cmdEC.Parameters.AddWithValue("@codStructura", codListaEchipament)
        ' The command timeout is taken from the connection's connect timeout, so both share one
        ' limit.
        cmdEC.CommandTimeout = cnEC.ConnectionTimeout

        '----------------------------------------citire echipamente-----------------------------

        cnEC.Open()
        ' Open sits outside the Try, so a failed open throws before there is anything to clean up;
        ' from here on the Finally closes reader and connection.
        Try
            readerEc = cmdEC.ExecuteReader

            Do While readerEc.Read
                ech = _DSRap.Tabel_C2.NewTabel_C2Row()
                ' The new row is added to the table before its fields are filled; the assignments
                ' below land in that same row object.
                _DSRap.Tabel_C2.AddTabel_C2Row(ech)

                ech.Tip = "detalii capitol"

                countEch = countEch + 1
                ech.NrCrt = pozLista + "." + countEch.ToString
                ' Eight leading spaces indent the equipment name under its chapter line in the
                ' report.
                ech.Denumire = "        " & CStr(readerEc("Denumire"))
                Dim cant As Decimal = Optim.getDecimalValue(readerEc("Cantitate"))
                Dim dblPiese As Decimal
                Dim pret As Decimal = Optim.getDecimalValue(readerEc("Pret"))
                Dim dblTransp As Decimal
                Dim montaj As Decimal = 0.00

                ' montaj is quantity times unit price, converted to lei with curseuro only when
                ' Moneda is "euro"; any other currency text is taken as already in lei.
                Select Case CStr(readerEc("Moneda"))
                    Case "euro"
                        montaj = cant * pret * curseuro
                    Case Else
                        montaj = cant * pret
                End Select

                ' The parts value depends on TipValoarePiese. "%" takes that percent of montaj,
                ' "euro" is a per-unit euro amount converted with curseuro, and anything else is a
                ' per-unit lei amount. A zero Piese leaves it at 0. Example: montaj 1000 with
                ' Piese 10 and "%" gives 100.
                Dim valoarePiese As Decimal = 0
                dblPiese = Optim.getDecimalValue(readerEc("Piese"))
                If Optim.getDecimalValue(readerEc("Piese")) <> 0 AndAlso Optim.getDecimalValue(readerEc("Piese")) <> 0D Then
                    Select Case CStr(readerEc("TipValoarePiese"))
                        Case "%"
                            valoarePiese = (montaj * dblPiese) / 100
                        Case "euro"
                            valoarePiese = cant * dblPiese * curseuro
                        Case Else
                            valoarePiese = cant * dblPiese
                    End Select
                End If

                ' Transport follows the same three rules as parts, keyed on TipValoareTransport;
                ' for example Transport 3 with "lei" and quantity 2 gives 6.
                Dim valoareTransport As Decimal = 0
                dblTransp = Optim.getDecimalValue(readerEc("Transport"))
                If Optim.getDecimalValue(readerEc("Transport")) <> 0 AndAlso Optim.getDecimalValue(readerEc("Transport")) <> 0D Then
                    Select Case CStr(readerEc("TipValoareTransport"))
                        Case "%"
                            valoareTransport = (montaj * dblTransp) / 100
                        Case "euro"
                            valoareTransport = cant * dblTransp * curseuro
                        Case Else
                            valoareTransport = cant * dblTransp
                    End Select
                End If

                ' The lei total is kept when MonedaRaport is "lei" and divided by curseuro
                ' otherwise. Example: Cantitate 2, Pret 100 in euro and curseuro 5 give montaj
                ' 1000; adding 100 parts and 6 transport gives 1106 lei, or 221.2 in a euro
                ' report. IIf evaluates both branches, so curseuro must be nonzero even for a lei
                ' report.
                ech.Valoare = (montaj + valoarePiese + valoareTransport) * Optim.getDecimalValue(IIf(OptRap.MonedaRaport = "lei", 1, 1 / curseuro))


                ech.ValoareCM = 0.00
                ech.ValoareContr = ech.Valoare

            Loop


        Finally
            ' If ExecuteReader threw, readerEc is still Nothing; the empty Catch absorbs the
            ' resulting exception so the connection close below still runs.
            Try
                readerEc.Close()
            Catch
            End Try
            Try
                cnEC.Close()
            Catch
            End Try
        End Try


    End Sub

    ''' <summary>
    ''' Returns a formatted Crystal report for the general estimate. It returns Nothing when no
    ''' printable estimate node exists or when FILL_DG left the table for its type empty, so callers
    ''' must test the result. Option flags are rewritten in the shared options row along the way.
    ''' </summary>
    Private ReadOnly Property getDG() As Object
        Get
            Dim codCentralizator As Long
            Dim OptRap As DSRapoarte.OptiuniRaportareRow
            OptRap = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
            ' The level of _codStructura decides whether the investment node is that structure
            ' itself or its parent.
            Dim nivel As Long = getNivelStructuraApelant(_codStructura)
            Dim codStructuraInvestitie As Long = -1
            ' -1 marks "not found". getCodDGprintabil leaves it unchanged when the investment has
            ' no estimate child, and its Boolean result is not used here; this sentinel is the
            ' only check.
            codCentralizator = -1
            getCodDGprintabil(nivel, codCentralizator, codStructuraInvestitie)

            If codCentralizator = -1 Then
                Return Nothing
            End If

            Dim tipCentr As utilsRapoarte.TipCentralizator
            tipCentr = getTipCentralizator(codCentralizator)
            ' A Tip2016 estimate is always treated as single-currency, which later routes it to
            ' crrDG_2008_mono_moneda; the flag stays set in _DSRap for later reports.
            If tipCentr = TipCentralizator.Tip2016 Then
                OptRap.Preturi_Valori_exprimate_in_moneda_unica = True
            End If

            FILL_DG(tipCentr)

            ' Tip2016 is checked against Tabel_DG2008, the same table as Tip2008; an empty table
            ' makes the property fall through to Nothing.
            If ((tipCentr = TipCentralizator.Tip2002 AndAlso _DSRap.Tabel_DG2002.Count > 0)) OrElse
           ((tipCentr = TipCentralizator.Tip2008 AndAlso _DSRap.Tabel_DG2008.Count > 0)) OrElse
           ((tipCentr = TipCentralizator.Tip2016 AndAlso _DSRap.Tabel_DG2008.Count > 0)) Then
                Select Case tipCentr
                    Case TipCentralizator.Tip2002
                        ' The 2002 layout is always portrait and uses only the portrait identifier
                        ' subreports. As in the other branches, all formatting is applied before
                        ' SetDataSource binds _DSRap, which is the last step before returning.
                        Dim rapDG2002 As New crrDG_2002
                        With rapDG2002
                            formatareIdentificatorAntet("Portret", "", "DG_2002", OptRap, CObj(rapDG2002))
                            formatareIdentificatorFooter("Portret", "", "DG_2002", OptRap, CObj(rapDG2002))
                            incarcaPozeImaginiInRapoarte(False, OptRap, .sectiunePozaStampilaTrial.ReportObjects(0), .spatiuStampila)
                            formatareCuloareLiniiRaport(.ReportDefinition.Sections, _
                                           .Subreports, _
                                          OptRap.Culoare_linii_tabel)
                            formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorPortret.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                                           OptRap.Culoare_linii_identificator, OptRap)
                            formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorPortretSubsol.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                              OptRap.Culoare_linii_identificator, OptRap)
                            formatareFontTextObject(.ReportDefinition.Sections, _
                                                    .Subreports, _
                                                    OptRap.Font_Tip, OptRap.Font_Size, _exportRaptDinDosRap, OptRap)
                            .SetDataSource(_DSRap)
                            Return rapDG2002
                        End With
                    Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                        Dim formatLast As Integer
                        ' Because Tip2016 forced this flag to True, the crrDG_2008_new path
                        ' further down is reached only by Tip2008 with single-currency off.
                        If OptRap.Preturi_Valori_exprimate_in_moneda_unica Then
                            Dim rapDGmono As New crrDG_2008_mono_moneda
                            With rapDGmono

                                ' For Tip2008 a set Curs_euro_Afisare is moved to
                                ' Curs_euro_centralizatoare_Afisare and cleared, otherwise the
                                ' centralizer flag is cleared. For Tip2016 the centralizer flag is
                                ' always cleared and Curs_euro_Afisare is left as is.
                                If tipCentr = TipCentralizator.Tip2008 Then
                                    If OptRap.Curs_euro_Afisare = True Then
                                        OptRap.Curs_euro_centralizatoare_Afisare = True : OptRap.Curs_euro_Afisare = False
                                    Else : OptRap.Curs_euro_centralizatoare_Afisare = False
                                    End If
                                ElseIf tipCentr = TipCentralizator.Tip2016 Then
                                    OptRap.Curs_euro_centralizatoare_Afisare = False
                                End If

                                ' Showing unit, quantity and unit value forces landscape,
                                ' overwriting the orientation stored in the options row.
                                If OptRap.UM_Cantitate_ValoareUnitara_Afisare = True Then
                                    OptRap.Orientare_Tip = "Landscape"
                                End If

                                If OptRap.Orientare_Tip = "Landscape" Then
                                    .PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                                    ' In landscape, 4989 is passed to formatsectiuneRaport for
                                    ' every section of the main report and of each subreport. The
                                    ' header and footer identifiers then use the "mixt" variant;
                                    ' portrait passes an empty variant.
                                    formatLast = 4989
                                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In .ReportDefinition.Sections
                                        formatsectiuneRaport(sectiune, formatLast)
                                    Next
                                    For Each Subraport As CrystalDecisions.CrystalReports.Engine.ReportDocument In .Subreports
                                        For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In Subraport.ReportDefinition.Sections
                                            formatsectiuneRaport(sectiune, formatLast)
                                        Next
                                    Next

                                    formatareIdentificatorAntet(OptRap.Orientare_Tip, "mixt", "DG_2008", OptRap, CObj(rapDGmono))
                                    formatareIdentificatorFooter(OptRap.Orientare_Tip, "mixt", "DG_2008", OptRap, CObj(rapDGmono))
                                Else
                                    .PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait

                                    formatareIdentificatorAntet(OptRap.Orientare_Tip, "", "DG_2008", OptRap, CObj(rapDGmono))
                                    formatareIdentificatorFooter(OptRap.Orientare_Tip, "", "DG_2008", OptRap, CObj(rapDGmono))
                                End If


                                ' When unit, quantity and unit value are hidden, three sections
                                ' first get the single-currency column layout (0 for portrait,
                                ' 4989 for landscape) and then the layout without those columns,
                                ' with 2745. Orientation here comes straight from the options row,
                                ' since the forced landscape above applies only when these columns
                                ' are shown.
                                If OptRap.UM_Cantitate_ValoareUnitara_Afisare = False Then
                                    Dim fromat As Integer = 0
                                    If OptRap.Orientare_Tip = "Landscape" Then fromat = 4989

                                    formatareDG_DO_UM_Cantitate_ValoareUnitara_MonedaUnica(.PageHeaderSection5, fromat, "DG")
                                    formatareDG_DO_UM_Cantitate_ValoareUnitara_MonedaUnica(.DetailSection8, fromat, "DG")
                                    formatareDG_DO_UM_Cantitate_ValoareUnitara_MonedaUnica(.DetailSection2, fromat, "DG")
                                    formatareDG_DO_faraUM_Cant_ValUni(.PageHeaderSection5, 2745)
                                    formatareDG_DO_faraUM_Cant_ValUni(.DetailSection8, 2745)
                                    formatareDG_DO_faraUM_Cant_ValUni(.DetailSection2, 2745)
                                End If


                                incarcaPozeImaginiInRapoarte(False, OptRap, .sectiunePozaStampilaTrial.ReportObjects(0), .spatiuStampila)
                                formatareCuloareLiniiRaport(.ReportDefinition.Sections, _
                                               .Subreports, _
                                              OptRap.Culoare_linii_tabel)
                                ' All four identifier subreports, portrait and landscape, get line
                                ' colours whatever orientation was chosen above.
                                formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorPortret.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                                               OptRap.Culoare_linii_identificator, OptRap)
                                formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorPortretSubsol.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                  OptRap.Culoare_linii_identificator, OptRap)
                                formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorLandscape.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                  OptRap.Culoare_linii_identificator, OptRap)
                                formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                         OptRap.Culoare_linii_identificator, OptRap)
                                formatareFontTextObject(.ReportDefinition.Sections, _
                                                        .Subreports, _
                                                        OptRap.Font_Tip, OptRap.Font_Size, _exportRaptDinDosRap, OptRap)
                                .SetDataSource(_DSRap)
                                Return rapDGmono
                            End With
                        End If
                        ' Multi-currency layout, reached only for Tip2008 with
                        ' Preturi_Valori_exprimate_in_moneda_unica False. It runs the same option
                        ' rewrites and formatting sequence as the single-currency branch. The one
                        ' difference is that its column formatter is
                        ' formatareDG_DO_UM_Cantitate_ValoareUnitara rather than the MonedaUnica
                        ' variant.
                        Dim rapDGnew As New crrDG_2008_new
                        With rapDGnew

                            If OptRap.Curs_euro_Afisare = True Then
                                OptRap.Curs_euro_centralizatoare_Afisare = True : OptRap.Curs_euro_Afisare = False
                            Else : OptRap.Curs_euro_centralizatoare_Afisare = False
                            End If

                            If OptRap.UM_Cantitate_ValoareUnitara_Afisare = True Then
                                OptRap.Orientare_Tip = "Landscape"
                            End If

                            If OptRap.Orientare_Tip = "Landscape" Then
                                .PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                                formatLast = 4989
                                For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In .ReportDefinition.Sections
                                    formatsectiuneRaport(sectiune, formatLast)
                                Next
                                For Each Subraport As CrystalDecisions.CrystalReports.Engine.ReportDocument In .Subreports
                                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In Subraport.ReportDefinition.Sections
                                        formatsectiuneRaport(sectiune, formatLast)
                                    Next
                                Next

                                formatareIdentificatorAntet(OptRap.Orientare_Tip, "mixt", "DG_2008", OptRap, CObj(rapDGnew))
                                formatareIdentificatorFooter(OptRap.Orientare_Tip, "mixt", "DG_2008", OptRap, CObj(rapDGnew))
                            Else
                                .PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait

                                formatareIdentificatorAntet(OptRap.Orientare_Tip, "", "DG_2008", OptRap, CObj(rapDGnew))
                                formatareIdentificatorFooter(OptRap.Orientare_Tip, "", "DG_2008", OptRap, CObj(rapDGnew))
                            End If


                            If OptRap.UM_Cantitate_ValoareUnitara_Afisare = False Then
                                Dim fromat As Integer = 0
                                If OptRap.Orientare_Tip = "Landscape" Then fromat = 4989

                                formatareDG_DO_UM_Cantitate_ValoareUnitara(.PageHeaderSection5, fromat, "DG")
                                formatareDG_DO_UM_Cantitate_ValoareUnitara(.DetailSection8, fromat, "DG")
                                formatareDG_DO_UM_Cantitate_ValoareUnitara(.DetailSection2, fromat, "DG")
                                formatareDG_DO_faraUM_Cant_ValUni(.PageHeaderSection5, 2745)
                                formatareDG_DO_faraUM_Cant_ValUni(.DetailSection8, 2745)
                                formatareDG_DO_faraUM_Cant_ValUni(.DetailSection2, 2745)
                            End If


                            incarcaPozeImaginiInRapoarte(False, OptRap, .sectiunePozaStampilaTrial.ReportObjects(0), .spatiuStampila)
                            formatareCuloareLiniiRaport(.ReportDefinition.Sections, _
                                           .Subreports, _
                                          OptRap.Culoare_linii_tabel)
                            formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorPortret.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                                           OptRap.Culoare_linii_identificator, OptRap)
                            formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorPortretSubsol.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                              OptRap.Culoare_linii_identificator, OptRap)
                            formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorLandscape.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                              OptRap.Culoare_linii_identificator, OptRap)
                            formatareCuloareLiniiSubraport(CType(.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"), CrystalDecisions.CrystalReports.Engine.ReportDocument), _
                                     OptRap.Culoare_linii_identificator, OptRap)
                            formatareFontTextObject(.ReportDefinition.Sections, _
                                                    .Subreports, _
                                                    OptRap.Font_Tip, OptRap.Font_Size, _exportRaptDinDosRap, OptRap)
                            .SetDataSource(_DSRap)
                            Return rapDGnew
                        End With
                    Case TipCentralizator.TipPersonalizat
                        Return Nothing
                    Case Else
                        Return Nothing
                End Select

            End If
            ' Reached when the table for the estimate's type holds no rows after FILL_DG.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns the Nivel column of the Structura row for codStructura, read through
    ''' utilDB.executeScalar on a new connection.
    ''' </summary>
    Private Function getNivelStructuraApelant(ByVal codStructura As Long) As Long
        Dim cnSTRU As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim strSQL As String = ""
        Dim Nivel As Long

        strSQL = " SELECT Nivel " & _
                 " FROM Structura " & _
                 " WHERE codStructura = " & codStructura

        Nivel = CLng(utilDB.executeScalar(strSQL, cnSTRU))
        Return Nivel

    End Function

    ''' <summary>
    ''' Finds the estimate node to print under the investment node and stores its code in
    ''' codDGprintabil. Level 100 means _codStructura is the investment itself; a level strictly
    ''' between 100 and 1000 means its parent is. Any other level leaves codStructuraInvestitie as
    ''' passed in, which is -1 from getDG. The nivel argument only selects the case; the queries
    ''' always start from _codStructura.
    ''' </summary>
    Private Function getCodDGprintabil(ByVal nivel As Long, ByRef codDGprintabil As Long, ByRef codStructuraInvestitie As Long) As Boolean
        Dim cnSTRU As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim strSQL As String = ""

        Dim nrDGcontractual As Integer
        Dim nrDGprinci As Integer
        If nivel = 100 Then
            codStructuraInvestitie = _codStructura
        Else
            If nivel > 100 AndAlso nivel < 1000 Then
                strSQL = " SELECT codParinte " & _
                         " FROM Structura " & _
                         " WHERE codStructura = " & _codStructura
                codStructuraInvestitie = CLng(utilDB.executeScalar(strSQL, cnSTRU))
            End If
        End If

        ' Two counts of the investment's children: those already at DevizGeneralPrintare and those
        ' at DevizGeneral.
        strSQL = " SELECT count(codStructura) " & _
            " FROM Structura " & _
            " WHERE codParinte = " & codStructuraInvestitie & _
            " AND Nivel=" & enum_NivelStructuri.DevizGeneralPrintare
        nrDGprinci = CInt(utilDB.executeScalar(strSQL, cnSTRU))

        strSQL = " SELECT count(codStructura) " & _
            " FROM Structura " & _
            " WHERE codParinte = " & codStructuraInvestitie & _
            " AND Nivel=" & enum_NivelStructuri.DevizGeneral
        nrDGcontractual = CInt(utilDB.executeScalar(strSQL, cnSTRU))


        '---- cazul cand deviz general agregat menu DG si DGx lege agreg
        If nrDGprinci > 0 Then
            ' A child already at DevizGeneralPrintare is preferred over any DevizGeneral child,
            ' and nothing is written to the database in this case.
            strSQL = " SELECT codStructura " & _
             " FROM Structura " & _
             " WHERE codParinte = " & codStructuraInvestitie & _
             " AND Nivel=" & enum_NivelStructuri.DevizGeneralPrintare
            codDGprintabil = CLng(utilDB.executeScalar(strSQL, cnSTRU))
            Return True
        End If

        '---- cazul cand deviz general agregat are DGx lege agreg
        If nrDGprinci = 0 AndAlso nrDGcontractual > 0 Then
            ' Otherwise a DevizGeneral child is taken and its Nivel is rewritten to
            ' DevizGeneralPrintare in the database, so the next call finds it through the branch
            ' above. This lookup therefore changes stored data, not only reads it.
            strSQL = " SELECT codStructura " & _
            " FROM Structura " & _
            " WHERE codParinte = " & codStructuraInvestitie & _
            " AND Nivel=" & enum_NivelStructuri.DevizGeneral
            codDGprintabil = CLng(utilDB.executeScalar(strSQL, cnSTRU))

            strSQL = " UPDATE Structura " & _
                        " SET Nivel=" & enum_NivelStructuri.DevizGeneralPrintare & _
                        " WHERE codStructura = " & codDGprintabil
            utilDB.executeNonQuery(strSQL, cnSTRU)

            Return True
        End If

        ' With no child at either level it returns False and leaves codDGprintabil untouched,
        ' which getDG sees as -1.
        If nrDGprinci = 0 AndAlso nrDGcontractual = 0 Then
            Return False
        End If


    End Function

    ''' <summary>
    ''' Classifies an estimate by substrings of its Denumire, tested in the order "1179.2002",
    ''' "28.2008", "907.2016", where the first match wins. A name matching none is also treated as
    ''' Tip2016. Example: a Denumire containing "28.2008" and none of "1179.2002" yields Tip2008.
    ''' </summary>
    Private Function getTipCentralizator(ByVal codCentralizator As Long) As TipCentralizator
        Dim cnCentr As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim strSQL As String = ""
        Dim numeCentr As String
        strSQL = " SELECT Denumire " & _
                    " FROM Structura " & _
                    " WHERE codStructura = " & codCentralizator
        numeCentr = Optim.getStringValue(utilDB.executeScalar(strSQL, cnCentr))

        If numeCentr.IndexOf("1179.2002") > -1 Then
            Return utilsRapoarte.TipCentralizator.Tip2002
        ElseIf numeCentr.IndexOf("28.2008") > -1 Then
            Return utilsRapoarte.TipCentralizator.Tip2008
        ElseIf numeCentr.IndexOf("907.2016") > -1 Then
            Return utilsRapoarte.TipCentralizator.Tip2016
        Else
            Return utilsRapoarte.TipCentralizator.Tip2016
        End If

    End Function

#End Region
End Class
