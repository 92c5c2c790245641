' Builds Crystal Reports documents for the C10 and C11 reports from the shared data set _DSRap,
' and includes helpers that merge Tabel_C9 rows into weighted prices and set that table's computed
' columns. getC10 calls fillC10, which first calls getCoduriStructuriC11. That function returns
' the structure codes for the query and also sets _coduriDecont, which fillC10 reads right after,
' so this call order must be kept. Both report properties fill data first, then apply layout,
' colours and fonts, and bind _DSRap last. Option Compare Text makes plain VB string comparisons
' here case-insensitive, such as the Orientare_Tip test and the Select Case on column names.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports CrystalDecisions.Shared


Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Merges rows that share Simbol and Denumire into the first row reached when sorted by
    ''' Denumire. Quantities are summed and unit prices become totals divided by total quantity.
    ''' Example: qty 2 with PretTotal 20, and qty 3 with PretTotal 45, give Cantitate 5 and
    ''' PretUnitar 65/5 = 13. A merged total quantity of zero makes the Decimal division throw
    ''' DivideByZeroException.
    ''' </summary>
    Private Sub setPretMediuPonderat_Tra()
        ''este fixat priceList, dar este necesar sa fie activ pentru aceasta metoda
        Dim objResursaInitiala As DSRapoarte.Tabel_C9Row
        Dim objResursaAux As DSRapoarte.Tabel_C9Row
        Dim cantitateTotala As Decimal
        Dim esteModificata As Boolean
        Dim sumaPretTotal As Decimal
        Dim sumaPTCuSpor As Decimal
        Dim SumaPTCuRecap As Decimal

        ' Select returns an array snapshot, so deleting rows in the inner loop does not break this
        ' loop; rows deleted earlier still appear here and are skipped by the RowState test.
        For Each objResursaInitiala In _DSRap.Tabel_C9.Select("", "Denumire")
            If objResursaInitiala.RowState = DataRowState.Deleted Then Continue For
            'sunt calculate pretul unitar si preturile totale incepand de la fixarea listei cu preturi si pana la acest apel
            sumaPretTotal = objResursaInitiala.PretTotal
            sumaPTCuSpor = getDecimalValue(objResursaInitiala("Cantitate")) * objResursaInitiala.PretUnitarCuSporDeviz
            SumaPTCuRecap = getDecimalValue(objResursaInitiala("Cantitate")) * objResursaInitiala.PretUnitarCuRecap
            cantitateTotala = getDecimalValue(objResursaInitiala("Cantitate"))

            esteModificata = False
            ' Single quotes are doubled so names containing a quote stay valid in the filter; the
            ' AutoNr condition keeps the current row out of its own duplicates.
            For Each objResursaAux In _DSRap.Tabel_C9.Select("Simbol='" & getStringValue(objResursaInitiala("Simbol")).Replace("'", "''") & "' " & _
                                                    " AND Denumire='" & objResursaInitiala.Denumire.Replace("'", "''") & "' " & _
                                                    " AND AutoNr <> " & getIntegerValue(objResursaInitiala("AutoNr")))
                sumaPretTotal += objResursaAux.PretTotal
                sumaPTCuSpor += getDecimalValue(objResursaAux("Cantitate")) * objResursaAux.PretUnitarCuSporDeviz
                SumaPTCuRecap += getDecimalValue(objResursaAux("Cantitate")) * objResursaAux.PretUnitarCuRecap
                cantitateTotala += getDecimalValue(objResursaAux("Cantitate"))

                ' Delete only marks the duplicate as Deleted; it stays in the table until
                ' AcceptChanges below.
                objResursaAux.Delete()

                esteModificata = True
            Next

            ' Only rows that absorbed at least one duplicate are rewritten, so a row with no
            ' duplicates keeps its own prices untouched.
            If esteModificata Then
                objResursaInitiala("Cantitate") = cantitateTotala
                objResursaInitiala("PretUnitar") = sumaPretTotal / cantitateTotala
                objResursaInitiala("PretUnitarCuSporDeviz") = sumaPTCuSpor / cantitateTotala
                objResursaInitiala("PretUnitarCuRecap") = SumaPTCuRecap / cantitateTotala
            End If
        Next

        ' Commits the deletions so the merged duplicates disappear from Tabel_C9 before it is
        ' used.
        _DSRap.Tabel_C9.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Distance is applied either in the unit price or in the total, so PretTotal equals
    ''' PretUnitarResursa*Cantitate*Distanta in both modes. Example: unit 10, quantity 2, distance 5
    ''' gives PretMonedaRaport 10 and total 100 when Km_parcursi_Afisare is set, otherwise
    ''' PretMonedaRaport 50 and total 100.
    ''' </summary>
    Private Sub setExpressions_Tabel_C9(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        If linieOptiuni.Km_parcursi_Afisare Then
            _DSRap.Tabel_C9.PretMonedaRaportColumn.Expression = "PretUnitarResursa"
            _DSRap.Tabel_C9.PretTotalColumn.Expression = "PretMonedaRaport*Cantitate*Distanta"
        Else
            _DSRap.Tabel_C9.PretMonedaRaportColumn.Expression = "PretUnitarResursa*Distanta"
            _DSRap.Tabel_C9.PretTotalColumn.Expression = "PretMonedaRaport*Cantitate"
        End If
        ' The currency name becomes a string literal in the column expression; doubling its quotes
        ' keeps the expression parseable.
        _DSRap.Tabel_C9.MonedaRaportColumn.Expression = "'" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "'"
        _DSRap.Tabel_C9.GreutateColumn.Expression = "Cantitate"
    End Sub

    ''' <summary>
    ''' Returns a comma-separated code list for an IN clause and sets _coduriDecont as a side
    ''' effect, both chosen from the current structure's Nivel. Select Case takes the first matching
    ''' case, so the NivelRaportPartial case wins over later ranges holding the same value.
    ''' </summary>
    Private Function getCoduriStructuriC11() As String
        Dim strSql As String
        Dim cnn As SqlClient.SqlConnection
        Dim nivelStructuraCurenta As Long
        Dim coduriStructuraDec As String = ""

        strSql = "SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura
        cnn = New SqlClient.SqlConnection(_DataBaseConnectionString)

        nivelStructuraCurenta = getLongValue(executeScalar(strSql, cnn))

        Select Case nivelStructuraCurenta
            ' For these levels the highest codDecont under the parent becomes the decont filter,
            ' and the code list covers the grandparent structure and all its substructures.
            Case 1304, 1303, 1302, 1301, 1305
                strSql = "SELECT MAX(codDecont) FROM Decont WHERE codStructura=(SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura & ")"
                _coduriDecont = executeScalar(strSql, cnn).ToString

                strSql = "SELECT codparinte FROM Structura WHERE codStructura=(SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura & ")"
                Dim codStructuraDadulPropriu As Long = getLongValue(executeScalar(strSql, cnn).ToString)
                coduriStructuraDec = getCoduriSubStructuri(codStructuraDadulPropriu.ToString, False, False, "")
                ' The separator is added only when substructures exist, so the list never starts
                ' with a comma. For example, substructures "5, 7" with own code 3 give "5, 7, 3".
                If coduriStructuraDec.Length > 0 Then coduriStructuraDec &= ", "
                coduriStructuraDec &= codStructuraDadulPropriu.ToString

            ' Same as the case above, but the decont code comes from EchipamentDecont instead of
            ' Decont.
            Case 1204, 1203, 1202, 1201, 1205
                strSql = "SELECT MAX(codDecont) FROM EchipamentDecont WHERE codStructura=(SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura & ")"
                _coduriDecont = executeScalar(strSql, cnn).ToString

                strSql = "SELECT codparinte FROM Structura WHERE codStructura=(SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura & ")"
                Dim codStructuraDadulPropriu As Long = getLongValue(executeScalar(strSql, cnn).ToString)
                coduriStructuraDec = getCoduriSubStructuri(codStructuraDadulPropriu.ToString, False, False, "")
                If coduriStructuraDec.Length > 0 Then coduriStructuraDec &= ", "
                coduriStructuraDec &= codStructuraDadulPropriu.ToString

            ' For a partial report the decont filter is cleared and the code list comes from the
            ' latest RaportPartial of this structure.
            Case getLongValue(enum_NivelStructuri.NivelRaportPartial)
                strSql = "SELECT MAX(codRaportPartial) FROM RaportPartial WHERE codStructura=" & _codStructura
                Dim codRapPartial As Long = getLongValue(executeScalar(strSql, cnn))
                _coduriDecont = ""  'sunt luate toate deconturile care apartin raportului partial sau centralizatoarelor din el.
                coduriStructuraDec = getCoduriStructuriDinRaportPartial(codRapPartial)

            Case 100
                'ia toate subcodurile grupului, care pot fi alte grupuri, faze de deviz, deconturi
                _coduriDecont = ""
                coduriStructuraDec = getCoduriSubStructuri(_codStructura.ToString, False, False, "")
                If coduriStructuraDec.Length > 0 Then coduriStructuraDec &= ", "
                coduriStructuraDec &= _codStructura.ToString

            Case 101 To 1000
                'ia toate subcodurile grupului, care pot fi alte grupuri, faze de deviz, deconturi
                _coduriDecont = ""
                coduriStructuraDec = getCoduriSubStructuri(_codStructura.ToString, False, False, "")
                If coduriStructuraDec.Length > 0 Then coduriStructuraDec &= ", "
                coduriStructuraDec &= _codStructura.ToString

            ' Any other level uses only the current structure and no decont filter.
            Case Else
                coduriStructuraDec = _codStructura.ToString
                _coduriDecont = ""

        End Select

        Return coduriStructuraDec
    End Function

    ''' <summary>
    ''' Returns a ready crr10 document, or Nothing when fillC10 produced no FisaTehnica rows, so
    ''' callers must handle Nothing. Only the first OptiuniRaportare row is used, and it is written
    ''' back with TipHG, derived from the centralizer type found for the current structure's level.
    ''' </summary>
    Private ReadOnly Property getC10() As Object
        Get
            Dim rap10 As crr10
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow

            ' Indexing the Select result with (0) throws if OptiuniRaportare is empty.
            linieOptiuni = _DSRap.OptiuniRaportare.Select()(0)

            fillC10(linieOptiuni)

            Dim nivelObiectCurent As Long = Me.getNivelStructuraApelant(Me._codStructura)
            Dim codGprintabil As Long = -1
            Dim codCentralizator As Long = -1

            Me.getCodDGprintabil(nivelObiectCurent, codGprintabil, codCentralizator)

            ''se verifica care hotarare respecta structura: HG/2008 sau H.G./2016
            Dim versiuneHG As TipCentralizator = getTipCentralizator(codGprintabil)

            ' Only Tip2016 maps to "2016"; every other centralizer type is reported as "2008".
            If versiuneHG = TipCentralizator.Tip2016 Then
                linieOptiuni.TipHG = "2016"
            Else
                linieOptiuni.TipHG = "2008"
            End If

            If _DSRap.FisaTehnica.Count > 0 Then
                rap10 = New crr10
                ' Because of Option Compare Text, an Orientare_Tip of "landscape" in any letter
                ' case also takes this branch.
                If linieOptiuni.Orientare_Tip = "Landscape" Then
                    rap10.PrintOptions.PaperOrientation = PaperOrientation.Landscape

                    ''setam dimensiunile paginii C10 pentru landscape
                    Dim val As Integer = 4964
                    ' The same width value is applied to every section of the main report and of
                    ' each subreport, so the whole layout widens together.
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rap10.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, val)
                    Next

                    '------------------- parcurge subrapoartele -----------------------------------
                    For Each subRap As CrystalDecisions.CrystalReports.Engine.ReportDocument In rap10.Subreports
                        For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In subRap.ReportDefinition.Sections
                            formatsectiuneRaport(sectiune, val)
                        Next
                    Next


                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "mixt", "C10", linieOptiuni, CObj(rap10))
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "mixt", "C10", linieOptiuni, CObj(rap10))

                Else
                    rap10.PrintOptions.PaperOrientation = PaperOrientation.Portrait
                    formatareIdentificatorAntet(linieOptiuni.Orientare_Tip, "", "C10", linieOptiuni, CObj(rap10))
                    formatareIdentificatorFooter(linieOptiuni.Orientare_Tip, "", "C10", linieOptiuni, CObj(rap10))
                End If

                incarcaPozeImaginiInRapoarte(linieOptiuni.Orientare_Tip = "Landscape", linieOptiuni, Nothing, rap10.spatiuStampila)
                formatareCuloareLiniiRaport(rap10.ReportDefinition.Sections, rap10.Subreports, linieOptiuni.Culoare_linii_tabel)
                ' The subreports are looked up by file name, so all four identifier subreports
                ' must exist inside crr10 for these calls to succeed.
                formatareCuloareLiniiSubraport(rap10.Subreports.Item("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rap10.Subreports.Item("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rap10.Subreports.Item("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rap10.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)

                ''formatare fontul tuturor TextObiect-urilor din document ------------------------------------------
                formatareFontTextObject(rap10.ReportDefinition.Sections, rap10.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                ' The data source is bound after all formatting, once fillC10 has filled
                ' FisaTehnica and the header tables.
                rap10.SetDataSource(_DSRap)

                Return rap10
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads equipment specifications and groups equipment with identical technical data into one
    ''' FisaTehnica row each, then fills the header tables. getCoduriStructuriC11 must run first
    ''' because the branches below read the _coduriDecont it sets.
    ''' </summary>
    Private Sub fillC10(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim cmd As SqlClient.SqlCommand
        Dim cnn As SqlClient.SqlConnection
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim col As DataColumn

        Dim coduriStruc As String = getCoduriStructuriC11()

        ' AutoNr is added before Fill and numbers rows 0, 1, 2 in query order, so the later Select
        ' can keep that order.
        dt = New DataTable
        col = New DataColumn("AutoNr")
        col.AutoIncrement = True
        col.AutoIncrementSeed = 0
        col.AutoIncrementStep = 1
        dt.Columns.Add(col)

        cnn = New SqlClient.SqlConnection(_DataBaseConnectionString)
        da = New SqlClient.SqlDataAdapter("", cnn)

        Dim tblTemp As String = "Link_Structura_Echipament"
        Dim tblSursa As String = "Echipament"

        ' A non-empty decont filter switches the source to EchipamentDecont joined to Decont;
        ' otherwise Echipament is joined to Structura, and the list name comes from that joined
        ' table.
        If _coduriDecont.Length > 0 Then
            tblTemp = "Link_Decont_EchipamentDecont"
            tblSursa = "EchipamentDecont"
        End If


        Dim strSql As String = "   SELECT E.Alte, E.AltePr, E.ConditiiG, E.ConditiiGPr, E.ConditiiS, E.ConditiiSPr, " & vbNewLine & _
                          "       E.Parametrii, E.ParametriiPr, E.Specificatii, E.SpecificatiiPr, E.Denumire, E.DenumireFisa, " & vbNewLine & _
                          "       E.ConditiiGProducator, E.ConditiiSProducator, E.ParametriiProducator, E.SpecificatiiProducator, E.AlteProducator " & _
                               IIf(_coduriDecont.Length > 0, _
                                  ",D.Denumire As DenumireListaEchipament", ",S.Denumire As DenumireListaEchipament").ToString & _
                               "   FROM " & tblSursa & " E" & vbNewLine & _
                               IIf(_coduriDecont.Length > 0, _
                                   "   INNER JOIN Decont    D ON E.codDecont=D.codDecont ", _
                                   "   INNER JOIN Structura S ON E.codStructura=S.codStructura ").ToString & _
                           vbNewLine & "   WHERE E.codStructura IN (" & coduriStruc & ")" & vbNewLine & _
                               IIf(_coduriDecont.Length > 0, _
                                   "   " & vbTab & "  AND E.codDecont IN(" & _coduriDecont & ")", "").ToString & vbNewLine & _
                               IIf(_coduriDecont.Length > 0, _
                                   "   ORDER BY E.codStructura, E.Pozitie", _
                                   "   ORDER BY S.Pozitie, E.codStructura, E.Pozitie").ToString

        da.SelectCommand.CommandText = strSql
        da.Fill(dt)
        dt.AcceptChanges()

        Dim dr As DataRow
        Dim filtru As String

        Dim contor As Integer

        Dim rowF As DSRapoarte.FisaTehnicaRow
        _DSRap.FisaTehnica.Clear()


        ''parcurge toata tabela si ordoneaza dupa DenumireFisa si se uita daca deja exista sau nu exista randul respectiv in dataset --------
        contor = 0
        ' Only rows with a non-blank DenumireFisa become sheets. The filter matches an existing
        ' FisaTehnica row on all fifteen specification fields plus Denumire. A null field is
        ' compared as '' because values are stored through ToString below, so null and empty match
        ' the same sheet.
        For Each dr In dt.Select("LEN(TRIM(DenumireFisa))>0", "AutoNr")
            filtru = "TRUE"
            For Each colonana As DataColumn In dt.Columns
                Select Case colonana.ColumnName
                    Case "Alte", "AltePr", "ConditiiG", "ConditiiGPr", "ConditiiS", "ConditiiSPr", _
                          "Parametrii", "ParametriiPr", "Specificatii", "SpecificatiiPr", _
                          "ConditiiGProducator", "ConditiiSProducator", "ParametriiProducator", _
                          "SpecificatiiProducator", "AlteProducator"
                        filtru &= " AND " & colonana.ColumnName
                        If IsDBNull(dr(colonana.ColumnName)) Then
                            filtru &= "=''"

                        Else
                            filtru &= "='" & OptimizareStrForSql(dr(colonana.ColumnName).ToString, True) & "'"

                        End If

                    Case "DenumireFisa"
                        filtru &= " AND Denumire"
                        If IsDBNull(dr(colonana.ColumnName)) Then
                            filtru &= " IS NULL"

                        Else
                            filtru &= "='" & OptimizareStrForSql(dr(colonana.ColumnName).ToString, True) & "'"

                        End If

                End Select
            Next colonana

            ' Example: equipment A, B, C where A and C share every field gives two sheets. Sheet 1
            ' holds "A" and "C" on separate lines with Pozitie 1, and B is sheet 2.
            If _DSRap.FisaTehnica.Select(filtru).Length > 0 Then
                ''inseamna ca deja exista un articol cu specificatille COMUNE, in care Lista_Echipamente e continuata cu current row
                rowF = _DSRap.FisaTehnica.Select(filtru)(0)
                rowF.DennumireEchipament &= vbCrLf
            Else
                rowF = _DSRap.FisaTehnica.NewFisaTehnicaRow
                contor += 1
                _DSRap.FisaTehnica.AddFisaTehnicaRow(rowF)
                _DSRap.FisaTehnica.AcceptChanges()
                rowF.DennumireEchipament = ""
                rowF.Pozitie = contor
            End If

            ' Equipment names of a merged sheet are joined by line breaks; the separator was added
            ' above only when the sheet already existed.
            rowF.DennumireEchipament &= dr("Denumire").ToString
            rowF.Denumire = dr("DenumireFisa").ToString

            For Each colonana As DataColumn In dt.Columns
                Select Case colonana.ColumnName
                    Case "Alte", "AltePr", "ConditiiG", "ConditiiGPr", "ConditiiS", "ConditiiSPr", _
                          "Parametrii", "ParametriiPr", "Specificatii", "SpecificatiiPr", _
                          "ConditiiGProducator", "ConditiiSProducator", "ParametriiProducator", _
                          "SpecificatiiProducator", "AlteProducator", _
                          "DenumireListaEchipament"
                        ' Copying happens for every matched row, so a merged sheet keeps
                        ' DenumireListaEchipament from the last equipment merged into it.
                        rowF(colonana.ColumnName) = dr(colonana.ColumnName).ToString

                End Select
            Next colonana
        Next dr

        ' After the loop contor holds the number of distinct sheets, and every sheet stores that
        ' total.
        For Each rowF In _DSRap.FisaTehnica.Rows
            rowF.NumarFise = contor

        Next rowF


        ' The command reuses the report connection and takes its timeout from the connection's
        ' timeout; both header fills share it.
        cmd = New SqlClient.SqlCommand("", cnn)
        cmd.CommandTimeout = cnn.ConnectionTimeout

        Fill_AntetRaport(cmd, linieOptiuni)
        Fill_ElementeAntet(cmd, linieOptiuni)

    End Sub

    ''' <summary>
    ''' Returns a landscape crr11 document, or Nothing when FILL_C11 left Tabel_C11 empty. It marks
    ''' the options row as opened for C11. A set Furnizor_Afisare selects "2008"; otherwise TipHG is
    ''' "2016".
    ''' </summary>
    Private ReadOnly Property getC11() As Object
        Get
            Dim rap11 As crr11
            Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow

            linieOptiuni = _DSRap.OptiuniRaportare.Rows(0)
            FILL_C11(linieOptiuni)

            linieOptiuni.RaportDeschis = "C11"
            linieOptiuni.TipAM = False

            ''se verifica care hotarare respecta structura: HG/2008 sau H.G./2016
            If Not linieOptiuni.Furnizor_Afisare Then
                linieOptiuni.TipHG = "2016"
            Else
                linieOptiuni.TipHG = "2008"
            End If

            If _DSRap.Tabel_C11.Count > 0 Then
                Dim nivelStructuraCurenta As Long
                rap11 = New crr11

                formatareIdentificatorAntet("Landscape", "mare", "C11", linieOptiuni, CObj(rap11))
                formatareIdentificatorFooter("Landscape", "mare", "C11", linieOptiuni, CObj(rap11))
                incarcaPozeImaginiInRapoarte(True, linieOptiuni, rap11.sectiunePozaStampilaTrial.ReportObjects.Item(0), rap11.spatiuStampila)

                formatareCuloareLiniiRaport(rap11.ReportDefinition.Sections, rap11.Subreports, linieOptiuni.Culoare_linii_tabel)
                formatareCuloareLiniiSubraport(rap11.Subreports.Item("_IdentificatorLandscape.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                formatareCuloareLiniiSubraport(rap11.Subreports.Item("_IdentificatorLandscapeSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)

                ''formatare fontul tuturor TextObiect-urilor din document ------------------------------------------
                formatareFontTextObject(rap11.ReportDefinition.Sections, rap11.Subreports, linieOptiuni.Font_Tip, linieOptiuni.Font_Size, _exportRaptDinDosRap, linieOptiuni)

                ' When codes are hidden, the two sections holding them are reformatted by
                ' formatareC11_F4faraSimbol.
                If Not linieOptiuni.Coduri_afisare Then
                    formatareC11_F4faraSimbol(rap11.ReportDefinition.Sections("Section6"))
                    formatareC11_F4faraSimbol(rap11.ReportDefinition.Sections("DetailSection2"))
                End If

                ''setare Titlu Raport Principal---------------------------------------------------------------------
                setTitluRaport(11, "", linieOptiuni)
                nivelStructuraCurenta = getLongValue(executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructura))

                '' setam titlul raportului
                getTitluRaportDecont(nivelStructuraCurenta, linieOptiuni)

                ' For level 1008 the displayed name is the first visible Lista_echipamente_Text
                ' header element, and indexing (0) throws if none is visible; other levels show
                ' "C11", set into RaportDeschis above.
                If nivelStructuraCurenta = 1008 Then
                    linieOptiuni.Denumire_Raport_Afisata = getStringValue(_DSRap.ElementeAntetRaport.Select("DenumireOptiune='Lista_echipamente_Text' AND Vizibil=True")(0)("ValoareElement"))
                Else
                    linieOptiuni.Denumire_Raport_Afisata = linieOptiuni.RaportDeschis
                End If

                rap11.SetDataSource(_DSRap)

                Return rap11
            Else
                Return Nothing
            End If
        End Get
    End Property

End Class
