' Builds the data and the Crystal Reports documents for an investment's general estimate forms,
' all working on the shared _DSRap dataset and on the first row of its OptiuniRaportare table,
' which holds the reporting options. fillEchipamenteDetaliat_DO reads the equipment of one
' structure from the database and appends priced detail rows, in lei, euro and with VAT, to the
' 2008 or 2002 table. FILL_F1 loads the estimate tree, columns and values through
' frmEditareDevizGeneral, computes the cell formulas and then fills Tabel_F1 using the chosen
' grouping. getF6 and getF1 first fill their tables, then pick a report class, format it from the
' options row and bind it to _DSRap. Option Compare Text makes every string comparison and string
' Select Case here case-insensitive, so "Euro" matches "euro".
Option Compare Text

Imports CommonControls
Imports CrystalDecisions.Shared
Imports FormatareControale
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DevizGeneral
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class utilsRapoarte

#Region "Common Vars"

#End Region


#Region "Common functions"

    'F6
    Private Sub fillEchipamenteDetaliat_DO(codListaEchipament As Long, pozLista As String, curseuro As Decimal, tva As Decimal, tipCentr As TipCentralizator)

        'Incepe citirea
        Dim index As Integer = 0

        ' Only one of these two row variables is used per call, chosen by tipCentr: Tip2008 and
        ' Tip2016 write to Tabel_DO2008, and Tip2002 writes to Tabel_DO2002. For any other
        ' tipCentr value no rows are created.
        Dim drDO2008row As DSRapoarte.Tabel_DO2008Row = Nothing
        Dim drDO2002row As DSRapoarte.Tabel_DO2002Row = Nothing

        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim dRead As SqlDataReader = Nothing
        Dim drow As DSRapoarte.OptiuniRaportareRow
        Dim sel As String = ""

        ' Precondition: OptiuniRaportare must already hold at least one row, otherwise indexing
        ' the empty Select() result throws.
        drow = CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        ' Equipment is read in Pozitie order, so the running index below numbers the rows in that
        ' order.
        sel = " SELECT * FROM Echipament WHERE codStructura= @codStructura ORDER BY Pozitie"

        Dim cmd As New SqlCommand(sel, cn)
        cmd.Parameters.AddWithValue("@codStructura", codListaEchipament)
        ' The command timeout is set to the connection's timeout, so long reads are not cut off by
        ' the shorter default.
        cmd.CommandTimeout = cn.ConnectionTimeout

        ' The connection is opened before the Try, so only the reading loop is covered by the
        ' Finally cleanup.
        cn.Open()

        Try

            dRead = cmd.ExecuteReader

            Do While dRead.Read

                Select Case tipCentr
                    Case TipCentralizator.Tip2008, TipCentralizator.Tip2016
                        ' The new row is added to the table first and then filled in place by the
                        ' assignments below.
                        drDO2008row = Me._DSRap.Tabel_DO2008.NewTabel_DO2008Row
                        Me._DSRap.Tabel_DO2008.AddTabel_DO2008Row(drDO2008row)

                        drDO2008row.Tip = "detalii capitol"

                        index += 1
                        ' The index counts only the rows of this call. For example, pozLista "3.2"
                        ' and the third equipment give NrCrt "3.2.3".
                        drDO2008row.NrCrt = pozLista & "." & index.ToString
                        ' The eight leading spaces indent the equipment name under its chapter
                        ' line in the report.
                        drDO2008row.Denumire = "        " & dRead!Denumire
                    Case TipCentralizator.Tip2002
                        drDO2002row = Me._DSRap.Tabel_DO2002.NewTabel_DO2002Row
                        Me._DSRap.Tabel_DO2002.AddTabel_DO2002Row(drDO2002row)

                        drDO2002row.Tip = "detalii capitol"

                        index += 1
                        drDO2002row.NrCrt = pozLista & "." & index.ToString
                        drDO2002row.Denumire = "        " & dRead!Denumire
                End Select

                ' Pret_FARA_TVA is quantity times unit price, converted to lei with curseuro when
                ' Moneda is "euro". For example, 2 units at 100 euro with curseuro 4.9 give 980.
                Dim Cantitate As Decimal = Optim.getDecimalValue(dRead!Cantitate)
                Dim Piese As Decimal
                Dim Pret As Decimal = Optim.getDecimalValue(dRead!Pret)
                Dim Pret_FARA_TVA, Transport As Decimal
                Dim Moneda As String = dRead!Moneda
                Dim piese_Valoric, Transport_valoric As Decimal

                Pret_FARA_TVA = 0
                If (Moneda = "euro") Then
                    Pret_FARA_TVA = (Cantitate * Pret) * curseuro
                Else
                    Pret_FARA_TVA = Cantitate * Pret
                End If

                ' Piese is read into piese_Valoric by TipValoarePiese. "%" takes a percentage of
                ' Pret_FARA_TVA (10 on 980 gives 98). "euro" is per unit, times the quantity,
                ' converted by curseuro. Any other type is per unit in lei. A zero Piese leaves
                ' the amount at 0.
                piese_Valoric = 0
                Piese = Optim.getDecimalValue(dRead!Piese)
                If Optim.getDecimalValue(dRead!Piese) <> 0 Then
                    If Optim.getDecimalValue(dRead!Piese) <> 0 Then
                        Select Case CStr(dRead!TipValoarePiese)
                            Case "%"
                                piese_Valoric = (Pret_FARA_TVA * Piese) / 100
                            Case "euro"
                                piese_Valoric = Cantitate * Piese * curseuro
                            Case Else
                                piese_Valoric = Cantitate * Piese
                        End Select
                    End If
                End If

                ' Transport follows the same three rules as the parts, using TipValoareTransport.
                ' For example, Transport 5 with a type other than "%" or "euro" and 2 units gives
                ' 10 lei.
                Transport_valoric = 0
                Transport = Optim.getDecimalValue(dRead!Transport)
                If Optim.getDecimalValue(dRead!Transport) <> 0 Then
                    If Optim.getDecimalValue(dRead!Transport) <> 0 Then
                        Select Case CStr(dRead!TipValoareTransport)
                            Case "%"
                                Transport_valoric = (Pret_FARA_TVA * Transport) / 100
                            Case "euro"
                                Transport_valoric = Cantitate * Transport * curseuro
                            Case Else
                                Transport_valoric = Cantitate * Transport
                        End Select
                    End If
                End If

                Select Case tipCentr
                    Case TipCentralizator.Tip2008, TipCentralizator.Tip2016

                        ' The three amounts are summed and divided by 1 when Valori_afisate_Tip is
                        ' "unitare", otherwise by 1000, which gives values in thousands. For
                        ' example, 980 + 98 + 10 = 1088, or 1.088 in thousands. A curseuro of zero
                        ' makes the euro divisions throw.
                        drDO2008row.ValoareLei = (Pret_FARA_TVA + piese_Valoric + Transport_valoric) / Optim.getDecimalValue(IIf(drow.Valori_afisate_Tip = "unitare", 1, 1000))
                        drDO2008row.ValoareEuro = drDO2008row.ValoareLei / curseuro

                        ' VAT is a percentage of the lei value. For example, tva 19 on 1088 gives
                        ' 206.72, and the lei value with VAT is then 1294.72.
                        drDO2008row.TVALei = drDO2008row.ValoareLei * tva / 100

                        drDO2008row.ValoareLeiCuTVA = drDO2008row.ValoareLei + drDO2008row.TVALei
                        drDO2008row.ValoareEuroCuTVA = drDO2008row.ValoareLeiCuTVA / curseuro

                        ' In single-currency mode the Moneda columns copy the lei set when
                        ' Moneda_Tip is "lei", and the euro set for any other value. The euro VAT
                        ' is taken as the difference between the euro values with and without VAT.
                        If drow.Preturi_Valori_exprimate_in_moneda_unica Then

                            If drow.Moneda_Tip = "lei" Then
                                drDO2008row.ValoareMoneda = drDO2008row.ValoareLei
                                drDO2008row.TVAMoneda = drDO2008row.TVALei
                                drDO2008row.ValoareMonedaCuTVA = drDO2008row.ValoareLeiCuTVA
                            Else
                                drDO2008row.ValoareMoneda = drDO2008row.ValoareEuro
                                drDO2008row.TVAMoneda = drDO2008row.ValoareEuroCuTVA - drDO2008row.ValoareEuro
                                drDO2008row.ValoareMonedaCuTVA = drDO2008row.ValoareEuroCuTVA
                            End If
                        End If
                    Case TipCentralizator.Tip2002

                        ' The 2002 layout gets only the undivided lei total and its euro
                        ' equivalent. No unit scaling or VAT is applied here.
                        drDO2002row.ValoareLei = Pret_FARA_TVA + piese_Valoric + Transport_valoric
                        drDO2002row.ValoareEuro = drDO2002row.ValoareLei / curseuro

                End Select

            Loop

        Finally
            ' Cleanup errors are swallowed. If ExecuteReader failed, dRead is still Nothing and
            ' the failing Close is caught here, so the original exception is the one that
            ' propagates.
            Try
                dRead.Close()
            Catch
            End Try
            Try
                cn.Close()
            Catch
            End Try
        End Try

    End Sub


    ''' <summary>
    ''' Fills the F1 report tables for the printable estimate under codStructuraInvestitie. It fills
    ''' the header first, then finds the child structure at the DevizGeneralPrintare level and
    ''' rebuilds that estimate's tree, columns, properties and computed values. Last, it writes
    ''' Tabel_F1 using the grouping named in the options row.
    ''' </summary>
    Private Sub FILL_F1(tipCentr As utilsRapoarte.TipCentralizator, codStructuraInvestitie As Long, nivelStructuraApelant As Long, Optional apDin As String = "")

        Dim dtColoaneDeviz As New DataTable                'coloanele
        Dim dtPropDeviz As DataTable = New DataTable    'proprietati deviz
        Dim dtValDeviz As New DataTable                    'val Deviz
        Dim dtTree As New TreeViewSourceDataTable               'ierarhia 

        dtPropDeviz = New DataTable
        dtTree = New TreeViewSourceDataTable
        dtValDeviz = New DataTable

        Dim htColoaneVale As New Dictionary(Of Integer, enum_TipCampDG)

        Dim lstColoaneVizibile As New List(Of DataColumn)

        'Citesc datele deviz
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlCommand("", cn)
        cmd.CommandTimeout = cn.ConnectionTimeout

        Dim da As New SqlDataAdapter("", cn)

        ' The same options row is passed to the header fills and read for grouping below, so
        ' changes made to it here are visible to later reports.
        Dim drOpRap As DSRapoarte.OptiuniRaportareRow = CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        ' The two header routines get the shared command and the options row before any estimate
        ' data is read.
        Me.Fill_AntetRaport(cmd, drOpRap)
        Me.Fill_ElementeAntet(cmd, drOpRap)

        'pozitia capitolului ienrarhic superior categoriei de lucrari
        Dim cod As Long
        ' The investment code and the level are concatenated into the SQL text. The single scalar
        ' result is the code of the estimate structure used by every later step.
        Dim sel As String = "   SELECT codStructura " & vbNewLine & _
                            "   FROM Structura " & vbNewLine & _
                            "   WHERE codParinte = " & codStructuraInvestitie & " AND Nivel=" & enum_NivelStructuri.DevizGeneralPrintare

        cod = CType(GarneTo.Utilitare.utilDB.executeScalar(sel, cn), Long)


        ' The tree is built for the estimate structure found above, with this instance's
        ' _codStructura also passed.
        frmEditareDevizGeneral.fillTblTree(dtTree, cod, _codStructura)
        dtColoaneDeviz = frmEditareDevizGeneral.getDtCampuri(cod)
        ' getDtProprietati runs in modes 0, 1 and 2, in that order. Mode 0 runs before dtValDeviz
        ' is replaced by the loaded values, so it receives the empty table created above.
        frmEditareDevizGeneral.getDtProprietati(0, dtPropDeviz, dtColoaneDeviz, dtValDeviz, dtTree, htColoaneVale) 'coloanele   

        dtValDeviz = frmEditareDevizGeneral.getDtValoriCampuri(cod)
        ' The root of the tree is the row whose codParinte is -1. At least one such row must
        ' exist, or the index throws.
        frmEditareDevizGeneral.fillTblValoriCampuri(dtTree.Select(dtTree.codParinteColumn.ColumnName & " = " & "-1")(0), dtPropDeviz, dtValDeviz) 'valorile calclate

        ' le aduc sub forma 1/coloane: zile, nr.pers; 'obiecte generale, cladiri, instal.
        frmEditareDevizGeneral.getDtProprietati(1, dtPropDeviz, dtColoaneDeviz, dtValDeviz, dtTree, htColoaneVale) 'coloanele   

        ' le aduc sub forma matriceala: 1/coloana - 1/zi 'obiecte, cladiri, instal

        frmEditareDevizGeneral.getDtProprietati(2, dtPropDeviz, dtColoaneDeviz, dtValDeviz, dtTree, htColoaneVale) 'coloanele                           

        ' The same root row is taken again, this time typed, as the starting point for the formula
        ' calculation.
        Dim drvRoot As TreeViewSourceRow = CType(dtTree.Select(dtTree.codParinteColumn.ColumnName & " = " & "-1")(0), TreeViewSourceRow)

        ' The visible columns are derived from the properties after all three property passes.
        lstColoaneVizibile = frmEditareDevizGeneral.getLstColVizibile(dtPropDeviz)

        frmEditareDevizGeneral.calculFormulaCelule(cod, dtPropDeviz, dtColoaneDeviz, drvRoot, lstColoaneVizibile)

        frmEditareDevizGeneral.calculFormulaCelule(cod, dtPropDeviz, dtColoaneDeviz, drvRoot, lstColoaneVizibile)

        ' Coming from F2 overwrites the shared options row, forcing chapter grouping and detail
        ' display. The change stays in _DSRap for anything that reads the options afterwards.
        If apDin.ToString = "F2" Then
            drOpRap.Grupare_devize_echipamente = "pe capitol"
            drOpRap.Detalii_Devize_Afisare = True
        End If

        'calculez campurile
        Me.completareDtProprietati_F1(tipCentr, cod, dtTree, dtPropDeviz, nivelStructuraApelant)

        ' Any grouping value other than "pe capitol" or "pe obiect" falls through to grouping by
        ' work category.
        If (drOpRap.Grupare_devize_echipamente = "pe capitol") Then
            fillTabelF1_grupat_capitole(tipCentr, cod, dtPropDeviz)
        ElseIf (drOpRap.Grupare_devize_echipamente = "pe obiect") Then
            fillTabelF1_grupat_obiecte(tipCentr, cod, dtPropDeviz)
        Else
            fillTabelF1_grupat_categorii_lucrari(tipCentr, cod, dtPropDeviz)
        End If
    End Sub


    ''' <summary>
    ''' Returns the F6 report as crr1 when the UM/quantity column is shown, and as crr1_fara_um_cant
    ''' otherwise. It returns Nothing when FILL_C1 left Tabel_C1 empty. No type is declared, so
    ''' callers receive an Object.
    ''' </summary>
    Private ReadOnly Property getF6()
        Get

        Dim codExpertiza As Long
        Dim codDeviz As Long

        Dim repC1_DO2010 As crr1
        Dim repC1 As crr1_fara_um_cant

        Dim drow As DSRapoarte.OptiuniRaportareRow
        ' Here the options row is read through Rows(0), while the other methods use Select()(0).
        ' Both take the first row.
        drow = CType(Me._DSRap.OptiuniRaportare.Rows(0), DSRapoarte.OptiuniRaportareRow)

        ' Tabel_C1 is filled before the row count below is checked.
        Me.FILL_C1(drow)

        Dim nivelInvestitia As Long = getNivelStructuraApelant(_codStructura)


        Dim tipCentr As TipCentralizator
        ' Both codes start at -1 before getCodDGprintabil, and the centralizer type is then
        ' derived from codExpertiza.
        codDeviz = -1
        codExpertiza = -1
        Me.getCodDGprintabil(nivelInvestitia, codExpertiza, codDeviz)
        tipCentr = Me.getTipCentralizator(codExpertiza)
        ' TipHG is "2016" only for Tip2016. Every other type, including Tip2002, is stored as
        ' "2008".
        If tipCentr = TipCentralizator.Tip2016 Then
            drow.TipHG = "2016"
        Else
            drow.TipHG = "2008"
        End If


        If Me._DSRap.Tabel_C1.Count > 0 Then
            If drow.Grafic_coloana_UM_Cantitate_Afisare Then

                repC1_DO2010 = New crr1


                ' The title and the open-report marker are set on the options row before the
                ' formatting calls, which receive drow.
                drow.Denumire_Raport_Afisata = "GRAFICUL GENERAL" & vbNewLine & "de realizare a investitiei publice"
                drow.RaportDeschis = "F6"
                Me.formatareIdentificatorAntet("Landscape", "mare", "F6", drow, repC1_DO2010)
                Me.formatareIdentificatorFooter("Landscape", "mare", "F6", drow, repC1_DO2010)
                Me.incarcaPozeImaginiInRapoarte(True, drow, repC1_DO2010.sectiunePozaStampilaTrial.ReportObjects.Item(0), repC1_DO2010.spatiuStampila)

                Me.formatareCuloareLiniiRaport(repC1_DO2010.ReportDefinition.Sections,
                                   repC1_DO2010.Subreports,
                                   CType(drow.Culoare_linii_tabel, Integer))

                ' The header and footer identifier subreports are looked up by file name and
                ' colored with the identifier line color, separate from the table line color.
                Me.formatareCuloareLiniiSubraport(repC1_DO2010.Subreports.Item("_IdentificatorLandscape.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)

                Me.formatareCuloareLiniiSubraport(repC1_DO2010.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)


                Me.formatareFontTextObject(repC1_DO2010.ReportDefinition.Sections,
                                   repC1_DO2010.Subreports,
                                   drow.Font_Tip,
                                   drow.Font_Size,
                                   Me._exportRaptDinDosRap,
                                   drow)

                ' The data source is bound last, after all formatting, and covers the whole _DSRap
                ' dataset.
                repC1_DO2010.SetDataSource(Me._DSRap)

                Return repC1_DO2010

            Else

                repC1 = New crr1_fara_um_cant

                drow.Denumire_Raport_Afisata = "GRAFICUL GENERAL" & vbNewLine & "de realizare a investitiei publice"
                drow.RaportDeschis = "F6"
                Me.formatareIdentificatorAntet("Landscape", "mare", "F6", drow, repC1)
                Me.formatareIdentificatorFooter("Landscape", "mare", "F6", drow, repC1)
                ' When prices are hidden, the value sections are reformatted and every report
                ' section is passed to formatsectiuneRaport with the same width w.
                If drow.Preturi_Afisare = False Then
                    formatareC1_F6_Valoare(repC1.Section25)
                    formatareC1_F6_Valoare(repC1.GroupHeaderSection1)

                    Dim w As Integer = 2300
                    For Each s As CrystalDecisions.CrystalReports.Engine.Section In repC1.ReportDefinition.Sections
                        formatsectiuneRaport(s, w)
                    Next
                End If
                ' In this variant the stamp image is loaded after the price-dependent layout
                ' changes, then colors and fonts are applied as in the crr1 variant.
                Me.incarcaPozeImaginiInRapoarte(True, drow, repC1.sectiunePozaStampilaTrial.ReportObjects.Item(0), repC1.spatiuStampila)


                Me.formatareCuloareLiniiRaport(repC1.ReportDefinition.Sections,
                                   repC1.Subreports,
                                   CType(drow.Culoare_linii_tabel, Integer))

                Me.formatareCuloareLiniiSubraport(repC1.Subreports.Item("_IdentificatorLandscape.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)
                Me.formatareCuloareLiniiSubraport(repC1.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)
                Me.formatareFontTextObject(repC1.ReportDefinition.Sections,
                                    repC1.Subreports,
                                    drow.Font_Tip,
                                    drow.Font_Size,
                                    Me._exportRaptDinDosRap,
                                    drow)



                ' The dataset is bound only after all formatting, as in the crr1 variant.
                repC1.SetDataSource(Me._DSRap)

                Return repC1
            End If
        End If
        Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns the F1 report, or Nothing when no printable estimate is found or when FILL_F1
    ''' produced no Tabel_F1 rows.
    ''' </summary>
    Private ReadOnly Property getF1()
        Get

        Dim drow As DSRapoarte.OptiuniRaportareRow
        Dim rap As Object

        drow = CType(Me._DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        Dim nivelInvestitia As Long = getNivelStructuraApelant(_codStructura)

        Dim tipCentr As utilsRapoarte.TipCentralizator
        Dim codDeviz As Long = -1
        Dim codStructExp As Long = -1

        getCodDGprintabil(nivelInvestitia, codStructExp, codDeviz)

        ' This exits before any table is filled when getCodDGprintabil left the expertise code at
        ' -1.
        If (codStructExp = -1) Then Return Nothing

        tipCentr = Me.getTipCentralizator(codStructExp)

        ' Tip2016 forces the single-currency flag on the shared options row, so FILL_F1 and the
        ' report choice below both see it as set.
        If tipCentr = utilsRapoarte.TipCentralizator.Tip2016 Then drow.Preturi_Valori_exprimate_in_moneda_unica = True

        ' codDeviz is passed as the investment code under which FILL_F1 looks for the printable
        ' estimate structure.
        Me.FILL_F1(tipCentr, codDeviz, nivelInvestitia)

        If Me._DSRap.Tabel_F1.Count > 0 Then

            ' The report class is chosen in three ways. Tip2016 uses crrF1_2016_mono_moneda with
            ' the "F1_2016" identifier. Other types with single currency use crrF1_mono_moneda,
            ' and the rest use crrF1. Each branch is formatted with portrait identifiers and the
            ' same color and font steps.
            If tipCentr = TipCentralizator.Tip2016 Then
                Dim repF1_2016_noua As crrF1_2016_mono_moneda = New crrF1_2016_mono_moneda

                Me.formatareIdentificatorAntet("Portret", "", "F1_2016", drow, repF1_2016_noua)
                Me.formatareIdentificatorFooter("Portret", "", "F1_2016", drow, repF1_2016_noua)
                Me.incarcaPozeImaginiInRapoarte(False, drow, repF1_2016_noua.sectiunePozaStampilaTrial.ReportObjects.Item(0), repF1_2016_noua.spatiuStampila)
                Me.formatareCuloareLiniiRaport(repF1_2016_noua.ReportDefinition.Sections,
                                   repF1_2016_noua.Subreports,
                                   CType(drow.Culoare_linii_tabel, Integer))
                Me.formatareCuloareLiniiSubraport(repF1_2016_noua.Subreports.Item("_IdentificatorPortret.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)
                Me.formatareCuloareLiniiSubraport(repF1_2016_noua.Subreports.Item("_IdentificatorPortretSubsol.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)

                Me.formatareFontTextObject(repF1_2016_noua.ReportDefinition.Sections,
                                   repF1_2016_noua.Subreports,
                                   drow.Font_Tip,
                                   drow.Font_Size,
                                    Me._exportRaptDinDosRap,
                                    drow)

                ' Binding comes last, after formatting, as in each F1 branch.
                repF1_2016_noua.SetDataSource(Me._DSRap)
                rap = repF1_2016_noua

            ElseIf tipCentr <> TipCentralizator.Tip2016 AndAlso drow.Preturi_Valori_exprimate_in_moneda_unica = True Then
                Dim repF1_mono_moneda As crrF1_mono_moneda = New crrF1_mono_moneda

                Me.formatareIdentificatorAntet("Portret", "", "F1", drow, repF1_mono_moneda)
                Me.formatareIdentificatorFooter("Portret", "", "F1", drow, repF1_mono_moneda)
                Me.incarcaPozeImaginiInRapoarte(False, drow, repF1_mono_moneda.sectiunePozaStampilaTrial.ReportObjects.Item(0), repF1_mono_moneda.spatiuStampila)
                Me.formatareCuloareLiniiRaport(repF1_mono_moneda.ReportDefinition.Sections,
                                   repF1_mono_moneda.Subreports,
                                   CType(drow.Culoare_linii_tabel, Integer))
                Me.formatareCuloareLiniiSubraport(repF1_mono_moneda.Subreports.Item("_IdentificatorPortret.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)
                Me.formatareCuloareLiniiSubraport(repF1_mono_moneda.Subreports.Item("_IdentificatorPortretSubsol.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)

                Me.formatareFontTextObject(repF1_mono_moneda.ReportDefinition.Sections,
                                   repF1_mono_moneda.Subreports,
                                   drow.Font_Tip,
                                   drow.Font_Size,
                                    Me._exportRaptDinDosRap,
                                    drow)

                repF1_mono_moneda.SetDataSource(Me._DSRap)
                rap = repF1_mono_moneda
            ElseIf tipCentr <> TipCentralizator.Tip2016 Then

                Dim repF1 As crrF1 = New crrF1

                Me.formatareIdentificatorAntet("Portret", "", "F1", drow, repF1)
                Me.formatareIdentificatorFooter("Portret", "", "F1", drow, repF1)
                Me.incarcaPozeImaginiInRapoarte(False, drow, repF1.sectiunePozaStampilaTrial.ReportObjects.Item(0), repF1.spatiuStampila)
                Me.formatareCuloareLiniiRaport(repF1.ReportDefinition.Sections,
                                   repF1.Subreports,
                                   CType(drow.Culoare_linii_tabel, Integer))
                Me.formatareCuloareLiniiSubraport(repF1.Subreports.Item("_IdentificatorPortret.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)
                Me.formatareCuloareLiniiSubraport(repF1.Subreports.Item("_IdentificatorPortretSubsol.rpt"),
                                                  CInt(drow.Culoare_linii_identificator),
                                                  drow)

                Me.formatareFontTextObject(repF1.ReportDefinition.Sections,
                                   repF1.Subreports,
                                   drow.Font_Tip,
                                   drow.Font_Size,
                                    Me._exportRaptDinDosRap,
                                    drow)
                repF1.SetDataSource(Me._DSRap)
                rap = repF1
            End If

        Else
            Return Nothing
        End If

        ' rap holds the formatted report that is bound to _DSRap.
        Return rap

        End Get
    End Property
#End Region


End Class
