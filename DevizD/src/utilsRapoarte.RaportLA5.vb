' Builds the data behind the LA5 estimate report and the DPU paper report, all inside the shared
' _DSRap dataset, using the fields _coduriDecont, _codStructura and _codStructuraProiect. FILL_LA5
' first fills the estimate body (tmpCorpDeviz), once per quantity column when settlement codes are
' set. It then fills the estimate header rows, the recapitulation and indices, and, for
' settlements, the decont parameters with their K factors. All of this runs on one connection and
' transaction that is rolled back at the end, so writes the calculation helpers make through it
' are discarded. getDPU fills the DPU tables and returns a formatted Crystal report bound to
' _DSRap, or Nothing when there is no data. Option Compare Text makes string tests such as
' Moneda_Tip = "lei" case-insensitive.
Option Compare Text

Imports System.Data.DataTableExtensions
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports System.Linq
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine


Imports GarneTo.Utilitare.utilEdDev

Partial Public Class utilsRapoarte

#Region "FILL"

    ''' <summary>
    ''' Fills _DSRap for the LA5 report and writes CursEuro, NumarDevizeAfisateInC5 and TVA back
    ''' into the options row. When _coduriDecont is not empty, the body and header come from
    ''' settlement tables rather than plain estimate tables.
    ''' </summary>
    Public Sub FILL_LA5(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)

        Dim stringOrdonareDeviz As String = ""
        ' The result is a comma-separated list of estimate codes; it is pasted into IN(...)
        ' clauses below, and a comma in it marks a multi-estimate report.
        stringOrdonareDeviz = getCoduriDeviz()

        Dim sqlTextSelectDetalii As String
        ' Marker that each pass swaps for a WHERE filter or for nothing; it must not appear
        ' anywhere else in the generated SQL, or Replace would change that text too.
        Dim valoareInlocuire As String = "<><><><><><><><><>"  'inlocuit in valoare rescrisa la executie cu WHERE sau gol

        ' The marker sits between the body query and ORDER BY, so every variant keeps the same
        ' sort order.
        sqlTextSelectDetalii = utilEdDev.getSQLSCorpDeviz(stringOrdonareDeviz, _coduriDecont, "0", "") & vbCrLf & " " &
            valoareInlocuire & vbCrLf & " ORDER BY " & utilEdDev.getCorpDevizOrderByColumns("CDNF.", 1)

        Dim dbConDeviz As New SqlClient.SqlConnection(_DataBaseConnectionString)
        dbConDeviz.Open()
        Dim trDeviz As SqlClient.SqlTransaction = dbConDeviz.BeginTransaction
        Dim sqlCmdDeviz As New SqlClient.SqlCommand("", dbConDeviz, trDeviz)
        ' The command gets as long as the connection timeout, since the queries below can be slow
        ' for large estimates.
        sqlCmdDeviz.CommandTimeout = dbConDeviz.ConnectionTimeout
        Dim sqlDAdDeviz As New SqlClient.SqlDataAdapter(sqlCmdDeviz)

        ' Cleared before the Try, so a failure later never leaves rows from an earlier report in
        ' the table.
        _DSRap.tmpCorpDeviz.Clear()

        Try

            ' umplere deviz
            'tabelul  primar

            Dim primulDecont As Boolean = True

            ModificaExpandatGrupResursaOfertare(stringOrdonareDeviz, _coduriDecont, sqlCmdDeviz, linieOptiuni)

            ' Settlement mode: the quantities are recalculated and the body is loaded once per
            ' quantity column, merging each pass into tmpCorpDeviz.
            If _coduriDecont.Length > 0 Then

                ' Sets quantity column "0" from the contracted quantity inside the transaction,
                ' before the settlement amounts are calculated on offered prices.
                GarneTo.Utilitare.utilCalculDecontDeviz.ModificCantitateDecont(_coduriDecont, stringOrdonareDeviz,
                                                                                 "0", utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateContractata,
                                                                                 dbConDeviz, trDeviz)

                utilCalculDecontDeviz.CalculareDeconturi(dbConDeviz, trDeviz, _coduriDecont,
                     utilCalculDecontDeviz.tipPreturiCalculDecont.preturiOfertate, True)

                'încărcarea celelalte coloane
                For Each t As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(dbConDeviz, trDeviz, linieOptiuni, _codStructura)

                    ' Recomputes the quantities for type t, so the following select reads values
                    ' for this column.
                    utilCalculDecontDeviz.ModificCantitateDecont(_coduriDecont, stringOrdonareDeviz, t.ToString,
                                                                 utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateContractata,
                                                                 dbConDeviz, trDeviz)

                    ' The Adeviz pass keeps only rows with a nonzero Ad_0; every other pass keeps
                    ' rows with a nonzero Ofe_0.
                    If t = utilCalculDecontDeviz.tipCantitateCalculDecont.CantitateAdeviz Then
                        sqlDAdDeviz.SelectCommand.CommandText = sqlTextSelectDetalii.Replace(valoareInlocuire, "WHERE NOT( Ad_0 IS NULL) AND  Ad_0<>0")
                    Else
                        sqlDAdDeviz.SelectCommand.CommandText = sqlTextSelectDetalii.Replace(valoareInlocuire, "WHERE NOT(Ofe_0 IS NULL) AND Ofe_0<>0")
                    End If


                    'încărcarea primei cantități, si stergerea a ce a fost pe deconturile nefolosite
                    If primulDecont Then
                        ' The first pass loads straight into the report table; later passes must
                        ' be renumbered against it.
                        _DSRap.tmpCorpDeviz.Clear()
                        sqlDAdDeviz.Fill(_DSRap.tmpCorpDeviz)
                    Else
                        ' Later passes load into a scratch table so their positions can be moved
                        ' after the positions already present.
                        Dim tmpDSRap As New DSRapoarte.tmpCorpDevizDataTable
                        sqlDAdDeviz.Fill(tmpDSRap)

                        Dim codDecontAnterior As Int64 = 0
                        Dim codDevizAnterior As Int64 = 0
                        Dim PozitieActualAnt As Int64 = 0
                        Dim PozitieActualCurent As Int64 = 0
                        ' Only rows with a nonzero Cnt_0 are merged, sorted by decont, estimate
                        ' and position so the renumbering below sees each group in order.
                        For Each linieCorpTmp As DSRapoarte.tmpCorpDevizRow In tmpDSRap.Select("NOT(Cnt_0 IS NULL) AND Cnt_0<>0", _
                                                                                      "codDecont, codDeviz, Poz_0")


                            Dim filtru_query_select_utilizate = "codDecont=" &
                                    CStr(linieCorpTmp.codDecont) &
                                    " AND codDeviz=" & linieCorpTmp.CodDeviz
                            ' On a new decont/estimate pair, numbering resumes after the highest
                            ' Poz_0 already in the report table for that pair. The
                            ' previous-position marker is set to the row's own Poz_0 minus 1, so
                            ' the first row always counts as a new position. Example: existing max
                            ' 12, incoming Poz_0 3,3,4 gives 13,13,14.
                            If (codDecontAnterior = linieCorpTmp.codDecont And codDevizAnterior = linieCorpTmp.CodDeviz) Then
                            Else
                                'am schimbat cod deviz si/sau decont
                                PozitieActualCurent = getLongValue(_DSRap.tmpCorpDeviz.Compute(
                                "MAX(Poz_0)", filtru_query_select_utilizate))
                                PozitieActualAnt = getLongValue(linieCorpTmp.Poz_0) - 1
                                codDecontAnterior = linieCorpTmp.codDecont
                                codDevizAnterior = linieCorpTmp.CodDeviz
                            End If
                            ' Rows that shared an original position keep sharing one new position;
                            ' each change of the original Poz_0 moves the counter up by one.
                            If PozitieActualAnt <> getLongValue(linieCorpTmp.Poz_0) Then
                                PozitieActualAnt = getLongValue(linieCorpTmp.Poz_0)
                                PozitieActualCurent = PozitieActualCurent + 1
                            End If
                            linieCorpTmp.Poz_0 = PozitieActualCurent
                            ' The row is marked unchanged before ImportRow copies it, so the
                            ' report table receives it without a pending modification.
                            linieCorpTmp.AcceptChanges()
                            _DSRap.tmpCorpDeviz.ImportRow(linieCorpTmp)

                        Next
                    End If
                    ' Always results in False, so only the first column pass loads directly.
                    primulDecont = primulDecont And False
                Next


            Else
                'SE LUCREAZĂ CU OFERTA MATEIALE CURENTĂ și se asumă ofertă

                sqlDAdDeviz.SelectCommand.CommandText = sqlTextSelectDetalii.Replace(valoareInlocuire, "")


                ' Without settlements, the current offer is loaded in one pass with no filter.
                _DSRap.tmpCorpDeviz.Clear()
                sqlDAdDeviz.Fill(_DSRap.tmpCorpDeviz)

            End If
            Dim ExpandatGPU As Boolean = False
            Dim ScdafisareDetaliiCalcul As Boolean = False
            Dim SdafisareManEst As Boolean = False

            ' Reading a null typed column throws, so the empty Catch leaves the default False in
            ' place; the two blocks below work the same way.
            Try
                If Not IsDBNull(linieOptiuni.Pozitie_detalii_calcul_Afisare) Then
                    ExpandatGPU = linieOptiuni.Pozitie_detalii_calcul_Afisare
                End If
            Catch ex As Exception
            End Try

            Try
                If Not IsDBNull(linieOptiuni.Pozitie_in_reteta_Afisare) Then
                    ScdafisareDetaliiCalcul = linieOptiuni.Pozitie_in_reteta_Afisare
                End If
            Catch ex As Exception
            End Try
            Try
                If Not IsDBNull(linieOptiuni.Pozitie_resursa_explicitata_Afisare) Then
                    SdafisareManEst = linieOptiuni.Pozitie_resursa_explicitata_Afisare
                End If
            Catch ex As Exception
            End Try

            Dim cursEuro As Decimal = 0

            ' The euro rate always comes from the structure row, overwriting whatever the options
            ' row held.
            linieOptiuni.CursEuro = getDecimalValue(utilDB.executeScalar("SELECT cursEuro FROM Structura WHERE codStructura=" &
                                                                         _codStructura, sqlCmdDeviz))
            ' For lei the rate is used as is; otherwise its reciprocal converts to euro. For
            ' example, a rate of 5 gives 0.2, and a rate of 0 makes the division throw.
            If linieOptiuni.Moneda_Tip = "lei" Then
                cursEuro = linieOptiuni.CursEuro
            Else
                cursEuro = 1 / linieOptiuni.CursEuro
            End If

            ' Positions are numbered by row only when working on settlements.
            Dim pozitieDupaRow As Boolean = _coduriDecont <> ""
            utilEdDev.SetExpressionsCorpDeviz(pozitieDupaRow, _DSRap.tmpCorpDeviz, linieOptiuni.Moneda_Tip, cursEuro, "0",
                               ExpandatGPU, ScdafisareDetaliiCalcul, SdafisareManEst, getColoaneCantitati(dbConDeviz, trDeviz, linieOptiuni, _codStructura),
                               False, False, True, 0, 0, 0)

            ' This must run after SetExpressionsCorpDeviz, because it prefixes the expression that
            ' call sets. The Boolean option is concatenated as True/False text, so rows with Sursa
            ' 'L' expand only when explicit material display is on.
            _DSRap.tmpCorpDeviz.ExpandatColumn.Expression = "IIF(Sursa='L', " & linieOptiuni.Material_explicitat_Afisare & ", TRUE) AND " &
                                                             _DSRap.tmpCorpDeviz.ExpandatColumn.Expression

            setExpression_tmpCorpDeviz(_DSRap, linieOptiuni.Detalii_Reteta_articole_Afisare,
                                       linieOptiuni.VadMatdinLista, False)


            ' toate pozitiile vor fi legate de cele din corp existent; 
            ' daca este decont folosim deviz alft folosim recap deviz

            Dim supraTabela As String = "Deviz"
            ' Plain estimates read Deviz and Recapitulatie with a constant decont code 0;
            ' settlements read the link table and RecapitulatieDecont, which carries its own
            ' codDecont.
            Dim tabelPrincipal As String = "Recapitulatie"
            Dim codDecontStandard As String = "0 AS codDecont, "
            If _coduriDecont <> "" Then
                supraTabela = "Link_Decont_Deviz"
                tabelPrincipal = "RecapitulatieDecont"
                codDecontStandard = "" '"" va lua decontul implicit
            End If


            ' Each header row gets the positions of its estimate, its parent object and that
            ' object's parent investment, by walking codParinte up two levels. The rows are
            ' ordered investment, object, estimate.
            sqlTextSelectDetalii = "   SELECT " & codDecontStandard & supraTabela & ".*, StrInv.Pozitie AS PozInv, StrOb.Pozitie AS PozOb, StrDev.Pozitie AS PozDev" & vbCrLf &
            "   FROM  " & supraTabela & vbCrLf &
            "       LEFT JOIN Deviz AS D" & vbCrLf &
            "            ON    " & supraTabela & ".codDeviz=D.codDeviz" & vbCrLf &
            "       LEFT JOIN Structura AS StrDev" & vbCrLf &
            "            ON    D.codStructura=StrDev.codStructura" & vbCrLf &
            "       LEFT JOIN Structura AS StrOb" & vbCrLf &
            "            ON StrDev.codParinte=StrOb.codStructura" & vbCrLf &
            "       LEFT JOIN Structura AS StrInv" & vbCrLf &
            "            ON  StrOb.codParinte=StrInv.codStructura" & vbCrLf &
            "   WHERE " & supraTabela & ".codDeviz IN(" & stringOrdonareDeviz & ")" &
            (IIf(_coduriDecont <> "", " AND " & supraTabela & ".codDecont IN(" & _coduriDecont & ")", ""
                    )).ToString & vbCrLf &
            "   ORDER BY StrInv.Pozitie, StrOb.Pozitie, StrDev.Pozitie"


            sqlDAdDeviz.SelectCommand.CommandText = sqlTextSelectDetalii

            _DSRap.Deviz.Clear()
            sqlDAdDeviz.Fill(_DSRap.Deviz)

            FillRecapitulatie(linieOptiuni, sqlDAdDeviz, stringOrdonareDeviz, _coduriDecont, codDecontStandard, _
                              tabelPrincipal, supraTabela)

            ' Only the difference between one estimate and several reaches the report: several
            ' become 10 and one stays 1.
            If stringOrdonareDeviz.Contains(",") Then
                linieOptiuni.NumarDevizeAfisateInC5 = 10
            Else
                linieOptiuni.NumarDevizeAfisateInC5 = 1
            End If


            ' The P91 flag is read from the project-level structure, not from the current estimate
            ' structure.
            Dim parPP91 As Boolean = getBoolValue(utilDB.executeScalar("SELECT P91 FROM Structura WHERE codStructura=" & _
                                                 _codStructuraProiect, sqlCmdDeviz))
            FillIndiciRecapitulatie(linieOptiuni, sqlDAdDeviz, tipRaportC5.LA5, stringOrdonareDeviz, _coduriDecont, _
                                    cursEuro, parPP91, False)

            Dim totalCheiem As Decimal = 0

            ' Distributed recapitulation raises each direct cost by its own percentage surcharge;
            ' for example, material 1000 with SporMat 10 becomes 1100. Otherwise the four costs
            ' are summed as they are and the recapitulation values are forced to 0.
            If linieOptiuni.Recapitulatie_Tip = "Distribuita" Then
                _DSRap.Deviz.ValoareDirectaTotalaColumn.Expression = "ISNULL(CheltDirMaterial,0)*(1+ISNULL(SporMat,0)/100)+" &
                                                                     "ISNULL(CheltDirManopera ,0)*(1+ISNULL(SporMan,0)/100)+" &
                                                                     "ISNULL(CheltDirUtilaj  ,0)*(1+ISNULL(SporUti,0)/100)+" &
                                                                     "ISNULL(CheltDirTransport,0)*(1+ISNULL(SporTra,0)/100)"

            Else
                _DSRap.Deviz.ValoareDirectaTotalaColumn.Expression = "ISNULL(CheltDirMaterial,0)+" &
                                                                     "ISNULL(CheltDirManopera,0)+" &
                                                                     "ISNULL(CheltDirUtilaj,0)+" &
                                                                     "ISNULL(CheltDirTransport,0)"
                _DSRap.tmpJoinLinkRecapitulatiiIndici.ValoareRecapColumn.Expression = "0"
            End If


            ' Adds the direct total of all header rows to the sum of the recapitulation values; in
            ' the non-distributed case that second term is 0.
            totalCheiem = getDecimalValue(_DSRap.Deviz.Compute("SUM(ValoareDirectaTotala)", "")) +
                          getDecimalValue(_DSRap.tmpJoinLinkRecapitulatiiIndici.Compute("SUM(ValoareRecap)", ""))

            If _coduriDecont.Length > 0 Then
                ' Pairs each settlement with its estimate link, putting the settlement's exchange
                ' rate and date next to the offer's rate and date.
                sqlTextSelectDetalii = "   SELECT LDD.codDecont, LDD.codDeviz, D.TipDecont, " & vbCrLf &
                "       D.cursEuro AS CursDecont, LDD.cursEuro AS CursOferta, " & vbCrLf &
                "       D.DataCurs AS DataCursDecont, LDD.DataCurs As DataCursOferta,  " & vbCrLf &
                "       D.Data" & vbCrLf &
                "   FROM Link_Decont_Deviz LDD INNER JOIN Decont D ON LDD.codDecont=D.codDecont " & vbCrLf &
                "   WHERE LDD.codDeviz IN(" & stringOrdonareDeviz & ")" & _
                (IIf(_coduriDecont <> "", " AND LDD.codDecont IN(" & _coduriDecont & ")", ""
                    )).ToString

                sqlDAdDeviz.SelectCommand.CommandText = sqlTextSelectDetalii
                sqlDAdDeviz.Fill(_DSRap.ParametriDecont)

                'calculăm Factorii k

                For Each linieParamDecnt As DSRapoarte.ParametriDecontRow In _DSRap.ParametriDecont
                    ' K factors are calculated only for polynomially updated deconts. Other rows keep the
                    ' values they were filled with.
                    Select Case linieParamDecnt.tipDecont
                        ' Only polynomially updated settlements get K factors; other types keep
                        ' the values they were filled with.
                        Case enum_tipDecont.ActualizatPolinomial
                            Dim rezCalcul As New RezultatActualizareK
                            Dim tipCalcululdAColoarne As utilCalculDecontDeviz.tipRecapitulatie
                            ' If the option text matches none of the three choices, the
                            ' calculation type stays at its enum default of zero.
                            If linieOptiuni.Factor_K_foloseste_in_formula_de_calcul_Tip = "Cheltuieli directe" Then
                                tipCalcululdAColoarne = utilCalculDecontDeviz.tipRecapitulatie.cheltDirecte

                            ElseIf linieOptiuni.Factor_K_foloseste_in_formula_de_calcul_Tip = "Total inclusiv cheltuieli directe" Then
                                tipCalcululdAColoarne = utilCalculDecontDeviz.tipRecapitulatie.totalInclusivCD
                            ElseIf linieOptiuni.Factor_K_foloseste_in_formula_de_calcul_Tip = "Total inclusiv profit" Then
                                tipCalcululdAColoarne = utilCalculDecontDeviz.tipRecapitulatie.totalInclusivProfit
                            End If

                            ' Calculated in the report currency at the structure euro rate read
                            ' above, on the same transaction, so quantities changed earlier are
                            ' seen.
                            rezCalcul = RezultatActualizareK.claculFactoriK(linieParamDecnt.codDecont, linieParamDecnt.codDeviz,
                                                                                                  tipCalcululdAColoarne, 0, _
                                                                                                  dbConDeviz, trDeviz, linieOptiuni.MonedaRaport, _
                                                                                                  linieOptiuni.CursEuro, True)
                            linieParamDecnt.a1 = rezCalcul.a1
                            linieParamDecnt.k1 = rezCalcul.k1
                            linieParamDecnt.a2 = rezCalcul.a2
                            linieParamDecnt.k2 = rezCalcul.k2
                            linieParamDecnt.a3 = rezCalcul.a3
                            linieParamDecnt.k3 = rezCalcul.k3
                            linieParamDecnt.a4 = rezCalcul.a4
                            linieParamDecnt.k4 = rezCalcul.k4
                            'initializare coloane C/E/S/U/T la valoarea cumulata totala
                            linieParamDecnt.C = rezCalcul.C
                            linieParamDecnt.C0 = rezCalcul.C0
                            linieParamDecnt.E = rezCalcul.E
                            linieParamDecnt.E0 = rezCalcul.E0
                            linieParamDecnt.S = rezCalcul.S
                            linieParamDecnt.S0 = rezCalcul.S0
                            linieParamDecnt.M0 = rezCalcul.M0
                            linieParamDecnt.Msp = rezCalcul.Msp
                            ' Mind the name mapping here: mzero takes mo, tzero takes T0, and T0
                            ' takes Total0.
                            linieParamDecnt.mzero = rezCalcul.mo
                            linieParamDecnt.U0 = rezCalcul.U0
                            linieParamDecnt.tzero = rezCalcul.T0
                            linieParamDecnt.T0 = rezCalcul.Total0

                        Case Else
                    End Select

                Next

            End If

        Finally
            ' The rollback discards every change made through the transaction; any error it
            ' raises, such as on an already finished transaction, is ignored so the connection
            ' still closes.
            Try
                trDeviz.Rollback()
            Catch

            End Try
            dbConDeviz.Close()
        End Try

        ' Header fields are filled after the data transaction has ended, using the same command
        ' object.
        Fill_AntetRaport(sqlCmdDeviz, linieOptiuni)
        Fill_ElementeAntet(sqlCmdDeviz, linieOptiuni)

        If _coduriDecont.Length > 0 Then
            ' 24 is passed as the fallback argument. With several settlement codes, the scalar
            ' query returns the VAT of only one matching link row.
            linieOptiuni.TVA = getDecimalValue(utilDB.executeScalar("SELECT Tva FROM Link_Decont_Deviz WHERE codDecont IN(" &
                                            _coduriDecont & ")", dbConDeviz), 24)

        Else
            linieOptiuni.TVA = getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" &
                               _codStructura, dbConDeviz), 24)
        End If

    End Sub

#End Region

#Region "Export Rapoarte"

#Region "export in format hartie"


    ''' <summary>
    ''' Fills the DPU data, then builds a portrait Crystal report over the whole _DSRap dataset. It
    ''' returns Nothing when Tabel_DPU_R is empty.
    ''' </summary>
    Private ReadOnly Property getDPU()
        Get

            Dim linieOptiuniRap As DSRapoarte.OptiuniRaportareRow
            ' Uses the first options row; an empty OptiuniRaportare table makes this index throw.
            linieOptiuniRap = _DSRap.OptiuniRaportare.Select()(0)

            FILL_DPU(linieOptiuniRap)
            If _DSRap.Tabel_DPU_R.Count > 0 Then
                Dim _rap As New crrDPU
                _rap.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait


                ' The header and footer identifiers are formatted for portrait layout, matching
                ' the paper orientation set above.
                formatareIdentificatorAntet("Portret", "", "DPU", linieOptiuniRap, CObj(_rap))
                formatareIdentificatorFooter("Portret", "", "DPU", linieOptiuniRap, CObj(_rap))

                ' Places the stamp or trial image into the report's first object in the stamp
                ' section.
                incarcaPozeImaginiInRapoarte(False, linieOptiuniRap,
                                             _rap.sectiunePozaStampilaTrial.ReportObjects(0),
                                             _rap.spatiuStampila)

                formatareCuloareLiniiRaport(_rap.ReportDefinition.Sections, _rap.Subreports, linieOptiuniRap.Culoare_linii_tabel)

                ' The identifier subreports are looked up by file name, so renaming those .rpt
                ' files breaks these calls.
                formatareCuloareLiniiSubraport(_rap.Subreports("_IdentificatorPortret.rpt"),
                                                linieOptiuniRap.Culoare_linii_identificator, linieOptiuniRap)

                formatareCuloareLiniiSubraport(_rap.Subreports("_IdentificatorPortretSubsol.rpt"),
                                                linieOptiuniRap.Culoare_linii_identificator, linieOptiuniRap)

                formatareFontTextObject(_rap.ReportDefinition.Sections, _rap.Subreports,
                                         linieOptiuniRap.Font_Tip, linieOptiuniRap.Font_Size,
                                         _exportRaptDinDosRap, linieOptiuniRap)

                ' The data source is set only after all formatting is done, and the report is then
                ' returned to the caller unprinted.
                _rap.SetDataSource(_DSRap)
                Return _rap
            Else
                Return Nothing

            End If

        End Get
    End Property

#End Region
#End Region


End Class
