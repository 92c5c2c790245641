' Recomputes a task's labour hours, worker count, dates and duration from the estimate database,
' saves and restores the task grid's column widths and visibility through
' clsFormatareCheckBox.regKey_DevizD_Value, and builds the worker-load tables behind the Gantt
' chart. The date scaler's draw handler stores the current time resolution in res, and the
' mouse-up handler snaps the visible range to that resolution's period boundaries. The refresh
' button runs fillTabelAlocareMuncitori, which calls its steps in a fixed order. fillCorespondenta
' maps calendar days to working-day indexes and writes dates into _dtAlocareOriginal.
' getTabelAlocareCurent then reads those dates to build _dtAlocareCurent, averaged per month,
' quarter or year.
Imports PlexityHide.GTP
Imports DevizD.dsGantt
Imports PMClase
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.SqlServer.Management.Smo
Imports System.Management
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports System.Math

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form




#Region " Codul formului "

    ''' <summary>
    ''' Rebuilds a task's labour hours, worker count, one end date and duration day count from the
    ''' database. Example: other groups give 10 hours × parent quantity 2 = 20, the task's own Tip 2
    ''' resources add 4, so there are 24 hours. With 3 workers and numarOreStandard 8, 24/3/8 = 1
    ''' day; with 25 hours, Ceiling(1.04) gives 2 days.
    ''' </summary>
    Private Sub recalculareActivitati(ByRef drTask As dsGantt.TaskRow)
        ' The parent quantity counts as 1 when a group has no GrupResursaParinti row, and the
        ' task's own group is excluded from this sum.
        Dim sqlRec As String = "SELECT     SUM(GrupResursa.OreManopera * ISNULL(GrupResursaParinti.Cantitate, 1)) AS TotalOreManopera, MIN(DataInceput) AS MinDataInceput, MAX(DataSfarsit) AS MaxDataSfarsit" & vbCrLf & _
                "FROM         GrupResursa LEFT OUTER JOIN GrupResursaParinti ON GrupResursa.codDeviz = GrupResursaParinti.codDeviz AND GrupResursa.codGrupResursa = GrupResursaParinti.codGrupResursa AND GrupResursa.PozitieInDeviz = GrupResursaParinti.PozitieInDeviz" & vbCrLf & _
                "WHERE     (GrupResursa.codDeviz = " & drTask.codDeviz & ") AND (GrupResursa.PozitieInDeviz = " & drTask.Pozitie & ") AND (GrupResursa.codGrupResursa <> " & drTask.codGrupResursa & ")"
        Dim dt As New DataTable
        GarneTo.Utilitare.utilDB.FillDataTable(sqlRec, dt)
        ' A SELECT of only aggregates without GROUP BY yields one row even when nothing matches,
        ' with NULL sums and dates.
        If dt.Rows.Count > 0 Then
            Dim dr = dt.Rows(0)
            ' For each Tip 2 resource of the task's own group, CantitateCuSpor divided by the
            ' group quantity is used; when CantitateCuSpor is NULL the division is NULL and ISNULL
            ' falls back to the raw Cantitate.
            Dim sqlOreMuncPrest As String = "SELECT     SUM(ISNULL(Link_GrupResursa_Resursa.CantitateCuSpor / Link_Deviz_GrupResursa.Cantitate, Link_GrupResursa_Resursa.Cantitate)) AS Expr1" & vbCrLf & _
                   "FROM         Link_GrupResursa_Resursa INNER JOIN" & vbCrLf & _
                   "                      Resursa ON Link_GrupResursa_Resursa.codDeviz = Resursa.codDeviz AND Link_GrupResursa_Resursa.codResursa = Resursa.codResursa INNER JOIN" & vbCrLf & _
                   "                      Link_Deviz_GrupResursa ON Link_GrupResursa_Resursa.codDeviz = Link_Deviz_GrupResursa.codDeviz AND " & vbCrLf & _
                   "                      Link_GrupResursa_Resursa.codGrupResursa = Link_Deviz_GrupResursa.codGrupResursa AND " & vbCrLf & _
                   "                      Link_GrupResursa_Resursa.PozitieInDeviz = Link_Deviz_GrupResursa.PozitieInDeviz" & vbCrLf & _
                   "WHERE     (Link_GrupResursa_Resursa.codDeviz = " & drTask.codDeviz & ") AND (Link_GrupResursa_Resursa.PozitieInDeviz = " & drTask.Pozitie & ") AND " & vbCrLf & _
                   "                      (Link_GrupResursa_Resursa.codGrupResursa = " & drTask.codGrupResursa & ") AND (Resursa.Tip = 2)"


            Dim OreMuncPrest As Decimal = Optim.getDecimalValue(utilDB.executeScalar(sqlOreMuncPrest))

            ' Labour hours are the other groups' hours plus the task group's Tip 2 quantities.
            drTask.OreManoperaUtilizator = Optim.getDecimalValue(dr("TotalOreManopera")) + OreMuncPrest

            'recalculamt nr muncitori
            Dim sqlNrMunc As String = "SELECT     Resursa.Simbol, Resursa.DenumireAlternativa" & vbCrLf & _
                  "FROM         Resursa INNER JOIN" & vbCrLf & _
                  "                      Link_GrupResursa_Resursa ON Resursa.codDeviz = Link_GrupResursa_Resursa.codDeviz AND " & vbCrLf & _
                  "                      Resursa.codResursa = Link_GrupResursa_Resursa.codResursa" & vbCrLf & _
                  "WHERE     (Link_GrupResursa_Resursa.codDeviz = " & drTask.codDeviz & ") AND (Link_GrupResursa_Resursa.PozitieInDeviz = " & drTask.Pozitie & ") AND (Resursa.Tip = 2)" & vbCrLf & _
                    "GROUP BY Resursa.Simbol, Resursa.DenumireAlternativa"

            ' Wrapping the grouped query makes COUNT(*) return the number of distinct
            ' Simbol/DenumireAlternativa pairs. Two links to the same worker symbol count once.
            ' This covers every group at the position, not only the task's own group.
            sqlNrMunc = "SELECT COUNT(*) FROM (" & sqlNrMunc & ") AS R"
            drTask.NumarMuncitoriUtilizator = Optim.getIntegerValue(utilDB.executeScalar(sqlNrMunc))


            ' Only one end of the task is overwritten. When tinContDS is false, Start takes the
            ' earliest DataInceput; when it is true, _Stop takes the latest DataSfarsit.
            If Not _pr.tinContDS Then
                drTask.Start = Optim.getDateValue(dr("MinDataInceput"))
            Else
                drTask._Stop = Optim.getDateValue(dr("MaxDataSfarsit"))
            End If

            ' With no workers the duration is forced to 0, which also keeps the next division from
            ' dividing by zero.
            If drTask.NumarMuncitoriUtilizator = 0 Then
                drTask.DurataZile = 0
            Else
                ' Hours are divided by workers and then by standard hours per day, and rounded up
                ' so a partial day counts as a whole day.
                drTask.DurataZile = Ceiling(drTask.OreManoperaUtilizator / drTask.NumarMuncitoriUtilizator / _pr.numarOreStandard)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each setting is read with the control's current value passed as the fallback, so a missing
    ''' key leaves the designer value in place. The key names must match those written by
    ''' SalvareSetariRegistri. The symbol and name columns store only a width, never a hidden flag.
    ''' </summary>
    Private Sub IncarcareSetariRegistri()
        ProiectPM.elementeAfisare = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPM, "ElementeAfisare"), ProiectPM.elementeAfisare)

        dgColSimbol.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColSimbol_Width"), dgColSimbol.Width)
        dgColDenumire.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDenumire_Width"), dgColDenumire.Width)
        dgColDurata.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDurata_Width"), dgColDurata.Width)
        dgColDurata.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDurata_Hide"), dgColDurata.Hide)
        dgColCantitate.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColCantitate_Width"), dgColCantitate.Width)
        dgColCantitate.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColCantitate_Hide"), dgColCantitate.Hide)
        dgColUM.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColUM_Width"), dgColUM.Width)
        dgColUM.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColUM_Hide"), dgColUM.Hide)
        dgColOreManopera.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColOreManopera_Width"), dgColOreManopera.Width)
        dgColOreManopera.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColOreManopera_Hide"), dgColOreManopera.Hide)
        dgColNumarMuncitori.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColNumarMuncitori_Width"), dgColNumarMuncitori.Width)
        dgColNumarMuncitori.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColNumarMuncitori_Hide"), dgColNumarMuncitori.Hide)
        dgColDataInceput.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataInceput_Width"), dgColDataInceput.Width)
        dgColDataInceput.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataInceput_Hide"), dgColDataInceput.Hide)
        dgColDataSfarsit.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataSfarsit_Width"), dgColDataSfarsit.Width)
        dgColDataSfarsit.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataSfarsit_Hide"), dgColDataSfarsit.Hide)
        dgColProcentRealizat.Width = Optim.getIntegerValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColProcentRealizat_Width"), dgColProcentRealizat.Width)
        dgColProcentRealizat.Hide = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColProcentRealizat_Hide"), dgColProcentRealizat.Hide)

    End Sub

    ''' <summary>
    ''' Writes back every value that IncarcareSetariRegistri reads, under the same two keys and the
    ''' same value names; renaming one here without the other breaks the restore.
    ''' </summary>
    Private Sub SalvareSetariRegistri()
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPM, "ElementeAfisare") = ProiectPM.elementeAfisare

        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColSimbol_Width") = dgColSimbol.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDenumire_Width") = dgColDenumire.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDurata_Width") = dgColDurata.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDurata_Hide") = dgColDurata.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColCantitate_Width") = dgColCantitate.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColCantitate_Hide") = dgColCantitate.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColUM_Width") = dgColUM.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColUM_Hide") = dgColUM.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColOreManopera_Width") = dgColOreManopera.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColOreManopera_Hide") = dgColOreManopera.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColNumarMuncitori_Width") = dgColNumarMuncitori.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColNumarMuncitori_Hide") = dgColNumarMuncitori.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataInceput_Width") = dgColDataInceput.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataInceput_Hide") = dgColDataInceput.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataSfarsit_Width") = dgColDataSfarsit.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColDataSfarsit_Hide") = dgColDataSfarsit.Hide
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColProcentRealizat_Width") = dgColProcentRealizat.Width
        clsFormatareCheckBox.regKey_DevizD_Value(cheieSetariPmColoane, "dgColProcentRealizat_Hide") = dgColProcentRealizat.Hide
    End Sub

    ''' <summary>
    ''' _dtAlocareCurent holds the load values at the current resolution, rebuilt by
    ''' getTabelAlocareCurent; _dtAlocareGrid is the table that the refresh button hands to
    ''' fillTabelAlocareMuncitori.
    ''' </summary>
    Private WithEvents _dtAlocareCurent As dsGantt.AlocareDataTable
    Private WithEvents _dtAlocareGrid As New DataTable

    ''' <summary>
    ''' res changes only for these resolutions; any other resolution keeps the last stored value.
    ''' While nothing has been stored, res stays 0 and fillTabelAlocareMuncitori does nothing.
    ''' </summary>
    Private Sub gantt1_OnDateScalerDrawString(ByVal dateScaler As PlexityHide.GTP.DateScaler, ByVal e As PlexityHide.GTP.DateScalerDrawStringEventArgs) Handles gantt1.OnDateScalerDrawString
        Select Case e.Resolution
            Case 11, NonLinearTime.TimeResolution.Month, NonLinearTime.TimeResolution.Quarter, NonLinearTime.TimeResolution.Year
                Me.res = e.Resolution
        End Select
    End Sub

    ''' <summary>
    ''' Snaps the scaler's visible range to whole periods of the stored resolution, rounding the
    ''' start to the nearer period boundary.
    ''' </summary>
    Private Sub Gantt1_OnDateScalerMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gantt1.OnDateScalerMouseUp
        Dim st As Date = gantt1.DateScaler.StartTime
        Dim fn As Date = gantt1.DateScaler.StopTime
        Dim stx As Date
        Dim fnx As Date
        Dim doarIncarcare As Boolean

        Select Case Me.res
            Case NonLinearTime.TimeResolution.Month
                stx = New Date(st.Year, st.Month, 1)
                fnx = New Date(fn.Year, fn.Month, 1)
                ' Past mid-month, the range moves forward one month. Example: a start on 20 March
                ' gives stx 1 March; since 20 > 15, both ends move up one month, so the start
                ' becomes 1 April.
                doarIncarcare = st.Day > 15

            Case NonLinearTime.TimeResolution.Quarter
                stx = New Date(st.Year, getLunaInceputTrimestru(st), 1)
                fnx = New Date(fn.Year, getLunaInceputTrimestru(fn), 1)
                ' A quarter is treated as past its midpoint when the start is more than 46 days
                ' after the quarter's first day.
                doarIncarcare = (st - stx).Days > 46

            Case NonLinearTime.TimeResolution.Year
                stx = New Date(st.Year, 1, 1)
                fnx = New Date(fn.Year, 1, 1)
                doarIncarcare = st.Month > 6

            Case Else
                stx = st.Date
                fnx = fn.Date
                ' For day-level resolutions the boundary is midnight, and a start after noon
                ' rounds to the next day.
                doarIncarcare = st.Hour > 12

        End Select

        Dim ts As TimeSpan = st - stx
        ' A start already on a boundary gives a zero span, and the range is left untouched.
        If ts.Ticks > 0 Then
            If doarIncarcare Then
                Select Case Me.res
                    Case NonLinearTime.TimeResolution.Month
                        stx = stx.AddMonths(1)
                        fnx = fnx.AddMonths(1)
                    Case NonLinearTime.TimeResolution.Quarter
                        stx = stx.AddMonths(3)
                        fnx = fnx.AddMonths(3)
                    Case NonLinearTime.TimeResolution.Year
                        stx = stx.AddYears(1)
                        fnx = fnx.AddYears(1)
                    Case Else
                        stx = stx.AddDays(1)
                        fnx = fnx.AddDays(1)
                End Select

            End If

            ' Both ends are shifted by the same amount, so the displayed length in periods stays
            ' the same.
            gantt1.DateScaler.TimeSpanSet(stx, fnx)
        End If
    End Sub

    Private Sub btnActualizeazaGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizeazaGrafic.Click
        fillTabelAlocareMuncitori(_dtAlocareGrid, False, True)

    End Sub

    ''' <summary>
    ''' The steps run in this order because getTabelAlocareCurent looks up _dtAlocareOriginal rows
    ''' by the dates that fillCorespondenta has just written. integral picks the whole task span
    ''' instead of only the visible range.
    ''' </summary>
    Private Sub fillTabelAlocareMuncitori(ByRef dtAlocareGrid As DataTable, ByVal integral As Boolean, ByVal cuRefreshGrid As Boolean)
        ' A res of 0 means no resolution has been stored yet, so no load table is built.
        If res = 0 Then Exit Sub

        fillCorespondenta(integral)
        CalculamIncarcarea()
        getTabelAlocareCurent()
        fillTabelGridAlocare(dtAlocareGrid, integral)
        filtrareLiniiGrid(dtAlocareGrid)
        If cuRefreshGrid Then
            refreshGrid(dtAlocareGrid)
        End If
    End Sub

    ''' <summary>
    ''' Adds one CorespondentaAlocare row per calendar day from the snapped start to the snapped
    ''' end, with its offset in days from the first day. Working days inside the task span get
    ''' consecutive indexes, and the _dtAlocareOriginal row with that ziua index gets the day's
    ''' date. Every other day keeps a null ziua. Example: if the second day is not a working day,
    ''' the days are indexed 0, null, 1.
    ''' </summary>
    Private Sub fillCorespondenta(ByVal integral As Boolean)
        Dim stOAD, CapaxOAD As Double
        Dim CapaxStartZi, CapaxStopZi As Date
        Dim DataAFana, DataAFanb As Date
        Dim DaxInc, DaxSf As Date
        Dim afisaDataA As Date
        Dim i As Integer
        Dim stbad As InvalidCastException, fnbad As InvalidCastException

        Dim stafisez As Date = gantt1.DateScaler.StartTime.Date
        ' The last shown day is taken as the day before the scaler's stop date.
        Dim fnafisez As Date = gantt1.DateScaler.StopTime.Date.AddDays(-1)

        ' Compute on an empty Task table returns DBNull, and CType then throws
        ' InvalidCastException, so today's date is used as the span start.
        Try
            CapaxStartZi = CType(DsGantt1.Task.Compute("MIN(" & DsGantt1.Task.StartColumn.ColumnName & ")", String.Empty), Date)
        Catch stbad
            CapaxStartZi = Today
        End Try

        Try
            CapaxStopZi = CType(DsGantt1.Task.Compute("MAX(" & DsGantt1.Task.StopColumn.ColumnName & ")", String.Empty), Date)
        Catch fnbad
            CapaxStopZi = Today
        End Try

        DataAFana = Optim.getDateValue(_dtAlocareOriginal.Compute("MIN(" & _dtAlocareOriginal.dataColumn.ColumnName & ")", String.Empty))
        DataAFanb = Optim.getDateValue(_dtAlocareOriginal.Compute("MAX(" & _dtAlocareOriginal.dataColumn.ColumnName & ")", String.Empty))

        ' integral uses the whole task span, while otherwise only the visible days are covered.
        If integral Then
            DaxInc = CapaxStartZi
            DaxSf = CapaxStopZi
        Else
            DaxInc = stafisez
            DaxSf = fnafisez

        End If
        ' The range is only ever widened, so every date already in _dtAlocareOriginal stays
        ' covered.
        If DataAFana > DaxInc Then DataAFana = DaxInc
        If DataAFanb < DaxSf Then DataAFanb = DaxSf

        DataAFana = getDataAferentaIncarcare(DataAFana, Nothing)
        ' Nothing converts to False for a Boolean, so the start snaps back to its period's first
        ' day and the end snaps forward. Example: at Month resolution, 10 May becomes 1 June.
        DataAFanb = getDataAferentaIncarcare(DataAFanb, True)

        ' Rows are rebuilt from scratch on every call, so indexes from an earlier range never
        ' survive.
        DsGantt1.CorespondentaAlocare.Rows.Clear()
        i = 0

        stOAD = DataAFana.ToOADate
        ' OLE Automation dates count whole days as units, so the default step of 1 visits each
        ' calendar day once, including the last.
        For CapaxOAD = DataAFana.ToOADate To DataAFanb.ToOADate
            afisaDataA = Date.FromOADate(CapaxOAD)

            Dim diff As Double = CapaxOAD - stOAD
            ' The row is added before the working-day test, and its ziua is cleared below when the
            ' day is not counted.
            Dim r As dsGantt.CorespondentaAlocareRow = DsGantt1.CorespondentaAlocare.AddCorespondentaAlocareRow(i, diff, afisaDataA)


            ' The index advances only on working days inside the task span, so i counts working
            ' days from the first task day.
            If afisaDataA >= CapaxStartZi AndAlso afisaDataA <= CapaxStopZi AndAlso _
                _pr.isZiLucratoare(afisaDataA) Then
                Dim drAlocareZi As dsGantt.AlocareRow = _dtAlocareOriginal.FindByziua(i)
                If Not IsNothing(drAlocareZi) Then drAlocareZi.data = afisaDataA
                i += 1
            Else
                r.SetziuaNull()
            End If

        Next
    End Sub

    ''' <summary>
    ''' Moves a date to the start of its period at the current resolution; when spreViitor is True
    ''' it moves to the start of the next period instead. At day-level resolutions the date is kept,
    ''' or moved one day ahead.
    ''' </summary>
    Private Function getDataAferentaIncarcare(ByVal dataCurenta As Date, ByVal spreViitor As Boolean) As Date
        Select Case Me.res
            Case NonLinearTime.TimeResolution.Month
                dataCurenta = New Date(dataCurenta.Year, dataCurenta.Month, 1)
                If spreViitor Then dataCurenta = dataCurenta.AddMonths(1)

            Case NonLinearTime.TimeResolution.Quarter
                Dim luna As Integer = getLunaInceputTrimestru(dataCurenta)
                dataCurenta = New Date(dataCurenta.Year, luna, 1)
                If spreViitor Then dataCurenta = dataCurenta.AddMonths(3)

            Case NonLinearTime.TimeResolution.Year
                dataCurenta = New Date(dataCurenta.Year, 1, 1)
                If spreViitor Then dataCurenta = dataCurenta.AddYears(1)

            Case Else
                If spreViitor Then dataCurenta = dataCurenta.AddDays(1)
        End Select

        Return dataCurenta
    End Function

    ''' <summary>
    ''' Maps a month to the first month of its quarter; for example, August (8) gives 7.
    ''' </summary>
    Private Function getLunaInceputTrimestru(ByVal dataCurenta As Date) As Integer
        Select Case dataCurenta.Month
            Case 1, 2, 3
                Return 1

            Case 4, 5, 6
                Return 4

            Case 7, 8, 9
                Return 7

            Case 10, 11, 12
                Return 10

            Case Else
                Return dataCurenta.Month
        End Select
    End Function

    ''' <summary>
    ''' At month, quarter or year resolution, each period gets the average worker count over its
    ''' working days, and a row is stored only when that average differs from the previous stored
    ''' one. Example: 10 days at 2 workers and 10 at 4 give 3; if the next period also averages 3,
    ''' no row is added. Other resolutions copy the daily table.
    ''' </summary>
    Private Sub getTabelAlocareCurent()
        Dim locCurrent As Decimal
        Dim locLast As Decimal

        ' Clearing keeps the same table instance for the period case; the Case Else branch
        ' replaces it with a copy anyway.
        If Not IsNothing(_dtAlocareCurent) Then
            _dtAlocareCurent.Clear()
        Else
            _dtAlocareCurent = New dsGantt.AlocareDataTable
        End If

        Select Case Me.res
            Case NonLinearTime.TimeResolution.Month, NonLinearTime.TimeResolution.Quarter, NonLinearTime.TimeResolution.Year

                'Calculam alocarile pentru rezolutii mare

                Dim CapaxStartZi As Date = Optim.getDateValue(DsGantt1.Task.Compute("MIN(" & DsGantt1.Task.StartColumn.ColumnName & ")", String.Empty))
                ' The bounds come from the whole task span, not from the visible range.
                Dim CapaxStopZi As Date = Optim.getDateValue(DsGantt1.Task.Compute("MAX(" & DsGantt1.Task.StopColumn.ColumnName & ")", String.Empty))

                Dim DataIncepInv As Date
                Dim DataSfarInv As Date

                Dim suma As Decimal
                Dim ziInc As Integer
                Dim nrZileAlocare As Integer

                DataIncepInv = CapaxStartZi
                ziInc = 0
                locCurrent = 0
                locLast = 0
                Do
                    'Calculam ultima zi din intervalul curent

                    DataSfarInv = getDataAferentaIncarcare(DataIncepInv, True).AddDays(-1)
                    Dim DataSfarInvCorectat As Date
                    ' The last period is cut at the latest task stop, so days after it do not
                    ' dilute the average.
                    If CapaxStopZi > DataSfarInv Then
                        DataSfarInvCorectat = DataSfarInv
                    Else
                        DataSfarInvCorectat = CapaxStopZi
                    End If

                    'Calculam alocarea curenta (media pe intervalul actual)
                    suma = 0
                    nrZileAlocare = 0
                    For i As Double = DataIncepInv.ToOADate To DataSfarInvCorectat.ToOADate
                        Dim ziCrt As Date = Date.FromOADate(i)

                        If _pr.isZiLucratoare(ziCrt) Then
                            Dim sel As String = _dtAlocareOriginal.dataColumn.ColumnName & " = '#" & ziCrt.ToShortDateString & "#'"
                            Dim rez() As dsGantt.AlocareRow = DirectCast(_dtAlocareOriginal.Select(sel), dsGantt.AlocareRow())

                            If rez.Length > 0 Then
                                ' locCurrent is not reset between days. A working day with no row
                                ' of its own reuses the last count found, so the original rows act
                                ' as points where the count changes.
                                locCurrent = rez(0).muncitori
                            End If

                            suma = suma + locCurrent
                            nrZileAlocare = nrZileAlocare + 1
                        End If

                    Next

                    Dim rezultat As Decimal
                    ' A period with no working days gets 0 instead of dividing by zero.
                    If suma = 0 And nrZileAlocare = 0 Then
                        rezultat = 0
                    Else
                        rezultat = suma / nrZileAlocare
                    End If
                    If rezultat <> locLast Then
                        ' ziInc is the working-day index where this period starts, which matches
                        ' the indexes assigned in fillCorespondenta.
                        _dtAlocareCurent.AddAlocareRow(ziInc, DataIncepInv, rezultat)
                        locLast = rezultat
                    End If
                    ziInc = ziInc + nrZileAlocare
                    ' The next period starts the day after the unclamped period end, snapped back
                    ' to a period start.
                    DataIncepInv = getDataAferentaIncarcare(DataSfarInv.AddDays(1), Nothing)
                    If DataIncepInv > CapaxStopZi Then
                        Exit Do
                    End If
                Loop

            Case Else
                ' At day-level resolution the per-day table is used as is, through a copy so that
                ' changes to it leave _dtAlocareOriginal untouched.
                _dtAlocareCurent = _dtAlocareOriginal.Copy

        End Select

    End Sub

#End Region

End Class
