' Edits a project's general data and its working calendar, and moves the project's activities so
' they fit a new start or end date. All reads and writes go straight into the shared pmDataSet.
' Row 0 of Proiect holds the project fields and the weekly pattern zileLucratoare, Zile holds
' per-date overrides, and Activitate rows with idSalvare 99 are the ones rescheduled. The DateItem
' array d is the month view, and its colours double as each day's type. OK calls
' ReorganizareDirecta or ReorganizareInversa, while OrganizareActivitati1 runs on a background
' worker whose completion handler applies the result and closes both forms.
Imports GarneTo.PMDatasets
Imports GarneTo.PMClase

Public Class frmProprietatiProiect

#Region "Membri privati si REadOnly Properties"
    ''' <summary>
    ''' Read live from the picker. The reorganisation methods write the aligned date back into it,
    ''' so a caller reading after OK sees the adjusted start.
    ''' </summary>
    ReadOnly Property DataInceput() As Date
        Get
            Return dtpDataInceput.Value
        End Get
    End Property
    ''' <summary>
    ''' Read live from the picker. ReorganizareInversa and the worker's completion handler replace
    ''' its value with the aligned end date.
    ''' </summary>
    ReadOnly Property DataSfarsit() As Date
        Get
            Return dtpDataSfarsit.Value
        End Get
    End Property
    ReadOnly Property ZileLucratoare() As String
        Get
            Return _zile
        End Get
    End Property
    ''' <summary>
    ''' When set, Load uses the short layout, which leaves out the counts and dates of the current
    ''' schedule.
    ''' </summary>
    Private _nou As Boolean
    ''' <summary>
    ''' Shared dataset. The calendar click and text handlers write into Zile and Proiect as soon as
    ''' they run, not when OK is pressed.
    ''' </summary>
    Private _ds As pmDataSet
    Private _zile As String
    ''' <summary>
    ''' Supplies IsZiLucratoare, NumarOreZiLucratoare and the Gantt chart. When it is Nothing, the
    ''' full constructor disables the calendar groups, and OK only stores the date for the chosen
    ''' mode before closing.
    ''' </summary>
    Private _frmActivitati As frmActivitati
    Private _zileLucr As String
    Friend ore As Integer
    ''' <summary>
    ''' These three colours also encode a day's type. DayClick tells working, non-working and custom
    ''' days apart by comparing BackColor1 with them, which is why each colour picker refuses a
    ''' colour already used by another type.
    ''' </summary>
    Private clrZiNelucr, clrZiLucr, clrCustom As Color
    ''' <summary>
    ''' Holds the items of the active month in a array one slot longer than the month, with the last
    ''' slot left Nothing. Every scan of it stops at Length - 2 to skip that slot; a 31-day month
    ''' has 32 slots and uses indexes 0 to 30.
    ''' </summary>
    Dim d As Pabo.Calendar.DateItem()
    Private main As frmActivitati
    ''' <summary>
    ''' Maps a date to the hours of a custom day. Values loaded from Zile are Integer and values
    ''' typed in txbXore are the raw text; the only reader calls ToString on them.
    ''' </summary>
    Private hashOreCustom As Hashtable
#End Region

#Region "Constructori"
    ''' <summary>
    ''' Full constructor, used when the calendar tab is needed. It reads the three day colours from
    ''' Proiect, builds and colours the items of the month shown, loads custom hours into
    ''' hashOreCustom and reselects the remembered date. The combo box gets index 0 (scheduling from
    ''' the start date) when tinContDIDS equals "DI", and index 1 (scheduling back from the end
    ''' date) otherwise.
    ''' </summary>
    Sub New(ByRef ds As pmDataSet, ByVal main As frmActivitati, ByVal zile As String, Optional ByVal nou As Boolean = False)
        _nou = nou
        _ds = ds
        _zileLucr = zile
        InitializeComponent()
        'Setam implicit modurile de calcul asociate proiectelor
        scheduleComboBox.SelectedIndex = IIf(_ds.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI"), 0, 1)
        ' Fixed initial size. Load later changes only Height, depending on _nou.
        Size = New Size(New Point(443, 543))
        hashOreCustom = New Hashtable
        _frmActivitati = main
        MonthCalendar1.MinDate = New Date(1990, 1, 1)
        MonthCalendar1.MaxDate = New Date(2090, 12, 31)
        ' Colours are read from positions 13, 14 and 15 of the Proiect row and parsed as ARGB
        ' integers. An empty value keeps the default colour and leaves the legend label as
        ' designed; otherwise the label shows the stored colour.
        If _ds.Tables("Proiect").Rows(0).ItemArray(13).ToString.Equals(String.Empty) Then 'zi lucratoare
            clrZiLucr = Color.White
        Else
            clrZiLucr = Color.FromArgb(Integer.Parse(_ds.Tables("Proiect").Rows(0).ItemArray(13).ToString))
            Label14.BackColor = clrZiLucr
        End If
        If _ds.Tables("Proiect").Rows(0).ItemArray(14).ToString.Equals(String.Empty) Then 'zi nelucr
            clrZiNelucr = Color.LightGray
        Else
            clrZiNelucr = Color.FromArgb(Integer.Parse(_ds.Tables("Proiect").Rows(0).ItemArray(14).ToString))
            Label16.BackColor = clrZiNelucr
        End If
        If _ds.Tables("Proiect").Rows(0).ItemArray(15).ToString.Equals(String.Empty) Then
            clrCustom = Color.RosyBrown
        Else
            clrCustom = Color.FromArgb(Integer.Parse(_ds.Tables("Proiect").Rows(0).ItemArray(15).ToString))
            Label10.BackColor = clrCustom
        End If

        'Initializarile legate de calendar
        Dim d(DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month)) As Pabo.Calendar.DateItem
        ' This local d hides the field and has DaysInMonth + 1 slots, of which only the first
        ' DaysInMonth are filled. A 30-day month therefore leaves slot 30 as Nothing.
        For cc As Integer = 0 To DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month) - 1

            d(cc) = New Pabo.Calendar.DateItem
            d(cc).Date = New Date(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month, cc + 1)
            ' Three layers decide the colour, each overriding the one before. Saturday and Sunday
            ' start non-working and other days working, the weekly pattern then adjusts each
            ' weekday, and a Zile row for that exact date wins over both.
            If d(cc).Date.DayOfWeek = DayOfWeek.Sunday OrElse d(cc).Date.DayOfWeek = DayOfWeek.Saturday Then
                d(cc).BackColor1 = clrZiNelucr
            Else
                d(cc).BackColor1 = clrZiLucr
            End If
            ' ZileDinString keeps only the day digits of the pattern, so "1-8-2-8-5-6" becomes
            ' "125". A DBNull or empty pattern gives an empty string, and Monday to Friday all
            ' turn non-working.
            Dim _zileLucratoare As String = ZileDinString(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare").ToString)
            ' Monday to Friday become non-working when their digit is missing; Saturday and Sunday
            ' become working when "6" or "7" is present. The digit is searched for among the day
            ' entries of the string, not its hours.
            If Not _zileLucratoare.Contains("1") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Monday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("2") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Tuesday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("3") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Wednesday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("4") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Thursday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("5") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Friday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If _zileLucratoare.Contains("6") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Saturday Then
                    d(cc).BackColor1 = clrZiLucr
                End If
            End If
            If _zileLucratoare.Contains("7") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Sunday Then
                    d(cc).BackColor1 = clrZiLucr
                End If
            End If
            'Daca exista in DataSet o zi ce se abate de la reguli  
            Dim row As DataRow = _ds.Zile.FindByzi(d(cc).Date)
            ' A Zile row of type 1 marks the date non-working, type 2 working, and any other type
            ' custom. Only custom days carry hours into hashOreCustom. The table is new and each
            ' date occurs once in this loop, so Add never meets an existing key.
            If row IsNot Nothing Then
                Dim id As Integer = Integer.Parse(row.Item("tip").ToString)
                If id = 1 Then 'Zi nelucratoare
                    d(cc).BackColor1 = clrZiNelucr
                ElseIf id = 2 Then 'Zi lucratoare
                    d(cc).BackColor1 = clrZiLucr
                Else
                    d(cc).BackColor1 = clrCustom
                    hashOreCustom.Add(d(cc).Date, Integer.Parse(row.Item("ore").ToString))
                End If
            End If
            ' The field and the calendar receive the array after every day, so after the last pass
            ' they hold the fully built month.
            Me.d = d
            Me.MonthCalendar1.AddDateInfo(d)
            'Daca nu are sens sa modifice proprietatile de calendar ale proiectului(adica apelul formularului nu e din main)
            If _frmActivitati Is Nothing Then
                GroupBox3.Enabled = False
                grpDetalii.Enabled = False
                grpLegenda.Enabled = False
                MonthCalendar1.Enabled = False
            End If
        Next
        'Setarile initiale ale tooltip-urilor
        SetareTooltip("Click pentru a modifica culoarea", Label1)
        ' The tooltips go on the three legend captions, whose Click handlers open the colour
        ' pickers.
        SetareTooltip("Click pentru a modifica culoarea", Label5)
        SetareTooltip("Click pentru a modifica culoarea", Label6)


        'Setarile initiale ale day viewer-ului, selectarea unei date
        If _ds.Tables("Proiect").Rows(0).Item("dataCalendar").ToString.Equals(String.Empty) Then
            ' dataCalendar holds the first selected date that OK saved. When nothing is stored,
            ' today is selected.
            MonthCalendar1.SelectDate(Date.Now)
        Else
            MonthCalendar1.SelectDate(CDate(_ds.Tables("Proiect").Rows(0).Item("dataCalendar")))
        End If

    End Sub
    ''' <summary>
    ''' Short constructor that prepares only the properties tab. d starts with only its empty last
    ''' slot, hashOreCustom starts empty, and the colours stay unset.
    ''' </summary>
    Sub New(ByRef ds As pmDataSet, ByVal _frmActivitati As frmActivitati, Optional ByVal nou As Boolean = False)
        InitializeComponent()
        Me._frmActivitati = _frmActivitati
        _nou = nou
        _ds = ds
        'Setam implicit modurile de calcul asociate proiectelor
        scheduleComboBox.SelectedIndex = IIf(_ds.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI"), 0, 1)
        Size = New Size(New Point(443, 543))
        hashOreCustom = New Hashtable
        ' With a single slot, every scan bounded by d.Length - 2 runs zero iterations, so
        ' Formatare and the colour pickers find no items to change.
        d = New Pabo.Calendar.DateItem(0) {}
    End Sub
#End Region

#Region "Membri selectii  existente-Proprietati-ul_meu"
    ''' <summary>
    ''' Fills the text boxes and pickers from the first Proiect row; DBNull dates fall back to today
    ''' and DBNull texts to empty. For an existing project, the taller layout also shows the number
    ''' of saves and the number of activities and resources with idSalvare 99. It also shows the
    ''' earliest start and latest end of those activities.
    ''' </summary>
    Private Sub frmProiect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtDenumire.Text = _ds.Tables("Proiect").Select()(0).Item("denumireProiect").ToString
        If IsDBNull(_ds.Tables("Proiect").Select()(0).Item("dataInceput")) Then
            dtpDataInceput.Value = Today
        Else
            dtpDataInceput.Value = CDate(_ds.Tables("Proiect").Select()(0).Item("dataInceput"))
        End If
        If IsDBNull(_ds.Tables("Proiect").Select()(0).Item("dataSfarsit")) Then
            dtpDataSfarsit.Value = Today
        Else
            dtpDataSfarsit.Value = CDate(_ds.Tables("Proiect").Select()(0).Item("dataSfarsit"))
        End If
        If IsDBNull(_ds.Tables("Proiect").Select()(0).Item("beneficiar")) Then
            txtBen.Text = ""
        Else
            txtBen.Text = _ds.Tables("Proiect").Select()(0).Item("beneficiar").ToString
        End If
        If IsDBNull(_ds.Tables("Proiect").Select()(0).Item("contractant")) Then
            txtExec.Text = ""
        Else
            txtExec.Text = _ds.Tables("Proiect").Select()(0).Item("contractant").ToString
        End If
        If IsDBNull(_ds.Tables("Proiect").Select()(0).Item("proiectant")) Then
            txtProiectant.Text = ""
        Else
            txtProiectant.Text = _ds.Tables("Proiect").Select()(0).Item("proiectant").ToString
        End If
        'Setari folder situatia actuala
        If _nou Then
            Height = 259
        Else
            Height = 345
            txtSalvari.Text = _ds.Tables("Salvari").Select().Length
            txtActivitati.Text = _ds.Tables("Activitate").Select("idSalvare=" & 99 & "").Length
            txtResurse.Text = _ds.Tables("Resursa").Select("idSalvare=" & 99 & "").Length
            ' MIN and MAX over no matching rows return DBNull, which CDate cannot convert. The
            ' span is therefore read only when at least one activity matched.
            If CInt(txtActivitati.Text) > 0 Then
                dtpDIActuala.Value = CDate(_ds.Tables("Activitate").Compute("MIN(dataInceput)", "idSalvare=" & 99 & ""))
                dtpDSActuala.Value = CDate(_ds.Tables("Activitate").Compute("MAX(dataSfarsit)", "idSalvare=" & 99 & ""))
            End If

        End If
    End Sub
    ''' <summary>
    ''' Stores the text fields and remembers the calendar selection. It then either reschedules
    ''' through the activities form and realigns the Gantt chart, or only saves the date of the
    ''' chosen mode.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' BeginEdit holds the four assignments as one edit, so row events and constraint checks
        ' happen once, at EndEdit.
        Dim drow As DataRow = _ds.Tables("Proiect").Select()(0)
        drow.BeginEdit()
        drow.Item("denumireProiect") = txtDenumire.Text
        drow.Item("beneficiar") = txtBen.Text
        drow.Item("contractant") = txtExec.Text
        drow.Item("proiectant") = txtProiectant.Text
        drow.EndEdit()
        ' The first selected calendar date is remembered so the full constructor can reselect it
        ' next time.
        If Me.MonthCalendar1.SelectedDates.Count > 0 Then _ds.Tables("Proiect").Rows(0).Item("dataCalendar") = MonthCalendar1.SelectedDates(0)
        ' With an activities form, the 'Blue' layout may be resized only on the east side in DI
        ' mode and only on the west side in DS mode. tinContDIDS is written before reorganising.
        ' As a result, ReorganizareDirecta takes its reference from the earliest activity start
        ' and ReorganizareInversa from the latest activity end.
        If Not _frmActivitati Is Nothing Then
            If scheduleComboBox.SelectedIndex = 0 Then 'DI
                _frmActivitati.Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeEast = True
                _frmActivitati.Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeWest = False
                DirectCast(_ds.Proiect, DataTable).Rows(0).Item("tinContDIDS") = "DI"
                'Reorganizare gantt chart
                ReorganizareDirecta(dtpDataInceput.Value)
            Else 'DS
                _frmActivitati.Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeEast = False
                _frmActivitati.Gantt1.TimeItemLayouts.GetFromName("Blue").AllowResizeWest = True
                DirectCast(_ds.Proiect, DataTable).Rows(0).Item("tinContDIDS") = "DS"
                'Reorganizare gantt chart
                ReorganizareInversa(dtpDataSfarsit.Value)
            End If
            ' The chart is realigned to the project. In DI it starts one day before dataInceput,
            ' and in DS it stops one day after dataSfarsit. When rezolutieGantt is set, the
            ' current width is kept, so a chart 45 days wide stays 45 days wide; otherwise the
            ' chart spans one month.
            If DirectCast(_ds.Proiect, DataTable).Rows(0).Item("tinContDIDS").Equals("DI") Then
                If Not _ds.Tables("Proiect").Rows(0).Item("rezolutieGantt").ToString.Equals(String.Empty) Then
                    ' The width is captured before StartTime changes, because afterwards StopTime
                    ' - StartTime would no longer be the old width.
                    Dim intervalGantt As String = (_frmActivitati.Gantt1.DateScaler.StopTime - _frmActivitati.Gantt1.DateScaler.StartTime).Ticks.ToString & " " & _frmActivitati.Gantt1.DateScaler.StartTime.Ticks & " " & _frmActivitati.Gantt1.DateScaler.StopTime.Ticks
                    Dim interval() As String = intervalGantt.Split(CChar(" "))
                    ' StartTime is set first so that StopTime can be derived from it by adding the
                    ' saved width.
                    _frmActivitati.Gantt1.DateScaler.StartTime = CDate(_ds.Proiect(0).Item("dataInceput")).AddDays(-1)
                    _frmActivitati.Gantt1.DateScaler.StopTime = _frmActivitati.Gantt1.DateScaler.StartTime.AddTicks(CLng(interval(0)))
                Else
                    _frmActivitati.Gantt1.DateScaler.StartTime = CDate(_ds.Proiect(0).Item("dataInceput")).AddDays(-1)
                    _frmActivitati.Gantt1.DateScaler.StopTime = _frmActivitati.Gantt1.DateScaler.StartTime.AddMonths(1)
                End If
            Else
                If Not _ds.Tables("Proiect").Rows(0).Item("rezolutieGantt").ToString.Equals(String.Empty) Then
                    Dim intervalGantt As String = (_frmActivitati.Gantt1.DateScaler.StopTime - _frmActivitati.Gantt1.DateScaler.StartTime).Ticks.ToString & " " & _frmActivitati.Gantt1.DateScaler.StartTime.Ticks & " " & _frmActivitati.Gantt1.DateScaler.StopTime.Ticks
                    Dim interval() As String = intervalGantt.Split(CChar(" "))
                    ' In DS the order is reversed: StopTime is fixed first, and StartTime is
                    ' derived backward from it by the same width.
                    _frmActivitati.Gantt1.DateScaler.StopTime = CDate(_ds.Proiect(0).Item("dataSfarsit")).AddDays(1)
                    _frmActivitati.Gantt1.DateScaler.StartTime = _frmActivitati.Gantt1.DateScaler.StopTime.AddTicks(-CLng(interval(0)))
                Else
                    _frmActivitati.Gantt1.DateScaler.StopTime = CDate(_ds.Proiect(0).Item("dataSfarsit")).AddDays(1)
                    _frmActivitati.Gantt1.DateScaler.StartTime = _frmActivitati.Gantt1.DateScaler.StopTime.AddMonths(-1)
                End If
            End If

        Else
            ' Without an activities form no activity moves. Only the date of the chosen mode is
            ' stored, and the form closes.
            If scheduleComboBox.SelectedIndex = 0 Then 'DI
                DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataInceput") = dtpDataInceput.Value
            Else 'DS
                DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataSfarsit") = dtpDataSfarsit.Value
            End If
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Consumes numarOre hours day by day from di, counting only working days. It moves forward for
    ''' "+" and backward for any other sign. The returned date is one step past the last day used:
    ''' with 8-hour days, 16 hours from a working Monday use Monday and Tuesday and return
    ''' Wednesday. Zero or negative hours return di unchanged.
    ''' </summary>
    Private Function CalculDataSfarsit(ByVal di As Date, ByVal numarOre As Integer, ByVal semn As String) As Date
        While numarOre > 0
            If _frmActivitati.IsZiLucratoare(di) Then
                'Cat imi mai trebuie de facut pentru ca activitatea sa fie gata
                numarOre -= _frmActivitati.NumarOreZiLucratoare(di)
            End If
            If semn.Equals("+") Then
                di = di.AddDays(1)
            Else
                di = di.AddDays(-1)
            End If
        End While
        'Returnez data calculata
        Return di
    End Function
    ''' <summary>
    ''' Backward counterpart that treats dataSfarsit as exclusive. Counting starts the day before it
    ''' and stops on the day that uses up the hours, and that day is returned. With 8-hour days and
    ''' end E, 16 hours use E - 1 and E - 2 and return E - 2; zero hours return E - 1.
    ''' </summary>
    Private Function CalculDataInceput(ByVal dataSfarsit As Date, ByVal numarOre As Integer) As Date
        'Returneaza data potential de inceput(veriica totusi calendarul)
        dataSfarsit = dataSfarsit.AddDays(-1)
        While numarOre > 0
            If _frmActivitati.IsZiLucratoare(dataSfarsit) Then
                'Cat imi mai trebuie de facut pentru ca activitatea sa fie gata
                numarOre -= _frmActivitati.NumarOreZiLucratoare(dataSfarsit)
                If numarOre <= 0 Then Exit While
            End If
            dataSfarsit = dataSfarsit.AddDays(-1)
        End While
        'Returnez data calculata
        Return dataSfarsit
    End Function
    ''' <summary>
    ''' Loads every activity of the table, not only idSalvare 99 rows, and compares each of its
    ''' predecessors with a using Equals. The first match returns True; if none matches, the result
    ''' is False.
    ''' </summary>
    Private Function EstePredecesor(ByVal a As Activitate) As Boolean
        'Aceasta functie verifica daca activitatea data ca paramentru este predecesoare altei activitati
        For Each dr As DataRow In _ds.Tables("Activitate").Select
            Dim act As Activitate = Activitate.GetActivitate(CInt(dr.Item("idActivitate")), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
            If act.Predecesori.Count > 0 Then
                For i As Integer = 0 To act.Predecesori.Count - 1
                    Dim pred As Activitate = Activitate.GetActivitate(act.Predecesori(i).IDPredecesor, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                    If pred.Equals(a) Then Return True
                Next
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns d itself when it is a working day. Otherwise it keeps advancing one day at a time
    ''' until IsZiLucratoare returns True and returns that day.
    ''' </summary>
    Public Function UrmatoareaZiLucratoare(ByVal d As Date) As Date
        'Aceasta functie primeste data de inceput si determina din punct de vedere al calendarului urmatoarea zi 
        'care poate deveni data de inceput 
        Dim _zi As Boolean = False
        Dim incercare As Date = d
        While Not _zi
            If _frmActivitati.IsZiLucratoare(incercare) Then
                _zi = True
                Exit While
            End If
            incercare = incercare.AddDays(1)
        End While
        Return incercare
    End Function
    ''' <summary>
    ''' Returns the day after the nearest working day strictly before d, which is an exclusive end.
    ''' With a free weekend and d a Monday, the search passes Sunday and Saturday, stops on Friday
    ''' and returns Saturday. If d - 1 is a working day, d itself is returned.
    ''' </summary>
    Public Function AnterioaraZiLucratoare(ByVal d As Date) As Date
        Dim _zi As Boolean = False
        Dim incercare As Date = d.AddDays(-1)
        While Not _zi
            If _frmActivitati.IsZiLucratoare(incercare) Then
                _zi = True
                Exit While
            End If
            incercare = incercare.AddDays(-1)
        End While
        Return incercare.AddDays(1)
    End Function
    ''' <summary>
    ''' Reschedules the idSalvare 99 activities with the ordering helpers of the activities form.
    ''' col records the ids already placed, so an activity met again through another chain is
    ''' skipped. Unlinked activities start at the project start in DI or end at the project end in
    ''' DS, while chain ends are handled together with their whole ordered chain.
    ''' </summary>
    Private Sub OrganizareActivitati()
        Dim _dataInceputProiect As Date
        Dim _dataSfarsitProiect As Date

        If scheduleComboBox.SelectedIndex = 0 Then 'DI
            ' The project start moves to the first working day on or after the picker date.
            _dataInceputProiect = UrmatoareaZiLucratoare(dtpDataInceput.Value)
            Dim col As New ArrayList

            _ds.Tables("Proiect").Rows(0).Item("tinContDIDS") = "DI"
            _frmActivitati.tinContDIDS = "DI"
            For Each _drow As DataRow In _ds.Tables("Activitate").Select("idSalvare = " & 99 & "")
                Dim act As Activitate = Activitate.GetActivitate(CInt(_drow.Item("idActivitate")), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)

                'daca din intamplare activitatea este deja in colectie 
                'Conditia de mai jos a aparut cand consturiam o proprietate de tipul: 
                'o activitate poate fi predecesoare a mai multor activitati
                'SituatieINCONSISTENTA LA ACT RESPECTIVE
                If Not col.Contains(act.IDActivitate) Then
                    'daca activitatea nu are activitati precedente 
                    If act.Precede.Count = 0 AndAlso act.Predecesori.Count = 0 Then
                        ' An activity with no links at all starts on the project start and takes
                        ' its end from CalculDataSfarsit, so its end is exclusive.
                        _drow.Item("dataInceput") = _dataInceputProiect
                        _drow.Item("dataSfarsit") = CalculDataSfarsit(_dataInceputProiect, CInt(_drow.Item("durataOre")), "+")
                        act.DataInceput = _drow.Item("dataInceput")
                        act.DataSfarsit = _drow.Item("dataSfarsit")
                        act.Salvare(False)
                        col.Add(act.IDActivitate)
                    ElseIf act.Precede.Count = 0 AndAlso act.Predecesori.Count > 0 Then
                        'Ordonez activitatile
                        Dim colAct As List(Of Long) = _frmActivitati.OrdonareActivitatiDI(act)
                        ' Offsets are measured from the start of the first activity in the ordered
                        ' chain. decalaj keeps each activity's offset from it, as given by
                        ' IntervalDiferenta, and durata keeps its span in calendar days before the
                        ' move.
                        Dim _data As Date = Activitate.GetActivitate(colAct.Item(0), True, _frmActivitati.PmDataSet.Activitate, False, True, 99).DataInceput
                        Dim decalaj As New List(Of Integer)
                        Dim durata As New List(Of Integer)
                        For cx As Integer = 0 To colAct.Count - 1
                            Dim a As Activitate = Activitate.GetActivitate(colAct.Item(cx), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                            decalaj.Add(_frmActivitati.IntervalDiferenta(_data, a.DataInceput))
                            durata.Add((a.DataSfarsit - a.DataInceput).Days)
                        Next
                        For cx As Integer = 0 To colAct.Count - 1
                            Dim a As Activitate = Activitate.GetActivitate(colAct.Item(cx), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                            For Each _dr As DataRow In _ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & a.IDActivitate.ToString)
                                ' Each activity starts at its old offset from the new project
                                ' start, moved to its next working day, and its end is recomputed
                                ' from its hours.
                                _dr.Item("dataInceput") = a.UrmatoareaZiLucratoare(_frmActivitati.CalculZiIntarziere(dtpDataInceput.Value, decalaj(cx), "+"))
                                _dr.Item("dataSfarsit") = CalculDataSfarsit(_dr.Item("dataInceput"), CInt(_dr.Item("durataOre")), "+")
                                a.DataInceput = _dr.Item("dataInceput")
                                a.DataSfarsit = _dr.Item("dataSfarsit")
                                a.Salvare(False)
                                col.Add(a.IDActivitate)
                                'Daca mai exista activitati cu care trebuie sa se suprapuna
                                'Determin diferenta dintre data de sfarsit a activitatii cu care se suprapune si data de sfarsit 
                                'dupa calculul generic
                                If (a.DataSfarsit - a.DataInceput).Days = durata(cx) Then Exit For
                                ' If the recomputed span changed, every offset is shifted by the
                                ' difference so that later activities keep their distance. A span
                                ' that grew from 4 to 6 days adds 2 to all offsets, including the
                                ' ones already used.
                                Dim intervalNou As Integer = (a.DataSfarsit - a.DataInceput).Days - durata(cx)
                                For cxi As Integer = 0 To decalaj.Count - 1
                                    decalaj(cxi) = decalaj(cxi) + intervalNou
                                Next
                                Exit For
                            Next
                        Next
                    End If
                End If
            Next
        Else 'Cazul DS
            ' In DS the project end becomes the day after the last working day before the picker
            ' date, matching the exclusive end that CalculDataInceput expects.
            _dataSfarsitProiect = AnterioaraZiLucratoare(dtpDataSfarsit.Value)
            Dim col As New ArrayList

            _ds.Tables("Proiect").Rows(0).Item("tinContDIDS") = "DS"
            _frmActivitati.tinContDIDS = "DS"
            For Each _drow As DataRow In _ds.Tables("Activitate").Select("idSalvare = " & 99 & "")
                Dim act As Activitate = Activitate.GetActivitate(CInt(_drow.Item("idActivitate")), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                'daca din intamplare activitatea este deja in colectie 
                If Not col.Contains(act.IDActivitate) Then
                    'daca activitatea nu are activitati precedente 
                    If act.Precede.Count = 0 AndAlso act.Predecesori.Count = 0 Then
                        _drow.Item("dataSfarsit") = _dataSfarsitProiect
                        _drow.Item("dataInceput") = CalculDataInceput(_dataSfarsitProiect, CInt(_drow.Item("durataOre")))
                        act.DataInceput = _drow.Item("dataInceput")
                        act.DataSfarsit = _drow.Item("dataSfarsit")
                        act.Salvare(False)
                        col.Add(act.IDActivitate)
                    ElseIf act.Precede.Count = 0 AndAlso act.Predecesori.Count > 0 Then
                        'Ordonez activitatile
                        Dim colAct As ArrayList = _frmActivitati.OrdonareActivitatiDS(act, dtpDataSfarsit.Value)
                        ' OrdonareActivitatiDS returns InfoAct items. Each activity ends lag
                        ' calendar days before the picker's end date, not the aligned one, and its
                        ' start is found backward by CalculDataInceput.
                        For cx As Integer = 0 To colAct.Count - 1
                            Dim a As Activitate = Activitate.GetActivitate(CType(colAct(cx), frmActivitati.InfoAct).id, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                            For Each _dr As DataRow In _ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & a.IDActivitate.ToString)
                                _dr.Item("dataSfarsit") = dtpDataSfarsit.Value.AddDays(0 - CType(colAct(cx), frmActivitati.InfoAct).lag)
                                _dr.Item("dataInceput") = CalculDataInceput(_dr.Item("dataSfarsit"), CInt(_dr.Item("durataOre")))
                                a.DataInceput = _dr.Item("dataInceput")
                                a.DataSfarsit = _dr.Item("dataSfarsit")
                                a.Salvare(False)
                                col.Add(a.IDActivitate)
                                Exit For
                            Next
                        Next
                    End If
                End If
            Next
        End If
        ' The Gantt range keeps its current width in whole days and is re-anchored one day outside
        ' the new project start or end before the chart is reloaded.
        If Not _frmActivitati Is Nothing Then
            Dim oldInterval As Integer = (_frmActivitati.Gantt1.DateScaler.StopTime - _frmActivitati.Gantt1.DateScaler.StartTime).Days
            If scheduleComboBox.SelectedIndex = 0 Then
                dtpDataInceput.Value = _dataInceputProiect
                _frmActivitati.diGantt = _dataInceputProiect.AddDays(-1)
                _frmActivitati.dsGantt = _frmActivitati.diGantt.AddDays(oldInterval)
            Else
                dtpDataSfarsit.Value = _dataSfarsitProiect
                _frmActivitati.dsGantt = _dataSfarsitProiect.AddDays(1)
                _frmActivitati.diGantt = _frmActivitati.dsGantt.AddDays(-oldInterval)
            End If
            _frmActivitati.IncarcaGantt()
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Walks the predecessors of act depth-first and places each one against act's dates. dsp is
    ''' the limit after which a start-linked predecessor may not begin. dtCons records every
    ''' predecessor already placed, with its fixed date and whether that date is a start (DI) or an
    ''' end (DS). The dspTemp argument is replaced before use in every pass, so only dsp and dtCons
    ''' carry over between levels.
    ''' </summary>
    Private Sub RefacereRecursiva(ByVal act As Activitate, ByVal dsp As Date, ByVal dspTemp As Date, ByVal dtCons As DataTable)
        'dsp este data de sfarsit
        If act.Predecesori.Count = 0 Then Exit Sub
        For Each p As ActivitatePredecesor In act.Predecesori
            Dim actPred As Activitate = Activitate.GetActivitate(p.IDPredecesor, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
            ' SfarsitInceput and InceputInceput links anchor on act's start, and InceputSfarsit
            ' and SfarsitSfarsit links anchor on act's end.
            If p.TipPrecedenta = TipPrecedenta.SfarsitInceput Then
                dspTemp = act.DataInceput
            ElseIf p.TipPrecedenta = TipPrecedenta.InceputInceput Then
                dspTemp = act.DataInceput
            ElseIf p.TipPrecedenta = TipPrecedenta.InceputSfarsit Then
                dspTemp = act.DataSfarsit
            ElseIf p.TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                dspTemp = act.DataSfarsit
            End If
            '______________________________________________________________________________________________
            If p.TipPrecedenta = TipPrecedenta.SfarsitInceput OrElse p.TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                'se cauta in tabela de consistenta si determina daca s-a trecut prin tabelul de consistenta 
                Dim gasit As DataRow() = dtCons.Select("id = " & actPred.IDActivitate.ToString)
                ' On a first visit the predecessor ends at the anchor and its start is computed
                ' backward from its hours. The end is then recorded as DS.
                If gasit.Length = 0 Then
                    actPred.DataSfarsit = dspTemp
                    actPred.DataInceput = act.SetareDataSfarsit(actPred.DataSfarsit, actPred.DurataOre, "-", False)
                    actPred.SalvareInvers(False)
                    dtCons.Rows.Add(actPred.IDActivitate, actPred.DataSfarsit, "DS")
                Else
                    'Verific ca la prima programare nu am crescut
                    If gasit(0).Item("DIsauDS").ToString.Equals("DS") AndAlso CDate(gasit(0).Item("data")) > dspTemp Then
                        ' A later visit can only move a DS entry earlier: an anchor before the
                        ' stored end replaces it, and otherwise the stored date is reused as the
                        ' end.
                        actPred.DataSfarsit = dspTemp
                        gasit(0).Item("data") = actPred.DataSfarsit
                    Else
                        actPred.DataSfarsit = CDate(gasit(0).Item("data"))
                    End If
                    actPred.DataInceput = act.SetareDataSfarsit(actPred.DataSfarsit, actPred.DurataOre, "-", False)
                    actPred.SalvareInvers(False)
                End If
            Else
                Dim gasit As DataRow() = dtCons.Select("id = " & actPred.IDActivitate.ToString)
                ' On a first visit a start-linked predecessor begins at the anchor, and its end
                ' follows from its hours. If that start lies after dsp, the predecessor is pulled
                ' back to end at dsp instead. The start that remains is recorded as DI.
                If gasit.Length = 0 Then
                    actPred.DataInceput = dspTemp
                    actPred.DataSfarsit = act.SetareDataSfarsit(actPred.DataInceput, actPred.DurataOre, "+", False)
                    actPred.SalvareInvers(False)
                    'Verificam sa nu trecem de data de sfarsit
                    If actPred.DataInceput > dsp Then
                        actPred.DataSfarsit = dsp
                        actPred.DataInceput = actPred.SetareDataSfarsit(actPred.DataSfarsit, actPred.DurataOre, "-", False)
                        actPred.SalvareInvers(False)
                    End If
                    dtCons.Rows.Add(actPred.IDActivitate, actPred.DataInceput, "DI")
                ElseIf gasit(0).Item("DIsauDS").ToString.Equals("DI") AndAlso CDate(gasit(0).Item("data")) > dspTemp Then
                    actPred.DataInceput = dspTemp
                    actPred.DataSfarsit = act.SetareDataSfarsit(actPred.DataInceput, actPred.DurataOre, "+", False)
                    actPred.SalvareInvers(False)
                    If actPred.DataInceput > dsp Then
                        actPred.DataSfarsit = dsp
                        actPred.DataInceput = actPred.SetareDataSfarsit(actPred.DataSfarsit, actPred.DurataOre, "-", False)
                        actPred.SalvareInvers(False)
                    End If
                    gasit(0).Item("data") = actPred.DataInceput
                Else
                    actPred.DataInceput = CDate(gasit(0).Item("data"))
                    actPred.DataSfarsit = act.SetareDataSfarsit(actPred.DataInceput, actPred.DurataOre, "+", False)
                    actPred.SalvareInvers(False)
                    If actPred.DataInceput > dsp Then
                        actPred.DataSfarsit = dsp
                        actPred.DataInceput = actPred.SetareDataSfarsit(actPred.DataSfarsit, actPred.DurataOre, "-", False)
                        actPred.SalvareInvers(False)
                    End If
                End If
            End If
            ' Continue For skips only this entry. A predecessor without predecessors of its own
            ' ends its branch, and entries listed after it in act.Predecesori are still visited.
            If actPred.Predecesori.Count = 0 Then Continue For
            ' The recursion continues from the predecessor with the same dsp. dtCons is one
            ' DataTable object shared by all levels, so entries added deep down are seen by later
            ' branches.
            RefacereRecursiva(actPred, dsp, dspTemp, dtCons)
        Next
    End Sub
    ''' <summary>
    ''' Moves every idSalvare 99 activity backward so the project ends at data. Unlinked activities
    ''' and chain ends keep their distance in days from the old reference date. The predecessors of
    ''' each chain end are placed from it and then recursively by RefacereRecursiva. All dates are
    ''' persisted through SalvareInvers.
    ''' </summary>
    Public Sub ReorganizareInversa(ByVal data As Date)

        Dim _dataSfarsitProiect As Date
        Dim _dataSFarsitPredInitial As Date
        Dim tabelConsistenta As DataTable
        Dim sfarsitAnterior As Date
        ' The old reference is the latest activity end when the project is already in DS mode and
        ' the earliest activity start otherwise. When Activitate has no rows, the project's own
        ' date is used instead.
        If DirectCast(_ds.Proiect, DataTable).Rows(0).Item("tinContDIDS").Equals("DS") Then
            If DirectCast(_ds.Activitate, DataTable).Rows.Count > 0 Then
                sfarsitAnterior = CDate(DirectCast(_ds.Activitate, DataTable).Compute("MAX(dataSfarsit)", "idSalvare=" & 99 & ""))
            Else
                sfarsitAnterior = CDate(DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataSfarsit"))
            End If
        Else
            If DirectCast(_ds.Activitate, DataTable).Rows.Count > 0 Then
                sfarsitAnterior = CDate(DirectCast(_ds.Activitate, DataTable).Compute("MIN(dataInceput)", "idSalvare=" & 99 & ""))
            Else
                sfarsitAnterior = CDate(DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataInceput"))
            End If
        End If

        ' The raw picker end is stored now; it is replaced by the aligned end at the close of the
        ' method.
        DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataSfarsit") = dtpDataSfarsit.Value
        ' Consistency table with one row per predecessor already placed. Each row holds the
        ' predecessor's fixed date and whether that date is a start (DI) or an end (DS).
        tabelConsistenta = New DataTable
        tabelConsistenta.Columns.Add("id", GetType(Integer))
        tabelConsistenta.Columns.Add("data", GetType(Date))
        tabelConsistenta.Columns.Add("DIsauDS", GetType(String))

        ' The aligned exclusive end; every unlinked activity and chain end is placed relative to
        ' it.
        _dataSfarsitProiect = AnterioaraZiLucratoare(data)
        _dataSFarsitPredInitial = _dataSfarsitProiect
        _frmActivitati.tinContDIDS = "DS"
        For Each activitateRow As Global.GarneTo.PMDatasets.pmDataSet.ActivitateRow In DirectCast(_ds.Activitate, DataTable).Select("idSalvare = " & 99 & "")
            Dim a As Activitate = Activitate.GetActivitate(activitateRow.idActivitate, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
            If a.Precede.Count = 0 AndAlso a.Predecesori.Count = 0 Then
                'Calcul simplu
                Dim dif As Integer = 0
                ' dif is the distance in days between the activity's end and the reference, taken
                ' without sign. Ending 3 days before or 3 days after the reference both give dif =
                ' 3, so either way the activity ends 3 days before the new project end.
                If a.DataSfarsit > sfarsitAnterior Then
                    dif = (a.DataSfarsit - sfarsitAnterior).Days
                Else
                    dif = (sfarsitAnterior - a.DataSfarsit).Days
                End If
                a.DataSfarsit = _dataSfarsitProiect.AddDays(-dif)
                a.DataInceput = a.SetareDataSfarsit(a.DataSfarsit, a.DurataOre, "-", False)
                a.SalvareInvers(False)
            ElseIf a.Predecesori.Count > 0 AndAlso a.Precede.Count = 0 Then
                'Calcul simplu
                Dim dif As Integer = 0
                If a.DataSfarsit > sfarsitAnterior Then
                    dif = (a.DataSfarsit - sfarsitAnterior).Days
                Else
                    dif = (sfarsitAnterior - a.DataSfarsit).Days
                End If
                a.DataSfarsit = _dataSfarsitProiect.AddDays(-dif)
                a.DataInceput = a.SetareDataSfarsit(a.DataSfarsit, a.DurataOre, "-", False)
                a.SalvareInvers(False)
                ' Each predecessor of the chain end is anchored on the chain end's start for
                ' SfarsitInceput and InceputInceput links and on its end for the others.
                ' _dataSFarsitPredInitial is reassigned for every predecessor before it is used.
                For Each p As ActivitatePredecesor In a.Predecesori
                    If p.TipPrecedenta = TipPrecedenta.SfarsitInceput Then
                        _dataSFarsitPredInitial = a.DataInceput
                    ElseIf p.TipPrecedenta = TipPrecedenta.InceputInceput Then
                        _dataSFarsitPredInitial = a.DataInceput
                    ElseIf p.TipPrecedenta = TipPrecedenta.InceputSfarsit Then
                        _dataSFarsitPredInitial = a.DataSfarsit
                    ElseIf p.TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                        _dataSFarsitPredInitial = a.DataSfarsit
                    End If
                    Dim act As Activitate = Activitate.GetActivitate(p.IDPredecesor, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                    ' Predecessors linked by SfarsitInceput or SfarsitSfarsit end at the anchor,
                    ' and a repeat visit can only pull the recorded end earlier. The recursion
                    ' then places their own predecessors, using the chain end's new end as the
                    ' limit.
                    If p.TipPrecedenta = TipPrecedenta.SfarsitInceput OrElse p.TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                        Dim gasitDrow() As DataRow = tabelConsistenta.Select("id = " & act.IDActivitate.ToString)
                        If gasitDrow.Length = 0 Then
                            act.DataSfarsit = _dataSFarsitPredInitial
                            act.DataInceput = a.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                            act.SalvareInvers(False)
                            tabelConsistenta.Rows.Add(act.IDActivitate, act.DataSfarsit, "DS")
                        Else
                            'se cauta in table de consistenta si cel ce imi determina daca am parcurs o activitate data
                            If CDate(gasitDrow(0).Item("data")) > _dataSFarsitPredInitial Then
                                act.DataSfarsit = _dataSFarsitPredInitial
                                gasitDrow(0).Item("data") = act.DataSfarsit
                            Else
                                act.DataSfarsit = CDate(gasitDrow(0).Item("data"))
                            End If
                            act.DataInceput = a.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                            act.SalvareInvers(False)
                        End If
                        RefacereRecursiva(act, _dataSfarsitProiect.AddDays(-dif), _dataSFarsitPredInitial, tabelConsistenta)
                    Else
                        ' The other links make the predecessor start at the anchor. If its end on
                        ' a first visit, or its start on a repeat visit, passes the chain end's
                        ' new end, the predecessor is rescheduled to end exactly there.
                        Dim gasitDrow() As DataRow = tabelConsistenta.Select("id = " & act.IDActivitate.ToString)
                        If gasitDrow.Length = 0 Then
                            act.DataInceput = _dataSFarsitPredInitial
                            act.DataSfarsit = a.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                            act.SalvareInvers(False)
                            'acum verificam sa nu depasim data initiala 
                            If act.DataSfarsit > _dataSfarsitProiect.AddDays(-dif) Then
                                act.DataSfarsit = _dataSfarsitProiect.AddDays(-dif)
                                act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                                act.SalvareInvers(False)
                            End If
                            tabelConsistenta.Rows.Add(act.IDActivitate, act.DataInceput, "DI")
                        Else
                            'se cauta in table de consistenta si cel ce imi determina daca am parcurs o activitate data
                            If CDate(gasitDrow(0).Item("data")) > _dataSFarsitPredInitial Then
                                act.DataInceput = _dataSFarsitPredInitial
                                act.DataSfarsit = a.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                act.SalvareInvers(False)
                                'acum verificam sa nu depasim data initiala 
                                If act.DataInceput > _dataSfarsitProiect.AddDays(-dif) Then
                                    act.DataSfarsit = _dataSfarsitProiect.AddDays(-dif)
                                    act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                                    act.SalvareInvers(False)
                                End If
                                gasitDrow(0).Item("data") = act.DataInceput
                            Else
                                act.DataInceput = CDate(gasitDrow(0).Item("data"))
                                act.DataSfarsit = a.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                                act.SalvareInvers(False)
                                'acum verificam sa nu depasim data initiala 
                                If act.DataInceput > _dataSfarsitProiect.AddDays(-dif) Then
                                    act.DataSfarsit = _dataSfarsitProiect.AddDays(-dif)
                                    act.DataInceput = act.SetareDataSfarsit(act.DataSfarsit, act.DurataOre, "-", False)
                                    act.SalvareInvers(False)
                                End If
                            End If
                        End If
                        RefacereRecursiva(act, _dataSfarsitProiect.AddDays(-dif), _dataSFarsitPredInitial, tabelConsistenta)
                    End If
                Next
            End If
        Next
        ' The aligned end goes back into the picker and Proiect, and the Gantt range keeps its
        ' width, ending one day after it. Grid column 3 becomes read-only and column 4 editable;
        ' the DI path of the worker's completion handler does the reverse.
        If Not _frmActivitati Is Nothing Then
            Dim oldInterval As Integer = (_frmActivitati.Gantt1.DateScaler.StopTime - _frmActivitati.Gantt1.DateScaler.StartTime).Days
            dtpDataSfarsit.Value = _dataSfarsitProiect
            DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataSfarsit") = dtpDataSfarsit.Value
            _frmActivitati.dsGantt = _dataSfarsitProiect.AddDays(1)
            _frmActivitati.diGantt = _frmActivitati.dsGantt.AddDays(-oldInterval)
            _frmActivitati.Gantt1.Grid.GridStructure.Columns(3).ReadOnly = True
            _frmActivitati.Gantt1.Grid.GridStructure.Columns(4).ReadOnly = False
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Counts working days from d1 inclusive to d2 exclusive; d1 on or after d2 gives 0. With
    ''' Saturday and Sunday off, counting from one Monday to the next gives 5.
    ''' </summary>
    Private Function CalculDecalaj(ByVal d1 As Date, ByVal d2 As Date) As Integer
        Dim i As Integer = 0
        While d1 < d2
            If _frmActivitati.IsZiLucratoare(d1) Then
                i += 1
            End If
            d1 = d1.AddDays(1)
        End While
        Return i
    End Function
    ''' <summary>
    ''' Forward counterpart of ReorganizareInversa: the project starts at data, and activities keep
    ''' their day distance from the old reference. A first pass places unlinked activities and chain
    ''' heads together with the direct entries of their Precede lists. A second pass starts each
    ''' chain end at the earliest anchor among its predecessors. Activities that have both
    ''' predecessors and Precede entries match neither pass and are not moved here. Dates are
    ''' persisted with Salvare.
    ''' </summary>
    Public Sub ReorganizareDirecta(ByVal data As Date)
        Dim _dataInceputProiect As Date
        Dim _dataInceputPredInitial As Date
        Dim i As Integer

        Dim sfarsitAnterior As Date
        ' The reference is chosen as in ReorganizareInversa. Because btnOK_Click sets DI before
        ' calling, it is then the earliest activity start.
        If DirectCast(_ds.Proiect, DataTable).Rows(0).Item("tinContDIDS").Equals("DS") Then
            If DirectCast(_ds.Activitate, DataTable).Rows.Count > 0 Then
                sfarsitAnterior = CDate(DirectCast(_ds.Activitate, DataTable).Compute("MAX(dataSfarsit)", "idSalvare=" & 99 & ""))
            Else
                sfarsitAnterior = CDate(DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataSfarsit"))
            End If
        Else
            If DirectCast(_ds.Activitate, DataTable).Rows.Count > 0 Then
                sfarsitAnterior = CDate(DirectCast(_ds.Activitate, DataTable).Compute("MIN(dataInceput)", "idSalvare=" & 99 & ""))
            Else
                sfarsitAnterior = CDate(DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataInceput"))
            End If
        End If

        ' The raw date is stored in Proiect; only the picker later receives the aligned start.
        DirectCast(_ds.Proiect, DataTable).Rows(0).Item("dataInceput") = data
        ' The aligned start is the given date if it is a working day, and the next working day
        ' otherwise.
        _dataInceputProiect = UrmatoareaZiLucratoare(data)
        _dataInceputPredInitial = _dataInceputProiect
        _frmActivitati.tinContDIDS = "DI"
        For Each activitateRow As Global.GarneTo.PMDatasets.pmDataSet.ActivitateRow In DirectCast(_ds.Activitate, DataTable).Select("idSalvare = " & 99 & "")
            Dim a As Activitate = Activitate.GetActivitate(activitateRow.idActivitate, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
            If a.Precede.Count = 0 AndAlso a.Predecesori.Count = 0 Then
                'Calcul simplu
                Dim dif As Integer = 0
                ' dif is measured from the activity's start, and the branch is chosen by comparing
                ' its end with the reference. An activity that starts 2 days after the reference
                ' and ends after it gets dif = 2, so it starts 2 days after the new project start.
                If a.DataSfarsit > sfarsitAnterior Then
                    dif = (a.DataInceput - sfarsitAnterior).Days
                Else
                    dif = (sfarsitAnterior - a.DataInceput).Days
                End If
                a.DataInceput = _dataInceputProiect.AddDays(dif)
                a.DataSfarsit = a.SetareDataSfarsit(a.DataInceput, a.DurataOre, "+", False)
                a.Salvare(False)
            ElseIf a.Predecesori.Count = 0 AndAlso a.Precede.Count > 0 Then
                'Calcul simplu
                Dim dif As Integer = 0
                If a.DataSfarsit > sfarsitAnterior Then
                    dif = (a.DataInceput - sfarsitAnterior).Days
                Else
                    dif = (sfarsitAnterior - a.DataInceput).Days
                End If
                a.DataInceput = _dataInceputProiect.AddDays(dif)
                a.DataSfarsit = a.SetareDataSfarsit(a.DataInceput, a.DurataOre, "+", False)
                a.Salvare(False)
                'Trece si prin precedente
                For Each p As PredecesorActivitate In a.Precede
                    If p.TipPrecedenta = TipPrecedenta.SfarsitInceput Then
                        _dataInceputPredInitial = a.DataSfarsit
                    ElseIf p.TipPrecedenta = TipPrecedenta.InceputInceput Then
                        _dataInceputPredInitial = a.DataInceput
                    ElseIf p.TipPrecedenta = TipPrecedenta.InceputSfarsit Then
                        _dataInceputPredInitial = a.DataInceput
                    ElseIf p.TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                        _dataInceputPredInitial = a.DataSfarsit
                    End If
                    Dim act As Activitate = Activitate.GetActivitate(p.IDActivitate, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                    ' SfarsitInceput and InceputInceput entries start at the anchor. The other two
                    ' end at it, and if that pushes their start before the project start, they are
                    ' restarted at the project start with the end recomputed forward.
                    If p.TipPrecedenta = TipPrecedenta.SfarsitInceput OrElse p.TipPrecedenta = TipPrecedenta.InceputInceput Then
                        act.DataInceput = _dataInceputPredInitial
                        act.DataSfarsit = act.SetareDataSfarsit(_dataInceputPredInitial, act.DurataOre, "+", False)
                        act.Salvare(False)
                    Else
                        act.DataSfarsit = _dataInceputPredInitial
                        act.DataInceput = act.SetareDataSfarsit(_dataInceputPredInitial, act.DurataOre, "-", False)
                        act.Salvare(False)
                        If act.DataInceput < _dataInceputProiect Then
                            act.DataInceput = _dataInceputProiect
                            act.DataSfarsit = act.SetareDataSfarsit(act.DataInceput, act.DurataOre, "+", False)
                            act.Salvare(False)
                        End If
                    End If
                Next
            End If
        Next
        'acum trebuie sa lupt cu pozitia datelor intermediare 
        For Each activitateRow As Global.GarneTo.PMDatasets.pmDataSet.ActivitateRow In DirectCast(_ds.Activitate, DataTable).Select("idSalvare = " & 99 & "")
            ' In the second pass, a chain end starts at the earliest of its predecessors' anchors:
            ' their end for SfarsitInceput and SfarsitSfarsit links, their start for the other
            ' two. i marks the first predecessor, which sets the value unconditionally. With one
            ' SfarsitInceput predecessor ending on day 10 and one InceputInceput predecessor
            ' starting on day 4, the chain end starts on day 4.
            Dim a As Activitate = Activitate.GetActivitate(activitateRow.idActivitate, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
            If a.Predecesori.Count > 0 AndAlso a.Precede.Count = 0 Then
                'lupta cu data de refacere 
                i = 0
                For Each apred As ActivitatePredecesor In a.Predecesori
                    Dim actp As Activitate = Activitate.GetActivitate(apred.IDPredecesor, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                    If apred.TipPrecedenta = TipPrecedenta.SfarsitInceput Then
                        If i > 0 Then
                            'lupt cu data 
                            If _dataInceputPredInitial > actp.DataSfarsit Then
                                _dataInceputPredInitial = actp.DataSfarsit
                            End If
                        Else
                            _dataInceputPredInitial = actp.DataSfarsit
                        End If
                    ElseIf apred.TipPrecedenta = TipPrecedenta.InceputInceput Then
                        If i > 0 Then
                            'lupt cu data 
                            If _dataInceputPredInitial > actp.DataInceput Then
                                _dataInceputPredInitial = actp.DataInceput
                            End If
                        Else
                            _dataInceputPredInitial = actp.DataInceput
                        End If
                    ElseIf apred.TipPrecedenta = TipPrecedenta.InceputSfarsit Then
                        If i > 0 Then
                            'lupt cu data 
                            If _dataInceputPredInitial > actp.DataInceput Then
                                _dataInceputPredInitial = actp.DataInceput
                            End If
                        Else
                            _dataInceputPredInitial = actp.DataInceput
                        End If
                    ElseIf apred.TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                        If i > 0 Then
                            'lupt cu data 
                            If _dataInceputPredInitial > actp.DataSfarsit Then
                                _dataInceputPredInitial = actp.DataSfarsit
                            End If
                        Else
                            _dataInceputPredInitial = actp.DataSfarsit
                        End If
                    End If
                    i += 1
                Next
                a.DataInceput = _dataInceputPredInitial
                a.DataSfarsit = a.SetareDataSfarsit(_dataInceputPredInitial, a.DurataOre, "+", False)
                a.Salvare(False)
            End If
        Next
        ' The Gantt range keeps its width in days and starts one day before the aligned start.
        If Not _frmActivitati Is Nothing Then
            Dim oldInterval As Integer = (_frmActivitati.Gantt1.DateScaler.StopTime - _frmActivitati.Gantt1.DateScaler.StartTime).Days
            dtpDataInceput.Value = _dataInceputProiect
            _frmActivitati.diGantt = _dataInceputProiect.AddDays(-1)
            _frmActivitati.dsGantt = _frmActivitati.diGantt.AddDays(oldInterval)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' tempIndex and the two dates are written by OrganizareActivitati1 on the worker thread and
    ''' read by bgwProgres_RunWorkerCompleted on the UI thread. A tempIndex of 0 takes the DI path
    ''' there, and any other value takes the DS path.
    ''' </summary>
    Private tempIndex As Integer = -1
    Private tempDataInceputProiect As Date
    Private tempDataSfarsitProiect As Date
    ''' <summary>
    ''' Background version of the rescheduling, called from bgwProgres_DoWork. It takes only
    ''' idSalvare 99 rows with DataFixa False and skips any activity whose id is the codObiect of
    ''' some row. Dates are written into the DataRows and Activitate objects without a Salvare call.
    ''' Cancellation is checked before each row, and rows already written keep their new dates.
    ''' Progress is cc * 100 / totalRows, so with 4 rows the reports are 25, 50, 75 and 100.
    ''' </summary>
    Public Sub OrganizareActivitati1(ByVal index As Integer, ByVal data As Date, ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        tempIndex = index

        If index = 0 Then 'acest parametru ne arata cum se calculeaza

            Dim _dataInceputProiect As Date
            ' The aligned start is kept in tempDataInceputProiect for the completion handler. dtp
            ' is the start every queued activity receives before its link is applied.
            _dataInceputProiect = UrmatoareaZiLucratoare(data)
            tempDataInceputProiect = _dataInceputProiect
            Dim dtp As Date = _dataInceputProiect
            Dim col As New ArrayList
            Dim colTemp As New ArrayList
            _ds.Tables("Proiect").Rows(0).Item("tinContDIDS") = "DI"
            _frmActivitati.tinContDIDS = "DI"

            Dim decalaj As Integer = 0
            Dim cc As Integer = 0
            Dim tableActivitati As DataRow() = DirectCast(_ds.Activitate, DataTable).Select("idSalvare = " & 99 & " AND DataFixa = False")
            Dim totalRows As Integer = tableActivitati.Length
            For Each drow As DataRow In tableActivitati
                If bgw.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                Dim act As Activitate = Activitate.GetActivitate(CInt(drow.Item("idActivitate")), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                If DirectCast(_ds.Activitate, DataTable).Select("codObiect = " & act.IDActivitate).Length = 0 Then
                    If Not col.Contains(act.IDActivitate) Then
                        If act.Precede.Count = 0 AndAlso act.Predecesori.Count = 0 Then
                            drow.Item("dataInceput") = _dataInceputProiect
                            drow.Item("dataSfarsit") = act.SetareDataSfarsit(drow.Item("dataInceput"), CInt(drow.Item("durataOre")), "+", False)
                            act.DataInceput = drow.Item("dataInceput")
                            act.DataSfarsit = drow.Item("dataSfarsit")
                            If Not col.Contains(act.IDActivitate) Then
                                col.Add(act.IDActivitate)
                            End If
                        ElseIf act.Predecesori.Count = 0 AndAlso act.Precede.Count > 0 Then
                            ' A chain head starts a breadth-first walk with colTemp as the queue.
                            ' Each dequeued activity first starts at the project start, is then
                            ' repositioned against its first predecessor, and finally enqueues
                            ' every entry of its Precede list.
                            colTemp.Add(act.IDActivitate)
                            While colTemp.Count > 0
                                Dim act1 As Activitate = Activitate.GetActivitate(CInt(colTemp.Item(0)), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                                'verific daca toti predecesorii acestei activitati au fost procesati
                                Dim drow1 As DataRow = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                'adaug in tabela setarile pentru drow1
                                With drow1
                                    .Item("dataInceput") = dtp
                                    .Item("dataSfarsit") = act1.SetareDataSfarsit(drow1.Item("dataInceput"), drow1.Item("durataOre"), "+", False)
                                    act1.DataInceput = .Item("dataInceput")
                                    act1.DataSfarsit = .Item("dataSfarsit")
                                End With
                                ' Only Predecesori(0) and its Intarziere are used, so other
                                ' predecessors of the same activity do not affect its dates here.
                                If act1.Predecesori.Count > 0 Then
                                    Dim actPred0 As Activitate = Activitate.GetActivitate(act1.Predecesori(0).IDPredecesor, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                                    decalaj = act1.Predecesori.Item(0).Intarziere
                                    'de aici iau in calcul tipul de precedenta pe care il are act1 cu 
                                    'activitatile precedente
                                    If act1.Predecesori(0).TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                                        'verificam predecesorii activitatii actPred0 
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)

                                        ' For SfarsitSfarsit, the end comes from getDataIntarziata
                                        ' applied to the predecessor's end, and the start is
                                        ' computed backward. A start that falls before the project
                                        ' start is moved to it, and the end is recomputed forward.
                                        With drow1
                                            'ATENTIE CALCUL ACTIVITATE PRECEDENTA
                                            .Item("dataSfarsit") = frmActivitati.getDataIntarziata(act, actPred0.DataSfarsit, decalaj)
                                            .Item("dataInceput") = act1.SetareDataSfarsit(drow1.Item("dataSfarsit"), drow1.Item("durataOre"), "-", False)
                                            If CDate(.Item("dataInceput")) < _dataInceputProiect Then
                                                .Item("dataInceput") = _dataInceputProiect
                                                .Item("dataSfarsit") = act1.SetareDataSfarsit(drow1.Item("dataInceput"), drow1.Item("durataOre"), "+", False)
                                            End If
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    ElseIf act1.Predecesori(0).TipPrecedenta = TipPrecedenta.SfarsitInceput Then

                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        With drow1
                                            ' For SfarsitInceput, the start is the predecessor's
                                            ' end shifted by getDataIntarziata with the lag.
                                            ' InceputInceput below does the same from the
                                            ' predecessor's start.
                                            .Item("dataInceput") = frmActivitati.getDataIntarziata(actPred0, actPred0.DataSfarsit, decalaj)
                                            .Item("dataSfarsit") = act1.SetareDataSfarsit(drow1.Item("dataInceput"), drow1.Item("durataOre"), "+", False)
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    ElseIf act1.Predecesori(0).TipPrecedenta = TipPrecedenta.InceputInceput Then
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        With drow1
                                            'ATENTIE CALCUL ACTIVITATE PRECEDENTA
                                            .Item("dataInceput") = frmActivitati.getDataIntarziata(actPred0, actPred0.DataInceput, decalaj)
                                            .Item("dataSfarsit") = act1.SetareDataSfarsit(drow1.Item("dataInceput"), drow1.Item("durataOre"), "+", False)
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    ElseIf act1.Predecesori(0).TipPrecedenta = TipPrecedenta.InceputSfarsit Then
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        ' InceputSfarsit mirrors SfarsitSfarsit but measures from
                                        ' the predecessor's start, with the same clamp to the
                                        ' project start.
                                        With drow1
                                            'ATENTIE CALCUL ACTIVITATE PRECEDENTA
                                            .Item("dataSfarsit") = frmActivitati.getDataIntarziata(actPred0, actPred0.DataInceput, decalaj)
                                            .Item("dataInceput") = act1.SetareDataSfarsit(drow1.Item("dataSfarsit"), drow1.Item("durataOre"), "-", False)
                                            If CDate(.Item("dataInceput")) < _dataInceputProiect Then
                                                .Item("dataInceput") = _dataInceputProiect
                                                .Item("dataSfarsit") = act1.SetareDataSfarsit(drow1.Item("dataInceput"), drow1.Item("durataOre"), "+", False)
                                            End If
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    End If
                                End If
                                ' col receives only the head's id. An activity reachable from
                                ' several heads or paths is therefore queued and placed again on
                                ' each visit, and its last placement stands.
                                If Not col.Contains(act.IDActivitate) Then
                                    col.Add(act.IDActivitate)
                                End If
                                ' The processed item is removed from the front before its Precede
                                ' entries join the back, which keeps the walk breadth-first.
                                colTemp.RemoveAt(0)
                                If act1.Precede.Count > 0 Then
                                    For cx As Integer = 0 To act1.Precede.Count - 1
                                        colTemp.Add(act1.Precede(cx).IDActivitate)
                                    Next
                                End If
                            End While
                        End If
                    End If
                End If
                cc += 1
                ' mesajCurent is set before ReportProgress so the UI-thread handler can read the
                ' name of the activity just handled.
                _frmActivitati.mesajCurent = "Activitatea curenta: " & act.Denumire & "..."
                bgw.ReportProgress(CInt(((cc * 100) / totalRows)))
            Next
        Else 'Cazul DS

            Dim _dataSfarsitProiect As Date
            ' DS mirror of the branch above. The aligned exclusive end is kept in
            ' tempDataSfarsitProiect, and chain ends start a walk backward through Predecesori.
            _dataSfarsitProiect = AnterioaraZiLucratoare(data)
            tempDataSfarsitProiect = _dataSfarsitProiect
            Dim dtp As Date = _dataSfarsitProiect
            Dim col As New ArrayList
            Dim colTemp As New ArrayList
            _ds.Tables("Proiect").Rows(0).Item("tinContDIDS") = "DS"
            _frmActivitati.tinContDIDS = "DS"

            Dim decalaj As Integer = 0
            Dim cc As Integer = 0
            Dim tableActivitati As DataRow() = DirectCast(_ds.Activitate, DataTable).Select("idSalvare = 99 AND DataFixa = False")
            Dim totalRows As Integer = tableActivitati.Length
            For Each drow As DataRow In tableActivitati
                If bgw.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                Dim act As Activitate = Activitate.GetActivitate(CInt(drow.Item("idActivitate")), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                If DirectCast(_ds.Activitate, DataTable).Select("codObiect = " & act.IDActivitate).Length = 0 Then

                    If Not col.Contains(act.IDActivitate) Then
                        ' Unlinked activities end at the aligned project end, and their start is
                        ' computed backward from their hours.
                        If act.Precede.Count = 0 AndAlso act.Predecesori.Count = 0 Then
                            With drow
                                .Item("dataSfarsit") = _dataSfarsitProiect
                                .Item("dataInceput") = act.SetareDataSfarsit(.Item("dataSfarsit"), .Item("durataOre"), "-", False)
                                act.DataInceput = .Item("dataInceput")
                                act.DataSfarsit = .Item("dataSfarsit")
                            End With
                            If Not col.Contains(act.IDActivitate) Then col.Add(act.IDActivitate)
                        ElseIf act.Precede.Count = 0 AndAlso act.Predecesori.Count > 0 Then
                            Dim a_id As Long = act.IDActivitate
                            ' Queue walk from a chain end. Each dequeued activity first ends at
                            ' the project end, is then placed against the first entry of its
                            ' Precede list, and enqueues all its predecessors.
                            colTemp.Add(act.IDActivitate)
                            While colTemp.Count > 0
                                Dim act1 As Activitate = Activitate.GetActivitate(CInt(colTemp.Item(0)), True, _frmActivitati.PmDataSet.Activitate, False, True, 99)
                                Dim drow1 As DataRow = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                With drow1
                                    .Item("dataSfarsit") = dtp
                                    .Item("dataInceput") = act1.SetareDataSfarsit(.Item("dataSfarsit"), .Item("durataOre"), "-", False)
                                    act1.DataInceput = .Item("dataInceput")
                                    act1.DataSfarsit = .Item("dataSfarsit")
                                End With
                                If act1.Precede.Count > 0 Then
                                    ' The link type and lag come from the first entry of
                                    ' actPred0's own Predecesori list. The lag is applied in
                                    ' calendar days with AddDays rather than through
                                    ' getDataIntarziata.
                                    Dim actPred0 As Activitate = Activitate.GetActivitate(act1.Precede.Item(0).IDActivitate, True, _frmActivitati.PmDataSet.Activitate, False, True, 99)


                                    decalaj = actPred0.Predecesori.Item(0).Intarziere
                                    'de aici iau in calcul tipul de precedenta pe care il are act1 cu 
                                    'activitatile precedente
                                    If actPred0.Predecesori.Item(0).TipPrecedenta = TipPrecedenta.InceputInceput Then
                                        'verificam predecesorii activitatii actPred0 
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        ' InceputInceput: the activity starts lag days before
                                        ' actPred0's start, with the end computed forward. An end
                                        ' beyond the project end is pulled back so the activity
                                        ' ends at dtp.
                                        With drow1
                                            .Item("dataInceput") = actPred0.DataInceput.AddDays(-decalaj)
                                            .Item("dataSfarsit") = act1.SetareDataSfarsit(.Item("dataInceput"), .Item("durataOre"), "+", False)
                                            If CDate(.Item("dataSfarsit")) > _dataSfarsitProiect Then
                                                .Item("dataSfarsit") = dtp
                                                .Item("dataInceput") = act1.SetareDataSfarsit(.Item("dataSfarsit"), .Item("durataOre"), "-", False)
                                            End If
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    ElseIf actPred0.Predecesori.Item(0).TipPrecedenta = TipPrecedenta.SfarsitInceput Then
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        ' SfarsitInceput: the activity ends lag days before
                                        ' actPred0 starts, and its start is computed backward.
                                        With drow1
                                            .Item("dataSfarsit") = actPred0.DataInceput.AddDays(-decalaj)
                                            .Item("dataInceput") = act1.SetareDataSfarsit(.Item("dataSfarsit"), .Item("durataOre"), "-", False)
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    ElseIf actPred0.Predecesori.Item(0).TipPrecedenta = TipPrecedenta.SfarsitSfarsit Then
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        ' SfarsitSfarsit: the activity ends lag days before
                                        ' actPred0 ends, and its start is computed backward.
                                        With drow1
                                            .Item("dataSfarsit") = actPred0.DataSfarsit.AddDays(-decalaj)
                                            .Item("dataInceput") = act1.SetareDataSfarsit(.Item("dataSfarsit"), .Item("durataOre"), "-", False)
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    ElseIf actPred0.Predecesori.Item(0).TipPrecedenta = TipPrecedenta.InceputSfarsit Then
                                        drow1 = DirectCast(_ds.Tables("Activitate").Select("idSalvare = " & 99 & " AND idActivitate = " & act1.IDActivitate.ToString).GetValue(0), DataRow)
                                        ' InceputSfarsit: the activity starts lag days before
                                        ' actPred0 ends, with the same pull-back to the project
                                        ' end.
                                        With drow1
                                            .Item("dataInceput") = actPred0.DataSfarsit.AddDays(-decalaj)
                                            .Item("dataSfarsit") = act1.SetareDataSfarsit(.Item("dataInceput"), .Item("durataOre"), "+", False)
                                            If CDate(.Item("dataSfarsit")) > _dataSfarsitProiect Then
                                                .Item("dataSfarsit") = dtp
                                                .Item("dataInceput") = act1.SetareDataSfarsit(.Item("dataSfarsit"), .Item("durataOre"), "-", False)
                                            End If
                                            act1.DataInceput = .Item("dataInceput")
                                            act1.DataSfarsit = .Item("dataSfarsit")
                                        End With
                                    End If
                                End If
                                ' As in the DI branch, only the chain end's id enters col, so
                                ' activities shared by several chains are placed again on each
                                ' walk.
                                If Not col.Contains(act.IDActivitate) Then
                                    col.Add(act.IDActivitate)
                                End If
                                colTemp.RemoveAt(0)
                                If act1.Predecesori.Count > 0 Then
                                    For cx As Integer = 0 To act1.Predecesori.Count - 1
                                        colTemp.Add(act1.Predecesori(cx).IDPredecesor)
                                    Next
                                End If
                            End While
                        End If
                    End If
                End If
                cc += 1
                _frmActivitati.mesajCurent = "Activitatea curenta: " & act.Denumire & "..."
                bgw.ReportProgress(CInt(((cc * 100) / totalRows)))
            Next
        End If
    End Sub
    Private Sub scheduleComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scheduleComboBox.SelectedIndexChanged
        If scheduleComboBox.SelectedIndex = 0 Then
            dtpDataInceput.Enabled = True
            dtpDataSfarsit.Enabled = False
        Else
            dtpDataInceput.Enabled = False
            dtpDataSfarsit.Enabled = True
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    End Sub

#End Region

#Region "Calendarul"
    ''' <summary>
    ''' Snapshot of the selection taken by rbtxore_Click. While the hours box is enabled but empty,
    ''' DayClick and MouseDown reselect these dates, so a custom day cannot be left without hours.
    ''' </summary>
    Private dateSelectate As Pabo.Calendar.SelectedDatesCollection
    ''' <summary>
    ''' -1 means single dates are being edited. Any other value is a weekday number set by a weekday
    ''' header click; while it is set, the radio buttons and the hours box edit the weekly pattern
    ''' in zileLucratoare instead of Zile rows.
    ''' </summary>
    Private ziRepetitiva As Integer = -1

    ''' <summary>
    ''' Updates or adds the Zile row for date d, found by FindByzi. The callers use type 1 for
    ''' non-working, 2 for working and 3 for custom days. Hours default to 8.
    ''' </summary>
    Private Sub SetDate(ByVal d As Date, ByVal tip As Integer, Optional ByVal ore As Integer = 8)
        Dim row As pmDataSet.ZileRow = _ds.Zile.FindByzi(d)
        If Not row Is Nothing Then
            row.Item("tip") = tip
            row.Item("ore") = ore
        Else
            row = _ds.Zile.NewZileRow
            row.Item("zi") = d
            row.Item("tip") = tip
            row.Item("ore") = ore
            _ds.Zile.AddZileRow(row)
        End If
    End Sub
    ''' <summary>
    ''' Both radio buttons in a switch raise CheckedChanged, so only the newly checked one acts.
    ''' Checking the custom option clears and enables the hours box and recolours the selected dates
    ''' in d. Nothing is written to Zile until hours are entered.
    ''' </summary>
    Private Sub rbtxore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtxore.CheckedChanged
        If rbtxore.Checked Then
        Else
            Exit Sub
        End If
        txbXore.Text = String.Empty
        txbXore.Enabled = True
        For i As Integer = 0 To MonthCalendar1.SelectedDates.Count - 1
            Formatare(MonthCalendar1.SelectedDates.Item(i).Year, MonthCalendar1.SelectedDates.Item(i).Month, MonthCalendar1.SelectedDates.Item(i).Day, clrCustom)
        Next
    End Sub
    ''' <summary>
    ''' Recolours the selected dates as working; the Zile rows themselves are written by
    ''' rbtLucratoare_Click.
    ''' </summary>
    Private Sub rbtLucratoare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtLucratoare.CheckedChanged
        If rbtLucratoare.Checked Then
        Else
            Exit Sub
        End If
        txbXore.Enabled = False
        For i As Integer = 0 To MonthCalendar1.SelectedDates.Count - 1
            Formatare(MonthCalendar1.SelectedDates.Item(i).Year, MonthCalendar1.SelectedDates.Item(i).Month, MonthCalendar1.SelectedDates.Item(i).Day, clrZiLucr)
        Next

    End Sub
    ''' <summary>
    ''' Stores the typed hours for each selected date in hashOreCustom and as a type 3 Zile row. An
    ''' empty box or exactly "8" writes nothing, so those dates keep whatever Zile row they already
    ''' had.
    ''' </summary>
    Private Sub rbtxore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtxore.Click
        txbXore.Focus()
        If Not rbtxore.Checked Then Exit Sub
        dateSelectate = MonthCalendar1.SelectedDates
        Dim d As Date
        Dim horeNoi As Integer
        For Each d In MonthCalendar1.SelectedDates
            If Not txbXore.Text = "" Then
                If Not txbXore.Text = "8" Then
                    If Not hashOreCustom.ContainsKey(d) Then
                        hashOreCustom.Add(d, txbXore.Text)
                    Else
                        hashOreCustom.Remove(d)
                        hashOreCustom.Add(d, txbXore.Text)
                    End If
                    horeNoi = CInt(txbXore.Text)
                    SetDate(d, 3, horeNoi)
                End If
            End If
        Next
        'setez valoare custom pentru anumite zile in tabela zile (updatez sau inserez)
    End Sub
    ''' <summary>
    ''' Clicking a day ends weekday mode. The handler refuses to go on while the hours box is
    ''' enabled and empty, or while the custom option has no hours or more than 24. Otherwise each
    ''' selected date is looked up in d, and its colour decides which radio button is checked and
    ''' which hours are shown.
    ''' </summary>
    Private Sub MonthCalendar1_DayClick(ByVal sender As Object, ByVal e As Pabo.Calendar.DayClickEventArgs) Handles MonthCalendar1.DayClick
        ziRepetitiva = -1
        If txbXore.Enabled AndAlso txbXore.Text.Trim.Equals(String.Empty) Then
            ' The saved selection is restored instead of the new click, and focus goes back to the
            ' hours box.
            For Each dt As Date In dateSelectate
                MonthCalendar1.SelectDate(dt)
            Next
            txbXore.Focus()
            Exit Sub
        End If
        If rbtxore.Checked AndAlso txbXore.Text.Equals(String.Empty) Then
            MessageBox.Show("Introduceti un numar de ore!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If rbtxore.Checked AndAlso Integer.Parse(txbXore.Text) > 24 Then
            MessageBox.Show("Introduceti o valoare intre 0-24.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim d As New Pabo.Calendar.DateItem
        ' and setam informatie in functie de clicul facut 
        For x As Integer = 0 To MonthCalendar1.SelectedDates.Count - 1
            d.Date = MonthCalendar1.SelectedDates.Item(x)

            For i As Integer = 0 To Me.d.Length - 2
                ' When the state changes, setting Checked raises the matching CheckedChanged
                ' handler, and that handler recolours every selected date with the type's colour.
                If d.Date = Me.d(i).Date Then
                    If Me.d(i).BackColor1 = clrZiLucr Then
                        txbXore.Enabled = False
                        rbtLucratoare.Checked = True
                    ElseIf Me.d(i).BackColor1 = clrZiNelucr Then
                        txbXore.Enabled = False
                        rbtNelucratoare.Checked = True
                    Else
                        rbtxore.Checked = True
                        txbXore.Enabled = True
                        ' Hours come first from hashOreCustom, and a Zile row overrides them.
                        ' Without a row, they are read from the weekly pattern.
                        If hashOreCustom.ContainsKey(Me.d(i).Date) Then
                            txbXore.Text = hashOreCustom(Me.d(i).Date).ToString
                        End If
                        Dim row As DataRow = _ds.Zile.FindByzi(Me.d(i).Date)
                        If Not row Is Nothing Then
                            txbXore.Text = row.Item("Ore").ToString
                        Else 'Luptam cu setari Default in functie de un string
                            Dim zile As String = ""
                            If IsDBNull(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
                                ' Without a stored pattern, Monday to Friday with 8 hours each is
                                ' assumed. The pattern alternates a day digit and its hours.
                                zile = "1-8-2-8-3-8-4-8-5-8"
                            Else
                                zile = _ds.Tables("Proiect").Rows(0).Item("zileLucratoare")
                            End If

                            ' A pattern made of digits only is expanded with numarOreStandard.
                            ' "135" with a standard of 8 becomes "1-8-3-8-5-8" once the trailing
                            ' dash is removed.
                            If Not zile.Contains("-") Then
                                Dim newzile As String = String.Empty
                                For cite As Integer = 0 To zile.Length - 1
                                    newzile &= zile(cite) & "-"
                                    newzile &= _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                                Next
                                If newzile(newzile.Length - 1).Equals(Char.Parse("-")) Then
                                    newzile = newzile.Remove(newzile.Length - 1)
                                End If
                                zile = newzile
                            End If
                            Dim _zi As String = String.Empty
                            Dim vector() As String = zile.Split(CChar("-"))
                            For a As Integer = 0 To vector.Length / 2 - 1
                                _zi &= vector(a * 2)
                            Next
                            ' Each day digit is compared with the date's DayOfWeek number, and the
                            ' day's hours sit right after the digit. In "1-8-2-6", a Tuesday (2)
                            ' reads "6".
                            For a As Integer = 0 To _zi.Length - 1
                                If d.Date.DayOfWeek = Val(_zi(a)) Then
                                    txbXore.Text = vector((a + 1) * 2 - 1)
                                End If
                            Next
                        End If
                    End If
                    Exit For
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Sets the colour of the item for the given day in d. A day outside the month held in d finds
    ''' no item and is ignored.
    ''' </summary>
    Private Sub Formatare(ByVal an As Integer, ByVal luna As Integer, ByVal zi As Integer, ByVal culoare As Color)
        Dim ziFormatata As New Pabo.Calendar.DateItem
        ziFormatata.Date = New Date(an, luna, zi)
        For i As Integer = 0 To d.Length - 2
            If d(i).Date = ziFormatata.Date Then
                d(i).BackColor1 = culoare
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' A parse failure only returns focus to the box; e.Cancel is not set.
    ''' </summary>
    Private Sub txbXore_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txbXore.Validating
        Try
            Dim x As Integer = Integer.Parse(txbXore.Text)
        Catch ex As Exception
            txbXore.Focus()
        End Try

    End Sub
    ''' <summary>
    ''' Only digits and control keys such as Backspace reach the box.
    ''' </summary>
    Private Sub txbXore_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txbXore.KeyPress
        If Char.IsDigit(e.KeyChar) = False AndAlso Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Asks for a new non-working colour until the user cancels or picks one that differs, by ARGB
    ''' value, from the custom and working colours. Items carrying the old colour take the new one,
    ''' and the value is stored as an ARGB integer in culoareZiNelucratoare.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click, Label1.Click
        Do
            Dim cd As New ColorDialog
            cd.Color = clrZiNelucr
            If cd.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Do
            ' Conditie adaugata pentru a evita identificarea ulterioara 
            'a zilelor sa nu priveasca situatia in care alegem o clacoare 
            'si nu ne dam seama ca o zi nelucratoare cere prestatie vominda
            If cd.Color.ToArgb <> clrCustom.ToArgb AndAlso cd.Color.ToArgb <> clrZiLucr.ToArgb Then
                For i As Integer = 0 To d.Length - 2
                    If d(i).BackColor1 = clrZiNelucr Then
                        d(i).BackColor1 = cd.Color
                    End If
                Next
                Label16.BackColor = cd.Color
                clrZiNelucr = cd.Color
                _ds.Tables("Proiect").Rows(0).Item("culoareZiNelucratoare") = cd.Color.ToArgb
                Exit Do
            End If
            MessageBox.Show("Alegeti o culoare diferita de culorile setate pentru 'Zi cu numar de ore specificat' si 'Zi lucratoare'", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cd = Nothing
        Loop
    End Sub
    ''' <summary>
    ''' Working-day counterpart: it rejects the non-working and custom colours, recolours the
    ''' working items and stores culoareZiLucratoare.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click, Label5.Click
        Do
            Dim cd As New ColorDialog
            cd.Color = clrZiLucr
            If cd.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Do
            '' Conditie adaugata pentru a evita identificarea ulterioara 
            'a zilelor sa nu priveasca situatia in care alegem o clacoare 
            'si nu ne dam seama ca o zi nelucratoare cere prestatie vominda
            If cd.Color.ToArgb <> clrZiNelucr.ToArgb AndAlso cd.Color.ToArgb <> clrCustom.ToArgb Then
                For i As Integer = 0 To d.Length - 2
                    If d(i).BackColor1 = clrZiLucr Then
                        d(i).BackColor1 = cd.Color
                    End If
                Next
                Label14.BackColor = cd.Color
                clrZiLucr = cd.Color
                _ds.Tables("Proiect").Rows(0).Item("culoareZiLucratoare") = cd.Color.ToArgb
                Exit Do
            End If
            MessageBox.Show("Alegeti o culoare diferita de culorile setate pentru 'Zi cu numar de ore specificat' si 'Zi nelucratoare'", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cd = Nothing
        Loop


    End Sub
    ''' <summary>
    ''' Custom-day counterpart: it rejects the working and non-working colours, recolours the custom
    ''' items and stores culoareZiCustom.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click, Label6.Click
        Do
            Dim cd As New ColorDialog
            cd.Color = clrCustom
            If cd.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Do
            ' Conditie adaugata pentru a evita identificarea ulterioara 
            'a zilelor sa nu priveasca situatia in care alegem o clacoare 
            'si nu ne dam seama ca o zi nelucratoare cere prestatie vominda
            If cd.Color.ToArgb <> clrZiLucr.ToArgb AndAlso cd.Color.ToArgb <> clrZiNelucr.ToArgb Then
                For i As Integer = 0 To d.Length - 2
                    If d(i).BackColor1 = clrCustom Then
                        d(i).BackColor1 = cd.Color
                    End If
                Next
                Label10.BackColor = cd.Color
                clrCustom = cd.Color
                _ds.Tables("Proiect").Rows(0).Item("culoareZiCustom") = cd.Color.ToArgb
                Exit Do
            End If
            MessageBox.Show("Alegeti o culoare diferita de culorile setate pentru 'Zi lucratoare' si 'Zi nelucratoare'", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cd = Nothing
        Loop


    End Sub
    ''' <summary>
    ''' The hand cursor shows that the caption opens a colour picker.
    ''' </summary>
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Label1.Cursor = Cursors.Hand
    End Sub
    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.Cursor = Cursors.Hand
    End Sub
    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Recolours the selected dates as non-working; the Zile rows themselves are written by
    ''' rbtNelucratoare_Click.
    ''' </summary>
    Private Sub rbtNelucratoare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNelucratoare.CheckedChanged
        If rbtNelucratoare.Checked Then
        Else
            Exit Sub
        End If
        txbXore.Enabled = False
        For i As Integer = 0 To MonthCalendar1.SelectedDates.Count - 1
            Formatare(MonthCalendar1.SelectedDates.Item(i).Year, MonthCalendar1.SelectedDates.Item(i).Month, MonthCalendar1.SelectedDates.Item(i).Day, clrZiNelucr)
        Next
    End Sub
    ''' <summary>
    ''' Clicking a weekday header clears all three options and switches to weekday mode.
    ''' ziRepetitiva is e.Day + 1, with 8 wrapping to 0, so e.Day 0 selects Monday and e.Day 7
    ''' selects Sunday as DayOfWeek values.
    ''' </summary>
    Private Sub MonthCalendar1_WeekdayClick(ByVal sender As Object, ByVal e As Pabo.Calendar.WeekdayClickEventArgs) Handles MonthCalendar1.WeekdayClick
        rbtLucratoare.Checked = False
        rbtNelucratoare.Checked = False
        rbtxore.Checked = False

        ziRepetitiva = e.Day + 1
        If ziRepetitiva = 8 Then ziRepetitiva = 0
        MonthCalendar1.SelectWeekday(CType(ziRepetitiva, DayOfWeek))
    End Sub
    ''' <summary>
    ''' Rebuilds d for the month now shown and reapplies the weekday selection when weekday mode is
    ''' on. The colouring adds one step to the constructor's layers: a weekday whose pattern hours
    ''' differ from numarOreStandard is shown as custom before the digit rules and Zile rows apply.
    ''' </summary>
    Private Sub MonthCalendar1_MonthChanged(ByVal sender As Object, ByVal e As Pabo.Calendar.MonthChangedEventArgs) Handles MonthCalendar1.MonthChanged
        If ziRepetitiva <> -1 Then
            MonthCalendar1.SelectWeekday(CType(ziRepetitiva, DayOfWeek))
        End If

        ' Same layout as in the constructor, with one spare slot left Nothing.
        Dim d As Pabo.Calendar.DateItem() = New Pabo.Calendar.DateItem(DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month)) {}
        For cc As Integer = 0 To DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month) - 1
            d(cc) = New Pabo.Calendar.DateItem
            d(cc).Date = New Date(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month, cc + 1)
            If d(cc).Date.DayOfWeek = DayOfWeek.Sunday OrElse d(cc).Date.DayOfWeek = DayOfWeek.Saturday Then
                d(cc).BackColor1 = clrZiNelucr
            Else
                d(cc).BackColor1 = clrZiLucr
            End If
            Dim _zileLucratoare As String = String.Empty

            'pana cand nu salvezi setarile curente ale calendarului 
            Dim zile As String = ""
            If IsDBNull(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
                zile = "1-8-2-8-3-8-4-8-5-8"
            Else
                zile = _ds.Tables("Proiect").Rows(0).Item("zileLucratoare")
            End If
            If Not zile.Contains("-") Then
                Dim newzile As String = String.Empty
                For cite As Integer = 0 To zile.Length - 1
                    newzile &= zile(cite) & "-"
                    newzile &= _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                Next
                If newzile(newzile.Length - 1).Equals(Char.Parse("-")) Then
                    newzile = newzile.Remove(newzile.Length - 1)
                End If
                zile = newzile
            End If
            Dim vector() As String = zile.Split(CChar("-"))
            For a As Integer = 0 To vector.Length / 2 - 1
                _zileLucratoare &= vector(a * 2)
            Next
            For a As Integer = 0 To _zileLucratoare.Length - 1
                ' DayOfWeek is compared with each day digit, and IndexOf finds the digit's first
                ' position, whose hours follow it. With pattern "1-8-2-6-3-8" and a standard of 8,
                ' a Tuesday reads "6" and is coloured custom.
                If Val(d(cc).Date.DayOfWeek) = Val(_zileLucratoare(a)) Then
                    If CInt(vector(_zileLucratoare.IndexOf(_zileLucratoare(a)) * 2 + 1)) <> CInt(_ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString) Then
                        d(cc).BackColor1 = clrCustom
                        Exit For
                    End If
                End If
            Next
            If Not _zileLucratoare.Contains("1") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Monday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("2") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Tuesday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("3") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Wednesday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("4") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Thursday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("5") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Friday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            ' These checks run after the custom step. A Saturday listed as 6 in the pattern
            ' therefore ends up with the working colour even when its hours differ from the
            ' standard.
            If _zileLucratoare.Contains("6") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Saturday Then
                    d(cc).BackColor1 = clrZiLucr
                End If
            End If
            If _zileLucratoare.Contains("7") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Sunday Then
                    d(cc).BackColor1 = clrZiLucr
                End If
            End If

            'Daca exista in DataSet o zi ce se abate de la reguli  
            Dim row As DataRow = _ds.Zile.FindByzi(d(cc).Date)
            If Not row Is Nothing Then
                Dim id As Integer = Integer.Parse(row.Item("tip").ToString)
                If id = 1 Then 'Zi nelucratoare
                    d(cc).BackColor1 = clrZiNelucr
                ElseIf id = 2 Then 'Zi lucratoare
                    d(cc).BackColor1 = clrZiLucr
                Else
                    d(cc).BackColor1 = clrCustom
                    ' hashOreCustom is checked for Nothing before use. Existing keys are
                    ' kept, so hours typed in this session are not replaced by the stored ones.
                    If Not hashOreCustom Is Nothing AndAlso Not hashOreCustom.ContainsKey(d(cc).Date) Then
                        hashOreCustom.Add(d(cc).Date, Integer.Parse(row.Item("ore").ToString))
                    End If
                End If
            End If

            Me.d = d
            Me.MonthCalendar1.AddDateInfo(d)

        Next


    End Sub
#End Region

#Region "Add-ons"
    ''' <summary>
    ''' A new ToolTip is created for each control. It appears after 1000 ms, stays for 5000 ms,
    ''' shows again 500 ms after the pointer moves to another control, and shows even when the form
    ''' is inactive.
    ''' </summary>
    Private Sub SetareTooltip(ByVal text As String, ByVal componenta As Control)
        Dim tp As New ToolTip
        tp.AutoPopDelay = 5000
        tp.InitialDelay = 1000
        tp.ReshowDelay = 500
        tp.ShowAlways = True
        tp.SetToolTip(componenta, text)
    End Sub
    ''' <summary>
    ''' Extracts the day digits from a day-hours pattern by taking every even element; integer
    ''' division drops an unpaired last element. "1-8-2-8-6-4" gives "126", and a string without
    ''' dashes, including an empty one, is returned unchanged.
    ''' </summary>
    Private Function ZileDinString(ByVal zile As String) As String
        If Not zile.Contains("-") Then Return zile
        Dim _zi As String = String.Empty
        Dim vector() As String = zile.Split(CChar("-"))
        For a As Integer = 0 To vector.Length \ 2 - 1
            _zi &= vector(a * 2)
        Next
        Return _zi
    End Function
#End Region

    ''' <summary>
    ''' In weekday mode, makes ziRepetitiva a working day of the pattern with numarOreStandard
    ''' hours. Otherwise every selected date is stored as a type 2 Zile row with 8 hours.
    ''' </summary>
    Private Sub rbtLucratoare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtLucratoare.Click
        If Not rbtLucratoare.Checked Then Exit Sub
        If ziRepetitiva <> -1 Then
            Dim zile As String = ""
            If IsDBNull(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
                zile = "1-8-2-8-3-8-4-8-5-8"
            Else
                zile = _ds.Tables("Proiect").Rows(0).Item("zileLucratoare")
            End If
            If Not zile.Contains("-") Then
                Dim newzile As String = String.Empty
                For cite As Integer = 0 To zile.Length - 1
                    newzile &= zile(cite) & "-"
                    newzile &= _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                Next
                If newzile(newzile.Length - 1).Equals(Char.Parse("-")) Then
                    newzile = newzile.Remove(newzile.Length - 1)
                End If
                zile = newzile
            End If
            Dim _zile As String = String.Empty
            Dim vector() As String = zile.Split(CChar("-"))
            For a As Integer = 0 To vector.Length / 2 - 1
                _zile &= vector(a * 2)
            Next
            ' A missing day is inserted so the digits stay ascending: after the last one if
            ' larger, before the first if smaller, otherwise between its two neighbours. With a
            ' standard of 8, adding 3 to "1-8-2-8-4-8" copies the pairs up to 2, appends "3-8-"
            ' and then "4-8", giving "1-8-2-8-3-8-4-8". The loop runs to the second-to-last digit,
            ' so a pattern holding one day adds nothing.
            If Not _zile.Contains(ziRepetitiva.ToString) Then 'zi nu exista in string
                For i As Integer = 0 To _zile.Length - 2 'pentru toate zilele
                    'Daca new zi = mai mare cu o val celei actuale si e ultima plecat run
                    If ziRepetitiva > Val(_zile(_zile.Length - 1)) Then
                        zile = zile & "-" & ziRepetitiva.ToString & "-" & _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString
                        _ds.Tables("Proiect").Rows(0).Item("zileLucratoare") = zile
                        Exit For
                        'Daca new zi e mai mica ca zi cu care compar 
                    ElseIf Val(_zile(0)) > ziRepetitiva Then
                        zile = zile.Insert(0, ziRepetitiva.ToString & "-" & _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-")
                        _ds.Tables("Proiect").Rows(0).Item("zileLucratoare") = zile
                        Exit For
                    ElseIf Val(_zile(i)) < ziRepetitiva AndAlso Val(_zile(i + 1)) > ziRepetitiva Then
                        Dim newzile As String = String.Empty
                        For cc As Integer = 0 To (_zile.IndexOf(_zile(i)) + 1) * 2 - 1 Step 2 'copiaza pana la zi
                            newzile &= vector(cc) & "-" & vector(cc + 1) & "-"
                        Next
                        newzile &= ziRepetitiva.ToString & "-" & _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                        For cc As Integer = (_zile.IndexOf(_zile(i)) + 1) * 2 To _zile.Length * 2 - 1 Step 2 'copiaza pana la ultima zi
                            If cc = _zile.Length * 2 - 2 Then
                                newzile &= vector(cc) & "-" & vector(cc + 1)
                            Else
                                newzile &= vector(cc) & "-" & vector(cc + 1) & "-"
                            End If
                        Next
                        'insereaza zi dorita si exit 
                        _ds.Tables("Proiect").Rows(0).Item("zileLucratoare") = newzile
                        Exit For
                    End If
                Next
            Else 'zi exista in string
                ' An existing day has its hours reset to numarOreStandard, the pairs are joined
                ' again, and weekday mode ends.
                For i As Integer = 0 To _zile.Length - 1
                    If ziRepetitiva = Val(_zile(i)) Then
                        vector(((i + 1) * 2 - 1)) = _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString
                    End If
                Next
                zile = String.Empty
                For i As Integer = 0 To vector.Length / 2 - 1
                    zile &= vector(i * 2) & "-" & vector(i * 2 + 1) & "-"
                Next

                If zile(zile.Length - 1).ToString.Equals("-") Then
                    zile = zile.Substring(0, zile.Length - 1)
                End If
                _ds.Tables("Proiect").Rows(0).Item("zileLucratoare") = zile
                ziRepetitiva = -1
            End If
            Exit Sub
        End If
        For Each d As Date In MonthCalendar1.SelectedDates
            SetDate(d, 2, 8)
        Next
    End Sub
    ''' <summary>
    ''' In weekday mode, removes the day and its hours from the pattern. Otherwise the selected
    ''' dates become type 1 Zile rows with 0 hours.
    ''' </summary>
    Private Sub rbtNelucratoare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtNelucratoare.Click
        If Not rbtNelucratoare.Checked Then Exit Sub
        If ziRepetitiva <> -1 Then
            Dim zile As String = ""
            If IsDBNull(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
                zile = "1-8-2-8-3-8-4-8-5-8"
            Else
                zile = _ds.Tables("Proiect").Rows(0).Item("zileLucratoare")
            End If
            If Not zile.Contains("-") Then
                Dim newzile As String = String.Empty
                For cite As Integer = 0 To zile.Length - 1
                    newzile &= zile(cite) & "-"
                    newzile &= _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                Next
                If newzile(newzile.Length - 1).Equals(Char.Parse("-")) Then
                    newzile = newzile.Remove(newzile.Length - 1)
                End If
                zile = newzile
            End If
            Dim _zile As String = String.Empty
            Dim vector() As String = zile.Split(CChar("-"))
            For a As Integer = 0 To vector.Length / 2 - 1
                _zile &= vector(a * 2)
            Next
            Dim veccardrop As New ArrayList
            For cc As Integer = 0 To vector.Length - 1
                veccardrop.Add(vector(cc))
            Next
            ' Calling RemoveAt twice at the same index removes the digit and then the hours that
            ' moved into its place, so removing 2 from "1-8-2-8-3-8" gives "1-8-3-8". A day not in
            ' the pattern leaves it unchanged.
            If _zile.Contains(ziRepetitiva.ToString) Then
                For cc As Integer = 0 To 2 - 1
                    veccardrop.RemoveAt(_zile.IndexOf(ziRepetitiva.ToString) * 2)
                Next
            End If
            zile = String.Empty
            For i As Integer = 0 To (veccardrop.Count / 2) - 1
                zile &= CStr(veccardrop(i * 2)) & "-" & CStr(veccardrop(i * 2 + 1)) & "-"
            Next
            If zile(zile.Length - 1).ToString.Equals("-") Then
                zile = zile.Substring(0, zile.Length - 1)
            End If
            _ds.Tables("Proiect").Rows(0).Item("zileLucratoare") = zile
            ziRepetitiva = -1
            Exit Sub
        End If
        For Each d As Date In MonthCalendar1.SelectedDates
            SetDate(d, 1, 0) '0=Nu ne intereseaza orele . Sunt zi nelucratoare
        Next
    End Sub
    ''' <summary>
    ''' In weekday mode, every keystroke rewrites the pattern with the typed hours. The first digit
    ''' inserts the missing day, and later keystrokes find it present and replace its hours, so
    ''' typing "1" then "0" ends with 10 hours. Outside weekday mode, each keystroke updates
    ''' hashOreCustom and the type 3 Zile rows of the selected dates, and unlike rbtxore_Click, "8"
    ''' is also written.
    ''' </summary>
    Private Sub txbXore_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbXore.TextChanged
        If ziRepetitiva <> -1 Then
            Dim zile As String = ""
            If IsDBNull(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
                zile = "1-8-2-8-3-8-4-8-5-8"
            Else
                zile = _ds.Tables("Proiect").Rows(0).Item("zileLucratoare")
            End If
            If Not zile.Contains("-") Then
                Dim newzile As String = String.Empty
                For cite As Integer = 0 To zile.Length - 1
                    newzile &= zile(cite) & "-"
                    newzile &= _ds.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                Next
                If newzile(newzile.Length - 1).Equals(Char.Parse("-")) Then
                    newzile = newzile.Remove(newzile.Length - 1)
                End If
                zile = newzile
            End If
            Dim _zile As String = String.Empty
            Dim vector() As String = zile.Split(CChar("-"))
            For a As Integer = 0 To vector.Length / 2 - 1
                _zile &= vector(a * 2)
            Next
            If Not _zile.Contains(ziRepetitiva.ToString) Then 'zi nu exista in string
                For i As Integer = 0 To _zile.Length - 2 'pentru toate zilele
                    'Daca new zi = mai mare cu o val celei actuale si e ultima plecat run
                    If ziRepetitiva > Val(_zile(_zile.Length - 1)) Then
                        If txbXore.Text.Equals(String.Empty) Then Continue For
                        ' The new pair is appended to an existing element as "-day-hours". Joining
                        ' the elements two by two with dashes turns the result back into a
                        ' well-formed pattern, so "1-8-5-8" plus day 6 with 4 hours gives
                        ' "1-8-5-8-6-4".
                        vector(vector.Length - 1) &= "-" & ziRepetitiva.ToString & "-" & txbXore.Text
                        Exit For
                        'Daca new zi e mai mica ca zi cu care compar 
                    ElseIf Val(_zile(0)) > ziRepetitiva Then
                        If txbXore.Text.Equals(String.Empty) Then Continue For
                        vector(0) = ziRepetitiva.ToString & "-" & txbXore.Text & "-" & vector(0)
                        Exit For
                    ElseIf Val(_zile(i)) < ziRepetitiva AndAlso Val(_zile(i + 1)) > ziRepetitiva AndAlso Not txbXore.Text.Equals(String.Empty) Then
                        vector((i + 1) * 2 - 1) &= "-" & ziRepetitiva.ToString & "-" & txbXore.Text
                        Exit For
                    End If
                Next
            Else 'zi exista in string
                For i As Integer = 0 To _zile.Length - 1
                    If ziRepetitiva = Val(_zile(i)) Then
                        If txbXore.Text.Equals(String.Empty) Then Continue For
                        vector(((i + 1) * 2 - 1)) = txbXore.Text
                    End If
                Next
            End If
            'incarcam modificarile finale in baza de date (dataset)
            zile = String.Empty
            For i As Integer = 0 To vector.Length / 2 - 1
                zile &= vector(i * 2) & "-" & vector(i * 2 + 1) & "-"
            Next

            If zile(zile.Length - 1).ToString.Equals("-") Then
                zile = zile.Substring(0, zile.Length - 1)
            End If
            _ds.Tables("Proiect").Rows(0).Item("zileLucratoare") = zile
            Exit Sub
        End If
        For Each d As Date In MonthCalendar1.SelectedDates
            If Not txbXore.Text = "" Then
                If Not hashOreCustom.ContainsKey(d) Then
                    hashOreCustom.Add(d, txbXore.Text)
                Else
                    hashOreCustom.Remove(d)
                    hashOreCustom.Add(d, txbXore.Text)
                End If
                Dim horeNoi As Integer = CInt(txbXore.Text)
                SetDate(d, 3, horeNoi)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the calendar options dialog modally. It then rebuilds and recolours d for the active
    ''' month from the current pattern and Zile rows, using the constructor's layers without the
    ''' custom-hours step of MonthChanged.
    ''' </summary>
    Private Sub btnOptiuni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptiuni.Click
        Dim frmO As New frmOptiuniCalendar(_ds)
        frmO.ShowDialog()

        Dim d As Pabo.Calendar.DateItem() = New Pabo.Calendar.DateItem(DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month)) {}
        For cc As Integer = 0 To DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month) - 1
            d(cc) = New Pabo.Calendar.DateItem
            d(cc).Date = New Date(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month, cc + 1)
            If d(cc).Date.DayOfWeek = DayOfWeek.Sunday OrElse d(cc).Date.DayOfWeek = DayOfWeek.Saturday Then
                d(cc).BackColor1 = clrZiNelucr
            Else
                d(cc).BackColor1 = clrZiLucr
            End If
            Dim _zileLucratoare As String = ZileDinString(_ds.Tables("Proiect").Rows(0).Item("zileLucratoare").ToString)
            If Not _zileLucratoare.Contains("1") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Monday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("2") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Tuesday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("3") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Wednesday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("4") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Thursday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If Not _zileLucratoare.Contains("5") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Friday Then
                    d(cc).BackColor1 = clrZiNelucr
                End If
            End If
            If _zileLucratoare.Contains("6") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Saturday Then
                    d(cc).BackColor1 = clrZiLucr
                End If
            End If
            If _zileLucratoare.Contains("7") Then
                If d(cc).Date.DayOfWeek = DayOfWeek.Sunday Then
                    d(cc).BackColor1 = clrZiLucr
                End If
            End If
            'Daca exista in DataSet o zi ce se abate de la reguli  
            Dim row As DataRow = _ds.Zile.FindByzi(d(cc).Date)
            If Not row Is Nothing Then
                Dim id As Integer = Integer.Parse(row.Item("tip").ToString)
                If id = 1 Then 'Zi nelucratoare
                    d(cc).BackColor1 = clrZiNelucr
                ElseIf id = 2 Then 'Zi lucratoare
                    d(cc).BackColor1 = clrZiLucr
                Else
                    d(cc).BackColor1 = clrCustom
                    If Not hashOreCustom Is Nothing AndAlso Not hashOreCustom.ContainsKey(d(cc).Date) Then
                        hashOreCustom.Add(d(cc).Date, Integer.Parse(row.Item("ore").ToString))
                    End If
                End If
            End If

            Me.d = d
            Me.MonthCalendar1.AddDateInfo(d)

        Next
        Me.MonthCalendar1.Update()
    End Sub

    ''' <summary>
    ''' Leaving the box empty shows a message and takes the focus back. Leaving it with a value ends
    ''' weekday mode, so later radio and hours changes apply to single dates again.
    ''' </summary>
    Private Sub txbXore_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbXore.Leave
        If txbXore.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Specificati numarul de ore!")
            txbXore.Focus()
        Else
            ziRepetitiva = -1

        End If
    End Sub
    ''' <summary>
    ''' The same guard as in DayClick, applied on mouse down as well.
    ''' </summary>
    Private Sub MonthCalendar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MonthCalendar1.MouseDown
        If txbXore.Enabled AndAlso txbXore.Text.Trim.Equals(String.Empty) Then
            For Each d As Date In dateSelectate
                MonthCalendar1.SelectDate(d)
            Next
            txbXore.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. e.Argument is an ArrayList holding the mode index first and the
    ''' date second.
    ''' </summary>
    Private Sub bgwProgres_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwProgres.DoWork
        OrganizareActivitati1(CInt(CType(e.Argument, ArrayList).Item(0)), CDate(CType(e.Argument, ArrayList).Item(1)), bgwProgres, e)
    End Sub
    ''' <summary>
    ''' Runs on the UI thread and shows the percentage together with the last message the worker
    ''' set.
    ''' </summary>
    Private Sub bgwProgres_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwProgres.ProgressChanged
        _frmActivitati.prog.pbProgres.Value = e.ProgressPercentage
        _frmActivitati.prog.lblMesaj.Text = _frmActivitati.mesajCurent
    End Sub
    ''' <summary>
    ''' Applies the worker's result on the UI thread. The aligned date goes into the picker and
    ''' Proiect, the Gantt range keeps its width anchored one day outside that date, and grid
    ''' columns 3 and 4 swap read-only state by mode. The main form's buttons and menus are enabled
    ''' again, and this form and the progress form close. The same steps run whether the work
    ''' finished or was cancelled.
    ''' </summary>
    Private Sub bgwProgres_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwProgres.RunWorkerCompleted
        If Not _frmActivitati Is Nothing Then
            Dim oldInterval As Integer = (_frmActivitati.Gantt1.DateScaler.StopTime - _frmActivitati.Gantt1.DateScaler.StartTime).Days
            If tempIndex = 0 Then
                dtpDataInceput.Value = tempDataInceputProiect
                _ds.Tables("Proiect").Rows(0).Item("dataInceput") = dtpDataInceput.Value
                _frmActivitati.diGantt = tempDataInceputProiect.AddDays(-1)
                _frmActivitati.dsGantt = _frmActivitati.diGantt.AddDays(oldInterval)
                _frmActivitati.Gantt1.Grid.GridStructure.Columns(3).ReadOnly = False
                _frmActivitati.Gantt1.Grid.GridStructure.Columns(4).ReadOnly = True
            Else
                dtpDataSfarsit.Value = tempDataSfarsitProiect
                _ds.Tables("Proiect").Rows(0).Item("dataSfarsit") = dtpDataSfarsit.Value
                _frmActivitati.dsGantt = tempDataSfarsitProiect.AddDays(1)
                _frmActivitati.diGantt = _frmActivitati.dsGantt.AddDays(-oldInterval)
                _frmActivitati.Gantt1.Grid.GridStructure.Columns(3).ReadOnly = True
                _frmActivitati.Gantt1.Grid.GridStructure.Columns(4).ReadOnly = False
            End If
            _frmActivitati.Principal.StareButoane(True)
            _frmActivitati.Principal.StareMeniuri(True)
            Close()
            _frmActivitati.prog.Close()
        End If
    End Sub
End Class
