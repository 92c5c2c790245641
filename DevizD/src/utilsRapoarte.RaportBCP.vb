' Builds the Tabel_BCP rows of _DSRap for the Structura tree rooted at _codStructuraSursa, then
' fills the report header through the same connection. The root and all descendant Structura rows
' are loaded once, and the hierarchy is then walked in memory: direct children with Nivel in
' 101..1000 become section rows, their Nivel 1001 and Nivel 1008 children become detail rows, and
' each detail's dated decont children become either one row per in-period decont or one aggregated
' row for earlier ones. Amounts flow upward from decont to detail, section and the TOTAL row,
' while a separate TVA row collects percentage-based tax and a Total General row adds the two per
' column. For Nivel 1001 children the decont amounts come from utilCalculDecontDeviz calls made
' inside a serializable transaction that is rolled back in every case; Nivel 1008 amounts are read
' straight from the loaded rows. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte


    ''' <summary>
    ''' Fills _DSRap.Tabel_BCP for the period dataInceput..datasfarsit using the decimals and the
    ''' Valoare_deconturi_anterioare_explicit switch from linieOptiuni. Decont rows dated after
    ''' datasfarsit are ignored, rows before dataInceput are treated as earlier deconts, and rows
    ''' inside the period are listed one by one.
    ''' </summary>
    Private Sub FILL_BCP(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal dataInceput As DateTime, ByVal datasfarsit As DateTime)
        ' Every query, calculation call and header fill in this method shares this single
        ' connection; the 240 argument is passed through to utilDB unchanged.
        Dim conn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString(utilDB.denumireBazaDate, 240))
        Dim daStructuri As SqlClient.SqlDataAdapter
        Dim CodStructura As String = _codStructuraSursa.ToString
        Dim dupaTip As Boolean = False
        Dim filtruTip As Boolean = False
        Dim codSubstructurileFiltrate As String = ""

        Dim conditie As String
        Dim tblStructuri As DataTable
        Dim genericFormat As String


        ' The returned text is the list of descendant codes of the root, with both filter flags
        ' off and no filtered code list; an empty result leaves only the root code in the IN list.
        conditie = GarneTo.Utilitare.UtilInv.getCoduriSubStructuri(CodStructura, dupaTip, filtruTip, codSubstructurileFiltrate)
        If conditie.Length > 0 Then
            conditie = ", " & conditie
        End If
        ' The root code is always placed first, so the IN list holds the root alone or the root
        ' followed by its descendants, for example "7, 12, 13".
        conditie = _codStructuraSursa & conditie
        tblStructuri = New DataTable
        daStructuri = New SqlClient.SqlDataAdapter("", conn)
        ' All later hierarchy lookups use DataTable.Select on this in-memory copy, so the tree is
        ' read from the database exactly once per report.
        daStructuri.SelectCommand.CommandText = "SELECT * FROM Structura WHERE codStructura IN(" & conditie & ")"
        ' DataAdapter.Fill opens a closed connection and closes it again afterwards, which is why
        ' the explicit Open and the transaction come only after this load.
        daStructuri.Fill(tblStructuri)
        ' A single format string, derived from the option's decimal count, is used for every text
        ' column written below.
        genericFormat = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Pret_total)
        conn.Open()
        Dim tran As SqlClient.SqlTransaction
        tran = Nothing
        ' The serializable transaction is passed to every scalar query and calculation call so
        ' they all see the same data; the Finally block rolls it back, so nothing written inside
        ' it is kept.
        tran = conn.BeginTransaction(IsolationLevel.Serializable)
        Try

            Dim rowTotalAF, rowTVAAF, rowTotalGeneralAF, rowGolAF As DSRapoarte.Tabel_BCPRow
            Dim linieStructura As DataRow
            Dim nrSectiune As Long
            Dim linieStructuraFiltrata As DataRow

            ' The three summary rows are created here but added to the table only at the end, so
            ' they print after all section and detail rows while their _Dec columns accumulate
            ' during the walk.
            rowTotalAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
            ' Select(...)(0) throws when the root code is absent from the loaded table; the Catch
            ' then closes the connection and rethrows.
            linieStructura = tblStructuri.Select("codStructura=" & _codStructuraSursa)(0)
            With rowTotalAF
                .FontSizeIncrement = 2
                .Bold = True
                ' An empty NrCRT on the TOTAL row makes section numbers start without a prefix,
                ' giving "1.", "2." and so on.
                .NrCRT = ""
                .Denumire = "   TOTAL (fara TVA)"
                .DataAfisata = ""
                .ValoareContract_Dec = 0
                .Renuntat_Dec = 0
                .Decontat_Dec = 0
                .Suplimentat_Dec = 0
                .Executat_Dec = 0
                .Rest_Dec = 0
            End With

            ' The TVA row never gets amounts directly from the data; each column is the sum of
            ' amount * TVA / 100 over the rows that feed it.
            rowTVAAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
            With rowTVAAF
                .FontSizeIncrement = 2
                .Bold = True
                .NrCRT = ""
                .Denumire = "   TVA"
                .DataAfisata = ""
                .ValoareContract_Dec = 0
                .Renuntat_Dec = 0
                .Decontat_Dec = 0
                .Suplimentat_Dec = 0
                .Executat_Dec = 0
                .Rest_Dec = 0
            End With

            rowTotalGeneralAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
            With rowTotalGeneralAF
                .FontSizeIncrement = 2
                .Bold = True
                .NrCRT = ""
                .Denumire = "   Total General"
                .DataAfisata = ""
                .ValoareContract_Dec = 0
                .Renuntat_Dec = 0
                .Decontat_Dec = 0
                .Suplimentat_Dec = 0
                .Executat_Dec = 0
                .Rest_Dec = 0
            End With
            ' nrSectiune counts only children that pass the Nivel filter, so skipped children
            ' leave no gap in the numbering.
            nrSectiune = 0
            ' Only direct children of the root are considered; deeper descendants are reached
            ' through the inner loops.
            For Each linieStructuraFiltrata In tblStructuri.Select("codParinte=" & linieStructura("codStructura").ToString)
                ' Nivel values 101 through 1000 inclusive qualify; for example 100 is skipped
                ' while 1000 is kept.
                If CLng(linieStructuraFiltrata("Nivel")) > 100L AndAlso CLng(linieStructuraFiltrata("Nivel")) <= 1000L Then
                    Dim rowFilialaAF As DSRapoarte.Tabel_BCPRow


                    Dim nrVinst As Long


                    nrSectiune += 1
                    rowFilialaAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
                    ' The section row is added before its details so that it precedes them in
                    ' table order; its _Dec totals are filled in after the inner loops finish.
                    _DSRap.Tabel_BCP.AddTabel_BCPRow(rowFilialaAF)
                    With rowFilialaAF
                        .FontSizeIncrement = 0
                        .Bold = False
                        ' With the empty TOTAL prefix, the third qualifying section gets NrCRT
                        ' "3.".
                        .NrCRT = rowTotalAF.NrCRT & nrSectiune & "."
                        .Denumire = linieStructuraFiltrata("Denumire").ToString
                        .DataAfisata = ""
                        .ValoareContract_Dec = 0
                        .Renuntat_Dec = 0
                        .Decontat_Dec = 0
                        .Suplimentat_Dec = 0
                        .Executat_Dec = 0
                        .Rest_Dec = 0
                    End With



                    Dim linieVinst, linieDecont As DataRow
                    Dim codDevizul As Long
                    Dim cursEuro As Decimal


                    nrVinst = 0

                    ' Only Nivel 1001 children of the section are handled here; Nivel 1008
                    ' children are handled by the second loop below.
                    For Each linieVinst In tblStructuri.Select("codParinte=" & linieStructuraFiltrata("codStructura").ToString & " AND Nivel=" & CStr(1001L))
                        ' The Deviz code and CursEuro are looked up per child by its codStructura;
                        ' codDevizul is passed to each total calculation and cursEuro is the
                        ' divisor for the EUR conversion.
                        codDevizul = Optim.getLongValue(utilDB.executeScalar("SELECT codDeviz FROM Deviz WHERE codStructura=" & linieVinst("codStructura").ToString, conn, tran))
                        cursEuro = Optim.getDecimalValue(utilDB.executeScalar("SELECT CursEuro FROM Deviz WHERE codStructura=" & linieVinst("codStructura").ToString, conn, tran))

                        nrVinst += 1
                        Dim rowVinst As DSRapoarte.Tabel_BCPRow

                        rowVinst = _DSRap.Tabel_BCP.NewTabel_BCPRow
                        _DSRap.Tabel_BCP.AddTabel_BCPRow(rowVinst)
                        With rowVinst
                            .FontSizeIncrement = 0
                            .Bold = False
                            ' Numbering nests under the section, so the second child of section
                            ' "3." becomes "3.2.".
                            .NrCRT = rowFilialaAF.NrCRT & nrVinst & "."
                            .Denumire = "      " & linieVinst("Denumire").ToString
                            Dim dataCreere As Date = Optim.getDateValue(linieVinst("Data"))
                            ' Day and month are zero-padded to two digits and the year to four,
                            ' giving a dd.MM.yyyy text.
                            .DataAfisata = Format(dataCreere.Day, "00") & "." & Format(dataCreere.Month, "00") & "." & Format(dataCreere.Year, "0000")
                            ' The contract value starts at the row's Valoare; it may be reduced
                            ' below by earlier deconts when the explicit option is off, and
                            ' Rest_Dec is computed only after the decont loop.
                            .ValoareContract_Dec = Optim.getDecimalValue(linieVinst("Valoare"))
                            .Renuntat_Dec = 0
                            .Decontat_Dec = 0
                            .Suplimentat_Dec = 0
                            .Executat_Dec = 0

                        End With

                        ' rowDecont stays Nothing until the first earlier decont appears, so the
                        ' aggregated row is created at most once per Nivel 1001 child and not at
                        ' all when none exist.
                        Dim rowDecont As DSRapoarte.Tabel_BCPRow = Nothing
                        Dim nrDeconturi As Long

                        nrDeconturi = 0
                        ' Sorting by Data puts all earlier deconts before the in-period ones, so
                        ' the aggregated row, when present, is numbered before the individual
                        ' decont rows.
                        For Each linieDecont In tblStructuri.Select("codParinte=" & linieVinst("codStructura").ToString, "Data")
                            ' Deconts dated after datasfarsit are skipped entirely and contribute
                            ' to no total.
                            If Optim.getDateValue(linieDecont("Data")) <= datasfarsit Then
                                Dim codDefinitiv As Long
                                Dim tipDecont As enum_tipDecont
                                Dim TVACascada As Decimal

                                Dim valMaterialeAnterior, valUtilajAnterioara As Decimal
                                Dim valAnterior As Decimal
                                Dim val As clsPreturiResurse
                                Dim valRenuntat As clsPreturiResurse
                                Dim valDecontat As clsPreturiResurse

                                codDefinitiv = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & linieDecont("codStructura").ToString, conn, tran))
                                ' The stored TipDecont number is assigned straight to
                                ' enum_tipDecont, and only the decontEur value changes the
                                ' conversion below.
                                tipDecont = Optim.getLongValue(utilDB.executeScalar("SELECT TipDecont FROM Decont WHERE codStructura=" & linieDecont("codStructura").ToString, conn, tran))
                                ' For non-EUR deconts this value is never applied, because every
                                ' IIf below takes the plain amount in that case.
                                TVACascada = 1
                                If tipDecont = enum_tipDecont.decontEur Then
                                    ' TVACascada is the relative change between the decont's rate
                                    ' and the Deviz rate, and amounts are multiplied by 1 +
                                    ' TVACascada; with a decont rate of 5.0 and a Deviz rate of
                                    ' 4.0 it is 0.25 and 200 becomes 250. A Deviz rate of zero
                                    ' makes this Decimal division throw.
                                    TVACascada = (Optim.getDecimalValue(linieDecont("cursEuro")) / cursEuro) - 1
                                End If

                                ' The decont is calculated with the actual price mode before its
                                ' totals are read, on the same connection and transaction as the
                                ' three reads that follow.
                                utilCalculDecontDeviz.CalculareDeconturi(conn, tran, codDefinitiv.ToString, utilCalculDecontDeviz.tipPreturiCalculDecont.Actuale, True)

                                ' The three totals differ only in the quantity kind:
                                ' preturiActuale feeds valRenuntat, PreturiCalculate feeds
                                ' valDecontat and PreturiEstimateDiferenta feeds val, each
                                ' converted with the decont row's cursEuro.
                                valRenuntat = utilCalculDecontDeviz.getValoareTotalaDecont(conn, tran, codDefinitiv, codDevizul, utilCalculDecontDeviz.tipCantitateCalculDecont.preturiActuale, True, utilCalculDecontDeviz.tipRecapitulatie.Totale, 0, "lei", Optim.getDecimalValue(linieDecont("cursEuro")))
                                valDecontat = utilCalculDecontDeviz.getValoareTotalaDecont(conn, tran, codDefinitiv, codDevizul, utilCalculDecontDeviz.tipCantitateCalculDecont.PreturiCalculate, True, utilCalculDecontDeviz.tipRecapitulatie.Totale, 0, "lei", Optim.getDecimalValue(linieDecont("cursEuro")))
                                val = utilCalculDecontDeviz.getValoareTotalaDecont(conn, tran, codDefinitiv, codDevizul, utilCalculDecontDeviz.tipCantitateCalculDecont.PreturiEstimateDiferenta, True, utilCalculDecontDeviz.tipRecapitulatie.Totale, 0, "lei", Optim.getDecimalValue(linieDecont("cursEuro")))


                                ' Anything dated before dataInceput is treated as an earlier
                                ' decont, whose sums are either subtracted from the contract or
                                ' gathered into one aggregated row.
                                If Optim.getDateValue(linieDecont("Data")) < dataInceput Then
                                    ' Each sum adds the four components Material, Manopera, Utilaj
                                    ' and Transport; valMaterialeAnterior comes from valDecontat,
                                    ' valUtilajAnterioara from valRenuntat and valAnterior from
                                    ' val.
                                    valMaterialeAnterior = valDecontat.Material + valDecontat.Manopera + valDecontat.Utilaj + valDecontat.Transport
                                    valUtilajAnterioara = valRenuntat.Material + valRenuntat.Manopera + valRenuntat.Utilaj + valRenuntat.Transport
                                    valAnterior = val.Material + val.Manopera + val.Utilaj + val.Transport

                                    ' When earlier deconts are not shown explicitly, they only
                                    ' lower the contract value: with Valoare 1000, a valRenuntat
                                    ' sum of 100 and a valDecontat sum of 300, ValoareContract_Dec
                                    ' becomes 600 and no row is emitted for them.
                                    If linieOptiuni.Valoare_deconturi_anterioare_explicit = False Then
                                        rowVinst.ValoareContract_Dec -= Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, (valUtilajAnterioara * (1 + TVACascada)), valUtilajAnterioara))
                                        rowVinst.ValoareContract_Dec -= Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, (valMaterialeAnterior * (1 + TVACascada)), valMaterialeAnterior))
                                    Else
                                        ' The aggregated row is created and added lazily, the
                                        ' first time an earlier decont is met, and takes the next
                                        ' nrDeconturi number under this child.
                                        If rowDecont Is Nothing Then
                                            nrDeconturi += 1
                                            rowDecont = _DSRap.Tabel_BCP.NewTabel_BCPRow
                                            _DSRap.Tabel_BCP.AddTabel_BCPRow(rowDecont)


                                            With rowDecont
                                                .FontSizeIncrement = 0
                                                .Bold = False
                                                .NrCRT = rowVinst.NrCRT & nrDeconturi & "."
                                                ' The aggregated row gets no DataAfisata or Rest_Dec
                                                ' value; its Rest text is set to an empty string
                                                ' below.
                                                .Denumire = "            Deconturi anterioare"
                                                .ValoareContract_Dec = 0
                                                .Renuntat_Dec = 0
                                                .Decontat_Dec = 0
                                                .Suplimentat_Dec = 0
                                                .Executat_Dec = 0
                                            End With
                                        End If

                                        Dim renuntat, decontat, suplimentat, executat As Decimal
                                        ' Each amount is converted by 1 + TVACascada only for EUR
                                        ' deconts; executat is the decontat sum plus the
                                        ' suplimentat sum, for example 300 + 50 = 350.
                                        renuntat = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, (valUtilajAnterioara * (1 + TVACascada)), valUtilajAnterioara))
                                        decontat = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, (valMaterialeAnterior * (1 + TVACascada)), valMaterialeAnterior))
                                        suplimentat = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, (valAnterior * (1 + TVACascada)), valAnterior))
                                        executat = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, ((valMaterialeAnterior + valAnterior) * (1 + TVACascada)), valMaterialeAnterior + valAnterior))

                                        ' The same amounts go both to the aggregated row and to
                                        ' its parent row, so the parent's totals include earlier
                                        ' deconts in this mode.
                                        rowDecont.Renuntat_Dec += renuntat
                                        rowDecont.Decontat_Dec += decontat
                                        rowDecont.Suplimentat_Dec += suplimentat
                                        rowDecont.Executat_Dec += executat
                                        rowVinst.Renuntat_Dec += renuntat
                                        rowVinst.Decontat_Dec += decontat
                                        rowVinst.Suplimentat_Dec += suplimentat
                                        rowVinst.Executat_Dec += executat

                                        ' The texts are rewritten on every earlier decont because
                                        ' the aggregated row keeps accumulating; after the last
                                        ' one they hold its final totals.
                                        rowDecont.ValoareContract = ""
                                        rowDecont.Renuntat = Format(rowDecont.Renuntat_Dec, genericFormat)
                                        rowDecont.Decontat = Format(rowDecont.Decontat_Dec, genericFormat)
                                        rowDecont.Suplimentat = Format(rowDecont.Suplimentat_Dec, genericFormat)
                                        rowDecont.Executat = Format(rowDecont.Executat_Dec, genericFormat)
                                        rowDecont.Rest = ""


                                        rowDecont.AcceptChanges()

                                        Dim TVAIntl As Decimal
                                        TVAIntl = Optim.getDecimalValue(linieDecont("TVA"))
                                        ' The TVA percentage used is Decont.TVA for this decont,
                                        ' found through its codStructura; when that gives zero,
                                        ' the Structura row's own TVA is used instead.
                                        TVAIntl = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Decont WHERE codDecont=(SELECT codDecont FROM Decont WHERE codStructura=" & linieDecont("codStructura").ToString & ")", conn, tran))
                                        If TVAIntl = 0 Then
                                            TVAIntl = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & linieDecont("codStructura").ToString, conn, tran))
                                        End If

                                        ' Tax is the amount times the percentage divided by 100;
                                        ' an executat of 350 at TVA 19 adds 66.5 to the TVA row's
                                        ' Executat column.
                                        rowTVAAF.Renuntat_Dec += CDec(renuntat * TVAIntl) / 100
                                        rowTVAAF.Decontat_Dec += CDec(decontat * TVAIntl) / 100
                                        rowTVAAF.Suplimentat_Dec += CDec(suplimentat * TVAIntl) / 100
                                        rowTVAAF.Executat_Dec += CDec(executat * TVAIntl) / 100
                                    End If
                                ElseIf Optim.getDateValue(linieDecont("Data")) >= dataInceput And Optim.getDateValue(linieDecont("Data")) <= datasfarsit Then
                                    Dim rowDecontAF As DSRapoarte.Tabel_BCPRow
                                    ' Each in-period decont gets its own row and number under its
                                    ' parent, after the aggregated row if one was created.
                                    nrDeconturi += 1
                                    rowDecontAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
                                    _DSRap.Tabel_BCP.AddTabel_BCPRow(rowDecontAF)

                                    With rowDecontAF
                                        .FontSizeIncrement = 0
                                        .Bold = False
                                        .NrCRT = rowVinst.NrCRT & nrDeconturi & "."
                                        Dim dataCreerii As Date = Optim.getDateValue(linieDecont("Data"))
                                        ' The label repeats the decont date in brackets, in the
                                        ' same dd.MM.yyyy form as DataAfisata.
                                        .Denumire = "            Decont: [" & Format(dataCreerii.Day, "00") & "." & Format(dataCreerii.Month, "00") & "." & Format(dataCreerii.Year, "0000") & "]"
                                        .DataAfisata = Format(dataCreerii.Day, "00") & "." & Format(dataCreerii.Month, "00") & "." & Format(dataCreerii.Year, "0000")
                                        .ValoareContract_Dec = 0
                                        ' The same four-component sums as for earlier deconts are
                                        ' used, converted by 1 + TVACascada only for EUR deconts.
                                        .Renuntat_Dec = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, ((valRenuntat.Material + valRenuntat.Manopera + valRenuntat.Utilaj + valRenuntat.Transport) * (1 + TVACascada)), valRenuntat.Material + valRenuntat.Manopera + valRenuntat.Utilaj + valRenuntat.Transport))
                                        .Decontat_Dec = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, ((valDecontat.Material + valDecontat.Manopera + valDecontat.Utilaj + valDecontat.Transport) * (1 + TVACascada)), valDecontat.Material + valDecontat.Manopera + valDecontat.Utilaj + valDecontat.Transport))
                                        .Suplimentat_Dec = Optim.getDecimalValue(IIf(tipDecont = enum_tipDecont.decontEur, ((val.Material + val.Manopera + val.Utilaj + val.Transport) * (1 + TVACascada)), val.Material + val.Manopera + val.Utilaj + val.Transport))
                                        ' Executat is derived rather than read: Decontat plus
                                        ' Suplimentat, for example 300 + 50 = 350.
                                        .Executat_Dec = .Decontat_Dec + .Suplimentat_Dec
                                        .Rest_Dec = 0
                                    End With

                                    ' The decont's totals are added to its parent row; the
                                    ' contract value is left unchanged by in-period deconts.
                                    rowVinst.Renuntat_Dec += rowDecontAF.Renuntat_Dec
                                    rowVinst.Decontat_Dec += rowDecontAF.Decontat_Dec
                                    rowVinst.Suplimentat_Dec += rowDecontAF.Suplimentat_Dec
                                    rowVinst.Executat_Dec += rowDecontAF.Executat_Dec
                                    rowDecontAF.ValoareContract = ""
                                    rowDecontAF.Renuntat = Format(rowDecontAF.Renuntat_Dec, genericFormat)
                                    rowDecontAF.Decontat = Format(rowDecontAF.Decontat_Dec, genericFormat)
                                    rowDecontAF.Suplimentat = Format(rowDecontAF.Suplimentat_Dec, genericFormat)
                                    rowDecontAF.Executat = Format(rowDecontAF.Executat_Dec, genericFormat)
                                    rowDecontAF.Rest = ""
                                    rowDecontAF.AcceptChanges()

                                    Dim TVADecont As Decimal
                                    TVADecont = Optim.getDecimalValue(linieDecont("TVA"))
                                    ' The TVA percentage is resolved exactly as for earlier
                                    ' deconts: the Decont table first, then the Structura row when
                                    ' that gives zero.
                                    TVADecont = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Decont WHERE codDecont=(SELECT codDecont FROM Decont WHERE codStructura=" & linieDecont("codStructura").ToString & ")", conn, tran))
                                    If TVADecont = 0 Then
                                        TVADecont = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & linieDecont("codStructura").ToString, conn, tran))
                                    End If

                                    rowTVAAF.Renuntat_Dec += (rowDecontAF.Renuntat_Dec * TVADecont) / 100
                                    rowTVAAF.Decontat_Dec += (rowDecontAF.Decontat_Dec * TVADecont) / 100
                                    rowTVAAF.Suplimentat_Dec += (rowDecontAF.Suplimentat_Dec * TVADecont) / 100
                                    rowTVAAF.Executat_Dec += (rowDecontAF.Executat_Dec * TVADecont) / 100

                                End If
                            End If
                        Next

                        ' Tax on the contract uses this child's own TVA and is taken after the
                        ' decont loop, so any reduction by earlier deconts is already applied.
                        rowTVAAF.ValoareContract_Dec += (rowVinst.ValoareContract_Dec * Optim.getDecimalValue(linieVinst("TVA"))) / 100
                        ' Rest is the contract value minus the Renuntat and Decontat totals; with
                        ' contract 1000, Renuntat 100 and Decontat 300 it is 600.
                        rowVinst.Rest_Dec = rowVinst.ValoareContract_Dec - rowVinst.Renuntat_Dec - rowVinst.Decontat_Dec
                        ' The remaining amount also adds its own tax to the TVA row's Rest column,
                        ' using the child's TVA percentage.
                        rowTVAAF.Rest_Dec += CDec(rowVinst.Rest_Dec * Optim.getDecimalValue(linieVinst("TVA"))) / 100

                        ' The finished child totals roll up into the section row column by column.
                        rowFilialaAF.ValoareContract_Dec += rowVinst.ValoareContract_Dec
                        rowFilialaAF.Renuntat_Dec += rowVinst.Renuntat_Dec
                        rowFilialaAF.Decontat_Dec += rowVinst.Decontat_Dec
                        rowFilialaAF.Suplimentat_Dec += rowVinst.Suplimentat_Dec
                        rowFilialaAF.Executat_Dec += rowVinst.Executat_Dec
                        rowFilialaAF.Rest_Dec += rowVinst.Rest_Dec

                        ' Texts are written only now, when the child's _Dec totals are final.
                        rowVinst.ValoareContract = Format(rowVinst.ValoareContract_Dec, genericFormat)
                        rowVinst.Renuntat = Format(rowVinst.Renuntat_Dec, genericFormat)
                        rowVinst.Decontat = Format(rowVinst.Decontat_Dec, genericFormat)
                        rowVinst.Suplimentat = Format(rowVinst.Suplimentat_Dec, genericFormat)
                        rowVinst.Executat = Format(rowVinst.Executat_Dec, genericFormat)
                        rowVinst.Rest = Format(rowVinst.Rest_Dec, genericFormat)
                    Next



                    Dim linieSubstructuraFiltrata As DataRow
                    Dim nrSubstructura As Long

                    nrSubstructura = 0
                    ' Nivel 1008 children follow the same layout as the Nivel 1001 loop above, but
                    ' their decont amounts are read from the loaded rows without any calculation
                    ' calls or currency conversion.
                    For Each linieSubstructuraFiltrata In tblStructuri.Select("codParinte=" & linieStructuraFiltrata("codStructura").ToString & " AND Nivel=" & CStr(1008L))
                        Dim codSubstructurilevinst As Long
                        codSubstructurilevinst = Optim.getLongValue(linieSubstructuraFiltrata("codStructura"))

                        ' This counter starts from zero independently of nrVinst, so within one
                        ' section a Nivel 1008 child and a Nivel 1001 child can carry the same
                        ' NrCRT, such as "3.1.".
                        nrSubstructura += 1
                        Dim rowSubstructuraAF As DSRapoarte.Tabel_BCPRow

                        rowSubstructuraAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
                        _DSRap.Tabel_BCP.AddTabel_BCPRow(rowSubstructuraAF)
                        With rowSubstructuraAF
                            .FontSizeIncrement = 0
                            .Bold = False
                            .NrCRT = rowFilialaAF.NrCRT & nrSubstructura & "."
                            .Denumire = "      " & linieSubstructuraFiltrata("Denumire").ToString
                            Dim dataCreere As Date = Optim.getDateValue(linieSubstructuraFiltrata("Data"))
                            .DataAfisata = Format(dataCreere.Day, "00") & "." & Format(dataCreere.Month, "00") & "." & Format(dataCreere.Year, "0000")

                            ' As above, the contract value starts at Valoare and may be lowered by
                            ' earlier deconts when the explicit option is off.
                            .ValoareContract_Dec = Optim.getDecimalValue(linieSubstructuraFiltrata("Valoare"))
                            .Renuntat_Dec = 0
                            .Decontat_Dec = 0
                            .Suplimentat_Dec = 0
                            .Executat_Dec = 0
                        End With



                        Dim linieDecont1 As DataRow
                        ' Same lazy pattern as rowDecont: at most one aggregated row per Nivel
                        ' 1008 child, and none when it has no earlier deconts.
                        Dim rowDecont1 As DSRapoarte.Tabel_BCPRow = Nothing
                        Dim nrDeconturi1 As Integer
                        Dim nrSubstructura1 As Long
                        nrDeconturi1 = 0
                        nrSubstructura1 = 0
                        ' Sorting by Data again puts earlier deconts ahead of in-period ones, so
                        ' the aggregated row is numbered first.
                        For Each linieDecont1 In tblStructuri.Select("codParinte=" & linieSubstructuraFiltrata("codStructura").ToString, "Data")
                            If Optim.getDateValue(linieDecont1("Data")) <= datasfarsit Then
                                Dim renuntat, decontat, suplimentat As Decimal
                                nrDeconturi1 += 1
                                Dim CodDecontat1 As Long

                                CodDecontat1 = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & linieDecont1("codStructura").ToString, conn, tran))
                                If Optim.getDateValue(linieDecont1("Data")) < dataInceput Then
                                    ' The amounts map from the decont's Structura columns:
                                    ' decontat from ValoareActuala, renuntat from ValoareCalculata
                                    ' and suplimentat from ValoareEstimataMaterial.
                                    decontat = Optim.getDecimalValue(linieDecont1("ValoareActuala"))
                                    renuntat = Optim.getDecimalValue(linieDecont1("ValoareCalculata"))
                                    suplimentat = Optim.getDecimalValue(linieDecont1("ValoareEstimataMaterial"))
                                    ' Without the explicit option, both decontat and renuntat are
                                    ' subtracted from the contract value and no row is emitted.
                                    If linieOptiuni.Valoare_deconturi_anterioare_explicit = False Then
                                        rowSubstructuraAF.ValoareContract_Dec -= decontat
                                        rowSubstructuraAF.ValoareContract_Dec -= renuntat
                                    Else
                                        If rowDecont1 Is Nothing Then
                                            ' Row numbers under a Nivel 1008 child come from
                                            ' nrSubstructura1, shared by the aggregated row and
                                            ' the in-period rows.
                                            nrSubstructura1 += 1
                                            rowDecont1 = _DSRap.Tabel_BCP.NewTabel_BCPRow
                                            _DSRap.Tabel_BCP.AddTabel_BCPRow(rowDecont1)
                                            With rowDecont1
                                                .FontSizeIncrement = 0
                                                .Bold = False
                                                .NrCRT = rowSubstructuraAF.NrCRT & nrSubstructura1 & "."
                                                .Denumire = "            Deconturi anterioare"
                                                .ValoareContract_Dec = 0
                                                .Renuntat_Dec = 0
                                                .Decontat_Dec = 0
                                                .Suplimentat_Dec = 0
                                                .Executat_Dec = 0
                                            End With
                                        End If

                                        rowDecont1.Renuntat_Dec += renuntat
                                        rowDecont1.Decontat_Dec += decontat
                                        rowDecont1.Suplimentat_Dec += suplimentat
                                        ' Executat is decontat plus suplimentat, matching the
                                        ' in-period rule; renuntat is not part of it.
                                        rowDecont1.Executat_Dec += decontat + suplimentat

                                        rowSubstructuraAF.Renuntat_Dec += renuntat
                                        rowSubstructuraAF.Decontat_Dec += decontat
                                        rowSubstructuraAF.Suplimentat_Dec += suplimentat
                                        rowSubstructuraAF.Executat_Dec += (decontat + suplimentat)

                                        ' Texts are refreshed on each earlier decont, so they end
                                        ' up holding the accumulated totals.
                                        rowDecont1.ValoareContract = ""
                                        rowDecont1.Renuntat = Format(rowDecont1.Renuntat_Dec, genericFormat)
                                        rowDecont1.Decontat = Format(rowDecont1.Decontat_Dec, genericFormat)
                                        rowDecont1.Suplimentat = Format(rowDecont1.Suplimentat_Dec, genericFormat)
                                        rowDecont1.Executat = Format(rowDecont1.Executat_Dec, genericFormat)
                                        rowDecont1.Rest = ""


                                        rowDecont1.AcceptChanges()
                                        Dim TVAIntl As Decimal
                                        TVAIntl = Optim.getDecimalValue(linieDecont1("TVA"))
                                        ' The TVA percentage comes from the Decont table, falling
                                        ' back to the Structura row's TVA when that gives zero.
                                        TVAIntl = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Decont WHERE codDecont=(SELECT codDecont FROM Decont WHERE codStructura=" & linieDecont1("codStructura").ToString & ")", conn, tran))
                                        If TVAIntl = 0 Then
                                            TVAIntl = Optim.getDecimalValue(utilDB.executeScalar("SELECT TVA FROM Structura WHERE codStructura=" & linieDecont1("codStructura").ToString, conn, tran))

                                        End If

                                        ' Each column adds amount * TVA / 100 to the TVA row; 200
                                        ' at TVA 19 adds 38.
                                        rowTVAAF.Renuntat_Dec += (renuntat * TVAIntl) / 100
                                        rowTVAAF.Decontat_Dec += (decontat * TVAIntl) / 100
                                        rowTVAAF.Suplimentat_Dec += (suplimentat * TVAIntl) / 100
                                        rowTVAAF.Executat_Dec += ((decontat + suplimentat) * TVAIntl) / 100
                                    End If


                                ElseIf Optim.getDateValue(linieDecont1("Data")) >= dataInceput And Optim.getDateValue(linieDecont1("Data")) <= datasfarsit Then
                                    ' The in-period row takes the next number after the aggregated
                                    ' row, if any.
                                    nrSubstructura1 += 1

                                    Dim rowDecontAF As DSRapoarte.Tabel_BCPRow

                                    rowDecontAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
                                    _DSRap.Tabel_BCP.AddTabel_BCPRow(rowDecontAF)
                                    With rowDecontAF
                                        .FontSizeIncrement = 0
                                        .Bold = False
                                        .NrCRT = rowSubstructuraAF.NrCRT & nrSubstructura1 & "."
                                        Dim dataCreerii As Date = Optim.getDateValue(linieDecont1("Data"))
                                        .Denumire = "            Decont: [" & Format(dataCreerii.Day, "00") & "." & Format(dataCreerii.Month, "00") & "." & Format(dataCreerii.Year, "0000") & "]"
                                        .DataAfisata = Format(dataCreerii.Day, "00") & "." & Format(dataCreerii.Month, "00") & "." & Format(dataCreerii.Year, "0000")
                                        .ValoareContract_Dec = 0
                                        ' The in-period amounts use the same column mapping as the
                                        ' earlier-decont branch.
                                        .Renuntat_Dec = Optim.getDecimalValue(linieDecont1("ValoareCalculata"))
                                        .Decontat_Dec = Optim.getDecimalValue(linieDecont1("ValoareActuala"))
                                        .Suplimentat_Dec = Optim.getDecimalValue(linieDecont1("ValoareEstimataMaterial"))
                                        .Executat_Dec = .Decontat_Dec + .Suplimentat_Dec
                                        .Rest_Dec = 0
                                    End With


                                    ' Totals roll into the Nivel 1008 row; its contract value is
                                    ' left unchanged by in-period deconts.
                                    rowSubstructuraAF.Renuntat_Dec += rowDecontAF.Renuntat_Dec
                                    rowSubstructuraAF.Decontat_Dec += rowDecontAF.Decontat_Dec
                                    rowSubstructuraAF.Suplimentat_Dec += rowDecontAF.Suplimentat_Dec
                                    rowSubstructuraAF.Executat_Dec += rowDecontAF.Executat_Dec
                                    rowDecontAF.ValoareContract = ""
                                    rowDecontAF.Renuntat = Format(rowDecontAF.Renuntat_Dec, genericFormat)
                                    rowDecontAF.Decontat = Format(rowDecontAF.Decontat_Dec, genericFormat)
                                    rowDecontAF.Suplimentat = Format(rowDecontAF.Suplimentat_Dec, genericFormat)
                                    rowDecontAF.Executat = Format(rowDecontAF.Executat_Dec, genericFormat)
                                    rowDecontAF.Rest = ""

                                    Dim TVADecont As Decimal

                                    ' In this branch the percentage is taken only from the decont
                                    ' row's own TVA column, with no Decont table lookup or
                                    ' fallback.
                                    TVADecont = Optim.getDecimalValue(linieDecont1("TVA"))

                                    rowTVAAF.Renuntat_Dec += (rowDecontAF.Renuntat_Dec * TVADecont) / 100
                                    rowTVAAF.Decontat_Dec += (rowDecontAF.Decontat_Dec * TVADecont) / 100
                                    rowTVAAF.Suplimentat_Dec += (rowDecontAF.Suplimentat_Dec * TVADecont) / 100
                                    rowTVAAF.Executat_Dec += (rowDecontAF.Executat_Dec * TVADecont) / 100

                                End If
                            End If

                        Next

                        ' Contract tax and Rest are computed after the decont loop, exactly as for
                        ' Nivel 1001 children, using this child's TVA.
                        rowTVAAF.ValoareContract_Dec += (rowSubstructuraAF.ValoareContract_Dec * Optim.getDecimalValue(linieSubstructuraFiltrata("TVA"))) / 100
                        rowSubstructuraAF.Rest_Dec = rowSubstructuraAF.ValoareContract_Dec - rowSubstructuraAF.Renuntat_Dec - rowSubstructuraAF.Decontat_Dec
                        rowTVAAF.Rest_Dec += CDec(rowSubstructuraAF.Rest_Dec * Optim.getDecimalValue(linieSubstructuraFiltrata("TVA"))) / 100

                        ' The finished Nivel 1008 totals roll into the same section row as the
                        ' Nivel 1001 totals.
                        rowFilialaAF.ValoareContract_Dec += rowSubstructuraAF.ValoareContract_Dec
                        rowFilialaAF.Renuntat_Dec += rowSubstructuraAF.Renuntat_Dec
                        rowFilialaAF.Decontat_Dec += rowSubstructuraAF.Decontat_Dec
                        rowFilialaAF.Suplimentat_Dec += rowSubstructuraAF.Suplimentat_Dec
                        rowFilialaAF.Executat_Dec += rowSubstructuraAF.Executat_Dec
                        rowFilialaAF.Rest_Dec += rowSubstructuraAF.Rest_Dec

                        rowSubstructuraAF.ValoareContract = Format(rowSubstructuraAF.ValoareContract_Dec, genericFormat)
                        rowSubstructuraAF.Renuntat = Format(rowSubstructuraAF.Renuntat_Dec, genericFormat)
                        rowSubstructuraAF.Decontat = Format(rowSubstructuraAF.Decontat_Dec, genericFormat)
                        rowSubstructuraAF.Suplimentat = Format(rowSubstructuraAF.Suplimentat_Dec, genericFormat)
                        rowSubstructuraAF.Executat = Format(rowSubstructuraAF.Executat_Dec, genericFormat)
                        rowSubstructuraAF.Rest = Format(rowSubstructuraAF.Rest_Dec, genericFormat)
                    Next


                    ' Once both inner loops finish, the section's totals feed the TOTAL row, which
                    ' is the sum over all qualifying sections.
                    rowTotalAF.ValoareContract_Dec += rowFilialaAF.ValoareContract_Dec
                    rowTotalAF.Renuntat_Dec += rowFilialaAF.Renuntat_Dec
                    rowTotalAF.Decontat_Dec += rowFilialaAF.Decontat_Dec
                    rowTotalAF.Suplimentat_Dec += rowFilialaAF.Suplimentat_Dec
                    rowTotalAF.Executat_Dec += rowFilialaAF.Executat_Dec
                    rowTotalAF.Rest_Dec += rowFilialaAF.Rest_Dec

                    ' Section texts are written only after both loops, when all its children have
                    ' contributed.
                    rowFilialaAF.ValoareContract = Format(rowFilialaAF.ValoareContract_Dec, genericFormat)
                    rowFilialaAF.Renuntat = Format(rowFilialaAF.Renuntat_Dec, genericFormat)
                    rowFilialaAF.Decontat = Format(rowFilialaAF.Decontat_Dec, genericFormat)
                    rowFilialaAF.Suplimentat = Format(rowFilialaAF.Suplimentat_Dec, genericFormat)
                    rowFilialaAF.Executat = Format(rowFilialaAF.Executat_Dec, genericFormat)
                    rowFilialaAF.Rest = Format(rowFilialaAF.Rest_Dec, genericFormat)
                End If

            Next

            ' An empty row is added between the detail rows and the summary block.
            rowGolAF = _DSRap.Tabel_BCP.NewTabel_BCPRow
            _DSRap.Tabel_BCP.AddTabel_BCPRow(rowGolAF)

            rowTotalAF.ValoareContract = Format(rowTotalAF.ValoareContract_Dec, genericFormat)
            rowTotalAF.Renuntat = Format(rowTotalAF.Renuntat_Dec, genericFormat)
            rowTotalAF.Decontat = Format(rowTotalAF.Decontat_Dec, genericFormat)
            rowTotalAF.Suplimentat = Format(rowTotalAF.Suplimentat_Dec, genericFormat)
            rowTotalAF.Executat = Format(rowTotalAF.Executat_Dec, genericFormat)
            rowTotalAF.Rest = Format(rowTotalAF.Rest_Dec, genericFormat)
            ' The summary rows are added in the order TOTAL, TVA, Total General, after the empty
            ' row.
            _DSRap.Tabel_BCP.AddTabel_BCPRow(rowTotalAF)

            rowTVAAF.ValoareContract = Format(rowTVAAF.ValoareContract_Dec, genericFormat)
            rowTVAAF.Renuntat = Format(rowTVAAF.Renuntat_Dec, genericFormat)
            rowTVAAF.Decontat = Format(rowTVAAF.Decontat_Dec, genericFormat)
            rowTVAAF.Suplimentat = Format(rowTVAAF.Suplimentat_Dec, genericFormat)
            rowTVAAF.Executat = Format(rowTVAAF.Executat_Dec, genericFormat)
            rowTVAAF.Rest = Format(rowTVAAF.Rest_Dec, genericFormat)
            _DSRap.Tabel_BCP.AddTabel_BCPRow(rowTVAAF)

            ' Each Total General column is the TOTAL value plus the TVA value, for example 600 +
            ' 114 = 714.
            rowTotalGeneralAF.ValoareContract_Dec = rowTotalAF.ValoareContract_Dec + rowTVAAF.ValoareContract_Dec
            rowTotalGeneralAF.Renuntat_Dec = rowTotalAF.Renuntat_Dec + rowTVAAF.Renuntat_Dec
            rowTotalGeneralAF.Decontat_Dec = rowTotalAF.Decontat_Dec + rowTVAAF.Decontat_Dec
            rowTotalGeneralAF.Suplimentat_Dec = rowTotalAF.Suplimentat_Dec + rowTVAAF.Suplimentat_Dec
            rowTotalGeneralAF.Executat_Dec = rowTotalAF.Executat_Dec + rowTVAAF.Executat_Dec
            rowTotalGeneralAF.Rest_Dec = rowTotalAF.Rest_Dec + rowTVAAF.Rest_Dec

            rowTotalGeneralAF.ValoareContract = Format(rowTotalGeneralAF.ValoareContract_Dec, genericFormat)
            rowTotalGeneralAF.Renuntat = Format(rowTotalGeneralAF.Renuntat_Dec, genericFormat)
            rowTotalGeneralAF.Decontat = Format(rowTotalGeneralAF.Decontat_Dec, genericFormat)
            rowTotalGeneralAF.Suplimentat = Format(rowTotalGeneralAF.Suplimentat_Dec, genericFormat)
            rowTotalGeneralAF.Executat = Format(rowTotalGeneralAF.Executat_Dec, genericFormat)
            rowTotalGeneralAF.Rest = Format(rowTotalGeneralAF.Rest_Dec, genericFormat)
            _DSRap.Tabel_BCP.AddTabel_BCPRow(rowTotalGeneralAF)

            ' Marks every row in Tabel_BCP unchanged, so the filled table carries no pending
            ' additions.
            _DSRap.Tabel_BCP.AcceptChanges()
        Catch
            ' On any failure the connection is closed before rethrowing; the Finally block still
            ' runs afterwards.
            conn.Close()
            Throw
        Finally
            Try
                ' The rollback runs after success and after failure alike; any exception it
                ' raises, such as on a closed connection, is swallowed so it cannot hide the
                ' original error.
                tran.Rollback()
            Catch
            End Try
        End Try

        ' The header is filled through a new command on the same connection after the transaction
        ' has ended.
        Dim cmd As New SqlClient.SqlCommand("", conn)
        ' The command timeout is copied from the connection's timeout value.
        cmd.CommandTimeout = conn.ConnectionTimeout
        Try
            Fill_AntetRaport(cmd, linieOptiuni)
            Fill_ElementeAntet(cmd, linieOptiuni)
        Finally
            ' The connection is closed whether or not the header fills succeed.
            cmd.Connection.Close()
        End Try
    End Sub


End Class
