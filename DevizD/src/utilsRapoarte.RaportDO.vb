' Builds the data and the Crystal Reports document for the DO report, using the shared _DSRap
' dataset and its first OptiuniRaportare row. getDO finds the printable structure and the
' centralizer type for the calling structure. It then calls FILL_DO, which loads header data,
' builds the property table for the general estimate and hands it to fillTabelDO. Finally getDO
' picks a report class from the type and the single-currency option, then applies orientation,
' widths, line colours and fonts before binding _DSRap. fillEchipamenteDetaliat_DG appends priced
' equipment rows to Tabel_DG2008 or Tabel_DG2002. Option Compare Text makes every string
' comparison here case-insensitive, so values such as "euro", "lei", "%" and "Landscape" match in
' any letter case.
Option Compare Text

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions
Imports System.Linq
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class utilsRapoarte

#Region "DO"

    ''' <summary>
    ''' Appends one detail row per Echipament record of the given list, filling values for the
    ''' chosen centralizer layout. Example: Cantitate 2, Pret 100, Moneda "euro", curseuro 5 gives
    ''' pret 1000. Piese 10 with "%" adds montaj 100. Transport 3 with any other value type adds 6,
    ''' for a total of 1106. With "unitare" and tva 19, the 2008 row gets ValoareLei 1106, TVALei
    ''' 210.14 and ValoareLeiCuTVA 1316.14.
    ''' </summary>
    Private Sub fillEchipamenteDetaliat_DG(ByVal codListaEchipament As Long, ByVal pozLista As String, ByVal curseuro As Decimal, ByVal tva As Decimal, ByVal tipCentralizator As TipCentralizator)
        ' Counter local to this call, so numbering restarts for every list: pozLista "3" yields
        ' NrCrt "3.1", "3.2" and so on.
        Dim nrCrt As Integer = 0
        ' Only one of these two rows is used, depending on tipCentralizator. For any other type
        ' neither row is created, and both Select blocks do nothing.
        Dim row_DG2008 As DSRapoarte.Tabel_DG2008Row = Nothing
        Dim row_DG2002 As DSRapoarte.Tabel_DG2002Row = Nothing
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim reader As SqlDataReader = Nothing
        Dim sqlStr As String = ""

        ' Takes the first options row; indexing an empty OptiuniRaportare table throws here,
        ' before any database work.
        Dim optiuniRaport As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

        ' Ordering by Pozitie makes the running NrCrt sequence follow the stored position of each
        ' equipment item.
        sqlStr = " SELECT * FROM Echipament WHERE codStructura= " & codListaEchipament & " ORDER BY Pozitie"

        Dim command As SqlCommand = New SqlCommand(sqlStr, conn)
        ' Gives the command the same timeout value as the connection.
        command.CommandTimeout = conn.ConnectionTimeout
        conn.Open()

        Try
            reader = command.ExecuteReader()
            While reader.Read()

                'fac randul cu detalii cap
                Select Case tipCentralizator
                    Case utilsRapoarte.TipCentralizator.Tip2008, utilsRapoarte.TipCentralizator.Tip2016
                        row_DG2008 = _DSRap.Tabel_DG2008.NewTabel_DG2008Row
                        ' The row is attached to the table before its fields are set; later
                        ' assignments write straight into the attached row.
                        _DSRap.Tabel_DG2008.AddTabel_DG2008Row(row_DG2008)
                        row_DG2008.Tip = "detalii capitol"
                        nrCrt = nrCrt + 1
                        row_DG2008.NrCrt = pozLista & "." & nrCrt.ToString

                        ' The leading spaces indent the equipment name under its chapter in the
                        ' printed table.
                        row_DG2008.Denumire = "        " & GarneTo.Utilitare.Optim.getStringValue(reader.Item("Denumire"))
                    Case utilsRapoarte.TipCentralizator.Tip2002
                        row_DG2002 = _DSRap.Tabel_DG2002.NewTabel_DG2002Row
                        _DSRap.Tabel_DG2002.AddTabel_DG2002Row(row_DG2002)
                        row_DG2002.Tip = "detalii capitol"
                        nrCrt = nrCrt + 1
                        row_DG2002.NrCrt = pozLista & "." & nrCrt.ToString
                        row_DG2002.Denumire = "        " & GarneTo.Utilitare.Optim.getStringValue(reader.Item("Denumire"))
                End Select

                Dim nrBuc As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Cantitate"))
                Dim pretUnitar As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Pret"))

                Dim pret As Decimal = 0
                ' Only "euro" (any case) is converted with curseuro; every other currency value is
                ' taken as lei already.
                Dim tipMoneda As String = CStr(reader.Item("Moneda"))
                Select Case tipMoneda
                    Case "euro"
                        pret = (nrBuc * pretUnitar) * curseuro
                    Case Else
                        pret = nrBuc * pretUnitar
                End Select

                'montaj
                Dim montaj As Decimal = 0
                ' The Piese value is read as a percentage, a per-piece euro amount or a per-piece
                ' lei amount, depending on TipValoarePiese. Example: pret 1000 with 10 and "%"
                ' gives 100; quantity 2 with 10 and "euro" at rate 5 gives 100.
                Dim procMontaj As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Piese"))
                If GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Piese")) <> 0 AndAlso GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Piese")) <> 0 Then
                    Dim tipValoareMontaj As String = GarneTo.Utilitare.Optim.getStringValue(reader.Item("TipValoarePiese"))
                    ' A percentage applies to pret, which is already in lei and already includes
                    ' quantity, so the "%" case does not multiply by nrBuc again.
                    Select Case tipValoareMontaj
                        Case "%"
                            montaj = (pret * procMontaj) / 100
                        Case "euro"
                            montaj = (nrBuc * procMontaj) * curseuro
                        Case Else
                            montaj = (nrBuc * procMontaj)
                    End Select
                End If

                'transport
                Dim transport As Decimal = 0
                ' Transport uses the same three-way scheme as mounting, driven by
                ' TipValoareTransport.
                Dim procTransport As Decimal = GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Transport"))
                If GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Transport")) <> 0 AndAlso GarneTo.Utilitare.Optim.getDecimalValue(reader.Item("Transport")) <> 0 Then
                    Dim tipValoareTransport As String = GarneTo.Utilitare.Optim.getStringValue(reader.Item("TipValoareTransport"))
                    Select Case tipValoareTransport
                        Case "%"
                            transport = (pret * procTransport) / 100
                        Case "euro"
                            transport = (nrBuc * procTransport) * curseuro
                        Case Else
                            transport = (nrBuc * procTransport)
                    End Select
                End If

                Select Case tipCentralizator
                    Case utilsRapoarte.TipCentralizator.Tip2008, utilsRapoarte.TipCentralizator.Tip2016

                        ' Values are divided by 1 for "unitare" and by 1000 otherwise, so 1106 lei
                        ' prints as 1.106. Euro and VAT columns are derived from the scaled lei
                        ' value, so every column shares one scale. A zero curseuro raises a
                        ' divide-by-zero error on the euro lines.
                        row_DG2008.ValoareLei = (pret + montaj + transport) / GarneTo.Utilitare.Optim.getDecimalValue(IIf(optiuniRaport.Valori_afisate_Tip = "unitare", 1, 1000))
                        row_DG2008.ValoareEuro = row_DG2008.ValoareLei / curseuro
                        row_DG2008.TVALei = (row_DG2008.ValoareLei * tva) / 100
                        row_DG2008.ValoareLeiCuTVA = row_DG2008.ValoareLei + row_DG2008.TVALei
                        row_DG2008.ValoareEuroCuTVA = row_DG2008.ValoareLeiCuTVA / curseuro

                        ' The single-currency columns are filled only when that option is on.
                        ' "lei" copies the lei columns. Any other Moneda_Tip copies the euro
                        ' columns, with TVAMoneda taken as the difference between the euro values
                        ' with and without VAT.
                        If optiuniRaport.Preturi_Valori_exprimate_in_moneda_unica Then
                            If optiuniRaport.Moneda_Tip = "lei" Then
                                row_DG2008.ValoareMoneda = row_DG2008.ValoareLei
                                row_DG2008.TVAMoneda = row_DG2008.TVALei
                                row_DG2008.ValoareMonedaCuTVA = row_DG2008.ValoareLeiCuTVA
                            Else
                                row_DG2008.ValoareMoneda = row_DG2008.ValoareEuro
                                row_DG2008.TVAMoneda = row_DG2008.ValoareEuroCuTVA - row_DG2008.ValoareEuro
                                row_DG2008.ValoareMonedaCuTVA = row_DG2008.ValoareEuroCuTVA
                            End If
                        End If
                    Case utilsRapoarte.TipCentralizator.Tip2002
                        ' The 2002 layout is neither scaled to thousands nor given VAT; its
                        ' acquisition columns simply repeat the lei and euro values.
                        row_DG2002.ValoareLei = pret + montaj + transport
                        row_DG2002.ValoareEuro = row_DG2002.ValoareLei / curseuro

                        row_DG2002.ValoareAchizitieLei = row_DG2002.ValoareLei
                        row_DG2002.ValoareAchizitieEuro = row_DG2002.ValoareEuro
                End Select

            End While
        Finally
            ' Each close sits in its own Try, so a failed reader close cannot stop the connection
            ' from closing. This also covers the case where ExecuteReader failed and reader is
            ' still Nothing; that exception is swallowed.
            Try
                reader.Close()
            Catch : End Try
            Try
                conn.Close()
            Catch : End Try
        End Try


    End Sub

    ''' <summary>
    ''' Returns a ready report document, or Nothing when no printable structure is found, when the
    ''' matching DO table is empty, or for TipPersonalizat and any other type. Each read refills
    ''' _DSRap and changes the shared options row.
    ''' </summary>
    Private ReadOnly Property getDO() As Object
        Get
            Dim codStructuraListaPrintabila As Long
            Dim codStructuraCentralizator As Long

            Dim optiuniRaport As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

            Dim nivelStructuraApelant As Long = getNivelStructuraApelant(_codStructura)

            ' -1 marks "not found"; the property gives up with Nothing if
            ' codStructuraListaPrintabila is still -1 after getCodDGprintabil.
            codStructuraCentralizator = -1
            codStructuraListaPrintabila = -1
            getCodDGprintabil(nivelStructuraApelant, codStructuraListaPrintabila, codStructuraCentralizator)

            If codStructuraListaPrintabila = -1 Then
                Return Nothing
            End If

            ' The type comes from the printable list structure, while FILL_DO receives the
            ' centralizer code.
            Dim tipCentralizator As TipCentralizator = getTipCentralizator(codStructuraListaPrintabila)

            ' For Tip2016 this forces single-currency mode on the shared options row. A Tip2016
            ' read therefore always takes the crrDO_2008_mono_moneda branch, and the change stays
            ' in _DSRap afterwards.
            If tipCentralizator = utilsRapoarte.TipCentralizator.Tip2016 Then
                optiuniRaport.Preturi_Valori_exprimate_in_moneda_unica = True
            End If

            FILL_DO(tipCentralizator, codStructuraCentralizator, nivelStructuraApelant)

            ' Tip2016 has no table of its own; it is checked against Tabel_DO2008, the same table
            ' as Tip2008.
            If (tipCentralizator = TipCentralizator.Tip2002 AndAlso _DSRap.Tabel_DO2002.Count > 0) OrElse (tipCentralizator = TipCentralizator.Tip2008 AndAlso _DSRap.Tabel_DO2008.Count > 0) OrElse (tipCentralizator = TipCentralizator.Tip2016 AndAlso _DSRap.Tabel_DO2008.Count > 0) Then
                Select Case tipCentralizator
                    Case utilsRapoarte.TipCentralizator.Tip2002
                        Dim rapDO_2002 As New crrDO_2002
                        formatareIdentificatorAntet("Portret", "", "DO_2002", optiuniRaport, rapDO_2002)
                        formatareIdentificatorFooter("Portret", "", "DO_2002", optiuniRaport, rapDO_2002)

                        ' Passes the first report object of the stamp section together with the
                        ' stamp area to the picture loader.
                        Call incarcaPozeImaginiInRapoarte(False, optiuniRaport, rapDO_2002.sectiunePozaStampilaTrial.ReportObjects(0), rapDO_2002.spatiuStampila)

                        formatareCuloareLiniiRaport(rapDO_2002.ReportDefinition.Sections, rapDO_2002.Subreports, optiuniRaport.Culoare_linii_tabel)
                        ' Subreports are looked up by file name, so these names must exist in the
                        ' report class or the lookup fails.
                        formatareCuloareLiniiSubraport(rapDO_2002.Subreports("_IdentificatorPortret.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)
                        formatareCuloareLiniiSubraport(rapDO_2002.Subreports("_IdentificatorPortretSubsol.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)

                        formatareFontTextObject(rapDO_2002.ReportDefinition.Sections, rapDO_2002.Subreports, optiuniRaport.Font_Tip, optiuniRaport.Font_Size, _exportRaptDinDosRap,
                                                optiuniRaport)

                        rapDO_2002.SetDataSource(_DSRap)
                        Return rapDO_2002
                    Case utilsRapoarte.TipCentralizator.Tip2008, utilsRapoarte.TipCentralizator.Tip2016
                        If optiuniRaport.Preturi_Valori_exprimate_in_moneda_unica Then
                            Dim rapDO_2008 As New crrDO_2008_mono_moneda

                            ' Moves the euro-rate display from the general flag to the centralizer
                            ' flag and clears the general one. When the general flag was off, the
                            ' centralizer flag is cleared too.
                            If optiuniRaport.Curs_euro_Afisare = True Then
                                optiuniRaport.Curs_euro_centralizatoare_Afisare = True
                                optiuniRaport.Curs_euro_Afisare = False
                            Else
                                optiuniRaport.Curs_euro_centralizatoare_Afisare = False
                            End If

                            ' Tip2016 never shows the centralizer euro rate, whatever the previous
                            ' step set.
                            If tipCentralizator = TipCentralizator.Tip2016 Then optiuniRaport.Curs_euro_centralizatoare_Afisare = False

                            ' Showing unit, quantity and unit value overrides the chosen
                            ' orientation and forces landscape on the shared options row.
                            If optiuniRaport.UM_Cantitate_ValoareUnitara_Afisare = True Then
                                optiuniRaport.Orientare_Tip = "Landscape"
                            End If

                            If optiuniRaport.Orientare_Tip = "Landscape" Then
                                rapDO_2008.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                ' The same width value is passed to every section of the main
                                ' report and of each subreport, so all of them share one layout.
                                Dim latimeHeaderMare As Integer = 4989
                                For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rapDO_2008.ReportDefinition.Sections
                                    formatsectiuneRaport(sectiune, latimeHeaderMare)
                                Next

                                For Each raportSub As ReportDocument In rapDO_2008.Subreports
                                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In raportSub.ReportDefinition.Sections
                                        formatsectiuneRaport(sectiune, latimeHeaderMare)
                                    Next
                                Next

                                ' Landscape uses the "mixt" identifier variant for both the header
                                ' and the footer.
                                formatareIdentificatorAntet(optiuniRaport.Orientare_Tip, "mixt", "DO_2008", optiuniRaport, rapDO_2008)
                                formatareIdentificatorFooter(optiuniRaport.Orientare_Tip, "mixt", "DO_2008", optiuniRaport, rapDO_2008)
                            Else
                                rapDO_2008.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                                formatareIdentificatorAntet(optiuniRaport.Orientare_Tip, "", "DO_2008", optiuniRaport, rapDO_2008)
                                formatareIdentificatorFooter(optiuniRaport.Orientare_Tip, "", "DO_2008", optiuniRaport, rapDO_2008)
                            End If

                            ' When unit, quantity and unit value are hidden, both the page header
                            ' and the detail section are reformatted so the headings stay aligned
                            ' with the values. The width is 0 in portrait and the landscape value
                            ' otherwise.
                            If Not optiuniRaport.UM_Cantitate_ValoareUnitara_Afisare Then

                                Dim latimeHeaderMare As Integer = 0
                                If optiuniRaport.Orientare_Tip = "Landscape" Then
                                    latimeHeaderMare = 4989
                                End If

                                formatareDG_DO_UM_Cantitate_ValoareUnitara_MonedaUnica(rapDO_2008.PageHeaderSection5, latimeHeaderMare, "DO")
                                formatareDG_DO_UM_Cantitate_ValoareUnitara_MonedaUnica(rapDO_2008.DetailSection2, latimeHeaderMare, "DO")

                                formatareDG_DO_faraUM_Cant_ValUni(rapDO_2008.PageHeaderSection5, 2745)
                                formatareDG_DO_faraUM_Cant_ValUni(rapDO_2008.DetailSection2, 2745)
                            End If


                            Call incarcaPozeImaginiInRapoarte(False, optiuniRaport, rapDO_2008.sectiunePozaStampilaTrial.ReportObjects(0), rapDO_2008.spatiuStampila)

                            formatareCuloareLiniiRaport(rapDO_2008.ReportDefinition.Sections, rapDO_2008.Subreports, optiuniRaport.Culoare_linii_tabel)
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorPortret.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorPortretSubsol.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)

                            ' The landscape identifier subreports are coloured whatever the
                            ' orientation, so both pairs must exist in this report class.
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorLandscape.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorLandscapeSubsol.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)

                            ' Fonts are applied after colours and layout, using the export flag
                            ' together with the options row.
                            formatareFontTextObject(rapDO_2008.ReportDefinition.Sections, rapDO_2008.Subreports, optiuniRaport.Font_Tip, optiuniRaport.Font_Size, _exportRaptDinDosRap,
                                                    optiuniRaport)

                            ' The data source is bound only after all formatting, and the method
                            ' returns the same report object.
                            rapDO_2008.SetDataSource(_DSRap)
                            Return rapDO_2008
                        Else
                            ' Used only for Tip2008 without single currency, because Tip2016
                            ' always has the flag set by then. It repeats the mono branch except
                            ' for the report class and the non-single-currency column formatter,
                            ' and it has no Tip2016 override.
                            Dim rapDO_2008 As New crrDO_2008_new

                            If optiuniRaport.Curs_euro_Afisare = True Then
                                optiuniRaport.Curs_euro_centralizatoare_Afisare = True
                                optiuniRaport.Curs_euro_Afisare = False
                            Else
                                optiuniRaport.Curs_euro_centralizatoare_Afisare = False
                            End If

                            If optiuniRaport.UM_Cantitate_ValoareUnitara_Afisare = True Then
                                optiuniRaport.Orientare_Tip = "Landscape"
                            End If

                            If optiuniRaport.Orientare_Tip = "Landscape" Then
                                rapDO_2008.PrintOptions.PaperOrientation = PaperOrientation.Landscape
                                Dim latimeHeaderMare As Integer = 4989
                                For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rapDO_2008.ReportDefinition.Sections
                                    formatsectiuneRaport(sectiune, latimeHeaderMare)
                                Next

                                For Each raportSub As ReportDocument In rapDO_2008.Subreports
                                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In raportSub.ReportDefinition.Sections
                                        formatsectiuneRaport(sectiune, latimeHeaderMare)
                                    Next
                                Next

                                formatareIdentificatorAntet(optiuniRaport.Orientare_Tip, "mixt", "DO_2008", optiuniRaport, rapDO_2008)
                                formatareIdentificatorFooter(optiuniRaport.Orientare_Tip, "mixt", "DO_2008", optiuniRaport, rapDO_2008)
                            Else
                                rapDO_2008.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                                formatareIdentificatorAntet(optiuniRaport.Orientare_Tip, "", "DO_2008", optiuniRaport, rapDO_2008)
                                formatareIdentificatorFooter(optiuniRaport.Orientare_Tip, "", "DO_2008", optiuniRaport, rapDO_2008)
                            End If

                            If Not optiuniRaport.UM_Cantitate_ValoareUnitara_Afisare Then

                                Dim latimeHeaderMare As Integer = 0
                                If optiuniRaport.Orientare_Tip = "Landscape" Then
                                    latimeHeaderMare = 4989
                                End If

                                formatareDG_DO_UM_Cantitate_ValoareUnitara(rapDO_2008.PageHeaderSection5, latimeHeaderMare, "DO")
                                formatareDG_DO_UM_Cantitate_ValoareUnitara(rapDO_2008.DetailSection2, latimeHeaderMare, "DO")

                                formatareDG_DO_faraUM_Cant_ValUni(rapDO_2008.PageHeaderSection5, 2745)
                                formatareDG_DO_faraUM_Cant_ValUni(rapDO_2008.DetailSection2, 2745)
                            End If


                            Call incarcaPozeImaginiInRapoarte(False, optiuniRaport, rapDO_2008.sectiunePozaStampilaTrial.ReportObjects(0), rapDO_2008.spatiuStampila)

                            formatareCuloareLiniiRaport(rapDO_2008.ReportDefinition.Sections, rapDO_2008.Subreports, optiuniRaport.Culoare_linii_tabel)
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorPortret.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorPortretSubsol.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)

                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorLandscape.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)
                            formatareCuloareLiniiSubraport(rapDO_2008.Subreports("_IdentificatorLandscapeSubsol.rpt"), optiuniRaport.Culoare_linii_identificator, optiuniRaport)

                            formatareFontTextObject(rapDO_2008.ReportDefinition.Sections, rapDO_2008.Subreports, optiuniRaport.Font_Tip, optiuniRaport.Font_Size, _exportRaptDinDosRap,
                                                    optiuniRaport)

                            rapDO_2008.SetDataSource(_DSRap)
                            Return rapDO_2008
                        End If
                    ' Custom centralizers produce no DO report.
                    Case utilsRapoarte.TipCentralizator.TipPersonalizat
                        Return Nothing
                    Case Else
                        Return Nothing
                End Select
            Else
                Return Nothing
            End If


        End Get
    End Property

    ''' <summary>
    ''' Fills the header, builds the general-estimate property table in a fixed order and writes the
    ''' DO table through fillTabelDO. The loaders depend on each other's output, so reordering the
    ''' steps changes which values the formulas see.
    ''' </summary>
    Private Sub FILL_DO(ByVal tipCentralizator As TipCentralizator, ByVal codStructuraInvestitie As Long, ByVal nivelStructuraApelant As Long)
        Dim dtCampuri As New DataTable
        Dim lstColVizibile As New List(Of DataColumn)
        Dim dtValoriCampuri As New DataTable
        Dim dtProprietati As New DataTable
        Dim tblTree As New DSDate.TreeViewSourceDataTable
        Dim dtProprietatiDIN_DG As New DataTable
        Dim codStructuraDG As Long

        Dim dictionarTipuriCampDG As New Dictionary(Of Integer, GarneTo.DevizGeneral.enum_TipCampDG)

        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlCommand("", conn)
        cmd.CommandTimeout = conn.ConnectionTimeout
        Dim da As New SqlDataAdapter("", conn)

        Dim optiuniRaport As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

        Fill_AntetRaport(cmd, optiuniRaport)
        Fill_ElementeAntet(cmd, optiuniRaport)

        ' The report currency is set to lei before any data is built, whatever value the row held
        ' before.
        optiuniRaport.MonedaRaport = "lei"

        ' Finds the child structure at the DevizGeneralPrintare level under the investment
        ' structure; its code drives every later loader.
        Dim sql As String = "   SELECT codStructura " & vbCrLf &
                            "   FROM Structura " & vbCrLf &
                            "   WHERE codParinte = " & codStructuraInvestitie & " AND Nivel=" & enum_NivelStructuri.DevizGeneralPrintare

        codStructuraDG = CStr(GarneTo.Utilitare.utilDB.executeScalar(sql, conn))

        GarneTo.DevizGeneral.frmEditareDevizGeneral.fillTblTree(tblTree, codStructuraDG, codStructuraInvestitie)
        dtCampuri = GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtCampuri(codStructuraDG)
        ' This first pass, at level 0, receives the still-empty values table created at the top of
        ' the method. The real values are loaded on the next line, before the level 1 and level 2
        ' passes.
        GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtProprietati(0, dtProprietatiDIN_DG, dtCampuri, dtValoriCampuri, tblTree, dictionarTipuriCampDG)
        dtValoriCampuri = GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtValoriCampuri(codStructuraDG)
        ' Field values are filled for the root tree row, which is the row with codParinte = -1.
        GarneTo.DevizGeneral.frmEditareDevizGeneral.fillTblValoriCampuri(tblTree.Select(tblTree.codParinteColumn.ColumnName & " = -1")(0), dtProprietatiDIN_DG, dtValoriCampuri)
        GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtProprietati(1, dtProprietatiDIN_DG, dtCampuri, dtValoriCampuri, tblTree, dictionarTipuriCampDG)
        GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtProprietati(2, dtProprietatiDIN_DG, dtCampuri, dtValoriCampuri, tblTree, dictionarTipuriCampDG)

        Dim itemSource As DSDate.TreeViewSourceRow
        ' The root row again anchors the formula calculation; an empty tree makes this index
        ' throw.
        itemSource = tblTree.Select(tblTree.codParinteColumn.ColumnName & " = -1")(0)

        lstColVizibile = GarneTo.DevizGeneral.frmEditareDevizGeneral.getLstColVizibile(dtProprietatiDIN_DG)

        ' The DO-specific completion runs between two formula passes. It sees the first-pass
        ' results, and the second pass recalculates the cells over the data as it stands after
        ' completion.
        Call GarneTo.DevizGeneral.frmEditareDevizGeneral.calculFormulaCelule(codStructuraDG, dtProprietatiDIN_DG, dtCampuri, itemSource, lstColVizibile)
        completareDtProprietati_DO(tipCentralizator, tblTree, dtProprietatiDIN_DG, nivelStructuraApelant)
        Call GarneTo.DevizGeneral.frmEditareDevizGeneral.calculFormulaCelule(codStructuraDG, dtProprietatiDIN_DG, dtCampuri, itemSource, lstColVizibile)
        fillTabelDO(tipCentralizator, codStructuraDG, dtProprietatiDIN_DG, nivelStructuraApelant)

        ' Writes into the first AntetRaport row, which must exist by this point.
        Me._DSRap.AntetRaport.Select()(0)("NivelStructuraApelant") = nivelStructuraApelant

        ' Stores the "conform" parameter of the general estimate, or an empty string when it
        ' yields no value.
        Me._DSRap.AntetRaport.Select()(0)("Conform") = GarneTo.Utilitare.Optim.getStringValue(GarneTo.DevizGeneral.UtilDG.GetValoareParametrii("conform", codStructuraDG), "")

    End Sub

#End Region

End Class
