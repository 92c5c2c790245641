' Works out each project activity's resource load per time period and draws it as bars in a chart
' under the Gantt timeline; it also holds two helpers for activity and attachment rows.
' calculareDrIncarcare adds one activity's load into the Incarcare rows, which are keyed by period
' start. It uses getDataAferentaIncarcare to snap a date to the start of its period and
' getDataIncarcareUrmatoare to step one period ahead, and both read the shared resolution field
' res. CompresieValoriIncarcare then removes rows that equal both of their neighbours. UmpleChart
' reads the table back, filling each gap with the last value it found, builds one list of values
' per period and passes these lists to adaugareLinieChart, which turns them into chart points.
Imports GarneTo.PMClase
Imports PlexityHide.GTP.NonLinearTime
Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    'Va calcula drumul critic de incarcare al resurselor pentru activitatea cu id-ul primit 
    Private Sub calculareDrIncarcare(ByVal idActivitate As Integer, ByVal tip As Integer)
        ' Loads the activity with its resources, which every branch below reads. Each branch adds
        ' into the Incarcare row found for a period start, and that result is used without a
        ' check, so a row must already exist for each period from DataInceput to DataSfarsit.
        Dim a As PMClase.Activitate = PMClase.Activitate.GetActivitate(idActivitate, True, PmDataSet.Activitate)
        Dim ra As PMClase.ActivitateResursa

        Dim referinta As DateTime
        Dim dtcurent As DateTime
        Dim rw As PMDatasets.pmDataSet.IncarcareRow
        ' The checked radio button picks the measure. rbtValoric adds cost, rbtMuncitori adds
        ' workers, rbtOre adds quantities of the type chosen in cmbTipRes, and the last branch
        ' adds labour quantity per duration unit.
        If rbtValoric.Checked Then
            For Each ra In a.Resurse
                ' Only resources of the requested tip count; if none match, the table is left
                ' unchanged.
                If ra.TipResursa = tip Then
                    dref = a.DataInceput
                    While dref.Date < a.DataSfarsit
                        ' This walk has no working-day check, so each period start reached from
                        ' DataInceput gets a share.
                        dtcurent = getDataAferentaIncarcare(dref.Date, False)
                        rw = PmDataSet.Incarcare.FindBydata(dtcurent)
                        ' Labour on an hour-based duration is scaled by the project's standard
                        ' hours. For example, quantity 10, price 5, numarOreStandard 8 and
                        ' DurataOre 40 give 10 × 5 × 8 / 40 = 10 added to each visited period.
                        ' Otherwise the cost is divided by Durata, so quantity 10 and price 5 over
                        ' Durata 5 also add 10.
                        If tip = TipResursa.Manopera Then
                            If (a.DurataOre = 0) Then
                                rw.incarcare += (CType(ra, PMClase.Atasare).Cantitate * ra.Pret / a.Durata)
                            Else
                                rw.incarcare += (CType(ra, PMClase.Atasare).Cantitate * ra.Pret * CType(currentDS.Proiect.Rows(0), PMDatasets.pmDataSet.ProiectRow).numarOreStandard / a.DurataOre)
                            End If
                        Else
                            rw.incarcare += (CType(ra, PMClase.Atasare).Cantitate * ra.Pret / a.Durata)
                        End If
                        ' Stepping is from the period start of dref. With month resolution
                        ' starting 15 Mar, dref visits 15 Mar, 1 Apr, and so on. Each visited
                        ' period gets one share added.
                        dref = getDataIncarcareUrmatoare(dtcurent)
                    End While
                End If
            Next
        ElseIf rbtMuncitori.Checked Then
            Dim dtincarcare As Date
            Dim rwincarcare As PMDatasets.pmDataSet.IncarcareRow
            Dim dtcap As DateTime
            dref = a.DataInceput
            ' Unlike the other measures, this walk skips non-working days one day at a time. A
            ' period is counted only once the walk reaches a working day inside it.
            While dref.Date < a.DataSfarsit
                If IsZiLucratoare(dref) Then
                    dtincarcare = getDataAferentaIncarcare(dref.Date, False)
                    rwincarcare = PmDataSet.Incarcare.FindBydata(dtincarcare)
                    Dim m As Integer = 0
                    ' For the iterative type, the worker count is weighted by the share of the
                    ' period's working days that fall inside the activity.
                    If a.TipCalcul = TipCalcul.Durata_fixa_iterativ_ptr_activitate Then
                        dtcap = getDataAferentaIncarcare(dref.Date, True)
                        Dim lucratoare As Integer = 0
                        ' Counts working days from dref up to the day before the next period start
                        ' or the day before DataSfarsit, whichever comes first; the OADate values
                        ' step one whole day per pass.
                        For i As Double = dref.ToOADate To Math.Min(dtcap.AddDays(-1).ToOADate, a.DataSfarsit.AddDays(-1).ToOADate)
                            If IsZiLucratoare(DateTime.FromOADate(i)) Then
                                lucratoare += 1
                            End If
                        Next
                        ' Example: 4 workers over 5 working days, in a period whose
                        ' totalZileLucratoare is 20, add 4 × 5 / 20 = 1.
                        rwincarcare.incarcare += (a.NumarMuncitoriNecesari * lucratoare / rwincarcare.totalZileLucratoare)
                    ElseIf a.TipCalcul = TipCalcul.Durata_fixa Then
                        For i As Integer = 0 To a.Resurse.Count - 1
                            If a.Resurse(i).TipResursa = PMClase.TipResursa.Manopera Then
                                m += 1
                            End If
                        Next

                        rwincarcare.incarcare += m
                    Else
                        For i As Integer = 0 To a.Resurse.Count - 1
                            If a.Resurse(i).TipResursa = PMClase.TipResursa.Manopera Then
                                m += 1
                            End If
                        Next
                        rwincarcare.incarcare += m
                    End If
                    ' Snapping back to the period start before stepping makes the next pass land
                    ' on the first day of the next period. At month resolution, a dref in mid-May
                    ' goes to the first of May and then to the first of June.
                    dref = dtincarcare
                    dref = getDataIncarcareUrmatoare(dref)
                Else
                    dref = dref.AddDays(1)
                End If
            End While
        ElseIf rbtOre.Checked Then
            dref = a.DataInceput
            While dref.Date < a.DataSfarsit
                dtcurent = getDataAferentaIncarcare(dref.Date, False)
                rw = PmDataSet.Incarcare.FindBydata(dtcurent)
                Dim tipres As PMClase.TipResursa
                Dim care As Decimal = 0
                ' SelectedIndex values 1 to 4 map to the four named types; index 0, -1 or any
                ' other value falls to Altele.
                If cmbTipRes.SelectedIndex = 1 Then
                    tipres = PMClase.TipResursa.Materii
                ElseIf cmbTipRes.SelectedIndex = 2 Then
                    tipres = PMClase.TipResursa.Manopera
                ElseIf cmbTipRes.SelectedIndex = 3 Then
                    tipres = PMClase.TipResursa.Utilaje
                ElseIf cmbTipRes.SelectedIndex = 4 Then
                    tipres = PMClase.TipResursa.Proceduri
                Else
                    tipres = PMClase.TipResursa.Altele
                End If
                'iterativ ptr act
                If tipres = PMClase.TipResursa.Manopera AndAlso a.TipCalcul = PMClase.TipCalcul.Durata_fixa_iterativ_ptr_activitate Then
                    care = a.NumarOreManoperaNecesare
                ElseIf a.TipCalcul = PMClase.TipCalcul.Durata_fixa Then
                    For i As Integer = 0 To a.Resurse.Count - 1
                        If a.Resurse(i).TipResursa = tipres Then
                            care += CType(a.Resurse(i), PMClase.Atasare).Cantitate
                        End If
                    Next
                Else
                    For i As Integer = 0 To a.Resurse.Count - 1
                        If a.Resurse(i).TipResursa = tipres Then
                            care += CType(a.Resurse(i), PMClase.Atasare).Cantitate
                        End If
                    Next
                End If
                ' Example: care 80, numarOreStandard 8 and DurataOre 40 add 80 × 8 / 40 = 16 per
                ' period. With DurataOre 0, care 80 over Durata 10 adds 8.
                If a.DurataOre = 0 Then
                    rw.incarcare += (care / a.Durata)
                Else
                    ' numarOreStandard is read by column name through the untyped table and turned
                    ' into an Integer from its text form by CInt.
                    rw.incarcare += (care * CInt(currentDS.Tables("Proiect").Rows.Item(0).Item("numarOreStandard").ToString) / a.DurataOre)
                End If


                dref = getDataIncarcareUrmatoare(dtcurent)
            End While
        Else
            dref = a.DataInceput
            While dref.Date < a.DataSfarsit
                dtcurent = getDataAferentaIncarcare(dref.Date, False)
                rw = PmDataSet.Incarcare.FindBydata(dtcurent)
                Dim numarManopera As Decimal = 0
                Dim cantitateManopera As Decimal = 0
                ' Uses the same labour total as the hours branch with labour selected. When an
                ' hour-based duration is set, it divides directly by DurataOre, with no
                ' numarOreStandard factor.
                If a.TipCalcul = PMClase.TipCalcul.Durata_fixa_iterativ_ptr_activitate Then
                    cantitateManopera = a.NumarOreManoperaNecesare
                ElseIf a.TipCalcul = PMClase.TipCalcul.Durata_fixa Then
                    For i As Integer = 0 To a.Resurse.Count - 1
                        If a.Resurse(i).TipResursa = PMClase.TipResursa.Manopera Then
                            numarManopera += 1
                            cantitateManopera += CType(a.Resurse(i), PMClase.Atasare).Cantitate
                        End If
                    Next
                Else
                    For i As Integer = 0 To a.Resurse.Count - 1
                        If a.Resurse(i).TipResursa = PMClase.TipResursa.Manopera Then
                            numarManopera += 1
                            cantitateManopera += CType(a.Resurse(i), PMClase.Atasare).Cantitate
                        End If
                    Next
                End If
                referinta = a.DataInceput
                Dim zile As Integer = 0
                If a.DurataOre = 0 Then
                    ' Example: 40 labour units over Durata 8 add 5 per period, and over DurataOre
                    ' 40 they add 1.
                    rw.Item("incarcare") = CDec(rw.Item("incarcare")) + cantitateManopera / a.Durata
                Else
                    rw.Item("incarcare") = CDec(rw.Item("incarcare")) + cantitateManopera / a.DurataOre
                End If
                dref = getDataIncarcareUrmatoare(dtcurent)
            End While
        End If
    End Sub

    ''' <summary>
    ''' Snaps a date to the start of its period at resolution res, or with spreViitor to the start
    ''' of the following period. At quarter resolution, any day of month 5 gives day 1 of month 4,
    ''' or day 1 of month 7 with spreViitor. At day resolution the date is returned as given
    ''' (callers pass .Date) or moved one day on.
    ''' </summary>
    Private Function getDataAferentaIncarcare(ByVal dataCurenta As Date, ByVal spreViitor As Boolean) As Date
        Select Case res
            Case TimeResolution.Month
                dataCurenta = New DateTime(dataCurenta.Year, dataCurenta.Month, 1)
                If spreViitor Then
                    dataCurenta = dataCurenta.AddMonths(1)
                End If
            Case TimeResolution.Quarter
                Dim luna As Integer = getLunaInceputTrimestru(dataCurenta)
                dataCurenta = New DateTime(dataCurenta.Year, luna, 1)
                If spreViitor Then
                    dataCurenta = dataCurenta.AddMonths(3)
                End If
            Case TimeResolution.Year
                dataCurenta = New DateTime(dataCurenta.Year, 1, 1)
                If spreViitor Then
                    dataCurenta = dataCurenta.AddYears(1)
                End If
            Case Else
                If spreViitor Then
                    dataCurenta = dataCurenta.AddDays(1)
                End If
        End Select
        Return dataCurenta
    End Function

    Private Function getLunaInceputTrimestru(ByVal dataCurenta As Date) As Integer
        Dim luna As Integer
        Select Case dataCurenta.Month
            Case 1, 2, 3
                luna = 1
            Case 4, 5, 6
                luna = 4
            Case 7, 8, 9
                luna = 7
            Case 10, 11, 12
                luna = 10
            ' Never reached, since Month is always between 1 and 12.
            Case Else
                luna = dataCurenta.Month
        End Select
        Return luna
    End Function

    ''' <summary>
    ''' Adds one period length without snapping. Callers pass a period start, so the result is the
    ''' next period start; a mid-month date would stay mid-month, which is why callers snap first.
    ''' </summary>
    Private Function getDataIncarcareUrmatoare(ByVal dataCurenta As DateTime) As DateTime
        Select Case res
            Case TimeResolution.Month
                dataCurenta = dataCurenta.AddMonths(1)
            Case TimeResolution.Quarter
                dataCurenta = dataCurenta.AddMonths(3)
            Case TimeResolution.Year
                dataCurenta = dataCurenta.AddYears(1)
            Case Else
                dataCurenta = dataCurenta.AddDays(1)
        End Select
        Return dataCurenta
    End Function

    ''' <summary>
    ''' Thins the load table by deleting each row whose load and allocation both equal those of the
    ''' last kept row and of the next row. A run of equal periods therefore keeps only its first and
    ''' last rows. All loads are rounded to two decimals afterwards.
    ''' </summary>
    Private Sub CompresieValoriIncarcare()

        ' ---------- compresie ----------------
        Dim currentIncarcare As PMDatasets.pmDataSet.IncarcareRow
        Dim prevIncarcare As PMDatasets.pmDataSet.IncarcareRow
        Dim nextIncarcare As PMDatasets.pmDataSet.IncarcareRow

        ' Sorting by date ascending makes neighbours in the array neighbouring periods. With two
        ' rows or fewer, no row can be a middle row.
        Dim incarcari() As PMDatasets.pmDataSet.IncarcareRow = PmDataSet.Incarcare.Select("", PmDataSet.Incarcare.dataColumn.ColumnName & " asc")

        If incarcari.Length > 2 Then
            prevIncarcare = incarcari(0)
            currentIncarcare = incarcari(1)
            For i As Integer = 2 To incarcari.Length - 1
                nextIncarcare = incarcari(i)
                If currentIncarcare.incarcare = prevIncarcare.incarcare AndAlso _
                    currentIncarcare.incarcare = nextIncarcare.incarcare AndAlso _
                    currentIncarcare.alocare = prevIncarcare.alocare AndAlso _
                    currentIncarcare.alocare = nextIncarcare.alocare Then
                    currentIncarcare.Delete()
                Else
                    ' prev moves on only when current is kept, so each row is compared with the
                    ' last surviving row. For example, loads 3,3,3,3,5 lose the second and third
                    ' rows, leaving 3,3,5.
                    prevIncarcare = currentIncarcare
                End If
                currentIncarcare = nextIncarcare
            Next
        End If

        ' Rounding runs after compression, so the equality tests above compare unrounded loads.
        ' Rows of 2.004 and 2.001 both survive as separate rows but display as 2.00.
        For Each rowInc As PMDatasets.pmDataSet.IncarcareRow In PmDataSet.Incarcare.Rows
            rowInc.Item(PmDataSet.Incarcare.incarcareColumn.ColumnName) = Math.Round(CDbl(rowInc.Item(PmDataSet.Incarcare.incarcareColumn.ColumnName)), 2)
        Next
    End Sub

    ''' <summary>
    ''' Redraws the load chart from the Incarcare table, from the Gantt start to either dsscaler
    ''' (when integral) or the Gantt stop time. It then lines the chart axes up with the Gantt
    ''' timeline.
    ''' </summary>
    Private Sub UmpleChart(ByVal integral As Boolean)

        Dim tv, tt As String
        Dim nrpuncte As Long
        Dim maxValoare As Decimal = 0
        Dim minvaloare As Decimal = 0
        ' Cleared first so each redraw replaces the points instead of appending to them.
        Chart1.Series.Values.Clear()

        ' Indexes load and allocation by period date so the drawing loop can look them up.
        Dim incarcariExistente As New Dictionary(Of DateTime, PerecheIncarcare)
        Dim index As Integer = 0
        Dim row As DataRow
        For Each row In PmDataSet.Incarcare.Rows
            incarcariExistente.Add(row.Item(PmDataSet.Incarcare.dataColumn.ColumnName), New PerecheIncarcare(row.Item(PmDataSet.Incarcare.incarcareColumn.ColumnName), row.Item("alocare")))
        Next

        Dim drawTo As Date
        If integral Then
            drawTo = dsscaler
        Else
            drawTo = Gantt1.DateScaler.StopTime
        End If
        Dim drawSpan As TimeSpan = drawTo.Subtract(Gantt1.DateScaler.StartTime)
        Dim daysAll As Integer = drawSpan.Days
        Dim ticksAll As Long
        Dim inchei, incapu As Date
        Select Case res
            Case TimeResolution.Month
                ticksAll = drawSpan.Ticks * 30
            Case TimeResolution.Quarter
                ticksAll = drawSpan.Ticks * 90
            Case TimeResolution.Year
                ticksAll = drawSpan.Ticks * 360
            Case Else
                ticksAll = drawSpan.Ticks
        End Select
        ' This is the span's ticks per day divided by 10. For a span of whole days that is
        ' 864,000,000,000 / 10 = 86,400,000,000 ticks (2.4 hours), used as the side margin inside
        ' each period.
        nrpuncte = drawSpan.Ticks / daysAll / 10

        incapu = Gantt1.DateScaler.StartTime
        If integral Then
            inchei = drawTo
        Else
            inchei = Gantt1.DateScaler.StopTime
        End If
        ' Widens the range to whole periods, from the start of the start time's period to the
        ' start of the period after the end.
        incapu = getDataAferentaIncarcare(incapu, False)
        inchei = getDataAferentaIncarcare(inchei, True)

        Dim listaValoriIncarcare As New Dictionary(Of Date, List(Of Decimal))
        Dim drawDataCurenta As Boolean = False
        Dim incarcareGasita, alocareGasita As Decimal
        Dim dateDraw As Date = incapu
        While dateDraw < inchei
            'pentru fiecare data construiesc cate o lista de valori ce trebuie afisate
            '(pot fi sau nu mai multe tipuri de resurse selectate)
            Dim listaValoriDataCurenta As New List(Of Decimal)
            Dim incarcarefinala, incarcarerealizata As Decimal
            If res = TimeResolution.Month OrElse _
                res = TimeResolution.Quarter OrElse _
                res = TimeResolution.Year OrElse _
                IsZiLucratoare(dateDraw) Then
                ' When a date has no row, the values from the last date found are kept.
                ' Compression deletes only rows equal to both neighbours, so this restores the
                ' deleted periods; before any row is found, the values are zero.
                If incarcariExistente.ContainsKey(dateDraw) Then
                    incarcareGasita = incarcariExistente.Item(dateDraw).Incarcare
                    alocareGasita = incarcariExistente.Item(dateDraw).Alocare
                End If
                incarcarerealizata = incarcareGasita
                incarcarefinala = alocareGasita
            Else
                incarcarerealizata = 0
                incarcarefinala = 0
            End If

            'pt selectie alocat
            If cbAlocat.Enabled AndAlso cbAlocat.Checked Then
                listaValoriDataCurenta.Add(incarcarefinala)
                maxValoare = Math.Max(maxValoare, incarcarefinala)
                minvaloare = Math.Min(minvaloare, incarcarefinala)
                drawDataCurenta = True
            End If

            'pt necesar
            If Not rbtMuncitori.Checked OrElse (cbNecesar.Enabled AndAlso cbNecesar.Checked) Then
                listaValoriDataCurenta.Add(incarcarerealizata)
                maxValoare = Math.Max(maxValoare, incarcarerealizata)
                minvaloare = Math.Min(minvaloare, incarcarerealizata)
                drawDataCurenta = True
            End If

            'pt diferenta
            If cbDiferenta.Enabled AndAlso cbDiferenta.Checked Then
                listaValoriDataCurenta.Add(incarcarefinala - incarcarerealizata)
                maxValoare = Math.Max(maxValoare, incarcarefinala - incarcarerealizata)
                minvaloare = Math.Min(minvaloare, incarcarefinala - incarcarerealizata)
                drawDataCurenta = True
            End If

            listaValoriIncarcare.Add(dateDraw, listaValoriDataCurenta)
            dateDraw = getDataIncarcareUrmatoare(dateDraw)
        End While
        ' Points are added only if at least one series was enabled; otherwise the chart stays
        ' empty after the clear above.
        If drawDataCurenta Then
            adaugareLinieChart(listaValoriIncarcare, nrpuncte)
        End If
        ' Both bounds get 5% headroom; min starts at 0, so it goes below zero only for negative
        ' differences. Example: max 100 becomes 105, giving a major unit of ceil(105 / 5) = 21 and
        ' a minor unit of floor(105 / 20) = 5.
        maxValoare = maxValoare + maxValoare / 20
        minvaloare = minvaloare + minvaloare / 20
        Chart1.Title.PozY = Chart1.Height - 30
        ' Using the Gantt scale factor and starting after the Gantt splitter keeps each chart x
        ' position under the matching Gantt date.
        Chart1.XAxis.Scale.ScaleFactor = Gantt1.DateScaler.BackgroundScaleFactor
        Chart1.XAxis.Scale.MinimumScalePosition = Gantt1.Splitter.SplitPosition + Gantt1.Splitter.Width
        Chart1.XAxis.Scale.AutoScale = False
        Chart1.XAxis.Scale.Minimum = Gantt1.DateScalerProperties.StartTime
        If integral Then
            Chart1.XAxis.Scale.Minimum = discaler.AddDays(-1)
            Chart1.XAxis.Scale.Maximum = dsscaler
        Else
            Chart1.XAxis.Scale.Minimum = Gantt1.DateScalerProperties.StartTime
            Chart1.XAxis.Scale.Maximum = Gantt1.DateScalerProperties.StopTime
        End If
        Chart1.XAxis.Scale.MajorUnit = 1
        Chart1.YAxis.Scale.Minimum = Math.Floor(minvaloare)
        Chart1.YAxis.Scale.Maximum = Math.Ceiling(maxValoare)
        Chart1.YAxis.Scale.MajorUnit = Math.Ceiling((maxValoare - minvaloare) / 5)
        Chart1.YAxis.Scale.MinorUnit = Math.Floor((maxValoare - minvaloare) / 20)

        Chart1.Title.Text = FormateazaTitluRaportIncarcare()
        tv = Chart1.Title.Text
        tt = String.Empty
        index = 0
        Me.Chart1.Invalidate()
    End Sub

    ''' <summary>
    ''' Turns the per-period value lists into one line that traces bars. Each period gets a zero
    ''' point at its start, then for each value the points (x,0), (x,v), (x+w,v), (x+w,0), then a
    ''' zero point at the next period start. intervalSpatiuLateral is the margin before the first
    ''' bar in ticks, and half of it separates adjacent bars.
    ''' </summary>
    Private Sub adaugareLinieChart(ByVal listaValori As Dictionary(Of Date, List(Of Decimal)), ByVal intervalSpatiuLateral As Long)

        Dim listaPuncteIncarcareChart As List(Of ParametriIncarcare) = New List(Of ParametriIncarcare)

        Dim celulaWidth As Long
        Dim efectivSpaceOrizontal As Long
        Dim timespanData As Long

        'pentru fiecare data
        For Each perecheIncarcari As KeyValuePair(Of Date, List(Of Decimal)) In listaValori
            Dim currentDate As Date = perecheIncarcari.Key

            'loc orizontal disponibil intre barele din aceeasi data
            efectivSpaceOrizontal = Math.Ceiling(intervalSpatiuLateral / 2)

            Select Case res
                Case TimeResolution.Month
                    Dim nextDate As Date = currentDate.AddMonths(1)
                    Dim span As TimeSpan = nextDate.Subtract(currentDate)
                    ' At month, quarter and year resolution the real tick length of the period is
                    ' used, so bars in a 31-day month come out wider than in a 30-day month.
                    timespanData = span.Ticks
                Case TimeResolution.Quarter
                    Dim nextDate As Date = currentDate.AddMonths(3)
                    Dim span As TimeSpan = nextDate.Subtract(currentDate)
                    timespanData = span.Ticks
                Case TimeResolution.Year
                    Dim nextDate As Date = currentDate.AddYears(1)
                    Dim span As TimeSpan = nextDate.Subtract(currentDate)
                    timespanData = span.Ticks
                Case Else
                    timespanData = 864000000000L       ' DAY
            End Select

            ' Each bar's width is what is left of the period after both side margins and the gaps,
            ' split evenly. For a day with the 2.4-hour margin and two values: (24 − 4.8 − 1.2) /
            ' 2 = 9 hours, so the bars run from 2.4 to 11.4 and from 12.6 to 21.6 hours.
            celulaWidth = (timespanData - intervalSpatiuLateral * 2 - efectivSpaceOrizontal * (perecheIncarcari.Value.Count - 1)) / perecheIncarcari.Value.Count

            Dim timespanCelula As TimeSpan = TimeSpan.FromTicks(celulaWidth)

            listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.Add(TimeSpan.Zero), 0))
            'seteaza fiecare valoare cu specificarea ca primul spatiu e distanta fata de stanga datei. pt restul distantele sunt proportionale
            'calculate ca procent din perioada curenta (cea in care apare bara).
            Dim first As Boolean = True
            Dim timespanCelulaCurenta As TimeSpan = TimeSpan.Zero
            For Each valoare As Decimal In perecheIncarcari.Value
                'spatiu inaintea primului element si de la fiecare element pana la urmatorul
                If first Then
                    timespanCelulaCurenta = timespanCelulaCurenta.Add(TimeSpan.FromTicks(intervalSpatiuLateral))
                Else
                    timespanCelulaCurenta = timespanCelulaCurenta.Add(TimeSpan.FromTicks(efectivSpaceOrizontal))
                End If

                listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.Add(timespanCelulaCurenta), 0))
                listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.Add(timespanCelulaCurenta), valoare))
                timespanCelulaCurenta = timespanCelulaCurenta.Add(timespanCelula)
                listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.Add(timespanCelulaCurenta), valoare))
                listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.Add(timespanCelulaCurenta), 0))
                first = False

            Next
            'la final spatiu pana la urmatoarea data
            Select Case res
                Case TimeResolution.Month
                    listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.AddMonths(1), 0))
                Case TimeResolution.Quarter
                    listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.AddMonths(3), 0))
                Case TimeResolution.Year
                    listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.AddYears(1), 0))
                Case Else
                    listaPuncteIncarcareChart.Add(New ParametriIncarcare(currentDate.AddDays(1), 0))
            End Select

        Next

        Dim numarElementeChart As Integer = listaPuncteIncarcareChart.Count
        ' Copies the points in list order into an array so the series receives them in one
        ' AddRange call.
        Dim valoriSeriiChart(numarElementeChart - 1) As CristiPotlog.ChartControl.ChartSeriesValue
        Dim crtParamInccarcare As ParametriIncarcare
        Dim i As Integer = 0
        For Each crtParamInccarcare In listaPuncteIncarcareChart
            valoriSeriiChart(i) = New CristiPotlog.ChartControl.ChartSeriesValue(crtParamInccarcare.Data, crtParamInccarcare.Incarcare)
            i += 1
        Next
        Chart1.Series.Values.AddRange(valoriSeriiChart)
    End Sub

    ''' <summary>
    ''' Deletes every activity whose codObiect is idParinte, recursing into each one's own children
    ''' first, so a whole subtree is removed bottom-up. The Select before recursing only skips the
    ''' call for activities with no children.
    ''' </summary>
    Private Sub StergeCopii(ByVal idParinte As Integer)
        Dim dr() As DataRow = PmDataSet.Activitate.Select("codObiect=" & idParinte.ToString)
        Dim row As PMDatasets.pmDataSet.ActivitateRow
        Dim rows() As PMDatasets.pmDataSet.ActivitateRow
        For i As Integer = 0 To dr.Length - 1
            row = dr(i)
            rows = PmDataSet.Activitate.Select("codObiect=" & row.idActivitate.ToString)
            If rows.Length > 0 Then
                StergeCopii(row.idActivitate)
            End If
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Returns a parenthesised, comma-separated list of activity ids that have an Atasata row, with
    ''' idSalvare 99, for any of the given resource ids, for use in another filter. For example,
    ''' resources 3 and 7 build "idResursa IN (3, 7)" and could return "(12, 15)". An activity
    ''' attached to several of the resources appears once per attachment, and no match returns "()".
    ''' </summary>
    Public Function ActivitatiCeContinResurse(ByVal iduri As ArrayList) As String
        Dim rowsat() As PMDatasets.pmDataSet.AtasataRow
        Dim i As Integer = 0
        Dim sel As String = "("
        Dim selr As String = "("
        Dim row As PMDatasets.pmDataSet.AtasataRow
        i = 0
        For i = 0 To iduri.Count - 1
            If (i > 0) Then
                selr = selr & ", " & iduri(i).ToString
            Else
                selr = selr & iduri(i).ToString
            End If
        Next
        selr = selr & ")"
        rowsat = currentDS.Atasata.Select("idResursa IN " & selr & " AND idSalvare = " & 99 & "")
        i = 0
        For Each row In rowsat
            If (i > 0) Then
                sel = sel & ", " & row.idActivitate.ToString
            Else
                sel = sel & row.idActivitate.ToString
            End If
            i += 1
        Next
        sel = sel & ")"
        Return sel
    End Function

End Class
