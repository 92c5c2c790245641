' Loads one investment's scheduling settings, builds a calendar of non-working time from them, and
' computes activity durations and dates against that calendar. The settings (working weekdays,
' standard hours per day, consolidation level, project dates) come from ProprietatiInvestitiePM
' joined to Structura. Special days come from ZileSpeciale. Init reads the settings, then fills
' dtZileSpeciale, then calls SeteazaProprietatiCalendar, which reads both, so the three steps must
' keep that order. The shared methods run a first scheduling pass inside one SQL transaction. It
' computes resource groups first, then rolls their dates up through devize and each structure
' level, then writes durations and worker counts for every structure.
Option Compare Text

Imports GarneTo.Utilitare
Imports PlexityHide.GTP

Public Class ProiectPM

    Public Enum enum_elementeAfisare
        Simbol
        Denumire
        SimbolDenumire
    End Enum
    ''' <summary>
    ''' Shared, so one setting applies to every ProiectPM instance at once; it starts as
    ''' SimbolDenumire.
    ''' </summary>
    Public Shared Property elementeAfisare As enum_elementeAfisare = enum_elementeAfisare.SimbolDenumire

#Region "referinte la elemente manageriale"

#End Region

    Public Class Constante
        Public Const TabelSursaStructura As String = "S"
        Public Const TabelSursaGrupResursa As String = "GR"
        Public Const TabelSursaGrupResursaDecont As String = "GRD"

        Public Const Investitie As String = "Inv"
        Public Const Obiect As String = "Ob"
        Public Const Deviz As String = "Dev"
        Public Const NormaCompusa As String = "NC"
        Public Const Articol As String = "A"
        Public Const ResursaDirecta As String = "D"

    End Class

#Region "Generalitati"
    ''' <summary>
    ''' Key of the investment's structure row; fillZileSpeciale filters on it, so it must be set
    ''' before that call.
    ''' </summary>
    Public codStructuraInvestitie As Long

    ''' <summary>
    ''' Holds zi, ore and Frecventa per special day. Rows with ore = 0 become hidden calendar
    ''' entries. Rows with ore &gt; 0 replace numarOreStandard for that exact date in
    ''' getDurataDataSfarsitActivitate, which looks them up with FindByzi.
    ''' </summary>
    Public dtZileSpeciale As dsGantt.ZileSpecialeDataTable = New dsGantt.ZileSpecialeDataTable
    ''' <summary>
    ''' Every entry here marks non-working time; HiddenTimeInInterval and CalculateEffectiveStop
    ''' measure spans against these entries.
    ''' </summary>
    Public calendar As PlexityHide.GTP.Calendar = New PlexityHide.GTP.Calendar

#End Region

#Region "Proprietati"

    Public DenumireProiect As String
    Public Beneficiar As String
    Public Executant As String


    Public tinContDS As Boolean
    Public nivelComasare As frmComasare.enum_NivelComasare

    ''' <summary>
    ''' Hours of work subtracted for each ordinary working day; Init sets it to 8 when the column is
    ''' NULL.
    ''' </summary>
    Public numarOreStandard As Byte

    ''' <summary>
    ''' True marks a working weekday. When the columns are NULL, Init makes Monday to Friday working
    ''' days and Saturday and Sunday non-working.
    ''' </summary>
    Public luni As Boolean
    Public marti As Boolean
    Public miercuri As Boolean
    Public joi As Boolean
    Public vineri As Boolean
    Public sambata As Boolean
    Public duminica As Boolean

    Public DataInceputProiect As DateTime
    Public DataSfarsitProiect As DateTime

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Leaves every field at its default and the calendar empty; Copiere relies on this and then
    ''' fills the instance through CopiereInformatie.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds the same code list as getCoduriToateStructurile and a command on a new connection,
    ''' then defers to Init.
    ''' </summary>
    Public Sub New(ByVal codInvestitie As Long)
        Dim coduriStructuri As String = codInvestitie.ToString + UtilInv.getCoduriSubStructuri(codInvestitie.ToString, True, True, "(Nivel BETWEEN " & enum_NivelStructuri.Obiect & " AND " & enum_NivelStructuri.Articol & ")")
        Dim cmm As New SqlClient.SqlCommand
        cmm.Connection = New SqlClient.SqlConnection(dataBaseConnectionString)
        Init(codInvestitie, coduriStructuri, cmm)
    End Sub

    Public Sub New(ByVal codInvestitie As Long, ByVal coduriStructuri As String, ByVal cmm As SqlClient.SqlCommand)
        Init(codInvestitie, coduriStructuri, cmm)
    End Sub

    ''' <summary>
    ''' If no properties row matches, the loop body never runs. All day flags then stay False and
    ''' numarOreStandard stays 0, so the calendar built afterwards hides every weekday. If several
    ''' rows match, the last one read wins.
    ''' </summary>
    Private Sub Init(ByVal codInvestitie As Long, ByVal coduriStructuri As String, ByVal cmm As SqlClient.SqlCommand)

        codStructuraInvestitie = codInvestitie
        Dim dtProprietati As New DataTable
        Dim sql As String = "SELECT     Structura.Denumire, Structura.Beneficiar, Structura.Executant, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.DataInceputGantt, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.DataSfarsitGantt, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.tinContDS, " & vbCrLf & _
                            "   ISNULL(ProprietatiInvestitiePM.TipComasare, " & frmComasare.enum_NivelComasare.Articol & ") AS TipComasare, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.NumarOreStandard, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Luni, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Marti, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Miercuri, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Joi, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Vineri, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Sambata, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.Duminica, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.DataInceputProiect, " & vbCrLf & _
                            "   ProprietatiInvestitiePM.DataSfarsitProiect" & vbCrLf & _
                            "FROM         Structura INNER JOIN" & vbCrLf & _
                            "                      ProprietatiInvestitiePM ON Structura.codStructura = ProprietatiInvestitiePM.codStructura" & vbCrLf & _
                            "WHERE     (ProprietatiInvestitiePM.codStructura = " & codInvestitie & ")"
        ' cmm may carry an open transaction (see CalculareInitialaDurateDateInceputSfarsit), which
        ' lets this read see a properties row inserted in that same transaction.
        utilDB.FillDataTable(sql, dtProprietati, cmm)
        For Each rd As DataRow In dtProprietati.Select
            DenumireProiect = getStringValue(rd("Denumire"))
            Beneficiar = getStringValue(rd("Beneficiar"))
            Executant = getStringValue(rd("Executant"))

            tinContDS = getBoolValue(rd("tinContDS"), False)
            ' The query replaces a NULL TipComasare with Articol, so this value is never DBNull.
            nivelComasare = rd("TipComasare")

            numarOreStandard = getByteValue(rd("NumarOreStandard"), 8)

            luni = getBoolValue(rd("Luni"), True)
            marti = getBoolValue(rd("Marti"), True)
            miercuri = getBoolValue(rd("Miercuri"), True)
            joi = getBoolValue(rd("Joi"), True)
            vineri = getBoolValue(rd("Vineri"), True)
            sambata = getBoolValue(rd("Sambata"), False)
            duminica = getBoolValue(rd("Duminica"), False)

            DataInceputProiect = getDateValue(rd("DataInceputProiect"))
            DataSfarsitProiect = getDateValue(rd("DataSfarsitProiect"))
        Next

        ' Must precede SeteazaProprietatiCalendar, whose second step reads dtZileSpeciale.
        fillZileSpeciale(cmm)

        SeteazaProprietatiCalendar()

    End Sub

    ''' <summary>
    ''' Rebuilds the calendar from scratch, so call it again after changing the day flags or
    ''' dtZileSpeciale. The first loop emits one weekly-repeating entry per non-working weekday. The
    ''' second loop emits one entry per special day with ore = 0.
    ''' </summary>
    Sub SeteazaProprietatiCalendar()
        calendar.CalendarEntries.Clear()
        Dim dataZero As DateTime = DateTime.MinValue
        Dim dataActuala As DateTime = dataZero.AddDays(1)
        ' DateTime.MinValue (0001-01-01) is a Monday, so dataActuala is Tuesday and i = 1..7
        ' covers Wednesday 3rd through Tuesday 9th, each weekday exactly once. Example: with
        ' sambata False, i = 4 is Saturday 0001-01-06, which gets an entry repeating every 7 days.
        For i As Integer = 1 To 7
            Dim esteWeekend As Boolean = False
            Select Case dataActuala.AddDays(i).DayOfWeek
                Case DayOfWeek.Monday
                    If Not luni Then
                        esteWeekend = True
                    End If
                Case DayOfWeek.Tuesday
                    If Not marti Then
                        esteWeekend = True
                    End If
                Case DayOfWeek.Wednesday
                    If Not miercuri Then
                        esteWeekend = True
                    End If
                Case DayOfWeek.Thursday
                    If Not joi Then
                        esteWeekend = True
                    End If
                Case DayOfWeek.Friday
                    If Not vineri Then
                        esteWeekend = True
                    End If
                Case DayOfWeek.Saturday
                    If Not sambata Then
                        esteWeekend = True
                    End If
                Case DayOfWeek.Sunday
                    If Not duminica Then
                        esteWeekend = True
                    End If
            End Select
            If esteWeekend Then
                ' Covers one full day from midnight to midnight; the 7-day frequency makes it
                ' recur on that weekday for all later weeks.
                Dim calInaccesibil As New CalendarEntry(dataActuala.AddDays(i), dataActuala.AddDays(i + 1), TimeSpan.FromDays(7))
                calInaccesibil.HatchStyle = Drawing2D.HatchStyle.Percent25
                calendar.CalendarEntries.Add(calInaccesibil)
            End If
        Next

        '2) adaugare zile nelucratoare
        For Each rdZiSpeciala As dsGantt.ZileSpecialeRow In dtZileSpeciale.Select(dtZileSpeciale.oreColumn.ColumnName & " = 0")
            ' Only rows whose ore is 0 reach this point; each one hides the whole day from zi to
            ' zi + 1.
            Dim calInaccesibil As New CalendarEntry(rdZiSpeciala.zi, rdZiSpeciala.zi.AddDays(1))
            calInaccesibil.HatchStyle = Drawing2D.HatchStyle.Percent25
            ' A NULL or non-positive Frecventa leaves the entry as a one-off day.
            If Not rdZiSpeciala.IsFrecventaNull AndAlso rdZiSpeciala.Frecventa > 0 Then
                Dim frecventa As NonLinearTime.TimeResolution
                Dim intervalRepetare As TimeSpan
                ' The stored number is read as a TimeResolution. Only Weeks maps to a 7-day
                ' repeat. Any other value shows an error box and leaves intervalRepetare at its
                ' default zero TimeSpan, which Frequency then receives.
                frecventa = rdZiSpeciala.Frecventa
                Select Case frecventa
                    Case NonLinearTime.TimeResolution.Weeks
                        intervalRepetare = TimeSpan.FromDays(7)
                    Case Else
                        MessageBox.Show("Interval repetare necunoscut: " & CType(rdZiSpeciala.Frecventa, NonLinearTime.TimeResolution).ToString, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Select
                calInaccesibil.Frequency = intervalRepetare
            End If
            calendar.CalendarEntries.Add(calInaccesibil)
        Next ' rdZiSpeciala

    End Sub

    ''' <summary>
    ''' Clears the table before filling it, so repeated calls replace the rows instead of appending.
    ''' The calendar is not rebuilt here; call SeteazaProprietatiCalendar afterwards for the change
    ''' to reach the calendar.
    ''' </summary>
    Public Sub fillZileSpeciale(ByVal cmm As SqlClient.SqlCommand)
        Dim sql As String
        sql = "SELECT     Zi, Ore, Frecventa" & vbCrLf & _
                        "FROM         ZileSpeciale" & vbCrLf & _
                        "WHERE     (codStructura = " & Me.codStructuraInvestitie & ")"
        dtZileSpeciale.Clear()
        fillDataTable(sql, dtZileSpeciale, cmm)
    End Sub

    ''' <summary>
    ''' Returns a new instance filled by CopiereInformatie; the calendar is copied from this one
    ''' rather than rebuilt from the flags.
    ''' </summary>
    Public Function Copiere() As ProiectPM
        Dim PrCopiat As New ProiectPM
        CopiereInformatie(Me, PrCopiat)
        Return PrCopiat
    End Function

    ''' <summary>
    ''' Overwrites this instance's fields and calendar entries with prSursa's.
    ''' </summary>
    Public Sub Import(ByVal prSursa As ProiectPM)
        CopiereInformatie(prSursa, Me)
    End Sub

    ''' <summary>
    ''' dtZileSpeciale is duplicated with DataTable.Copy, so the two tables are independent. The
    ''' calendar gets the same CalendarEntry objects, not copies made here, so a property change on
    ''' an entry shows in both calendars. Clearing one collection leaves the other intact. The ByRef
    ''' parameters are never reassigned.
    ''' </summary>
    Public Shared Sub CopiereInformatie(ByRef prSursa As ProiectPM, ByRef prDestinatie As ProiectPM)
        prDestinatie.codStructuraInvestitie = prSursa.codStructuraInvestitie
        prDestinatie.dtZileSpeciale = prSursa.dtZileSpeciale.Copy
        prDestinatie.calendar.CalendarEntries.Clear()
        For Each ce As CalendarEntry In prSursa.calendar.CalendarEntries
            prDestinatie.calendar.CalendarEntries.Add(ce)
        Next 'ce
        prDestinatie.DenumireProiect = prSursa.DenumireProiect
        prDestinatie.Beneficiar = prSursa.Beneficiar
        prDestinatie.Executant = prSursa.Executant

        prDestinatie.tinContDS = prSursa.tinContDS
        prDestinatie.nivelComasare = prSursa.nivelComasare

        prDestinatie.numarOreStandard = prSursa.numarOreStandard

        prDestinatie.luni = prSursa.luni
        prDestinatie.marti = prSursa.marti
        prDestinatie.miercuri = prSursa.miercuri
        prDestinatie.joi = prSursa.joi
        prDestinatie.vineri = prSursa.vineri
        prDestinatie.sambata = prSursa.sambata
        prDestinatie.duminica = prSursa.duminica

        prDestinatie.DataInceputProiect = prSursa.DataInceputProiect
        prDestinatie.DataSfarsitProiect = prSursa.DataSfarsitProiect
    End Sub
#End Region

#Region "Metode publice"

    ''' <summary>
    ''' Steps back one day while the 24 hours before ziuaCurenta contain any hidden time. Example
    ''' with Saturday and Sunday hidden: Monday 00:00 moves to Sunday 00:00, then to Saturday 00:00,
    ''' where the preceding Friday is free. So it returns Saturday 00:00, the end of the last
    ''' working day.
    ''' </summary>
    Function getAnterioaraZiLucratoare(ByVal ziuaCurenta As DateTime) As DateTime
        While calendar.HiddenTimeInInterval(ziuaCurenta.AddDays(-1), ziuaCurenta).Ticks > 0
            ziuaCurenta = ziuaCurenta.AddDays(-1)
        End While
        Return ziuaCurenta
    End Function

    ''' <summary>
    ''' Steps forward while the next 24 hours contain any hidden time, even a partial overlap.
    ''' Example with a hidden weekend: Saturday 00:00 moves to Sunday, then to Monday 00:00, which
    ''' is returned. The calendar needs at least one free day for the loop to end.
    ''' </summary>
    Function getUrmatoareaZiLucratoare(ByVal ziuaCurenta As DateTime) As DateTime
        While calendar.HiddenTimeInInterval(ziuaCurenta, ziuaCurenta.AddDays(1)).Ticks > 0
            ziuaCurenta = ziuaCurenta.AddDays(1)
        End While
        Return ziuaCurenta
    End Function

    ''' <summary>
    ''' Looks only at the seven weekday flags, not at special days or the calendar. Case Else is
    ''' reached only by a value outside the seven DayOfWeek members.
    ''' </summary>
    Function isZiWeekend(ByVal data As DateTime) As Boolean
        Select Case data.DayOfWeek
            Case DayOfWeek.Monday
                Return Not luni

            Case DayOfWeek.Tuesday
                Return Not marti

            Case DayOfWeek.Wednesday
                Return Not miercuri

            Case DayOfWeek.Thursday
                Return Not joi

            Case DayOfWeek.Friday
                Return Not vineri

            Case DayOfWeek.Saturday
                Return Not sambata

            Case DayOfWeek.Sunday
                Return Not duminica

            Case Else
                Return False

        End Select
    End Function

    ''' <summary>
    ''' A day is a working day only if its weekday flag is set and the 24 hours from data contain no
    ''' hidden time. Pass midnight to test a whole calendar day, since a time of day shifts the
    ''' window.
    ''' </summary>
    Function isZiLucratoare(ByVal data As DateTime) As Boolean
        If isZiWeekend(data) OrElse calendar.HiddenTimeInInterval(data, data.AddDays(1)).Ticks <> 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads Start and _Stop directly, so both must hold values. It writes DurataZile only when the
    ''' column is NULL or the value differs.
    ''' </summary>
    Sub getDurataActivitate(ByVal dr As dsGantt.TaskRow)
        Dim durataZile As Decimal = getDurataActivitate(dr.Start, dr._Stop)
        If dr.IsDurataZileNull OrElse (dr.DurataZile <> durataZile) Then
            dr.DurataZile = durataZile
        End If
    End Sub

    ''' <summary>
    ''' Elapsed days minus hidden days in the span. Example: Friday 00:00 to Tuesday 00:00 is 4
    ''' days; with the weekend hidden, 2 days are subtracted, giving 2.
    ''' </summary>
    Function getDurataActivitate(ByVal inceput As DateTime, ByVal sfarsit As DateTime) As Decimal
        Dim durataZile As Decimal = (sfarsit - inceput).TotalDays
        durataZile = durataZile - CDec(calendar.HiddenTimeInInterval(inceput, sfarsit).TotalDays)
        Return durataZile
    End Function

    ''' <summary>
    ''' Divides the labour hours among the workers, then walks forward one day at a time, since an
    ''' OLE date step of 1 is one day, and subtracts each working day's hours until none remain.
    ''' Zero workers, or non-positive hours, end at once with dataSfarsit = inceput and durataZile =
    ''' 0.
    ''' </summary>
    Sub getDurataDataSfarsitActivitate(ByVal inceput As DateTime, ByVal numarOreManopera As Double, ByVal numarMuncitori As Integer, _
                                       ByRef durataZile As Double, ByRef dataSfarsit As DateTime)
        durataZile = 0
        Dim oreManopera As Double
        If numarMuncitori = 0 Then
            oreManopera = 0
        Else
            oreManopera = numarOreManopera / numarMuncitori
        End If
        ' dataSfarsit is the first day reached with no hours left, i.e. the day after the last day
        ' that consumed hours. Example: 20 hours, 1 worker, 8 standard hours, start Monday: Mon
        ' leaves 12, Tue leaves 4, Wed leaves -4, so the result is Thursday with durataZile 3.
        For i As Double = inceput.ToOADate To DateTime.MaxValue.ToOADate
            Dim dataActuala As DateTime = DateTime.FromOADate(i)
            If oreManopera <= 0 Then
                dataSfarsit = dataActuala
                Exit For
            Else
                ' Weekdays flagged non-working are skipped. The calendar is not consulted here, so
                ' special-day repeats (Frecventa) play no part. Only a row whose zi equals
                ' dataActuala exactly, including the time of day, is found.
                If Not isZiWeekend(dataActuala) Then
                    Dim rdZs As dsGantt.ZileSpecialeRow = dtZileSpeciale.FindByzi(dataActuala)
                    If IsNothing(rdZs) Then
                        oreManopera = oreManopera - numarOreStandard
                        durataZile = durataZile + 1
                    Else
                        ' A special day with ore = 0 is skipped without counting toward the
                        ' duration.
                        If rdZs.ore > 0 Then
                            oreManopera = oreManopera - rdZs.ore
                            durataZile = durataZile + 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads DurataZile and _Stop directly, so both must hold values; Start is written only when
    ''' NULL or different.
    ''' </summary>
    Sub getDataInceputActivitate(ByVal dr As dsGantt.TaskRow)
        Dim dataInceput As DateTime = getDataInceputActivitate(dr.DurataZile, dr._Stop)
        If dr.IsStartNull OrElse (dr.Start <> dataInceput) Then
            dr.Start = dataInceput
        End If
    End Sub

    ''' <summary>
    ''' Starts at sfarsit minus durata, then keeps moving the start earlier by the hidden time
    ''' between the start and sfarsit, until it no longer moves. Example: sfarsit Monday 00:00,
    ''' durata 2, weekend hidden. The guess is Saturday; 2 hidden days push it to Thursday; Thursday
    ''' to Monday still holds 2 hidden days, so Thursday is returned.
    ''' </summary>
    Function getDataInceputActivitate(ByVal durata As Double, ByVal sfarsit As DateTime) As DateTime
        Dim dataInceput As DateTime = sfarsit.AddDays(-durata)
        While dataInceput > sfarsit.AddDays(-durata).Add(-calendar.HiddenTimeInInterval(dataInceput, sfarsit))
            dataInceput = sfarsit.AddDays(-durata).Add(-calendar.HiddenTimeInInterval(dataInceput, sfarsit))
        End While
        Return dataInceput
    End Function

    ''' <summary>
    ''' Reads Start and DurataZile directly, so both must hold values; _Stop is written only when
    ''' NULL or different.
    ''' </summary>
    Sub getDataSfarsitActivitate(ByVal dr As dsGantt.TaskRow)
        Dim dataSfarsit As DateTime = getDataSfarsitActivitate(dr.Start, dr.DurataZile)
        If dr.Is_StopNull OrElse (dr._Stop <> dataSfarsit) Then
            dr._Stop = dataSfarsit
        End If
    End Sub

    ''' <summary>
    ''' Forward counterpart of getDataInceputActivitate: hands the span of durata days and this
    ''' calendar's entries to the library's CalculateEffectiveStop.
    ''' </summary>
    Function getDataSfarsitActivitate(ByVal inceput As DateTime, ByVal durata As Double) As DateTime
        Return calendar.CalculateEffectiveStop(inceput, TimeSpan.FromDays(durata), calendar.CalendarEntries())
    End Function

    Public Function getCoduriToateStructurile() As String
        Return getCoduriToateStructurile(codStructuraInvestitie)
    End Function

    ''' <summary>
    ''' The investment code is joined to the codes returned for structures between the Obiect and
    ''' Articol levels. The shared methods below place this string inside SQL IN (...) lists.
    ''' </summary>
    Public Shared Function getCoduriToateStructurile(ByVal codInvestitie As Long) As String
        Return codInvestitie.ToString + UtilInv.getCoduriSubStructuri(codInvestitie.ToString, True, True, "(Nivel BETWEEN " & enum_NivelStructuri.Obiect & " AND " & enum_NivelStructuri.Articol & ")")
    End Function

    ''' <summary>
    ''' Every step shares cmm and its transaction, so each one sees the rows the earlier steps wrote
    ''' before commit. The order matters: activities, then parent dates, then durations computed
    ''' from those dates, then worker counts.
    ''' </summary>
    Public Shared Sub CalculareInitialaDurateDateInceputSfarsit(ByVal codInvestitie As Long, ByVal dataStart As DateTime, ByVal TipComasare As frmComasare.enum_NivelComasare, _
                                                                ByRef bgw As System.ComponentModel.BackgroundWorker)

        Dim coduriStructuri As String = getCoduriToateStructurile(codInvestitie)
        Dim cmm As New SqlClient.SqlCommand
        cmm.Connection = New SqlClient.SqlConnection(dataBaseConnectionString)
        Try
            cmm.Connection.Open()
            cmm.Transaction = cmm.Connection.BeginTransaction
            ' The row is inserted before the ProiectPM is built, so Init's join finds it. Only
            ' codStructura and TipComasare are set, so Init falls back to 8 hours per day and a
            ' Monday-to-Friday week.
            Dim sql As String = "INSERT INTO ProprietatiInvestitiePM (codStructura, TipComasare) VALUES (" & codInvestitie & ", " & TipComasare & ")"
            executeNonQuery(sql, cmm)
            Dim pr As New ProiectPM(codInvestitie, coduriStructuri, cmm)
            CalculareDurataActivitati(cmm, codInvestitie, coduriStructuri, dataStart, pr, bgw)
            CalculareDurataParinti(cmm, coduriStructuri, bgw)
            calculeazaDurateToateStructurile(cmm, coduriStructuri, pr, bgw)
            calculeazaNumarMuncitoriToateStructurile(cmm, coduriStructuri, bgw)
            cmm.Transaction.Commit()
        Finally
            ' Runs after success too. There the transaction is already committed, so Rollback
            ' throws and the empty Catch swallows it. After a failure it undoes every step, and
            ' the original exception still reaches the caller.
            Try
                cmm.Transaction.Rollback()
            Catch
            End Try
            Try
                cmm.Connection.Close()
            Catch
            End Try
        End Try

    End Sub

    Private Shared Sub CalculareDurataActivitati(ByVal cmm As SqlClient.SqlCommand, ByVal codInvestitie As Long, ByVal coduriStructuri As String, _
                                                 ByVal dataStart As DateTime, ByRef pr As ProiectPM, ByRef bgw As System.ComponentModel.BackgroundWorker)
        ' Every resource group under these structures is given the same start: the first working
        ' day at or after dataStart's midnight.
        Dim dataMinima As DateTime = pr.getUrmatoareaZiLucratoare(dataStart.Date)
        Dim sql As String = "UPDATE    GrupResursa" & vbCrLf & _
                            "SET              DataInceput = " & DataInString(dataMinima) & vbCrLf & _
                            "FROM         Deviz INNER JOIN" & vbCrLf & _
                            "                      GrupResursa ON Deviz.codDeviz = GrupResursa.codDeviz" & vbCrLf & _
                            "WHERE     (Deviz.codStructura IN (" & coduriStructuri & "))"
        executeNonQuery(sql, cmm)
        sql = "SELECT     GrupResursa.codDeviz, GrupResursa.codGrupResursa, GrupResursa.PozitieInDeviz, GrupResursa.OreManopera" & vbCrLf & _
                            "FROM         Deviz INNER JOIN" & vbCrLf & _
                            "                      GrupResursa ON Deviz.codDeviz = GrupResursa.codDeviz" & vbCrLf & _
                            "WHERE     (Deviz.codStructura IN (" & coduriStructuri & "))"
        Dim dtGrupuri As New DataTable
        fillDataTable(sql, dtGrupuri, cmm)
        Dim grupuriRows() As DataRow = dtGrupuri.Select
        Dim numarGrupuri As Integer = grupuriRows.Length
        Dim IndexGrupuriCurent As Integer = 0
        ' The worker count for a group is the number of distinct (Denumire, Simbol) pairs among
        ' Tip 2 resources. These are resources linked to the group directly, or through
        ' GrupResursaParinti rows whose codParinte is this group.
        For Each rdGr As DataRow In grupuriRows
            Dim sqlsResurseGrup As String = "SELECT     Resursa.Denumire, Resursa.Simbol" & vbCrLf & _
                                "FROM         GrupResursaParinti RIGHT OUTER JOIN" & vbCrLf & _
                                "                      Link_GrupResursa_Resursa INNER JOIN" & vbCrLf & _
                                "                      Resursa ON Link_GrupResursa_Resursa.codDeviz = Resursa.codDeviz AND Link_GrupResursa_Resursa.codResursa = Resursa.codResursa ON " & vbCrLf & _
                                "                      GrupResursaParinti.codDeviz = Link_GrupResursa_Resursa.codDeviz AND GrupResursaParinti.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa AND " & vbCrLf & _
                                "                      GrupResursaParinti.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz" & vbCrLf & _
                                "WHERE     (Resursa.Tip = 2) AND ((Link_GrupResursa_Resursa.codDeviz = " & rdGr.Item("codDeviz").ToString & ") AND (Link_GrupResursa_Resursa.codGrupResursa = " & rdGr.Item("codGrupResursa").ToString & ") AND " & vbCrLf & _
                                "                      (Link_GrupResursa_Resursa.PozitieInDeviz = " & rdGr.Item("PozitieInDeviz").ToString & ") OR" & vbCrLf & _
                                "                      (GrupResursaParinti.codDeviz = " & rdGr.Item("codDeviz").ToString & ") AND (GrupResursaParinti.codParinte = " & rdGr.Item("codGrupResursa").ToString & ") AND (GrupResursaParinti.PozitieInDeviz = " & rdGr.Item("PozitieInDeviz").ToString & "))" & vbCrLf & _
                                "GROUP BY Resursa.Denumire, Resursa.Simbol"
            sql = "SELECT     COUNT(*) AS Numar" & vbCrLf & _
                                "FROM         (" & sqlsResurseGrup & ") AS R"
            ' A NULL count becomes 0, which getDurataDataSfarsitActivitate turns into zero
            ' duration ending on dataMinima.
            Dim NumarMuncitoriActivitate As Integer = getIntegerValue(executeScalar(sql, cmm), 0)
            Dim durataActivitate As Double
            Dim dataSfarsitActivitate As DateTime
            pr.getDurataDataSfarsitActivitate(dataMinima, getDoubleValue(rdGr.Item("OreManopera")), NumarMuncitoriActivitate, durataActivitate, dataSfarsitActivitate)
            sql = "UPDATE    GrupResursa" & vbCrLf & _
                        "SET              DurataZile = " & VirgulaInPunctDec(CDec(durataActivitate)) & ", DataSfarsit = " & _
                        DataInString(dataSfarsitActivitate) & ", NumarMuncitoriUtilizator = " & NumarMuncitoriActivitate & vbCrLf & _
                        "WHERE     (codDeviz = " & rdGr.Item("codDeviz").ToString & ") AND (codGrupResursa = " & rdGr.Item("codGrupResursa").ToString & ") AND (PozitieInDeviz = " & rdGr.Item("PozitieInDeviz").ToString & ")"
            executeNonQuery(sql, cmm)
            ' The index is reported before it is incremented, so 4 groups report 0, 25, 50 and 75,
            ' never 100. With no groups the loop never runs, so there is no division by zero.
            If Not IsNothing(bgw) Then
                bgw.ReportProgress(IndexGrupuriCurent / numarGrupuri * 100)
            End If
            IndexGrupuriCurent = IndexGrupuriCurent + 1
        Next
    End Sub

    ''' <summary>
    ''' Works bottom-up: resource groups to devize, then structures at the Deviz, Obiect and
    ''' Investitie levels in turn. Each pass updates only one level, so it reads the dates the
    ''' previous pass wrote.
    ''' </summary>
    Public Shared Sub CalculareDurataParinti(ByVal cmm As SqlClient.SqlCommand, ByVal coduriStructuri As String, _
                                             ByRef bgw As System.ComponentModel.BackgroundWorker)

        calculeazaDevize(cmm, coduriStructuri)
        calculeazaParinti(cmm, coduriStructuri, enum_NivelStructuri.Deviz, enum_NivelStructuri.Deviz)
        calculeazaParinti(cmm, coduriStructuri, enum_NivelStructuri.Obiect, enum_NivelStructuri.Obiect)
        calculeazaParinti(cmm, coduriStructuri, enum_NivelStructuri.Investitie, enum_NivelStructuri.Investitie)

    End Sub

    ''' <summary>
    ''' Each deviz takes the earliest start and latest end of its groups. A group missing one date
    ''' stands in with its other date. Devize whose groups have no dates at all keep their existing
    ''' values.
    ''' </summary>
    Private Shared Sub calculeazaDevize(ByVal cmm As SqlClient.SqlCommand, ByVal coduriStructuri As String)
        Dim sql As String = "UPDATE    Deviz" & vbCrLf & _
                            "SET              DataInceput = GR.DataInceput, DataSfarsit = GR.DataSfarsit" & vbCrLf & _
                            "FROM         Deviz INNER JOIN" & vbCrLf & _
                            "                          (SELECT     codDeviz, MIN(ISNULL(DataInceput, DataSfarsit)) AS DataInceput, MAX(ISNULL(DataSfarsit, DataInceput)) AS DataSfarsit" & vbCrLf & _
                            "                            FROM          GrupResursa" & vbCrLf & _
                            "                            GROUP BY codDeviz) AS GR ON Deviz.codDeviz = GR.codDeviz" & vbCrLf & _
                            "WHERE     (Deviz.codStructura IN (" & coduriStructuri & ")) AND ((NOT (GR.DataInceput IS NULL)) OR" & vbCrLf & _
                            "                      (NOT (GR.DataSfarsit IS NULL)))"
        executeNonQuery(sql, cmm)
        ' Copies each deviz's new dates onto the Structura row the deviz belongs to.
        sql = "UPDATE    Structura" & vbCrLf & _
                            "SET              DataInceput = Deviz.DataInceput, DataSfarsit = Deviz.DataSfarsit" & vbCrLf & _
                            "FROM         Structura INNER JOIN" & vbCrLf & _
                            "                      Deviz ON Structura.codStructura = Deviz.codStructura" & vbCrLf & _
                            "WHERE     (Structura.codStructura IN (" & coduriStructuri & "))"
        executeNonQuery(sql, cmm)
    End Sub

    ''' <summary>
    ''' A parent takes the earliest start and latest end of its children whose Nivel is at most
    ''' Articol. Only parents in the code list and within the level range are updated. Parents whose
    ''' children have no dates keep theirs.
    ''' </summary>
    Private Shared Sub calculeazaParinti(ByVal cmm As SqlClient.SqlCommand, ByVal coduriStructuri As String, _
                                         ByVal nivelMinim As enum_NivelStructuri, ByVal nivelMaxim As enum_NivelStructuri)
        Dim sql As String = "UPDATE    Structura" & vbCrLf & _
                            "SET              DataInceput = SC.DataInceput, DataSfarsit = SC.DataSfarsit" & vbCrLf & _
                            "FROM         Structura INNER JOIN" & vbCrLf & _
                            "                          (SELECT     codParinte, MIN(ISNULL(Structura.DataInceput, Structura.DataSfarsit)) AS DataInceput, MAX(ISNULL(Structura.DataSfarsit, Structura.DataInceput)) AS DataSfarsit" & vbCrLf & _
                            "                            FROM          Structura WHERE Nivel <= " & enum_NivelStructuri.Articol & vbCrLf & _
                            "                            GROUP BY codParinte) AS SC ON Structura.codStructura = SC.codParinte" & vbCrLf & _
                            "WHERE     (Structura.codStructura IN (" & coduriStructuri & ")) AND (NOT SC.DataInceput IS NULL OR NOT SC.DataSfarsit IS NULL) AND " & _
                            "(Structura.Nivel >= " & nivelMinim & ") AND (Structura.Nivel <= " & nivelMaxim & ")"
        executeNonQuery(sql, cmm)
    End Sub

    ''' <summary>
    ''' Recomputes DurataZile for each listed structure as working days between its rolled-up dates,
    ''' using pr's calendar. It reports progress the same way as CalculareDurataActivitati.
    ''' </summary>
    Private Shared Sub calculeazaDurateToateStructurile(ByVal cmm As SqlClient.SqlCommand, ByVal coduriStructuri As String, ByRef pr As ProiectPM, _
                                                        ByRef bgw As System.ComponentModel.BackgroundWorker)
        Dim sql As String = "SELECT     codStructura, DataInceput, DataSfarsit" & vbCrLf & _
                            "FROM         Structura" & vbCrLf & _
                            "WHERE     (codStructura IN (" & coduriStructuri & "))"
        Dim dtSctructuri As New DataTable
        fillDataTable(sql, dtSctructuri, cmm)
        Dim structuriRows() As DataRow = dtSctructuri.Select
        Dim numarSructuri As Integer = structuriRows.Length
        Dim indexStructuraCurenta As Integer = 0
        For Each rd As DataRow In structuriRows
            Dim durata As Decimal = pr.getDurataActivitate(getDateValue(rd("DataInceput")), getDateValue(rd("DataSfarsit")))
            sql = "UPDATE    Structura" & vbCrLf & _
                        "SET              DurataZile = " & VirgulaInPunctDec(durata) & vbCrLf & _
                        "WHERE     (codStructura = " & rd.Item("codStructura").ToString & ")"
            executeNonQuery(sql, cmm)
            If Not IsNothing(bgw) Then
                bgw.ReportProgress(indexStructuraCurenta / numarSructuri * 100)
            End If
            indexStructuraCurenta = indexStructuraCurenta + 1
        Next

    End Sub

    ''' <summary>
    ''' Three passes set the worker count on structures that own a deviz, then on their parents,
    ''' then on their grandparents. Each counts the distinct Tip 2 (Denumire, Simbol) pairs across
    ''' the devize below. A structure matched by a later pass is overwritten by that pass.
    ''' Structures with no such resources are absent from the join and keep their value.
    ''' </summary>
    Private Shared Sub calculeazaNumarMuncitoriToateStructurile(ByVal cmm As SqlClient.SqlCommand, ByVal coduriStructuri As String, _
                                                                ByRef bgw As System.ComponentModel.BackgroundWorker)
        Dim sqlsResurseDeviz As String = "SELECT     Structura.codStructura, Resursa.Denumire, Resursa.Simbol" & vbCrLf & _
                            "FROM         Structura INNER JOIN" & vbCrLf & _
                            "                      Deviz ON Structura.codStructura = Deviz.codStructura INNER JOIN" & vbCrLf & _
                            "                      Resursa ON Deviz.codDeviz = Resursa.codDeviz" & vbCrLf & _
                            "WHERE     (Structura.codStructura IN (" & coduriStructuri & ")) AND (Resursa.Tip = 2)" & vbCrLf & _
                            "GROUP BY Structura.codStructura, Resursa.Denumire, Resursa.Simbol"
        Dim sql As String = getSqlsCalculMuncitori(sqlsResurseDeviz)
        executeNonQuery(sql, cmm)

        sqlsResurseDeviz = "SELECT     SO.codStructura, Resursa.Denumire, Resursa.Simbol" & vbCrLf & _
                            "FROM         Structura AS SD INNER JOIN" & vbCrLf & _
                            "                      Deviz ON SD.codStructura = Deviz.codStructura INNER JOIN" & vbCrLf & _
                            "                      Resursa ON Deviz.codDeviz = Resursa.codDeviz INNER JOIN" & vbCrLf & _
                            "                      Structura AS SO ON SD.codParinte = SO.codStructura" & vbCrLf & _
                            "WHERE     (SO.codStructura IN (" & coduriStructuri & ")) AND (Resursa.Tip = 2)" & vbCrLf & _
                            "GROUP BY SO.codStructura, Resursa.Denumire, Resursa.Simbol"
        sql = getSqlsCalculMuncitori(sqlsResurseDeviz)
        executeNonQuery(sql, cmm)

        sqlsResurseDeviz = "SELECT     SI.codStructura, Resursa.Denumire, Resursa.Simbol" & vbCrLf & _
                            "FROM         Structura AS SD INNER JOIN" & vbCrLf & _
                            "                      Deviz ON SD.codStructura = Deviz.codStructura INNER JOIN" & vbCrLf & _
                            "                      Resursa ON Deviz.codDeviz = Resursa.codDeviz INNER JOIN" & vbCrLf & _
                            "                      Structura AS SO ON SD.codParinte = SO.codStructura INNER JOIN" & vbCrLf & _
                            "                      Structura AS SI ON SO.codParinte = SI.codStructura" & vbCrLf & _
                            "WHERE     (SI.codStructura IN (" & coduriStructuri & ")) AND (Resursa.Tip = 2)" & vbCrLf & _
                            "GROUP BY SI.codStructura, Resursa.Denumire, Resursa.Simbol"
        sql = getSqlsCalculMuncitori(sqlsResurseDeviz)
        executeNonQuery(sql, cmm)

    End Sub

    ''' <summary>
    ''' The query passed in must expose a codStructura column, because it is counted per
    ''' codStructura and joined back to Structura on that key.
    ''' </summary>
    Private Shared Function getSqlsCalculMuncitori(ByVal sqlsResurseDeviz As String) As String
        Dim sqlsNumarResursePeStructura As String = "SELECT     COUNT(*) AS Numar, codStructura" & vbCrLf & _
                            "FROM         (" & sqlsResurseDeviz & ") AS R" & vbCrLf & _
                            "GROUP BY codStructura"
        Dim sql As String = "UPDATE    Structura" & vbCrLf & _
                            "SET              NumarMuncitoriUtilizator = NumarResurse.Numar" & vbCrLf & _
                            "FROM         Structura INNER JOIN" & vbCrLf & _
                            "                          (" & sqlsNumarResursePeStructura & ") AS NumarResurse ON Structura.codStructura = NumarResurse.codStructura"
        Return sql
    End Function

#End Region

End Class
