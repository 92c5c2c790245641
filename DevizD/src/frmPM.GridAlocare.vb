' Builds the allocation grid shown under the Gantt chart and fills it with data.
' CalculamIncarcarea first fills the Incarcare table with one row per period, holding the required
' load, the averaged allocation and the working-day count. fillTabelGridAlocare turns those rows
' into a transposed DataTable with one fixed row per measure and one Decimal column per period.
' filtrareLiniiGrid sets each row's Vizibil flag, and refreshGrid filters on that flag, so it must
' run between filling and refreshing. formatareCeluleGrid stores each column's real date in its
' Tag, and refreshGrid reads that Tag immediately to size the columns. Option Compare Text makes
' the header-text Select Case matches case-insensitive.
Option Compare Text

Imports PlexityHide.GTP
Imports GarneTo


Partial Public Class frmPM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds dtAlocareGrid from nothing. When integral is True it covers the whole task span;
    ''' when False it covers only the chart's visible range. The eight measure rows exist before any
    ''' column, and each later column holds one period.
    ''' </summary>
    Private Sub fillTabelGridAlocare(ByRef dtAlocareGrid As DataTable, ByVal integral As Boolean)

        filling = True 'pt a evita intrarea in evenimente pe masura ce se completeaza tabela cu date si se umplu proprietati
        ' Clearing the filter before Columns.Clear keeps the default view from holding an
        ' expression over a Vizibil column that is about to disappear.
        dtAlocareGrid.DefaultView.RowFilter = String.Empty
        ''stergem componentele datatable
        dtAlocareGrid.Rows.Clear()
        dtAlocareGrid.Columns.Clear()

        'cream noile linii ale tabelei
        Dim drLucratoare As DataRow = dtAlocareGrid.NewRow
        ' The rows are added in display order. Code elsewhere finds a row by its Header text, not
        ' by its position.
        dtAlocareGrid.Rows.Add(drLucratoare)
        Dim drAnul As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drAnul)
        Dim drTrimestru As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drTrimestru)
        Dim drLuna As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drLuna)
        Dim drZiCalendar As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drZiCalendar)
        Dim drNecesar As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drNecesar)
        Dim drAlocat As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drAlocat)
        Dim drDiferenta As DataRow = dtAlocareGrid.NewRow
        dtAlocareGrid.Rows.Add(drDiferenta)

        ' Header is always column 0. refreshGrid sizes that column to the Gantt splitter, and
        ' formatareCeluleGrid reads cell 0 to tell the rows apart.
        dtAlocareGrid.Columns.Add("Header", Type.GetType("System.String"))
        drLucratoare.Item("Header") = "Lucratoare"
        drAnul.Item("Header") = "An"
        drTrimestru.Item("Header") = "Trimestru"
        drLuna.Item("Header") = "Luna"
        drZiCalendar.Item("Header") = "Zile calendaristice"
        drNecesar.Item("Header") = "Necesar"
        drAlocat.Item("Header") = "Alocat"
        drDiferenta.Item("Header") = "Diferenta"

        'stabilim parametrii cu care actualizam datele , respectiv data de inceput si sfarsit
        Dim dataStartTabela, dataStopTabela As Date
        If integral Then
            ' Compute returns DBNull when Task has no rows, and CDate on DBNull raises
            ' InvalidCastException, so the range falls back to today.
            Try
                dataStartTabela = CDate(DsGantt1.Task.Compute("MIN(" & DsGantt1.Task.StartColumn.ColumnName & ")", String.Empty))
            Catch ex As InvalidCastException
                dataStartTabela = Today
            End Try
            Try
                dataStopTabela = CDate(DsGantt1.Task.Compute("MAX(" & DsGantt1.Task.StopColumn.ColumnName & ")", String.Empty))
            Catch ex As InvalidCastException
                dataStopTabela = Today
            End Try
        Else
            dataStartTabela = gantt1.DateScaler.StartTime
            dataStopTabela = gantt1.DateScaler.StopTime
        End If

        'creem sirul de filtrare pentru datatable
        Dim filtru As String = _
                    DsGantt1.CorespondentaAlocare.dataColumn.ColumnName & " >= '#" & dataStartTabela.ToShortDateString & "#' AND " & _
                    DsGantt1.CorespondentaAlocare.dataColumn.ColumnName & " < '#" & dataStopTabela.ToShortDateString & "#'"


        'stabilim prima zi lucratoare pentru setarea data inceput zi curenta
        Dim dataStartTabelaLucr As DateTime = CType(DsGantt1.CorespondentaAlocare.Select(DsGantt1.CorespondentaAlocare.ziuaColumn.ColumnName & " = 0")(0), dsGantt.CorespondentaAlocareRow).data

        'cream coloanele si le completam cu denumirile corespunzatoare
        Dim last_lucr As Boolean = False
        ' is_first_lucr marks the row whose date equals that of the first row with ziua = 0. That
        ' lookup throws when no such row exists. last_lucr carries a postponed period start over
        ' to the next row.
        Dim is_first_lucr As Boolean = False
        ' The range is half-open: it includes the start date and excludes the stop date.
        For Each drCor As dsGantt.CorespondentaAlocareRow In _
            DsGantt1.CorespondentaAlocare.Select(filtru)

            Dim este_ziua_umplenta As Boolean = False
            Dim coloana_noua As Boolean = False

            is_first_lucr = (drCor.data = dataStartTabelaLucr)

            ' The first working day always opens a column. It is also flagged so that a column
            ' already made for its period's nominal start can be replaced.
            If is_first_lucr Then
                coloana_noua = True
                este_ziua_umplenta = True

            ElseIf last_lucr Then
                ' The previous row was a period start pushed off a non-working day, so this row
                ' inherits the boundary.
                coloana_noua = True
                last_lucr = False
            Else
                ' res decides where periods begin. For example, with Quarter, 1 April opens a
                ' column and 2 April does not. Hour opens a column on every row, and any other
                ' resolution opens none here.
                Select Case res
                    Case NonLinearTime.TimeResolution.Month
                        coloana_noua = (drCor.data.Day = 1)
                    Case NonLinearTime.TimeResolution.Quarter
                        coloana_noua = (drCor.data.Day = 1 And (drCor.data.Month = 1 Or drCor.data.Month = 4 Or drCor.data.Month = 7 Or drCor.data.Month = 10))
                    Case NonLinearTime.TimeResolution.Year
                        coloana_noua = (drCor.data.Day = 1 And drCor.data.Month = 1)
                    Case NonLinearTime.TimeResolution.Hour
                        coloana_noua = True
                    Case Else
                        coloana_noua = False
                End Select

            End If

            ' Moves a period start off a non-working day. For example, if 1 March is non-working
            ' and 3 March is the next working day, row 1 sets last_lucr, row 2 is checked again
            ' and postponed again, and row 3 opens the column. Dates before the first working day
            ' and the Hour resolution are exempt.
            If coloana_noua AndAlso drCor.data >= dataStartTabelaLucr _
                AndAlso res <> NonLinearTime.TimeResolution.Hour AndAlso Not _pr.isZiLucratoare(drCor.data) Then
                coloana_noua = False
                last_lucr = True
            End If


            'se va verifica coloana daca exista deja si va fi stearsa pentru a umple denumirea noua
            If coloana_noua Then
                ' Finds the CorespondentaAlocare row for the start of this row's period and
                ' removes any column named after it, so the period ends up with a single column.
                If este_ziua_umplenta Then
                    Dim numeColNrEsteZiuaUmplenta As String
                    numeColNrEsteZiuaUmplenta = CType(DsGantt1.CorespondentaAlocare.Select(DsGantt1.CorespondentaAlocare.dataColumn.ColumnName & " = '#" _
                                                 & getDataAferentaIncarcare(drCor.data, False).ToShortDateString() & "#'")(0), dsGantt.CorespondentaAlocareRow).unitateaDinInterval
                    If dtAlocareGrid.Columns.Contains(numeColNrEsteZiuaUmplenta) Then
                        dtAlocareGrid.Columns.Remove(numeColNrEsteZiuaUmplenta)
                    End If

                End If
                'creem coloana noua
                Dim dcCol As DataColumn = dtAlocareGrid.Columns.Add(drCor.unitateaDinInterval.ToString(), Type.GetType("System.Decimal"))

                'completam coloanele cu ce data trebuie de la corespondent
                drAnul(dcCol.ColumnName) = drCor.data.Year
                ' VB's / divides in floating point, so Floor is needed. For example, month 8 gives
                ' (8-1)/3 = 2.33, floored to 2, plus 1 = quarter 3.
                drTrimestru(dcCol.ColumnName) = Math.Floor((drCor.data.Month - 1) / 3) + 1
                drLuna(dcCol.ColumnName) = drCor.data.Month
                drZiCalendar(dcCol.ColumnName) = drCor.data.Day

                'actualizam Nec si al cu datele din incarcare
                Dim drIncarcare As dsGantt.IncarcareRow = DsGantt1.Incarcare.FindBydata(getDataAferentaIncarcare(drCor.data, False))
                If Not IsNothing(drIncarcare) Then
                    drNecesar(dcCol.ColumnName) = drIncarcare.incarcare

                    ' A non-null ziua marks a day that can take an allocation. The Lucratoare row
                    ' records this even though filtrareLiniiGrid keeps that row hidden.
                    If Not drCor.IsziuaNull Then
                        Dim drAlocCurent As dsGantt.AlocareRow = _dtAlocareCurent.FindByziua(drCor.ziua)
                        ' When there is no allocation record, Alocat stays empty, while Diferenta
                        ' is still computed from drIncarcare.alocare.
                        If Not IsNothing(drAlocCurent) Then drAlocat(drCor.unitateaDinInterval.ToString) = drAlocCurent.muncitori
                        'tratam special cazul in care se poate edita, ca sa permitem editarea si disablam cand nu se comporta asa
                        drLucratoare.Item(dcCol.ColumnName) = True
                    Else
                        drLucratoare.Item(dcCol.ColumnName) = False
                    End If

                    'reactualizam diferenta si necesarul in functie de alocare
                    drDiferenta(dcCol.ColumnName) = drIncarcare.alocare - CDec(drNecesar(dcCol.ColumnName))

                End If
            End If

        Next
        ' Added last, so it becomes the final grid column. Its per-row values come from
        ' filtrareLiniiGrid.
        Dim dcVizibil As DataColumn = dtAlocareGrid.Columns.Add("Vizibil", Type.GetType("System.Boolean"))
        dcVizibil.DefaultValue = True

        filling = False
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's columns by hand over the filtered view of dtAlocareGrid, then aligns
    ''' each period column with its span on the Gantt time scale.
    ''' </summary>
    Private Sub refreshGrid(ByRef dtAlocareGrid As DataTable)
        'pas 1 stergem coloanele din grila
        dgvAlocare.Columns.Clear()

        'pas 2 dezactivam generarea automata a coloanelor
        dgvAlocare.AutoGenerateColumns = False

        ' Only rows whose Vizibil flag filtrareLiniiGrid set to True reach the grid.
        dtAlocareGrid.DefaultView.RowFilter = "Vizibil = True"

        'pas 3 punem datatable sursa in grila
        dgvAlocare.DataSource = dtAlocareGrid

        'pas 4 construim structura de coloane a grilei
        Dim c As DataColumn
        ' Creates one text column per table column, Header and Vizibil included, in table order,
        ' so index 0 is Header.
        For Each c In dtAlocareGrid.Columns
            Dim ncol As New DataGridViewTextBoxColumn
            ' The smallest possible FillWeight leaves fill sizing almost nothing to distribute.
            ' Widths are assigned explicitly below.
            ncol.FillWeight = Single.Epsilon
            ncol.DataPropertyName = c.ColumnName
            ncol.Name = c.ColumnName
            ncol.HeaderText = String.Empty
            ncol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvAlocare.Columns.Add(ncol)
        Next

        'formatarea atributelor de readonly
        formatareCeluleGrid()

        'pas 5 atasarea fiecarei coloane cu o zi calendaristica
        dgvAlocare.Columns.Item(0).Width = gantt1.Splitter.SplitPosition + gantt1.Splitter.Width - dgvAlocare.Left

        ' dOsita carries the rounding remainder so that the sum of the widths follows the exact
        ' pixel positions. For example, 10.4 rounds to 10 (carry 0.4), then 10.8 rounds to 11
        ' (carry -0.2), then 10.2 rounds to 10: a total of 31 against 31.2.
        Dim dOsita As Double = 0
        Dim dxcolld, xcolld, wcol As Double
        Dim dc As DataGridViewColumn
        For Each dc In dgvAlocare.Columns
            If dc.Index > 0 Then
                ' Tag holds the column's date, set by formatareCeluleGrid. Its period's start and
                ' its next boundary, converted to pixels, give the exact width.
                xcolld = gantt1.DateScaler.TimeToPixel_double(getDataAferentaIncarcare(CDate(dc.Tag), False))
                dxcolld = gantt1.DateScaler.TimeToPixel_double(getDataAferentaIncarcare(CDate(dc.Tag), True))
                wcol = dxcolld - xcolld
                dc.Width = Math.Round(wcol + dOsita, 0, MidpointRounding.AwayFromZero)
                dOsita = wcol + dOsita - dc.Width
            End If
        Next

        ' Row heights are set only after the filtered rows are bound.
        setareInaltimeLiniiGrid()


    End Sub

    ''' <summary>
    ''' Makes the whole column read-only and colours it with the read-only background, darkened by
    ''' the coefficient. A value of 1 keeps the plain colour.
    ''' </summary>
    Private Sub setDefaultCellStyleReadOnly(ByVal dgcol As DataGridViewColumn, ByVal coeficientCuloare As Decimal)
        If coeficientCuloare >= 0 AndAlso coeficientCuloare <= 1 Then
            dgcol.ReadOnly = True
            If coeficientCuloare < 1 Then
                Dim culoareOriginala As Color = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
                dgcol.DefaultCellStyle.BackColor = getCuloare(culoareOriginala, coeficientCuloare)
            Else
                dgcol.DefaultCellStyle.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
            End If
        Else
            ' A coefficient outside 0 to 1 raises instead of producing an invalid colour.
            Throw New Exception("Valoarea pentru coeficientculoare poate fi doar intre 0 si 1 inclusiv")
        End If
    End Sub

    ''' <summary>
    ''' Scales R, G and B by the coefficient and keeps alpha. For example, R = 240 with 0.75 gives
    ''' 180.
    ''' </summary>
    Friend Shared Function getCuloare(ByVal culoareOriginala As Color, ByVal coeficientCuloare As Decimal) As Color
        If coeficientCuloare >= 0 AndAlso coeficientCuloare <= 1 Then
            Return Color.FromArgb(culoareOriginala.A, _
                                  CInt(CInt(culoareOriginala.R) * coeficientCuloare), _
                                  CInt(CInt(culoareOriginala.G) * coeficientCuloare), _
                                  CInt(CInt(culoareOriginala.B) * coeficientCuloare))
        Else
            Throw New Exception("Valoarea pentru coeficientculoare poate fi doar intre 0 si 1 inclusiv")
        End If
    End Function

    Private Sub filtrareLiniiGrid(ByRef dtAlocareGrid As DataTable)
        ' Select() with no arguments returns every row regardless of the view filter, so hidden
        ' rows can be shown again.
        For Each dr As DataRow In dtAlocareGrid.Select
            Dim v As String = CStr(dr("Header"))
            Select Case v
                Case "Lucratoare"
                    ' Lucratoare is only data for the grid and is never displayed.
                    dr("Vizibil") = False
                Case "An"
                    ' Each calendar row appears only at its own resolution: year, quarter, month,
                    ' or days for Hour.
                    dr("Vizibil") = (res = NonLinearTime.TimeResolution.Year)
                Case "Trimestru"
                    dr("Vizibil") = (res = NonLinearTime.TimeResolution.Quarter)
                Case "Luna"
                    dr("Vizibil") = (res = NonLinearTime.TimeResolution.Month)
                Case "Zile calendaristice"
                    dr("Vizibil") = (res = NonLinearTime.TimeResolution.Hour)
                Case "Necesar"
                    ' When its checkbox is disabled, Necesar cannot be hidden. Alocat and
                    ' Diferenta, by contrast, need their checkbox both checked and enabled.
                    dr("Vizibil") = cbNecesar.Checked Or Not cbNecesar.Enabled
                Case "Alocat"
                    dr("Vizibil") = (cbAlocat.Checked AndAlso cbAlocat.Enabled)
                Case "Diferenta"
                    dr("Vizibil") = (cbDiferenta.Checked AndAlso cbDiferenta.Enabled)
            End Select
        Next
    End Sub

    Private Sub formatareCeluleGrid()

        ' If no radio button is checked, the value stays 0.
        Dim ndigitiDupaVirgula As Integer
        Select Case True
            Case rbtValoric.Checked
                ndigitiDupaVirgula = Utilitare.SetariFormatare.NumarZecimalePretTotal
            Case rbtOre.Checked
                ndigitiDupaVirgula = Utilitare.SetariFormatare.NumarZecimaleCantitate
            Case rbtMuncitori.Checked
                ndigitiDupaVirgula = 0
        End Select

        'formatarea coloanelor: coloana de header este readonly, coloana Vizibil este ascunsa
        Dim dc As DataGridViewColumn
        For Each dc In dgvAlocare.Columns
            Select Case dc.DataPropertyName
                Case "Header"
                    ' Header cells get the full read-only colour with no darkening.
                    setDefaultCellStyleReadOnly(dc, 1)

                Case "Vizibil"
                    dc.Visible = False

                Case Else


                    'iterarea randurilor coloanei
                    Dim dr As dsGantt.CorespondentaAlocareRow
                    ' Throws if no CorespondentaAlocare row matches the column. Its data value
                    ' goes into the column Tag for refreshGrid.
                    dr = CType(DsGantt1.CorespondentaAlocare.Select(DsGantt1.CorespondentaAlocare.unitateaDinIntervalColumn.ColumnName & " = " & dc.DataPropertyName)(0), dsGantt.CorespondentaAlocareRow)
                    Dim dgvr As DataGridViewRow
                    For Each dgvr In dgvAlocare.Rows
                        ' Only visible rows are iterated, and each is identified by its Header
                        ' text in cell 0.
                        Select Case dgvr.Cells.Item(0).Value.ToString
                            Case "Zile calendaristice"
                                dgvr.Cells.Item(dc.Name).ReadOnly = True
                                ' The calendar-day row is locked and dimmed to two thirds of the
                                ' read-only colour.
                                dgvr.Cells.Item(dc.Name).Style.BackColor = getCuloare(Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly, 0.666666666666667D)
                            Case Else
                                If dr.IsziuaNull Then
                                    ' A column whose ziua is null is not a working day, so the
                                    ' entire column becomes read-only and darkened to 0.75.
                                    setDefaultCellStyleReadOnly(dc, 0.75D)
                                Else
                                    Select Case dgvr.Cells.Item(0).Value.ToString
                                        Case "Alocat"
                                            ' Only the Alocat cell of a working day is editable.
                                            dgvr.Cells.Item(dc.Name).ReadOnly = False
                                            dgvr.Cells.Item(dc.Name).Style.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
                                        Case Else
                                            dgvr.Cells.Item(dc.Name).ReadOnly = True
                                            ' A negative difference is flagged in red. The cell
                                            ' value is read through getDecimalValue.
                                            If dgvr.Cells.Item(0).Value.ToString = "Diferenta" AndAlso Utilitare.Optim.getDecimalValue(dgvr.Cells.Item(dc.Name).Value) < 0 Then
                                                dgvr.Cells.Item(dc.Name).Style.BackColor = Color.Red
                                            Else
                                                dgvr.Cells.Item(dc.Name).Style.BackColor = Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
                                            End If
                                    End Select

                                    Select Case dgvr.Cells.Item(0).Value.ToString
                                        Case "Zile calendaristice"
                                            dgvr.Cells.Item(dc.Name).Style.Format = "N0"
                                        Case Else
                                            dgvr.Cells.Item(dc.Name).Style.Format = "N" & ndigitiDupaVirgula
                                    End Select

                                End If
                        End Select
                    Next
                    'stabilim data reala corespunzatoare coloanei
                    dc.Tag = dr.data
            End Select

        Next
    End Sub

    Private Sub setareInaltimeLiniiGrid()
        'setam inaltimea liniilor
        Dim dgvr As DataGridViewRow
        For Each dgvr In dgvAlocare.Rows
            ' Gives each row an equal share of the grid height, rounded down so the rows fit. For
            ' example, a height of 100 with 3 rows gives 33 each.
            dgvr.Height = Math.Floor(Me.dgvAlocare.Height / Me.dgvAlocare.RowCount)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds Incarcare for the current scope, either all tasks or only the focused task. It then
    ''' accumulates the required load per period, and for non-value types also the averaged
    ''' allocation.
    ''' </summary>
    Private Sub CalculamIncarcarea()

        'Stabilim tipul resursei cerute
        Dim keyTip As Integer = cmbTipRes.SelectedIndex

        Me.Cursor = Cursors.WaitCursor
        Dim codRes As String = String.Empty

        'Stabilim data de inceput si sfarsit
        Dim dataStart, dataStop, dataX As DateTime

        ' Now acts as a sentinel that getDataInceputSfarsit replaces on the first task. With no
        ' tasks, the span stays at Now.
        dataX = Now
        dataStart = dataX
        dataStop = dataX

        ' Restricts the calculation to the task in the focused Gantt row by reading codTask from
        ' its bound item. Otherwise codRes stays empty and all tasks count.
        If rbtCurenta.Checked AndAlso Not gantt1.Grid.GridStructure.FocusedCell Is Nothing Then
            Dim itemLegat As Object = gantt1.Grid.GridStructure.FocusedCell.Node.ListItemWhenDataBound
            codRes = gantt1.Grid.GridStructure.FocusedCell.Node.OwningCollection.NodeDataConnect.CurrencyManager.GetItemProperties.Find(DsGantt1.Task.codTaskColumn.ColumnName, True).GetValue(itemLegat)
        End If


        getDataInceputSfarsit(dataStart, dataStop, dataX)
        ' Widens the span to whole period boundaries before the periods are generated.
        rotunjireDataInceputSfarsit(dataStart, dataStop)

        'ajustam data stop catre o zi lucratoare
        While Not _pr.isZiLucratoare(dataStop)
            ' Pushes the end forward until isZiLucratoare accepts it.
            dataStop = dataStop.AddDays(1)
        End While

        dataX = dataStart

        ' Cleared each call, so the totals below start from the zeros written by AddIncarcareRow.
        DsGantt1.Incarcare.Clear()

        Dim dataX2 As DateTime
        While dataX.Date <= dataStop.Date
            ' Each iteration makes one row, from the period starting at dataStart through the one
            ' containing dataStop.
            dataX2 = getDataIncarcareUrmatoare(dataX)

            Dim num_zile_l As Integer = 0
            ' An OADate step of 1 is one day, covering dataX up to the day before dataX2. For
            ' example, a Monday-to-Sunday period with a non-working weekend counts 5.
            For di As Double = dataX.ToOADate To dataX2.AddDays(-1).ToOADate
                If _pr.isZiLucratoare(DateTime.FromOADate(di)) Then
                    num_zile_l += 1
                End If
            Next
            DsGantt1.Incarcare.AddIncarcareRow(dataX.Date, 0, 0, num_zile_l)

            dataX = dataX2
        End While

        'calculam incarcarea
        Dim conditie As String = ""
        If Not String.IsNullOrEmpty(codRes) Then
            ' Doubling single quotes keeps a code containing ' valid inside the filter expression.
            conditie &= DsGantt1.Task.codTaskColumn.ColumnName & " = '" & codRes.Replace("'", "''") & "'"
        End If
        Dim rowsTask() As DataRow = DsGantt1.Task.Select(conditie)

        ' keyTip 0 spreads each task's total value over the periods it spans.
        If keyTip = 0 Then
            For Each drT In rowsTask
                Dim drTask As dsGantt.TaskRow = CType(drT, dsGantt.TaskRow)
                ' Dates and totals are taken from the _dtTask row with the same codTask.
                Dim drTask1 As dsGantt.TaskRow = _dtTask.FindBycodTask(drTask.codTask)
                dataX = drTask1.Start
                While dataX.Date < drTask1._Stop
                    Dim dataRefInc As Date = getDataAferentaIncarcare(dataX.Date, False)
                    ' Each period the task touches gets the sum of its four value totals divided
                    ' by DurataZile.
                    Dim drIncarcare As dsGantt.IncarcareRow = DsGantt1.Incarcare.FindBydata(dataRefInc)

                    'la nivel de task incarcarea va fi proportionala duratei sale
                    drIncarcare.incarcare += (drTask1.ValoareTotalaMateriale + drTask1.ValoareTotalaManopera + drTask1.ValoareTotalaUtilaje + drTask1.ValoareTotalaTransport) / drTask1.DurataZile

                    dataX = getDataIncarcareUrmatoare(dataX)
                End While
            Next
        Else

            For Each drT In rowsTask
                ' Other resource types are accumulated by calculareDrIncarcare, which receives
                ' keyTip.
                calculareDrIncarcare(CType(drT, dsGantt.TaskRow).codTask, keyTip)
            Next

            If DsGantt1.CorespondentaAlocare.Rows.Count > 0 Then
                Dim vAloc As Decimal = 0
                'iteram dupa fiecare rand Incarcare
                For Each dr2 As dsGantt.IncarcareRow In DsGantt1.Incarcare.Select("", DsGantt1.Incarcare.dataColumn.ColumnName)

                    ' Covers every day from the period start through the day before the next
                    ' boundary.
                    Dim Filtrulzz2 As String = DsGantt1.CorespondentaAlocare.dataColumn.ColumnName & " >= '#" & getDataAferentaIncarcare(dr2.data, False).ToShortDateString & _
                                               "#' AND " & DsGantt1.CorespondentaAlocare.dataColumn.ColumnName & " <= '#" & getDataAferentaIncarcare(dr2.data, True).AddDays(-1).ToShortDateString & "#'"

                    Dim arAloc() As DataRow = DsGantt1.CorespondentaAlocare.Select(Filtrulzz2)

                    Dim nAlocariEfective As Integer = 0
                    'iteram dupa fiecare zi pentru a calcula suma si a determina numarul de zile lucratoare
                    For Each dr3 As dsGantt.CorespondentaAlocareRow In arAloc
                        ' Only days with a ziua count toward the average. A day without an
                        ' allocation record adds 0 but still counts.
                        If Not dr3.IsziuaNull Then

                            nAlocariEfective += 1
                            vAloc = 0
                            Dim dr4 As dsGantt.AlocareRow = _dtAlocareCurent.FindByziua(dr3.ziua)
                            If Not IsNothing(dr4) Then
                                'ne asiguram ca avem valoarea modificata manual
                                vAloc = dr4.muncitori
                            End If
                            dr2.alocare += vAloc

                        End If

                    Next

                    If nAlocariEfective > 0 Then
                        ' For example, five days allocated 3, 3, 4, none and 5 give 15 / 5 = 3.
                        dr2.alocare /= nAlocariEfective
                    End If

                Next
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Widens di and ds to the earliest Start and latest _Stop over all tasks. dref is the sentinel
    ''' that lets the first task overwrite both.
    ''' </summary>
    Private Sub getDataInceputSfarsit(ByRef di As Date, ByRef ds As Date, ByRef dref As Date)
        'definirea variabilei de iterare a tabelei de task
        Dim rTaskX As dsGantt.TaskRow

        For Each rTaskX In CType(DsGantt1.Task.Select(), dsGantt.TaskRow())
            If di = dref OrElse di > rTaskX.Start Then
                di = rTaskX.Start

            End If
            If ds = dref OrElse ds < rTaskX._Stop Then
                ds = rTaskX._Stop
            End If
        Next
    End Sub

    Private Sub rotunjireDataInceputSfarsit(ByRef di As Date, ByRef ds As Date)
        'Vedem data inceput si sfarsit in functie de res
        If res > 11 AndAlso res <= 15 Then
            ' Within this range of res, snaps the start to its period start and the end to its
            ' period boundary.
            di = getDataAferentaIncarcare(di, False)
            ds = getDataAferentaIncarcare(ds, True)
        End If
    End Sub


End Class
