' Builds the C3 report from the printable general estimate that sits under an investment
' structure. getC3 finds the printable centralizer and estimate codes, and FILL_C3 loads that
' estimate's tree, field catalog and property values. FILL_C3 then recalculates the formulas
' around completareDtProprietati_C3 and writes the report rows into _DSRap.Tabel_C2 before getC3
' formats a crr3 report and binds it to _DSRap. fillEchipamenteDetaliat_C2 adds one Tabel_C2 row
' per equipment item. All of these read the first OptiuniRaportare row of _DSRap. Option Compare
' Text makes the "euro", "lei" and "%" tests below case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class utilsRapoarte

#Region "Proprietati centralizator"
#Region "Functie care returneaza un raport"
#Region "C2"

    ''' <summary>
    ''' Adds one "detalii capitol" row to Tabel_C2 for each Echipament under codListaEchipament.
    ''' Each row's value in lei is quantity times price, multiplied by curseuro for euro prices,
    ''' plus any parts and transport surcharges. The value is converted to the report currency and
    ''' copied into the subcontractor column that matches the partner position.
    ''' </summary>
    Private Sub fillEchipamenteDetaliat_C2(ByVal codListaEchipament As Long, ByVal pozLista As String, ByVal curseuro As Decimal, ByVal tva As Decimal, ByVal coduriSubcontractanti As String, ByVal codObiect As Long)
        Dim cmdGet As SqlClient.SqlCommand
        Dim cnGetSi As SqlClient.SqlConnection
        Dim drGet As SqlClient.SqlDataReader
        Dim sqlString As String
        Dim nrCrtEchip As Integer = 0
        Dim rowTabel_C2 As DSRapoarte.Tabel_C2Row = Nothing

        ' The connection is opened before the Try, so it is only closed by the Finally once
        ' opening has succeeded.
        cnGetSi = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        drGet = Nothing
        Dim optiuniRow As DSRapoarte.OptiuniRaportareRow
        ' Optiuni raportare
        sqlString = ""
        ' OptiuniRaportare must hold at least one row, otherwise Select()(0) throws.
        optiuniRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
        'incarc valorile echipamentelor 
        sqlString = " SELECT * FROM Echipament WHERE codStructura= " & codListaEchipament & " ORDER BY Pozitie"
        cmdGet = New SqlClient.SqlCommand(sqlString, cnGetSi)
        cmdGet.CommandTimeout = cnGetSi.ConnectionTimeout
        cnGetSi.Open()
        Try
            drGet = cmdGet.ExecuteReader
            While drGet.Read
                ' The row is attached to the table before its fields are set, so an exception
                ' later in the loop leaves a partly filled row in Tabel_C2.
                rowTabel_C2 = _DSRap.Tabel_C2.NewTabel_C2Row  'adaug rand nou
                _DSRap.Tabel_C2.AddTabel_C2Row(rowTabel_C2) 'adaug rand nou
                rowTabel_C2.Tip = "detalii capitol"
                ' The counter is raised before use, so with pozLista "2.3" the first item is
                ' "2.3.1" and the second is "2.3.2".
                nrCrtEchip += 1
                rowTabel_C2.NrCrt = pozLista + "." + nrCrtEchip.ToString
                ' The leading spaces indent the item name under its chapter line.
                rowTabel_C2.Denumire = "        " & CStr(drGet("Denumire"))
                Dim cantitate As Decimal = Optim.getDecimalValue(drGet("Cantitate"))
                Dim valUnitara As Decimal = Optim.getDecimalValue(drGet("Pret"))

                Dim valFaraTVA As Decimal = 0
                ' Any currency other than "euro" is taken as already being in lei.
                Select Case CStr(drGet("Moneda"))
                    Case "euro"
                        valFaraTVA = cantitate * valUnitara * curseuro 'Valoare lei fara TVA
                    Case Else
                        valFaraTVA = cantitate * valUnitara
                End Select

                Dim valEchip As Decimal = 0
                Dim valPiese As Decimal = Optim.getDecimalValue(drGet("Piese"))
                ' A surcharge applies only when Piese is non-zero. "%" takes a percentage of the
                ' lei value (1000 lei with Piese 10 gives 100), "euro" is a per-unit amount
                ' converted at curseuro, and anything else is a per-unit amount in lei.
                If Optim.getDecimalValue(drGet("Piese")) <> 0 AndAlso Optim.getDecimalValue(drGet("Piese")) <> 0 Then
                    Select Case CStr(drGet("TipValoarePiese"))
                        Case "%"
                            valEchip = ((valFaraTVA * valPiese) / 100)
                        Case "euro"
                            valEchip = cantitate * valPiese * curseuro
                        Case Else
                            valEchip = cantitate * valPiese
                    End Select
                End If

                ' Transport uses the same three cases as parts: a percentage of the lei value, a
                ' per-unit euro amount, or a per-unit lei amount.
                Dim valTransp As Decimal = 0
                Dim valTransport As Decimal = Optim.getDecimalValue(drGet("Transport"))
                If Optim.getDecimalValue(drGet("Transport")) <> 0 AndAlso Optim.getDecimalValue(drGet("Transport")) <> 0 Then
                    Select Case CStr(drGet("TipValoareTransport"))
                        Case "%"
                            valTransp = ((valFaraTVA * valTransport) / 100)
                        Case "euro"
                            valTransp = cantitate * valTransport * curseuro
                        Case Else
                            valTransp = cantitate * valTransport
                    End Select
                End If

                ' Converts the lei total into the report currency. For example, 2 units at 100
                ' euro with a rate of 5 give 1000 lei, 10% parts add 100 and transport of 50 lei
                ' per unit adds 100, so the total is 1200 lei, or 240 in a euro report. The rate
                ' is only divided into when the report is not in lei.
                rowTabel_C2.Valoare = (valFaraTVA + valEchip + valTransp) * Optim.getDecimalValue(If(optiuniRow.MonedaRaport = "lei", 1D, (1D / curseuro)))
                ' Equipment rows never carry a CM value.
                rowTabel_C2.ValoareCM = 0

                ' The arguments are the same for every item of this call, so all its rows go to
                ' the same subcontractor column.
                Dim pozitie As Integer = getPozitiePartenerObiect(codObiect, coduriSubcontractanti)

                ' Only the column matching the position receives Valoare. For pozitie 2,
                ' ValoareSubcontr2 equals Valoare while columns 1 and 3 are 0. A position outside
                ' 1..3 zeroes all six columns.
                If pozitie >= 1 AndAlso pozitie <= 3 Then
                    rowTabel_C2("ValoareSubcontr1") = (Optim.getDecimalValue(If(pozitie = 1, rowTabel_C2("Valoare"), 0)))
                    rowTabel_C2("ValoareSubcontr1CM") = 0
                    rowTabel_C2("ValoareSubcontr2") = (Optim.getDecimalValue(IIf(pozitie = 2, rowTabel_C2("Valoare"), 0)))
                    rowTabel_C2("ValoareSubcontr2CM") = 0
                    rowTabel_C2("ValoareSubcontr3") = (Optim.getDecimalValue(IIf(pozitie = 3, rowTabel_C2("Valoare"), 0)))
                    rowTabel_C2("ValoareSubcontr3CM") = 0
                Else
                    rowTabel_C2("ValoareSubcontr1") = 0
                    rowTabel_C2("ValoareSubcontr1CM") = 0
                    rowTabel_C2("ValoareSubcontr2") = 0
                    rowTabel_C2("ValoareSubcontr2CM") = 0
                    rowTabel_C2("ValoareSubcontr3") = 0
                    rowTabel_C2("ValoareSubcontr3CM") = 0
                End If

            End While

        Finally
            ' Each Close has its own Try, so a failure closing the reader does not skip closing
            ' the connection. For example, drGet is still Nothing if ExecuteReader threw.
            Try
                drGet.Close()
            Catch
            End Try
            Try
                cnGetSi.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when no printable centralizer is found or when FILL_C3 produced no Tabel_C2
    ''' rows. Otherwise it returns a formatted crr3 report bound to _DSRap.
    ''' </summary>
    Private ReadOnly Property getC3() As Object
        Get
            Dim optiuniRow As DSRapoarte.OptiuniRaportareRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
            Dim nivelStructuraApelant As Long = getNivelStructuraApelant(_codStructura)
            Dim codDeviz As Long = -1, codCentralizator As Long = -1
            ' The codes start at -1, and that sentinel is checked right after this call to detect
            ' that no printable centralizer exists.
            getCodDGprintabil(nivelStructuraApelant, codCentralizator, codDeviz)
            If codCentralizator = -1 Then Return Nothing
            Dim tipCentralizator As TipCentralizator = getTipCentralizator(codCentralizator)
            ' codDeviz is passed as the investment structure whose printable estimate child
            ' FILL_C3 looks up.
            FILL_C3(tipCentralizator, codDeviz, nivelStructuraApelant)
            If _DSRap.Tabel_C2.Count > 0 Then
                ' incarc rapoartele 
                Dim raportC3 As New crr3
                ' The header and footer use the landscape large layout tagged "C3".
                formatareIdentificatorAntet("Landscape", "mare", "C3", optiuniRow, CObj(raportC3))
                formatareIdentificatorFooter("Landscape", "mare", "C3", optiuniRow, CObj(raportC3))
                'completez cu ajutoarele pozele/stampila/trial
                incarcaPozeImaginiInRapoarte(True, optiuniRow, raportC3.sectiunePozaStampilaTrial.ReportObjects(0), raportC3.spatiuStampila)
                'set border color
                formatareCuloareLiniiRaport(raportC3.ReportDefinition.Sections, raportC3.Subreports, optiuniRow.Culoare_linii_tabel)
                ' The subreports are looked up by file name, so these names must match the
                ' subreports embedded in crr3.
                formatareCuloareLiniiSubraport(raportC3.Subreports("_IdentificatorLandscape.rpt"), optiuniRow.Culoare_linii_identificator, optiuniRow)
                formatareCuloareLiniiSubraport(raportC3.Subreports("_IdentificatorLandscapeSubsol.rpt"), optiuniRow.Culoare_linii_identificator, optiuniRow)

                'set font
                formatareFontTextObject(raportC3.ReportDefinition.Sections, raportC3.Subreports, optiuniRow.Font_Tip, optiuniRow.Font_Size, _exportRaptDinDosRap, optiuniRow)
                ' The data source is bound only after all formatting is applied.
                raportC3.SetDataSource(_DSRap)
                Return raportC3
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Finds the child of codStructuraInvestitie at level DevizGeneralPrintare and fills
    ''' tableProprietati from its tree in stages 0, 1 and 2. It runs the cell formulas before and
    ''' after completareDtProprietati_C3, fills the values, then has fillTabelC3 write the report
    ''' rows. Finally it sets the three partner column titles in the header row.
    ''' </summary>
    Private Sub FILL_C3(ByVal tipCentralizator As TipCentralizator, ByVal codStructuraInvestitie As Long, ByVal nivelStructuraApelant As Long)
        Dim tableCampuri As New DataTable
        Dim tableValori As New DataTable
        Dim tableProprietati As New DataTable
        Dim tableTree As New DSDate.TreeViewSourceDataTable
        Dim antetRow As DSRapoarte.OptiuniRaportareRow
        Dim concat As String
        Dim codVC As Int64
        Dim drVC As DSDate.TreeViewSourceRow


        'tablacolutilizateinrapoart
        Dim colUtiliz As New Dictionary(Of Integer, GarneTo.DevizGeneral.enum_TipCampDG)
        Dim lstColVizibile As New List(Of DataColumn)
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmd As New SqlClient.SqlCommand("", cn)
        cmd.CommandTimeout = cn.ConnectionTimeout
        Dim da As New SqlClient.SqlDataAdapter("", cn)
        antetRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        Fill_AntetRaport(cmd, antetRow)
        Fill_ElementeAntet(cmd, antetRow)

        concat = "   SELECT codStructura " & vbNewLine & _
                    "   FROM Structura " & vbNewLine & _
                    "   WHERE codParinte = " & codStructuraInvestitie & " AND " & _
                    "Nivel=" & enum_NivelStructuri.DevizGeneralPrintare
        ' codVC is the printable estimate structure and keys every loader call below.
        codVC = CLng(utilDB.executeScalar(concat, cn))

        'preiau arborele
        GarneTo.DevizGeneral.frmEditareDevizGeneral.fillTblTree(tableTree, codVC, _codStructura)
        'incarc nomenclatorul de campuri
        tableCampuri = GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtCampuri(codVC)
        ' Stage 0 runs before the field values are loaded, while stages 1 and 2 run after
        ' fillTblValoriCampuri has filled the root node.
        GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtProprietati(0, tableProprietati, tableCampuri, tableValori, tableTree, colUtiliz)

        'preiau valorile proprietatilor

        tableValori = GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtValoriCampuri(codVC)
        'incarc valorile pe proprietati pentru prima parte 
        GarneTo.DevizGeneral.frmEditareDevizGeneral.fillTblValoriCampuri(CType(tableTree.Select(tableTree.codParinteColumn.ColumnName & " = -1")(0), DSDate.TreeViewSourceRow), tableProprietati, tableValori)

        GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtProprietati(1, tableProprietati, tableCampuri, tableValori, tableTree, colUtiliz)
        GarneTo.DevizGeneral.frmEditareDevizGeneral.getDtProprietati(2, tableProprietati, tableCampuri, tableValori, tableTree, colUtiliz)

        'setca calcul centraliztor
        drVC = CType(tableTree.Select(tableTree.codParinteColumn.ColumnName & " = -1")(0), DSDate.TreeViewSourceRow)
        lstColVizibile = GarneTo.DevizGeneral.frmEditareDevizGeneral.getLstColVizibile(tableProprietati)
        ' partenerPrincipal is passed on to the value filling and to the partner title lookups
        ' below.
        Dim partenerPrincipal As String = CStr(getParteneri(_codStructura, nivelStructuraApelant))

        GarneTo.DevizGeneral.frmEditareDevizGeneral.calculFormulaCelule(codVC, tableProprietati, tableCampuri, drVC, lstColVizibile)
        completareDtProprietati_C3(tipCentralizator, codVC, tableTree, tableProprietati, nivelStructuraApelant)
        ' Running the formulas again lets them see the columns added, and the values zeroed, by
        ' completareDtProprietati_C3.
        GarneTo.DevizGeneral.frmEditareDevizGeneral.calculFormulaCelule(codVC, tableProprietati, tableCampuri, drVC, lstColVizibile)
        completareValoriDtProprietati_C3(tipCentralizator, codVC, tableTree, tableProprietati, nivelStructuraApelant, partenerPrincipal)

        fillTabelC3(codVC, tableTree, tableProprietati, nivelStructuraApelant)

        Fill_AntetRaport(cmd, antetRow)

        Fill_ElementeAntet(cmd, antetRow)
        ' Each partner title falls back to a default label when the lookup returns an empty
        ' string: "Asociat", "Subcontractant 1" and "Subcontractant 2".
        antetRow.PartenerC23_1 = CStr(getPartener(1, nivelStructuraApelant, partenerPrincipal, "string"))
        If antetRow.PartenerC23_1 = "" Then
            antetRow.PartenerC23_1 = "Asociat"
        End If
        antetRow.PartenerC23_2 = CStr(getPartener(2, nivelStructuraApelant, partenerPrincipal, "string"))
        If antetRow.PartenerC23_2 = "" Then
            antetRow.PartenerC23_2 = "Subcontractant 1"
        End If
        antetRow.PartenerC23_3 = CStr(getPartener(3, nivelStructuraApelant, partenerPrincipal, "string"))
        If antetRow.PartenerC23_3 = "" Then
            antetRow.PartenerC23_3 = "Subcontractant 2"
        End If
    End Sub

    ''' <summary>
    ''' First adds the report columns to dtProprietati, which must not already have them because
    ''' Columns.Add throws on a duplicate name. Then, from each row's tree node, it fills the name,
    ''' level, codes and NrCrt and sets a first codCapitolPrincipal flag. A second pass refines that
    ''' flag, and zeroes Valoare, by level and by the report options.
    ''' </summary>
    Private Sub completareDtProprietati_C3(ByVal tipCentralizator As TipCentralizator, ByVal codCentralizator As Long, ByRef dtTree As DSDate.TreeViewSourceDataTable, ByRef dtProprietati As DataTable, ByVal nivelStructuraApelant As Long)
        Dim optiuniRow As DSRapoarte.OptiuniRaportareRow
        optiuniRow = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
        Dim capitolPrincipal As Long, cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        'completare coloana nr crt.
        Dim numarCrt As String
        dtProprietati.Columns.Add("NrCrt", Type.GetType("System.String"))
        dtProprietati.Columns.Add("Nivel", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codStructura", Type.GetType("System.Int64"))
        dtProprietati.Columns.Add("codCapitolPrincipal", Type.GetType("System.Int64"))

        dtProprietati.Columns.Add("ValoareLei", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareEuro", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareTVA", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareContr", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr1", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr2", Type.GetType("System.Decimal"))
        dtProprietati.Columns.Add("ValoareSubcontr3", Type.GetType("System.Decimal"))

        Dim codStructura As String = ""
        ' A list of estimate structure codes is only fetched when the caller's level is 100 up to
        ' 999. Otherwise the list falls back to "0".
        If nivelStructuraApelant = 100 Then
            codStructura = UtilInv.getCoduriStructuriDeviz(_codStructura.ToString)
        ElseIf nivelStructuraApelant > 100 AndAlso nivelStructuraApelant < 1000 Then
            codStructura = UtilInv.getCoduriStructuriDeviz(_codStructura.ToString)
        End If
        If codStructura = "" Then codStructura = "0"
        ' The spaces are stripped before splitting, so "12, 15" becomes {"12","15"} for the
        ' exact-match Array.IndexOf below.
        Dim vectorStructuraPerm() As String = codStructura.Replace(" ", "").Split(","c)

        Dim lastRootPozitie As String = "-1", lastPozitie As String = "-1", lastRootlastPozitie As Long = -1
        Dim contorNrCrt As Integer = 1
        For Each drProp As DataRow In dtProprietati.Rows
            ' Every property row needs a tree node whose codNod equals its codDevizGeneral,
            ' otherwise indexing the empty result throws.
            Dim drTree As DataRow = dtTree.Select("codNod=" & CLng(drProp("codDevizGeneral")))(0)

            ' The first row seeds the root position. If its StrPozitie is DBNull, the root becomes
            ' "" and the first unnumbered rows get ".1", ".2" and so on.
            If lastRootPozitie = "-1" Then
                lastRootPozitie = drTree("StrPozitie").ToString
                lastPozitie = drTree("StrPozitie").ToString
            End If
            ' A row with its own StrPozitie becomes the new root and restarts the counter. With
            ' root "4", the next two unnumbered rows get "4.1" and "4.2", and a row numbered "5"
            ' then restarts the count.
            If Not IsNothing(drTree("StrPozitie")) Then
                If IsDBNull(drTree("StrPozitie")) Then
                    numarCrt = lastRootPozitie & "." & contorNrCrt
                    contorNrCrt += 1
                ElseIf String.IsNullOrEmpty(drTree("StrPozitie").ToString) Then
                    numarCrt = lastRootPozitie & "." & contorNrCrt
                    contorNrCrt += 1
                Else
                    numarCrt = drTree("StrPozitie").ToString
                    lastRootPozitie = drTree("StrPozitie").ToString
                    contorNrCrt = 1
                End If
            Else
                numarCrt = lastRootPozitie & "." & contorNrCrt
                contorNrCrt += 1
            End If

            ' The WBS prefix, as in "[1.2] Name", is added only for levels 1001 and 1008 and for
            ' levels above 100 up to 1000, so level 100 itself never gets it.
            If optiuniRow._Include_simbol_WBS__in_denumire_Investitie_Obiect_Deviz_ListaEchipamente Then
                If CLng(drTree("Nivel")) = 1001 OrElse CLng(drTree("Nivel")) = 1008 OrElse _
                (CLng(drTree("Nivel")) > 100 AndAlso CLng(drTree("Nivel")) <= 1000) Then
                    drProp("Denumire") = "[" & drTree("WBS").ToString & "] " & drTree("ToolTip").ToString
                Else
                    drProp("Denumire") = drTree("ToolTip")
                End If
            Else
                drProp("Denumire") = drTree("ToolTip")
            End If
            drProp("Nivel") = drTree("Nivel")
            drProp("codParinte") = drTree("codParinte")
            drProp("codStructura") = drTree("codStructura")
            drProp("NrCrt") = numarCrt
            'completez codCapitolPrincipal
            If Optim.getBoolValue(drProp("CM")) OrElse _
            CLng(drProp("Nivel")) = 1001 OrElse _
            CLng(drProp("Nivel")) = 1008 OrElse drProp("NrCrt").ToString.IndexOf("4.3") = 0 OrElse drProp("NrCrt").ToString.IndexOf("4.4") = 0 OrElse drProp("NrCrt").ToString.IndexOf("4.5") = 0 Then
                capitolPrincipal = 1
            Else
                capitolPrincipal = -1
            End If
            drProp("codCapitolPrincipal") = capitolPrincipal
        Next

        Dim indexCrt As Integer = -1, codDevizInstPavCrt As Long = -1, codInstPavCrt As Long = -1, sqlString As String
        ' A manual index walks every row in table order.
        While indexCrt < dtProprietati.Rows.Count - 1
            indexCrt += 1
            Dim dr As DataRow = dtProprietati.Rows(indexCrt)

            ' A level 1001 row in the structure list keeps the flag only when
            ' Detalii_Devize_Afisare is on. A level 1001 row that is not in the list falls to the
            ' last branch and is zeroed.
            If CType(dr("codCapitolPrincipal"), Integer) = 1 AndAlso CLng(dr("Nivel")) = 1001 AndAlso Array.IndexOf(vectorStructuraPerm, dr("codStructura").ToString) > -1 Then
                If optiuniRow.Detalii_Devize_Afisare = False Then
                    dr("codCapitolPrincipal") = -1
                End If
            ElseIf (CType(dr("codCapitolPrincipal"), Integer) = 1 AndAlso CLng(dr("Nivel")) = 1008) Then
                ' A level 1008 row counts only when it is a direct child of _codStructura. When
                ' the count is 0, its value is zeroed and it is excluded.
                sqlString = " SELECT COUNT(S.codStructura)  " & vbNewLine & _
                           " FROM  Structura S  " & vbNewLine & _
                           " WHERE S.codStructura=" & dr("codStructura").ToString & _
                                   " AND S.codParinte = " & _codStructura & _
                                   " AND S.Nivel=" & 1008L
                If CInt(utilDB.executeScalar(sqlString, cn)) = 0 Then
                    dr("Valoare") = 0
                    dr("codCapitolPrincipal") = -1
                Else
                    Dim valEchip As String = optiuniRow.Echipamente_Afisare
                    ' Only "cumulat pe capitol" hides the row, while every other setting,
                    ' including unknown ones, keeps it.
                    Select Case valEchip
                        Case "cumulat pe lista", "detaliat"
                            dr("codCapitolPrincipal") = 1
                        Case "cumulat pe capitol"
                            dr("codCapitolPrincipal") = -1
                        Case Else
                            dr("codCapitolPrincipal") = 1
                    End Select
                End If
            ElseIf CLng(dr("Nivel")) >= 100 Then
                dr("Valoare") = 0
                dr("codCapitolPrincipal") = -1
            End If
        End While
    End Sub

#End Region 'C2
#End Region 'Functie care returneaza un raport
#End Region 'Proprietati centralizator
End Class
