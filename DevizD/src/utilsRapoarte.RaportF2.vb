' Builds the F2 report: equipment rows are read from the database into Tabel_F1, and the general
' estimate structure is loaded, computed and copied into Tabel_F2. getF2 runs the F1 and F2 fills,
' copies chapter numbers from F1 rows onto F2 detail rows, then picks one of three Crystal
' layouts, formats it and binds it to _DSRap. Every step reads the first OptiuniRaportare row of
' the shared _DSRap dataset, so that row must exist first. Option Compare Text makes the string
' tests below, such as "euro", "%" and "unitare", case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports GarneTo.DevizGeneral
Imports GarneTo.DataSourceComponents


Partial Public Class utilsRapoarte
#Region "Fill F1_f2"
    ''' <summary>
    ''' Adds one "detalii capitol" row to Tabel_F1 for each Echipament row of the given structure,
    ''' in Pozitie order. nrCrt is ByRef, so numbering continues across calls, while nr restarts at
    ''' 0 on each call and only numbers rows within chapter pozCap. curseuro must be nonzero,
    ''' because ValoareEuro is divided by it.
    ''' </summary>
    Private Sub fillEchipamenteDetaliat_F1(ByVal codListaEchipament As Long, ByRef nrCrt As Integer, ByVal curseuro As Decimal, _
                                            ByVal tva As Decimal, ByVal pozCap As String)
        Dim nr As Integer = 0
        Dim row As DSRapoarte.Tabel_F1Row = Nothing
        Dim conn As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader = Nothing
        Dim sql As String = ""
        ' Select()(0) throws if OptiuniRaportare has no row.
        Dim optiuni As DSRapoarte.OptiuniRaportareRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
        sql = " SELECT * FROM Echipament WHERE codStructura= @codStructura ORDER BY Pozitie"
        cmd = New SqlCommand(sql, conn)
        cmd.Parameters.AddWithValue("@codStructura", codListaEchipament)
        cmd.CommandTimeout = conn.ConnectionTimeout
        conn.Open()
        Try
            dr = cmd.ExecuteReader
            While dr.Read
                row = _DSRap.Tabel_F1.NewTabel_F1Row
                ' The row is attached to the table first and filled in afterwards.
                _DSRap.Tabel_F1.AddTabel_F1Row(row)
                row.Tip = "detalii capitol"
                nr = nr + 1
                nrCrt = nrCrt + 1
                row.NrCrt = nrCrt.ToString
                ' For example, with pozCap "3", the third equipment read gets NrCap "3.3".
                row.NrCap = pozCap + "." + nr.ToString
                row.Denumire = "        " & dr("Denumire")
                Dim cantitate As Decimal = Optim.getDecimalValue(dr("Cantitate"))
                Dim pret As Decimal = Optim.getDecimalValue(dr("Pret"))
                Dim transport As Decimal
                Dim valoare As Decimal = 0
                Dim valoarePiese As Decimal
                Dim valoareTranasport As Decimal
                ' CStr needs Moneda to be non-null. Only "euro" is converted at the exchange rate;
                ' any other currency is taken as lei.
                Select Case CStr(dr("Moneda"))
                    Case "euro"
                        valoare = cantitate * pret * curseuro
                    Case Else
                        valoare = cantitate * pret
                End Select
                valoarePiese = 0
                Dim piese As Decimal = Optim.getDecimalValue(dr("Piese"))
                ' Spare parts are valued only when Piese is nonzero; otherwise valoarePiese stays
                ' 0.
                If Optim.getDecimalValue(dr("Piese")) <> 0 AndAlso Optim.getDecimalValue(dr("Piese")) <> 0 Then
                    Select Case CStr(dr("TipValoarePiese"))
                        Case "%"
                            ' "%" takes a share of the whole base value, while the other types are
                            ' per-unit amounts multiplied by cantitate.
                            valoarePiese = (valoare * piese) / 100
                        Case "euro"
                            valoarePiese = cantitate * piese * curseuro
                        Case Else
                            valoarePiese = cantitate * piese
                    End Select
                End If
                valoareTranasport = 0
                transport = Optim.getDecimalValue(dr("Transport"))
                ' Transport uses the same three valuation types as spare parts.
                If Optim.getDecimalValue(dr("Transport")) <> 0 AndAlso Optim.getDecimalValue(dr("Transport")) <> 0 Then
                    Select Case CStr(dr("TipValoareTransport"))
                        Case "%"
                            valoareTranasport = (valoare * transport) / 100
                        Case "euro"
                            valoareTranasport = cantitate * transport * curseuro
                        Case Else
                            valoareTranasport = cantitate * transport
                    End Select
                End If
                ' Example: cantitate 2, pret 100 in euro, curseuro 5 gives 1000; Piese 10 "%" adds
                ' 100; Transport 3 in lei adds 6. The total is 1106, or 1.106 when
                ' Valori_afisate_Tip is not "unitare", because values are then shown in thousands.
                row.ValoareLei = (valoare + valoarePiese + valoareTranasport) / Optim.getDecimalValue(IIf(optiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                row.ValoareEuro = row.ValoareLei / curseuro
                ' Equipment rows here always carry zero in the CM columns.
                row.ValoareLeiCM = 0
                row.ValoareEuroCM = 0
                ' ValoareMoneda is set only in single-currency mode, from lei or euro according to
                ' MonedaRaport; otherwise it is left unset.
                If optiuni.Preturi_Valori_exprimate_in_moneda_unica = True Then
                    If optiuni.MonedaRaport = "lei" Then
                        row.ValoareMoneda = row.ValoareLei
                        row.ValoareMonedaCM = row.ValoareLeiCM
                    Else
                        row.ValoareMoneda = row.ValoareEuro
                        row.ValoareMonedaCM = row.ValoareEuroCM
                    End If
                End If
            End While
        Finally
            ' The reader and the connection are closed in separate Try blocks, so a failure
            ' closing the reader still lets the connection close; close errors are ignored.
            Try
                dr.Close()
            Catch ex As Exception
            End Try
            Try
                conn.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers NrCrt as 1, 2, 3… over only the "detalii capitol" rows, in the order Select
    ''' returns them; other rows keep their NrCrt.
    ''' </summary>
    Private Sub reindexareNrCrt()
        If _DSRap.Tabel_F1.Rows.Count > 0 Then
            Dim nrPozRow As DSRapoarte.Tabel_F1Row
            Dim nr As Integer = 0
            For Each rw As DataRow In _DSRap.Tabel_F1.Select("Tip='detalii capitol'")
                nrPozRow = rw
                nr = nr + 1
                nrPozRow.NrCrt = nr.ToString
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns a configured, data-bound report document, or Nothing when no printable general
    ''' estimate is found or Tabel_F2 ends up empty.
    ''' </summary>
    Private ReadOnly Property getF2() As Object
        Get
            Dim optiuni As DSRapoarte.OptiuniRaportareRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
            Dim nivelStructura As Long = getNivelStructuraApelant(_codStructura)
            Dim codDG_F1 As Long = -1
            Dim codDG_F2 As Long = -1
            ' Both codes come back ByRef; -1 means none was found, and only codDG_F1 is checked.
            getCodDGprintabil(nivelStructura, codDG_F1, codDG_F2)
            If codDG_F1 = -1 Then Return Nothing
            Dim tipC As TipCentralizator = getTipCentralizator(codDG_F1)
            ' The 2016 type forces single currency by writing to the shared options row, which
            ' changes the layout chosen below and the options the report sees.
            If tipC = utilsRapoarte.TipCentralizator.Tip2016 Then
                optiuni.Preturi_Valori_exprimate_in_moneda_unica = True
            End If
            If optiuni.Detalii_Obiecte_Afisare = True Then
                ' Tabel_F1 is filled only when object details are shown, and it is filled from the
                ' F2 structure code so its chapter numbers can be matched below.
                FILL_F1(tipC, codDG_F2, 100, "F2")
            End If
            FILL_F2(tipC, codDG_F2, nivelStructura)
            Dim nrPozRow As DataRow
            Dim nrPozRowF1() As DataRow
            If optiuni.Detalii_Obiecte_Afisare Then
                ' Each F2 detail row takes NrCap from the F1 row with the same codStructura and
                ' codParinte, with nulls taken as 0. A second lookup on codStructura alone
                ' overrides it only when exactly one F1 row matches, so a codStructura found under
                ' two parents keeps the first result.
                For Each nrPozRow In _DSRap.Tabel_F2.Select("Tip = 'detalii capitol'")
                    nrPozRowF1 = _DSRap.Tabel_F1.Select("codStructura ='" & CLng(IIf(IsDBNull(nrPozRow("codStructura")), 0, nrPozRow("codStructura"))) & "' AND codParinte = '" & CLng(IIf(IsDBNull(nrPozRow("codParinte")), 0, nrPozRow("codParinte"))) & "'")
                    If nrPozRowF1.Length > 0 Then
                        nrPozRow("NrCap") = nrPozRowF1(0)("NrCap").ToString
                    End If
                    nrPozRowF1 = _DSRap.Tabel_F1.Select("codStructura ='" & CLng(IIf(IsDBNull(nrPozRow("codStructura")), 0, nrPozRow("codStructura"))) & "'")
                    If nrPozRowF1.Length = 1 Then
                        nrPozRow("NrCap") = nrPozRowF1(0)("NrCap").ToString
                    End If
                Next
            End If
            If _DSRap.Tabel_F2.Count > 0 Then
                Dim preturi_valori_in_moneda_unica As Boolean
                preturi_valori_in_moneda_unica = optiuni.Preturi_Valori_exprimate_in_moneda_unica
                ' Three layouts: 2016 single-currency, generic single-currency, or the
                ' two-currency crrF2. Each goes through the same steps: header and footer
                ' identifiers, stamp image, table and identificator line colours, fonts, then
                ' SetDataSource.
                If preturi_valori_in_moneda_unica Then
                    If tipC = utilsRapoarte.TipCentralizator.Tip2016 Then
                        Dim rapF2_2016_mono_moneda As New crrF2_2016_mono_moneda
                        formatareIdentificatorAntet("Portret", "", "F2_2016", optiuni, rapF2_2016_mono_moneda)
                        formatareIdentificatorFooter("Portret", "", "F2_2016", optiuni, rapF2_2016_mono_moneda)
                        ' The image goes into the first report object of the stamp section.
                        incarcaPozeImaginiInRapoarte(False, optiuni, CType(rapF2_2016_mono_moneda.sectiunePozaStampilaTrial.ReportObjects(0), ReportObject), rapF2_2016_mono_moneda.spatiuStampila)
                        formatareCuloareLiniiRaport(rapF2_2016_mono_moneda.ReportDefinition.Sections, rapF2_2016_mono_moneda.Subreports, CInt(optiuni.Culoare_linii_tabel))
                        ' The header and footer identificator subreports get their own line
                        ' colour, separate from the table colour.
                        formatareCuloareLiniiSubraport(CType(rapF2_2016_mono_moneda.Subreports("_IdentificatorPortret.rpt"), ReportDocument), CInt(optiuni.Culoare_linii_identificator), optiuni)
                        formatareCuloareLiniiSubraport(CType(rapF2_2016_mono_moneda.Subreports("_IdentificatorPortretSubsol.rpt"), ReportDocument), CInt(optiuni.Culoare_linii_identificator), optiuni)

                        formatareFontTextObject(rapF2_2016_mono_moneda.ReportDefinition.Sections, rapF2_2016_mono_moneda.Subreports, optiuni.Font_Tip, optiuni.Font_Size, Me._exportRaptDinDosRap, optiuni)
                        rapF2_2016_mono_moneda.SetDataSource(_DSRap)
                        Return rapF2_2016_mono_moneda
                    Else
                        Dim rapF2_mono_moneda As New crrF2_mono_moneda
                        formatareIdentificatorAntet("Portret", "", "F2", optiuni, rapF2_mono_moneda)
                        formatareIdentificatorFooter("Portret", "", "F2", optiuni, rapF2_mono_moneda)
                        incarcaPozeImaginiInRapoarte(False, optiuni, CType(rapF2_mono_moneda.sectiunePozaStampilaTrial.ReportObjects(0), ReportObject), rapF2_mono_moneda.spatiuStampila)
                        formatareCuloareLiniiRaport(rapF2_mono_moneda.ReportDefinition.Sections, rapF2_mono_moneda.Subreports, CInt(optiuni.Culoare_linii_tabel))
                        formatareCuloareLiniiSubraport(CType(rapF2_mono_moneda.Subreports("_IdentificatorPortret.rpt"), ReportDocument), CInt(optiuni.Culoare_linii_identificator), optiuni)
                        formatareCuloareLiniiSubraport(CType(rapF2_mono_moneda.Subreports("_IdentificatorPortretSubsol.rpt"), ReportDocument), CInt(optiuni.Culoare_linii_identificator), optiuni)

                        formatareFontTextObject(rapF2_mono_moneda.ReportDefinition.Sections, rapF2_mono_moneda.Subreports, optiuni.Font_Tip, optiuni.Font_Size, Me._exportRaptDinDosRap, optiuni)
                        rapF2_mono_moneda.SetDataSource(_DSRap)
                        Return rapF2_mono_moneda
                    End If

                Else
                    Dim rapF2 As New crrF2
                    formatareIdentificatorAntet("Portret", "", "F2", optiuni, rapF2)
                    formatareIdentificatorFooter("Portret", "", "F2", optiuni, rapF2)
                    incarcaPozeImaginiInRapoarte(False, optiuni, CType(rapF2.sectiunePozaStampilaTrial.ReportObjects(0), ReportObject), rapF2.spatiuStampila)
                    formatareCuloareLiniiRaport(rapF2.ReportDefinition.Sections, rapF2.Subreports, CInt(optiuni.Culoare_linii_tabel))
                    formatareCuloareLiniiSubraport(CType(rapF2.Subreports("_IdentificatorPortret.rpt"), ReportDocument), CInt(optiuni.Culoare_linii_identificator), optiuni)
                    formatareCuloareLiniiSubraport(CType(rapF2.Subreports("_IdentificatorPortretSubsol.rpt"), ReportDocument), CInt(optiuni.Culoare_linii_identificator), optiuni)
                    formatareFontTextObject(rapF2.ReportDefinition.Sections, rapF2.Subreports, optiuni.Font_Tip, optiuni.Font_Size, Me._exportRaptDinDosRap, optiuni)

                    rapF2.SetDataSource(_DSRap)
                    Return rapF2
                End If
            End If
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Fills Tabel_F2 from the general estimate attached to the investment structure. The order
    ''' matters: tree, fields, properties, values, formulas, completion, then the table copy.
    ''' </summary>
    Private Sub FILL_F2(ByVal tipCentralizator As utilsRapoarte.TipCentralizator, ByVal codStructuraInvestitie As Long, ByVal nivelStructuraApelant As Long)
        Dim tblDGCampuri As New System.Data.DataTable
        Dim tblDGProprietati As DataTable = New DataTable
        Dim tblDGValoriCampuri As DataTable = New DataTable
        Dim tblTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable = New GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
        Dim tblDGcolVisibile As DataTable = New DataTable
        Dim optiuni As DSRapoarte.OptiuniRaportareRow
        Dim ut_ReadOnlyProperties As New Dictionary(Of Integer, GarneTo.DevizGeneral.enum_TipCampDG)
        Dim lstColVizibile As New List(Of DataColumn)
        Dim conn As New SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        Dim codDevizGeneral As Long
        Dim cmdIdentif As New SqlCommand("", conn)
        cmdIdentif.CommandTimeout = conn.ConnectionTimeout
        Dim da As New SqlDataAdapter("", conn)
        optiuni = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        ' Both header fills share the same command and connection.
        Fill_AntetRaport(cmdIdentif, optiuni)
        Fill_ElementeAntet(cmdIdentif, optiuni)

        'obtinere cod DevizGeneral pentru objectul curent
        Dim strSql As String = "   SELECT codStructura " & vbCrLf & _
                               "   FROM Structura " & vbCrLf & _
                               "   WHERE codParinte = " & codStructuraInvestitie & " AND Nivel=" & enum_NivelStructuri.DevizGeneralPrintare

        ' Finds the print-level general estimate that is a direct child of the investment
        ' structure.
        codDevizGeneral = CLng(utilDB.executeScalar(strSql, conn))

        ' The tree must be built before the fields and properties, which are derived from it.
        frmEditareDevizGeneral.fillTblTree(tblTree, codDevizGeneral, codStructuraInvestitie)
        tblDGCampuri = frmEditareDevizGeneral.getDtCampuri(codDevizGeneral)
        ' Level 0 properties are built before field values are loaded. Values are then filled into
        ' the root tree row (codParinte = -1) before properties for levels 1 and 2 are built.
        frmEditareDevizGeneral.getDtProprietati(0, tblDGProprietati, tblDGCampuri, tblDGValoriCampuri, tblTree, ut_ReadOnlyProperties)
        tblDGValoriCampuri = frmEditareDevizGeneral.getDtValoriCampuri(codDevizGeneral)
        ' Select()(0) throws if the tree has no root row.
        frmEditareDevizGeneral.fillTblValoriCampuri(CType(tblTree.Select(tblTree.codParinteColumn.ColumnName & " = -1")(0), GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow), tblDGProprietati, tblDGValoriCampuri)
        frmEditareDevizGeneral.getDtProprietati(1, tblDGProprietati, tblDGCampuri, tblDGValoriCampuri, tblTree, ut_ReadOnlyProperties)
        frmEditareDevizGeneral.getDtProprietati(2, tblDGProprietati, tblDGCampuri, tblDGValoriCampuri, tblTree, ut_ReadOnlyProperties)

        Dim rowTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow = tblTree.Select(tblTree.codParinteColumn.ColumnName & " = -1")(0)

        lstColVizibile = frmEditareDevizGeneral.getLstColVizibile(tblDGProprietati)

        ' Formulas are computed once before completion.
        frmEditareDevizGeneral.calculFormulaCelule(codDevizGeneral, tblDGProprietati, tblDGCampuri, rowTree, lstColVizibile)


        completareDtProprietati_F2(tipCentralizator, codDevizGeneral, tblTree, tblDGProprietati, nivelStructuraApelant)

        ' Formulas are computed again after completareDtProprietati_F2 has changed
        ' tblDGProprietati, so formula cells reflect the completed table before values are
        ' completed and copied into Tabel_F2.
        frmEditareDevizGeneral.calculFormulaCelule(codDevizGeneral, tblDGProprietati, tblDGCampuri, rowTree, lstColVizibile)

        completareValoriDtProprietati_F2(tipCentralizator, codDevizGeneral, tblTree, tblDGProprietati, nivelStructuraApelant)

        fillTabelF2(tipCentralizator, codDevizGeneral, tblDGProprietati, nivelStructuraApelant)
        ' Writes the caller's structure level into the first AntetRaport row, which must already
        ' exist from Fill_AntetRaport.
        _DSRap.AntetRaport.Select()(0)("NivelStructuraApelant") = nivelStructuraApelant
    End Sub
#End Region
End Class
