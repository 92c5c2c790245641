' Edits a project's properties in a dialog: name and parties, start and end dates, the colours for
' working, non-working and custom-hour days, and per-day exceptions picked on a month calendar.
' The constructor loads the database row, then incarcareRefresh colours each day of the shown
' month and caches its DateItem in _informatiiDate. Later handlers read those cached colours to
' classify the selected days, which is why the three colours must stay distinct. The radio buttons
' and the hours box change _pr.dtZileSpeciale and recolour the selection, and nothing reaches the
' database until OK runs Salvare in one transaction.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class frmProprietatiProiect

    ''' <summary>
    ''' Project the form edits; every handler reads and changes this object, and Salvare writes its
    ''' values back.
    ''' </summary>
    Private _pr As ProiectPM
    Public ReadOnly Property Pr() As ProiectPM
        Get
            Return _pr
        End Get
    End Property
    ''' <summary>
    ''' Cache of the DateItem for each day of every month shown so far, keyed by date. A revisited
    ''' month replaces its entries. Formatare, DaySelected and setareCuloare read and recolour these
    ''' items directly.
    ''' </summary>
    Private _informatiiDate As New Dictionary(Of DateTime, Pabo.Calendar.DateItem)
    ''' <summary>
    ''' True while incarcareInitiala fills the controls, so the date pickers' ValueChanged handlers
    ''' only record previous values and do not recompute the other date.
    ''' </summary>
    Private _suntInSetup As Boolean = False
    ''' <summary>
    ''' Set by Salvare only after the commit; btnOK_Click reads it to decide whether the dialog may
    ''' close.
    ''' </summary>
    Private _salvareReusita As Boolean = False
    ''' <summary>
    ''' Selection taken when the hours box gets focus; Validated applies the typed hours to it
    ''' rather than to whatever is selected at that later moment.
    ''' </summary>
    Private _dateSelectateAnterior As Pabo.Calendar.SelectedDatesCollection
    Private ziRepetitiva As Integer = -1
    ''' <summary>
    ''' The label's BackColor is the storage for this colour, so the swatch on screen and the value
    ''' used for colouring and saving cannot differ.
    ''' </summary>
    Private Property culoareZiLucratoare() As Color
        Get
            Return lblCuloareZiLucratoare.BackColor
        End Get
        Set(ByVal value As Color)
            lblCuloareZiLucratoare.BackColor = value
        End Set
    End Property
    Private Property culoareZiNelucratoare() As Color
        Get
            Return lblCuloareZiNelucratoare.BackColor
        End Get
        Set(ByVal value As Color)
            lblCuloareZiNelucratoare.BackColor = value
        End Set
    End Property
    Private Property culoareZiCustom() As Color
        Get
            Return lblCuloareZiCustom.BackColor
        End Get
        Set(ByVal value As Color)
            lblCuloareZiCustom.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Handlers such as the date pickers' ValueChanged read _pr and can run while
    ''' InitializeComponent sets control values, so _pr is assigned first. Loading then happens in
    ''' order: the database fields, then the calendar colours, which use the colours just loaded.
    ''' </summary>
    Public Sub New(ByVal proiect As ProiectPM)

        ' This call is required by the Windows Form Designer.
        _pr = proiect.Copiere
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        For Each tp As TabPage In Me.TabControl1.TabPages
            tp.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Next

        incarcareInitiala()
        incarcareRefresh()
    End Sub

    Private Sub incarcareInitiala()
        _suntInSetup = True
        ' Project dates from ProprietatiInvestitiePM win, and ISNULL falls back to the Structura
        ' dates when they are empty. If no row matches, the loop below does not run and the
        ' controls keep their designer values.
        Dim cmdText As String = "SELECT     ProprietatiInvestitiePM.CuloareZiLucratoare, ProprietatiInvestitiePM.CuloareZiNelucratoare, ProprietatiInvestitiePM.CuloareZiCustom, Structura.Denumire, " & vbCrLf & _
                      "                      ISNULL(ProprietatiInvestitiePM.DataInceputProiect, Structura.DataInceput) AS DataInceputProiect, ISNULL(ProprietatiInvestitiePM.DataSfarsitProiect, " & vbCrLf & _
                      "                      Structura.DataSfarsit) AS DataSfarsitProiect, Structura.Beneficiar, Structura.Executant, Structura.Proiectant" & vbCrLf & _
"FROM         ProprietatiInvestitiePM INNER JOIN" & vbCrLf & _
                      "                      Structura ON ProprietatiInvestitiePM.codStructura = Structura.codStructura" & vbCrLf & _
"WHERE     (ProprietatiInvestitiePM.codStructura = " & _pr.codStructuraInvestitie & ")"

        Dim dt As New DataTable
        utilDB.FillDataTable(cmdText, dt)
        For Each row As DataRow In dt.Select
            scheduleComboBox.SelectedIndex = (_pr.tinContDS = True)

            ' The value already in the label is the fallback argument, so a missing colour in the
            ' database keeps the designer colour.
            culoareZiLucratoare = Color.FromArgb(Optim.getIntegerValue(row("CuloareZiLucratoare"), culoareZiLucratoare.ToArgb))
            culoareZiNelucratoare = Color.FromArgb(Optim.getIntegerValue(row("CuloareZiNelucratoare"), culoareZiNelucratoare.ToArgb))
            culoareZiCustom = Color.FromArgb(Optim.getIntegerValue(row("culoareZiCustom"), culoareZiCustom.ToArgb))

            txtDenumire.Text = row("Denumire").ToString
            txtBen.Text = row("Beneficiar").ToString
            txtExec.Text = row("Executant").ToString
            txtProiectant.Text = row("Proiectant").ToString

            dtpDataInceput.Value = Optim.getDateValue(row("DataInceputProiect"))
            dtpDataSfarsit.Value = Optim.getDateValue(row("DataSfarsitProiect"))
        Next row

        ' Keeps a copy of the loaded dates in the second pair of pickers, which the handlers below
        ' never change.
        dtpDIActuala.Value = dtpDataInceput.Value
        dtpDSActuala.Value = dtpDataSfarsit.Value

        ' Sets the schedule mode from tinContDS after the loop. Because _suntInSetup is still
        ' True, the index change only enables the matching date picker and does not recompute
        ' dates.
        If _pr.tinContDS Then
            scheduleComboBox.SelectedIndex = 1
        Else
            scheduleComboBox.SelectedIndex = 0
        End If

        MonthCalendar1.SelectDate(Today)
        _suntInSetup = False
    End Sub
    Private Sub incarcareRefresh()
        ' The array has DaysInMonth + 1 slots so that each index equals the day of the month; slot
        ' 0 is never filled. For a 30-day month the indexes run 0..30 and days 1..30 are set.
        Dim dates(DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month)) As Pabo.Calendar.DateItem
        For i As Integer = 1 To DateTime.DaysInMonth(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month)
            dates(i) = New Pabo.Calendar.DateItem()
            dates(i).Date = New Date(MonthCalendar1.ActiveMonth.Year, MonthCalendar1.ActiveMonth.Month, i)
            ' Colour priority: a calendar entry on that day gives non-working, otherwise a
            ' special-day row with more than 0 hours gives custom, otherwise working. A special
            ' row with 0 hours is coloured by the calendar entry check only.
            If _pr.calendar.GetEntriesInInterval(dates(i).Date, dates(i).Date.AddDays(1)).Count > 0 Then
                dates(i).BackColor1 = culoareZiNelucratoare
            ElseIf Not IsNothing(_pr.dtZileSpeciale.FindByzi(dates(i).Date)) AndAlso _pr.dtZileSpeciale.FindByzi(dates(i).Date).ore > 0 Then
                dates(i).BackColor1 = culoareZiCustom
            Else
                dates(i).BackColor1 = culoareZiLucratoare
            End If

            MonthCalendar1.Dates.Clear()
            MonthCalendar1.AddDateInfo(dates)

            ' Remove before Add because Dictionary.Add throws on a duplicate key, and revisiting a
            ' month would otherwise repeat dates.
            If _informatiiDate.ContainsKey(dates(i).Date) Then
                _informatiiDate.Remove(dates(i).Date)
            End If
            _informatiiDate.Add(dates(i).Date, dates(i))
        Next i

        MonthCalendar1.Update()

    End Sub
    ''' <summary>
    ''' All statements share one connection and one transaction, so the Structura update, the
    ''' properties update and the rewrite of the special days are saved together or not at all. On
    ''' any exception it rolls back, shows the message and leaves _salvareReusita False.
    ''' </summary>
    Private Sub Salvare()
        _salvareReusita = False
        Dim cm As New SqlCommand
        cm.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        Try
            cm.Connection.Open()
            cm.Transaction = cm.Connection.BeginTransaction

            Dim cmdText As String = "UPDATE    Structura" & vbCrLf & _
            "SET              Denumire = '" & utilDB.OptimizareStrForSql(txtDenumire.Text, True) & "', Beneficiar = '" & utilDB.OptimizareStrForSql(txtBen.Text, True) & "', Executant = '" & utilDB.OptimizareStrForSql(txtExec.Text, True) & "', Proiectant = '" & utilDB.OptimizareStrForSql(txtProiectant.Text, True) & "'" & vbCrLf & _
            "WHERE     (codStructura = " & _pr.codStructuraInvestitie & ")"
            utilDB.executeNonQuery(cmdText, cm)

            ' Weekday flags, standard hours and the schedule mode come from _pr, the colours from
            ' the labels, and the dates from the pickers.
            cmdText = "UPDATE    ProprietatiInvestitiePM" & vbCrLf & _
                    "SET              " & vbCrLf & _
                    "	tinContDS = '" & _pr.tinContDS & "', " & vbCrLf & _
                    "	NumarOreStandard = " & _pr.numarOreStandard & ", " & vbCrLf & _
                    "	Luni = '" & _pr.luni & "', " & vbCrLf & _
                    "   Marti = '" & _pr.marti & "', " & vbCrLf & _
                    "	Miercuri = '" & _pr.miercuri & "', " & vbCrLf & _
                    "	Joi = '" & _pr.joi & "', " & vbCrLf & _
                    "	Vineri = '" & _pr.vineri & "', " & vbCrLf & _
                    "	Sambata = '" & _pr.sambata & "', " & vbCrLf & _
                    "	Duminica = '" & _pr.duminica & "', " & vbCrLf & _
                    "	CuloareZiLucratoare = " & culoareZiLucratoare.ToArgb & ", " & vbCrLf & _
                    "	CuloareZiNelucratoare = " & culoareZiNelucratoare.ToArgb & ", " & vbCrLf & _
                    "	CuloareZiCustom = " & culoareZiCustom.ToArgb & ", " & vbCrLf & _
                    "	DataInceputProiect = " & Optim.DataInString(dtpDataInceput.Value) & ", " & vbCrLf & _
                    "	DataSfarsitProiect = " & Optim.DataInString(dtpDataSfarsit.Value) & vbCrLf & _
                    "WHERE     (codStructura = " & _pr.codStructuraInvestitie & ")"
            utilDB.executeNonQuery(cmdText, cm)

            'eliminam toate zilele speciale asociate proiectului
            cmdText = "DELETE FROM ZileSpeciale" & vbCrLf & _
                        "WHERE     (codStructura = " & _pr.codStructuraInvestitie & ")"
            utilDB.executeNonQuery(cmdText, cm)

            Dim sp As dsGantt.ZileSpecialeRow
            'salvam toate zilele speciale asociate proiectului
            For Each row As DataRow In _pr.dtZileSpeciale.Select
                sp = row
                cmdText = "INSERT INTO ZileSpeciale" & vbCrLf & _
                              "                      (codStructura, Zi, Ore)" & vbCrLf & _
            "VALUES     (" & _pr.codStructuraInvestitie & "," & Optim.DataInString(sp.zi) & "," & sp.ore & ")"
                utilDB.executeNonQuery(cmdText, cm)
            Next row

            cm.Transaction.Commit()
            _salvareReusita = True
        Catch ex As Exception
            Try
                ' Rollback is guarded because the failure may have happened before the transaction
                ' existed, for example if Open threw.
                cm.Transaction.Rollback()
            Catch
            End Try
            MessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Eroare la salvare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs after both success and failure, so the connection is closed whichever way the Try
        ' ended.
        Try
            cm.Connection.Close()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The options dialog edits standard hours and the working weekdays. On OK the values are
    ''' copied into _pr, the project calendar is rebuilt, and the visible month is recoloured from
    ''' it.
    ''' </summary>
    Private Sub btnOptiuni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptiuni.Click
        Dim f As New frmOptiuniCalendar(_pr)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            _pr.numarOreStandard = f.NumarOreStandard
            _pr.luni = f.Luni
            _pr.marti = f.Marti
            _pr.miercuri = f.Miercuri
            _pr.joi = f.Joi
            _pr.vineri = f.Vineri
            _pr.sambata = f.Sambata
            _pr.duminica = f.Duminica
            _pr.SeteazaProprietatiCalendar()

            incarcareRefresh()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Salvare()
        If _salvareReusita Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' None keeps the dialog open after a failed save so the user can retry or cancel.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    ''' <summary>
    ''' Marking the selection as working deletes its special-day rows. Formatare is passed False so
    ''' that weekend days keep their current colour.
    ''' </summary>
    Private Sub rbtLucratoare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtLucratoare.CheckedChanged
        If rbtLucratoare.Checked Then
            txbXore.Enabled = False
            txbXore.Text = _pr.numarOreStandard
            EliminareZileSpeciale()
            Formatare(culoareZiLucratoare, False)
        End If
    End Sub
    ''' <summary>
    ''' Non-working is stored as a special day with 0 hours. Formatare is passed True so weekend
    ''' days in the selection are coloured as well.
    ''' </summary>
    Private Sub rbtNelucratoare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtNelucratoare.CheckedChanged
        If rbtNelucratoare.Checked Then
            txbXore.Enabled = False
            txbXore.Text = _pr.numarOreStandard
            AdaugareZileSpeciale(0)
            Formatare(culoareZiNelucratoare, True)
        End If
    End Sub
    ''' <summary>
    ''' Prefills the hours box from the first selected date's special row, or leaves it empty, then
    ''' stores those hours for the whole selection with standard hours as the fallback argument. For
    ''' example, if the first selected day has a row with 4 hours, every selected day gets 4.
    ''' </summary>
    Private Sub rbtxore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtxore.CheckedChanged
        If rbtxore.Checked Then
            txbXore.Enabled = True
            If MonthCalendar1.SelectedDates.Count = 0 Then
                txbXore.Text = String.Empty
            Else
                Dim dr As dsGantt.ZileSpecialeRow = _pr.dtZileSpeciale.FindByzi(MonthCalendar1.SelectedDates(0))
                If IsNothing(dr) Then
                    txbXore.Text = String.Empty
                Else
                    txbXore.Text = dr.ore
                End If

            End If
            AdaugareZileSpeciale(Optim.getByteValue(txbXore.Text, _pr.numarOreStandard))
            Formatare(culoareZiCustom, False)
        End If
    End Sub

    ''' <summary>
    ''' Paired with txbXore_Validated: the selection is read here because clicking the calendar to
    ''' leave the box can change SelectedDates before validation runs.
    ''' </summary>
    Private Sub txbXore_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbXore.Enter
        _dateSelectateAnterior = MonthCalendar1.SelectedDates
    End Sub

    Private Sub txbXore_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txbXore.Validating
        ' Integers and positives are accepted as typed. Nevalid is reset to standard hours
        ' silently. Negative or non-numeric input asks: Retry cancels validation so focus stays in
        ' the box, while Cancel resets to standard hours.
        Select Case Validare.isInteger(txbXore.Text)
            Case Validare.RaspunsNumeric.Intreg, Validare.RaspunsNumeric.Pozitiv
            Case Validare.RaspunsNumeric.Nevalid
                txbXore.Text = _pr.numarOreStandard
            Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.Nenumeric
                Select Case MessageBox.Show("Introduceti un numar intreg pozitiv!", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
                    Case Windows.Forms.DialogResult.Retry
                        e.Cancel = True
                    Case Windows.Forms.DialogResult.Cancel
                        txbXore.Text = _pr.numarOreStandard
                End Select
        End Select
    End Sub
    Private Sub txbXore_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbXore.Validated
        ' Runs only when validation was not cancelled, so the text is one of the accepted or reset
        ' values.
        AdaugareZileSpeciale(Optim.getByteValue(txbXore.Text, _pr.numarOreStandard), _dateSelectateAnterior)
    End Sub

    ''' <summary>
    ''' Recolours the cached DateItems of the selected dates. When includZileNelucratoareSaptamanale
    ''' is False, days that _pr.isZiWeekend reports are skipped and keep their colour.
    ''' </summary>
    Private Sub Formatare(ByVal culoare As Color, ByVal includZileNelucratoareSaptamanale As Boolean)
        For Each item As Date In MonthCalendar1.SelectedDates
            If includZileNelucratoareSaptamanale OrElse Not _pr.isZiWeekend(item) Then
                _informatiiDate(item).BackColor1 = culoare
            End If
        Next
    End Sub
    ''' <summary>
    ''' Applies the hours to the current calendar selection.
    ''' </summary>
    Private Sub AdaugareZileSpeciale(ByVal numarOre As Byte)
        AdaugareZileSpeciale(numarOre, MonthCalendar1.SelectedDates)
    End Sub
    ''' <summary>
    ''' Each date in dateSelectate is created with the hours and a null Frecventa, or has its hours
    ''' overwritten if a row already exists. The project calendar is rebuilt once after the loop
    ''' rather than once per date.
    ''' </summary>
    Private Sub AdaugareZileSpeciale(ByVal numarOre As Byte, ByVal dateSelectate As Pabo.Calendar.SelectedDatesCollection)
        Dim dr As dsGantt.ZileSpecialeRow
        For Each item As Date In dateSelectate
            dr = _pr.dtZileSpeciale.FindByzi(item)
            'daca nu exista in structura zilelor speciale
            If IsNothing(dr) Then
                'atunci o adaugam
                _pr.dtZileSpeciale.AddZileSpecialeRow(item, numarOre, 0).SetFrecventaNull()
            Else
                'altfel, schimbam valoarea zilei
                dr.ore = numarOre
            End If
        Next
        _pr.SeteazaProprietatiCalendar()

    End Sub
    ''' <summary>
    ''' Deletes the selected dates' special rows, which Salvare then leaves out of the insert, and
    ''' rebuilds the project calendar.
    ''' </summary>
    Private Sub EliminareZileSpeciale()
        Dim dr As dsGantt.ZileSpecialeRow
        For Each item As Date In MonthCalendar1.SelectedDates
            dr = _pr.dtZileSpeciale.FindByzi(item)
            If Not IsNothing(dr) Then dr.Delete()
        Next
        _pr.SeteazaProprietatiCalendar()
    End Sub

    Private Sub MonthCalendar1_BeforeDaySelected(ByVal sender As Object, ByVal e As Pabo.Calendar.DayStateChangedEventArgs) Handles MonthCalendar1.BeforeDaySelected

    End Sub
    Private Sub MonthCalendar1_DayClick(ByVal sender As System.Object, ByVal e As Pabo.Calendar.DayClickEventArgs) Handles MonthCalendar1.DayClick

    End Sub

    ''' <summary>
    ''' Classifies the selection by the cached colours. Each flag starts True and every day clears
    ''' the flags of categories it is not, so a flag survives only if all selected days share that
    ''' category. Mixed days leave all three False. For custom days the hours shown come from the
    ''' last one that has a row.
    ''' </summary>
    Private Sub MonthCalendar1_DaySelected(ByVal sender As Object, ByVal e As Pabo.Calendar.DaySelectedEventArgs) Handles MonthCalendar1.DaySelected
        Dim IsZiLucratoare As Boolean = True
        Dim isZiNelucratoare As Boolean = True
        Dim isZiCustom As Boolean = True

        Dim dateInfo As Date
        Dim numarOre As Byte = _pr.numarOreStandard
        For Each date1 As String In e.Days
            dateInfo = date1
            Select Case _informatiiDate(dateInfo).BackColor1
                Case culoareZiLucratoare
                    isZiNelucratoare = False
                    isZiCustom = False
                Case culoareZiNelucratoare
                    IsZiLucratoare = False
                    isZiCustom = False
                Case culoareZiCustom
                    IsZiLucratoare = False
                    isZiNelucratoare = False

                    Dim row As dsGantt.ZileSpecialeRow = _pr.dtZileSpeciale.FindByzi(dateInfo)
                    If Not IsNothing(row) Then
                        numarOre = row.ore
                    End If
            End Select


        Next
        ' Setting Checked raises the CheckedChanged handlers above when the value changes, which
        ' write the same category back to dtZileSpeciale for the selection.
        rbtLucratoare.Checked = IsZiLucratoare
        rbtNelucratoare.Checked = isZiNelucratoare
        rbtxore.Checked = isZiCustom
        If isZiCustom Then
            txbXore.Text = numarOre
        End If

    End Sub
    ''' <summary>
    ''' The cache holds only months that have been displayed, so each new month must be coloured and
    ''' added before its days can be selected.
    ''' </summary>
    Private Sub MonthCalendar1_MonthChanged(ByVal sender As Object, ByVal e As Pabo.Calendar.MonthChangedEventArgs) Handles MonthCalendar1.MonthChanged
        incarcareRefresh()
    End Sub

    Private Sub MonthCalendar1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MonthCalendar1.MouseDown
    End Sub

    Private Sub MonthCalendar1_WeekdayClick(ByVal sender As Object, ByVal e As Pabo.Calendar.WeekdayClickEventArgs) Handles MonthCalendar1.WeekdayClick

    End Sub

    ''' <summary>
    ''' Index 0 schedules forward from the start date, so only the start is editable; index 1
    ''' schedules backward from the end date. tinContDS in _pr follows the choice, and Salvare saves
    ''' it.
    ''' </summary>
    Private Sub scheduleComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scheduleComboBox.SelectedIndexChanged
        Select Case scheduleComboBox.SelectedIndex
            Case 0
                dtpDataInceput.Enabled = True
                dtpDataSfarsit.Enabled = False
                _pr.tinContDS = False
            Case 1
                dtpDataInceput.Enabled = False
                dtpDataSfarsit.Enabled = True
                _pr.tinContDS = True
        End Select
    End Sub

    ''' <summary>
    ''' The last value each picker held, needed because ValueChanged fires after the control has
    ''' already changed.
    ''' </summary>
    Private _dataInceputAnterioara, _dataSfarsitAnterioara As DateTime
    ''' <summary>
    ''' Forward mode keeps the project's length: it measures the duration from the previous start to
    ''' the current end, then moves the end to new start plus that duration. The end picker's
    ''' handler it triggers does nothing but record the value, since tinContDS is False.
    ''' </summary>
    Private Sub dtpDataInceput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataInceput.ValueChanged
        If Not _pr.tinContDS AndAlso Not _suntInSetup Then
            Dim bye As Double = _pr.getDurataActivitate(_dataInceputAnterioara, dtpDataSfarsit.Value)
            MsgBox(bye.ToString)
            dtpDataSfarsit.Value = _pr.getDataSfarsitActivitate(dtpDataInceput.Value, bye)
        End If
        _dataInceputAnterioara = dtpDataInceput.Value
    End Sub

    ''' <summary>
    ''' Backward mode is the mirror case: the duration from the start to the previous end is kept
    ''' and the start is moved back from the new end.
    ''' </summary>
    Private Sub dtpDataSfarsit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataSfarsit.ValueChanged
        If _pr.tinContDS AndAlso Not _suntInSetup Then
            Dim bye As Double = _pr.getDurataActivitate(dtpDataInceput.Value, _dataSfarsitAnterioara)
            MsgBox(bye.ToString)
            dtpDataInceput.Value = _pr.getDataInceputActivitate(bye, dtpDataSfarsit.Value)
        End If
        _dataSfarsitAnterioara = dtpDataSfarsit.Value
    End Sub

    ''' <summary>
    ''' Reopens the colour dialog until the user picks a colour that the other two categories do not
    ''' use, or cancels. Distinct colours are required because DaySelected identifies a day's
    ''' category only by its colour.
    ''' </summary>
    Private Sub lblCuloare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblZiLucratoare.Click, lblZiCustom.Click, lblZiNelucratoare.Click, lblCuloareZiLucratoare.Click, lblCuloareZiNelucratoare.Click, lblCuloareZiCustom.Click
        While True
            'declararea dialogului de culori
            Dim col As New ColorDialog
            'setam culoarea curenta in dialog
            Select Case CType(sender, Control).Name
                Case Me.lblCuloareZiNelucratoare.Name, Me.lblZiNelucratoare.Name
                    col.Color = culoareZiNelucratoare
                Case Me.lblCuloareZiLucratoare.Name, Me.lblZiLucratoare.Name
                    col.Color = culoareZiLucratoare
                Case Me.lblCuloareZiCustom.Name, Me.lblZiCustom.Name
                    col.Color = culoareZiCustom
            End Select

            'daca se apasa OK
            If col.ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case CType(sender, Control).Name
                    Case Me.lblCuloareZiNelucratoare.Name, Me.lblZiNelucratoare.Name
                        If col.Color.ToArgb = culoareZiLucratoare.ToArgb OrElse _
                            col.Color.ToArgb = culoareZiCustom.ToArgb Then
                            MessageBox.Show("Alegeti o culoare diferita de culorile setate pentru 'Zi cu numar de ore specificat' si 'Zi lucratoare'", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            col = Nothing
                        Else
                            ' Recolours the cached days before the label changes, because
                            ' afterwards the old colour needed to find those days is no longer
                            ' held anywhere.
                            setareCuloare(culoareZiNelucratoare, col.Color)
                            culoareZiNelucratoare = col.Color
                            Exit Sub 'se blocheaza la culoarea primita in dialog!!!
                        End If
                    Case Me.lblCuloareZiLucratoare.Name, Me.lblZiLucratoare.Name
                        If col.Color.ToArgb = culoareZiNelucratoare.ToArgb OrElse _
                            col.Color.ToArgb = culoareZiCustom.ToArgb Then
                            MessageBox.Show("Alegeti o culoare diferita de culorile setate pentru 'Zi cu numar de ore specificat' si 'Zi nelucratoare'", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            col = Nothing
                        Else
                            setareCuloare(culoareZiLucratoare, col.Color)
                            culoareZiLucratoare = col.Color
                            Exit Sub 'se blocheaza la culoarea primita in dialog!!!
                        End If
                    Case Me.lblCuloareZiCustom.Name, Me.lblZiCustom.Name
                        If col.Color.ToArgb = culoareZiNelucratoare.ToArgb OrElse _
                            col.Color.ToArgb = culoareZiLucratoare.ToArgb Then
                            MessageBox.Show("Alegeti o culoare diferita de culorile setate pentru 'Zi lucratoare' si 'Zi nelucratoare'", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            col = Nothing
                        Else
                            setareCuloare(culoareZiCustom, col.Color)
                            culoareZiCustom = col.Color
                            Exit Sub 'se blocheaza la culoarea primita in dialog!!!
                        End If
                End Select
            Else
                'daca se da cancel la declansarea dialogului de culori
                Exit Sub 'se blocheaza la culoarea veche!!!
            End If
        End While
    End Sub

    ''' <summary>
    ''' Replaces culoareCurenta with culoareNoua on every cached DateItem across all loaded months,
    ''' so days already coloured keep their category under the new colour.
    ''' </summary>
    Private Sub setareCuloare(ByVal culoareCurenta As Color, ByVal culoareNoua As Color)
        For Each dateItem As KeyValuePair(Of Date, Pabo.Calendar.DateItem) In _informatiiDate
            If dateItem.Value.BackColor1 = culoareCurenta Then
                dateItem.Value.BackColor1 = culoareNoua
            End If
        Next
    End Sub
End Class
