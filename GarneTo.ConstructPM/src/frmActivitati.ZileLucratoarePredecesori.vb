' Applies the project's saved settings to the Gantt bars, the load chart and the autosave timer,
' and builds the load chart's title and axis unit from the resource filters. Working-day questions
' are answered from the project's "zileLucratoare" string of weekday-hours pairs and from the
' "Zile" table of per-date exceptions; IsZiLucratoare, TipZi and NumarOreZiLucratoare each parse
' that string on their own. DoBack, DurataInZileLucratoare and the CalculDurataZile helpers call
' these once per calendar day. The predecessor walkers go breadth-first through the Activitate
' graph from one activity, collecting ids with offsets, and the ordering functions sort those
' results by start or end date. Closing the form takes it out of the shared instance list, and
' once none remain the project toolbars are removed from the main window.
Option Strict Off
Option Explicit On

Imports GarneTo.PMDatasets
Imports GarneTo.PMClase
Imports GarneTo.Utilitare
Imports GarneTo.PMCopyPaste
Imports GarneTo.LogareModificariPM
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports PlexityHide.GTP
Imports CristiPotlog.ChartControl

Partial Public Class frmActivitati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies bar thickness and colour options onto the named Gantt time item layouts, then applies
    ''' the autosave interval. Each thickness becomes equal top and bottom insets of (100 -
    ''' thickness) / 2, so the bar sits centred: a thickness of 60 gives insets of 20 and 20.
    ''' Colours are stored as ARGB integers and rebuilt with Color.FromArgb.
    ''' </summary>
    Public Sub IncarcaOptiuniInGantt()
        Gantt1.TimeItemLayouts.GetFromName("obiect").TopInset = (100 - CInt(_setari.GetOptiune("GrosimeAB"))) / 2
        Gantt1.TimeItemLayouts.GetFromName("obiect").BottomInset = Gantt1.TimeItemLayouts.Item(0).TopInset
        Gantt1.TimeItemLayouts.GetFromName("obiect1").TopInset = (100 - CInt(_setari.GetOptiune("GrosimeAB"))) / 2
        Gantt1.TimeItemLayouts.GetFromName("obiect1").BottomInset = Gantt1.TimeItemLayouts.Item(0).TopInset
        Gantt1.TimeItemLayouts.GetFromName("obiect2").TopInset = (100 - CInt(_setari.GetOptiune("GrosimeAB"))) / 2
        Gantt1.TimeItemLayouts.GetFromName("obiect2").BottomInset = Gantt1.TimeItemLayouts.Item(0).TopInset
        Gantt1.TimeItemLayouts.GetFromName("obiect3").TopInset = (100 - CInt(_setari.GetOptiune("GrosimeAB"))) / 2
        Gantt1.TimeItemLayouts.GetFromName("obiect3").BottomInset = Gantt1.TimeItemLayouts.Item(0).TopInset
        Gantt1.TimeItemLayouts.GetFromName("Blue").TopInset = (100 - CInt(_setari.GetOptiune("GrosimeA"))) / 2
        Gantt1.TimeItemLayouts.GetFromName("Blue").BottomInset = Gantt1.TimeItemLayouts.GetFromName("Blue").TopInset
        Gantt1.TimeItemLayouts.GetFromName("Red").TopInset = (100 - CInt(_setari.GetOptiune("GrosimeA"))) / 2
        Gantt1.TimeItemLayouts.GetFromName("Red").BottomInset = Gantt1.TimeItemLayouts.GetFromName("Red").TopInset
        Gantt1.TimeItemLayouts.GetFromName("obiect").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareAB")))
        Gantt1.TimeItemLayouts.GetFromName("obiect1").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareAB1")))
        Gantt1.TimeItemLayouts.GetFromName("obiect2").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareAB2")))
        Gantt1.TimeItemLayouts.GetFromName("obiect3").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareAB3")))
        Gantt1.TimeItemLayouts.GetFromName("Blue").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareA")))
        Gantt1.TimeItemLayouts.GetFromName("obiectcomp").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareABR")))
        Gantt1.TimeItemLayouts.GetFromName("devizcomp").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareAR")))
        Gantt1.TimeItemLayouts.GetFromName("Red").Color = Color.FromArgb(CInt(_setari.GetOptiune("CuloareDC")))
        ' The load chart's series fill takes its colour from the same settings store, so a single
        ' call refreshes both the Gantt and the chart colours.
        Chart1.Series.Fill.FillColor = Color.FromArgb(CInt(_setari.GetOptiune("CuloareFillGI")))

        ' A value of 0 for minuteSalvare turns autosave off; any other value is minutes, converted
        ' to milliseconds, so 5 gives an interval of 300000.
        If CInt(_setari.GetOptiune("minuteSalvare")) <> 0 Then
            ' A running timer is stopped and started again so the countdown restarts with the new
            ' interval, instead of continuing from the old setting.
            If tmrSalvare.Enabled Then
                tmrSalvare.Stop()
                tmrSalvare.Interval = CInt(_setari.GetOptiune("minuteSalvare")) * 60000
                tmrSalvare.Start()
            Else
                tmrSalvare.Interval = CInt(_setari.GetOptiune("minuteSalvare")) * 60000
                tmrSalvare.Start()
            End If
        Else
            If tmrSalvare.Enabled Then
                tmrSalvare.Enabled = False
                tmrSalvare.Stop()
            End If
        End If

        ' Forces a repaint so the changed insets and colours appear at once.
        Gantt1.Refresh()

    End Sub

    ''' <summary>
    ''' Fires every minuteSalvare minutes while the timer is enabled and saves the whole project
    ''' through SalvarePM.
    ''' </summary>
    Private Sub tmrSalvare_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSalvare.Tick
        SalvarePM()
    End Sub

    ''' <summary>
    ''' Builds the load chart title from the resource-type combo, the resource-name combo and the
    ''' mode radio buttons. Index 0 of cmbTipRes stands for all resources by value, and index 0 of
    ''' cmbDenRes stands for a type total. The unit from FormateazaTitluAxaY is appended in
    ''' parentheses, e.g. "Raport incarcare total &lt;type&gt; cantitativ (Muncitori)".
    ''' </summary>
    Private Function FormateazaTitluRaportIncarcare() As String
        Dim titlu As String = "Raport incarcare "

        'formateaza titlul pentru raportul afisat in chart
        If (cmbTipRes.SelectedIndex = 0) Then
            titlu = titlu + ("total resurse valoric")
        Else
            'se afiseaza si denumirea resursei daca este selectata
            If (cmbDenRes.SelectedIndex = 0) Then
                titlu = titlu + " total " + cmbTipRes.Text
            Else
                titlu = titlu + (cmbDenRes.Text)
            End If

            If rbtMuncitori.Checked = True Then
                titlu = titlu + (" cantitativ")
            ElseIf (rbtValoric.Checked = True) Then
                titlu = titlu + (" valoric")
            End If
        End If

        ' The selected value of the name combo is passed as the resource id; with Option Strict
        ' Off it is converted to Integer at run time.
        titlu = titlu & " (" & FormateazaTitluAxaY(cmbDenRes.SelectedValue) & ")"

        Return titlu
    End Function

    ''' <summary>
    ''' Chooses the unit shown on the Y axis. All-resource charts and value mode give RON, and
    ''' totals for a type give Ore or Muncitori. For one specific resource in hours mode, the unit
    ''' is that resource's own UM field, trimmed.
    ''' </summary>
    Private Function FormateazaTitluAxaY(ByVal idRes As Integer) As String

        Dim titlu As String = ""
        If cmbTipRes.SelectedIndex = 0 Then
            titlu = "RON"
        Else

            If (cmbDenRes.SelectedIndex = 0) Then
                If (rbtValoric.Checked = True) Then
                    'am ales resurse valorice
                    titlu = "RON"
                ElseIf rbtOre.Checked = True Then
                    titlu = "Ore"
                ElseIf rbtMuncitori.Checked = True Then
                    titlu = "Muncitori"
                End If
            Else

                ' The resource record is read only when a specific resource is selected, since
                ' only then does idRes point to a single resource whose UM can be shown.
                Dim resursa As Resursa = Resursa.GetResursa(idRes, 99, True, PmDataSet.Resursa)

                If rbtOre.Checked = True Then
                    If rbtOre.Checked = True Then
                        titlu = resursa.UM.Trim()
                    Else
                        titlu = "Muncitori"
                    End If
                ElseIf rbtMuncitori.Checked = True Then
                    titlu = "Muncitori"
                ElseIf (rbtValoric.Checked = True) Then
                    'am ales resurse valorice
                    titlu = "RON"
                End If
            End If
        End If

        Return titlu
    End Function

    ''' <summary>
    ''' A date counts as working when its weekday appears in the project schedule, unless the Zile
    ''' table marks that date tip=1. A weekday outside the schedule still counts as working when
    ''' Zile marks the date tip 2 or 3. Example: with the default schedule, a Saturday with a tip=2
    ''' row is working, and a Wednesday with a tip=1 row is not.
    ''' </summary>
    Public Function IsZiLucratoare(ByVal d As Date) As Boolean
        'obtine numarul zilei saptamanii 0...6 si verifica daca este-o zi lucratoare, facand apel si la exceptii

        Dim izile As String() 'pentru parsarea sirului zilelor unei zi
        Dim zile As String = ""
        ' An empty project setting falls back to Monday through Friday at 8 hours each, using .NET
        ' DayOfWeek numbering where Sunday is 0.
        If IsDBNull(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
            'implicit
            zile = "1-8-2-8-3-8-4-8-5-8"
        Else
            zile = PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")
        End If

        'hack
        If zile.Contains("-") = False Then
            Dim constr As String = String.Empty
            For i As Integer = 0 To zile.Length - 1
                'adaug zilele, ca 2-8-3-8
                constr = constr & zile(i) & "-"
                constr = constr + PmDataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
            Next
            If constr(constr.Length - 1).Equals(Char.Parse("-")) Then
                constr = constr.Remove(constr.Length - 1)
            End If
            zile = constr
        End If

        Dim numezileLucratoare As String = String.Empty
        Dim ch() As Char = {"-"}

        ' After splitting, even indices hold weekdays and odd indices hold hours; for
        ' "1-8-2-8-3-8-4-8-5-8" the loop bound is 10 / 2 - 1 = 4, covering pairs 0 to 4.
        izile = zile.Split(ch)
        For i As Integer = 0 To CInt(izile.Length / 2 - 1)
            ' Joins only the weekday parts into a string such as "12345"; this relies on weekdays
            ' being single characters from 0 to 6.
            numezileLucratoare = numezileLucratoare & izile(i * 2)
        Next

        'returneaza true daca este-o zi lucratoare
        If numezileLucratoare.IndexOf(d.DayOfWeek) = -1 Then
            ' The date is written with Utils.DateToString inside # delimiters, the form
            ' DataTable.Select expects for date literals.
            If PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=2 OR tip=3)").Length > 0 Then
                Return True
            End If
            Return False
        Else
            If PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND tip=1").Length > 0 Then
                Return False
            End If
            Return True
        End If
    End Function

    ''' <summary>
    ''' Counts working days in the half-open range from di up to but not including ds, one calendar
    ''' day at a time, so equal or reversed dates return 0. Example: Monday to the next Monday with
    ''' the default schedule and no exceptions returns 5.
    ''' </summary>
    Public Function DurataInZileLucratoare(ByVal di As Date, ByVal ds As Date) As Integer
        'intoarce cate zile lucratoare sunt
        Dim numar As Integer = 0

        While di < ds
            If IsZiLucratoare(di) = True Then
                numar = numar + 1
            End If
            di = di.AddDays(1)
        End While

        Return numar
    End Function

    ''' <summary>
    ''' Deleting an activity only sets the project-modified flag here, so the change is later seen
    ''' as unsaved work.
    ''' </summary>
    Private Sub Sterge()
        ' am sters o activitate
        modificareDateProiect = True
    End Sub

    ''' <summary>
    ''' Paints one background column per visible day behind the Gantt bars. Non-working days get
    ''' libereBrush. Working days with TipZi 3 get detchideriBrush, and working days with TipZi 2
    ''' get weekEndBrush. Hatch colours come from columns 13, 14 and 15 of the first Proiect row as
    ''' ARGB integers; an empty column falls back to white, LightGray or RosyBrown.
    ''' </summary>
    Private Sub DoBack(ByVal G As Graphics, ByVal aHeight As Integer)
        ' Get the Start time of the visible time range of the control
        ' This will be the value currently showing in the upper left corner of
        ' the control.
        Dim BackTime As Date = Me.Gantt1.DateScaler.StartTime
        Dim NextTime As Date = BackTime
        Dim weekEndBrush As Drawing2D.HatchBrush
        Dim libereBrush As Drawing2D.HatchBrush
        Dim detchideriBrush As Drawing2D.HatchBrush

        libereBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, Color.FromArgb(224, 224, 224), White)
        detchideriBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, Color.Yellow, White)

        weekEndBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, White, White)
        weekEndBrush.Dispose() : libereBrush.Dispose() : detchideriBrush.Dispose()

        If currentDS.Proiect.Rows(0).ItemArray(13).ToString.Equals(String.Empty) Then
            weekEndBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, White, White)
        Else
            weekEndBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, _
                                                     Color.FromArgb(Integer.Parse(currentDS.Proiect.Rows(0).ItemArray(13).ToString)), _
                                                     White)
        End If

        If currentDS.Proiect.Rows(0).ItemArray(14).ToString.Equals(String.Empty) Then
            libereBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, Color.LightGray, White)
        Else
            libereBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, _
                                                    Color.FromArgb(Integer.Parse(currentDS.Proiect.Rows(0).ItemArray(14).ToString)), _
                                                    White)
        End If

        If currentDS.Proiect.Rows(0).ItemArray(15).ToString.Equals(String.Empty) Then
            detchideriBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, Color.RosyBrown, White)
        Else
            detchideriBrush = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.Percent25, _
                                                     Color.FromArgb(Integer.Parse(currentDS.Proiect.Rows(0).ItemArray(15).ToString)), _
                                                     White)
        End If


        While BackTime < Me.Gantt1.DateScaler.StopTime
            NextTime = BackTime.AddDays(1)

            ' Both edges are snapped to midnight, so each column spans exactly one calendar day
            ' even when the visible start time falls partway through a day.
            Dim iStart As Integer = Gantt1.DateScaler.TimeToPixel(BackTime.Subtract(BackTime.TimeOfDay))
            Dim iEnd As Integer = Gantt1.DateScaler.TimeToPixel(NextTime.Subtract(NextTime.TimeOfDay))

            ' For visible ranges of 300 days or more, every day is filled with weekEndBrush and
            ' the per-day lookups in the Zile table are skipped.
            If Gantt1.DateScaler.StopTime.Subtract(Gantt1.DateScaler.StartTime).Days < 300 Then
                If Not IsZiLucratoare(BackTime) Then
                    G.FillRectangle(libereBrush, iStart, 0, iEnd - iStart, aHeight)
                Else
                    Dim tipZiCurenta As Integer = TipZi(BackTime)
                    If tipZiCurenta = 3 Then
                        G.FillRectangle(detchideriBrush, iStart, 0, iEnd - iStart, aHeight)

                    ElseIf tipZiCurenta = 2 Then
                        G.FillRectangle(weekEndBrush, iStart, 0, iEnd - iStart, aHeight)
                    End If
                End If

            Else
                G.FillRectangle(weekEndBrush, iStart, 0, iEnd - iStart, aHeight)
            End If

            BackTime = BackTime.AddDays(1)
        End While

        ' The hatch brushes hold GDI resources and are created on every paint, so they are
        ' released here once drawing is done.
        weekEndBrush.Dispose() : libereBrush.Dispose() : detchideriBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Classifies a date as 3, 1 or 2. A Zile exception wins first, checked in the order tip 3,
    ''' then 1, then 2. Otherwise the schedule decides: an unscheduled weekday gives 1, a scheduled
    ''' weekday whose hours differ from numarOreStandard gives 3, and a scheduled weekday at
    ''' standard hours gives 2. Example: with "1-8-2-8-3-8-4-8-5-6" and standard 8, a Friday returns
    ''' 3.
    ''' </summary>
    Private Function TipZi(ByVal d As DateTime) As Integer
        Dim result As Integer = 0

        If PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=3)").Length > 0 Then
            result = 3
        ElseIf PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=1)").Length > 0 Then
            result = 1
        ElseIf PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=2)").Length > 0 Then
            result = 2
        Else


            Dim oreZiNormala As Integer = 8
            Dim zile As String = ""
            If IsDBNull(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
                zile = "1-8-2-8-3-8-4-8-5-8"
            Else
                zile = PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")
            End If

            'hack
            If zile.Contains("-") = False Then
                Dim constr As String = String.Empty
                For i As Integer = 0 To zile.Length - 1
                    'adaug zilele, ca 2-8-3-8
                    constr = constr & zile(i) & "-"
                    constr = constr + PmDataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
                Next
                If constr(constr.Length - 1).Equals(Char.Parse("-")) Then
                    constr = constr.Remove(constr.Length - 1)
                End If
                zile = constr
            End If
            'end hack

            Dim izile As String() 'pentru parsarea sirului zilelor unei zi

            Dim ch() As Char = {"-"}

            izile = zile.Split(ch)

            Dim lucratoare As Boolean = False

            For i As Integer = 0 To CInt(izile.Length / 2 - 1)
                ' Val reads the leading number of the text, so the weekday part is compared
                ' numerically against DayOfWeek.
                If Val(izile(i * 2)) = d.DayOfWeek Then
                    result = 2
                    If Val(izile(i * 2 + 1)) <> Val(PmDataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString) Then
                        result = 3

                    Else
                        result = 2
                    End If

                    lucratoare = True
                    Exit For
                End If
            Next

            ' No matching pair was found, so the weekday is not in the schedule and the date is
            ' classed 1.
            If lucratoare = False Then
                result = 1
                lucratoare = False
            End If

        End If

        Return result
    End Function

    ''' <summary>
    ''' Gives the working hours for a date. A tip=3 exception supplies its own "ore" value first;
    ''' otherwise the hours paired with the weekday in the schedule are used. A weekday missing from
    ''' the schedule, such as an unscheduled date made working by a tip=2 row, gets the default of
    ''' 8.
    ''' </summary>
    Public Function NumarOreZiLucratoare(ByVal d As Date) As Integer
        Dim zile As String = ""

        If PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=3)").Length > 0 Then
            ' Takes the "ore" of the first matching exception row and converts it implicitly to
            ' Integer.
            Return PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=3)")(0)("ore")
        End If

        Dim oreZiNormala As Integer = 8

        If IsDBNull(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
            zile = "1-8-2-8-3-8-4-8-5-8"
        Else
            zile = PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")
        End If

        'hack
        If zile.Contains("-") = False Then
            Dim constr As String = String.Empty
            For i As Integer = 0 To zile.Length - 1
                'adaug zilele, ca 2-8-3-8
                constr = constr & zile(i) & "-"
                constr = constr + PmDataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
            Next
            If constr(constr.Length - 1).Equals(Char.Parse("-")) Then
                constr = constr.Remove(constr.Length - 1)
            End If
            zile = constr
        End If

        Dim izile As String() 'pentru parsarea sirului zilelor unei zi

        Dim ch() As Char = {"-"}
        izile = zile.Split(ch)
        For i As Integer = 0 To CInt(izile.Length / 2 - 1)
            If Val(izile(i * 2)) = d.DayOfWeek Then
                oreZiNormala = Val(izile(i * 2 + 1))
                Exit For
            End If
        Next
        Return oreZiNormala
    End Function

    ''' <summary>
    ''' Shared, because it acts on the main window rather than on one form. It only removes the
    ''' project toolbars and hides the menu entry when no frmActivitati instance is left in
    ''' _listaInstante. The main form may be Nothing, in which case nothing is removed, and
    ''' eInInchidere stays True only while this runs.
    ''' </summary>
    Public Shared Sub RemoveButoaneToolbar()
        eInInchidere = True
        If _listaInstante.Count = 0 Then
            Dim form As frmWinDocBase = frmPrincipal.getUniqueInstance().main

            If Not IsNothing(form) Then
                form.cpm_ToolStripPanel2.Controls.Remove(form.cpm_tlsActivitatiResurse)
                form.cpm_ToolStripPanel2.Controls.Remove(form.cpm_tlsProiect)
                ' The resources toolbar is removed only if present, since it is not always docked
                ' in that panel.
                If form.cpm_ToolStripPanel2.Controls.Contains(form.cpm_tlsResurse) Then
                    form.cpm_ToolStripPanel2.Controls.Remove(form.cpm_tlsResurse)
                End If
                form.tsmiConstructProjectManager.Visible = False
            End If
        End If

        eInInchidere = False
    End Sub

    ''' <summary>
    ''' Counts calendar days backwards from the day before ds until durataOre has been used up by
    ''' the hours of working days. Example: ds on a Monday with 16 hours and the default schedule
    ''' goes Sunday (1), Saturday (2), Friday leaving 8 (3), Thursday leaving 0 (4), and returns 4.
    ''' Zero or negative hours return 0.
    ''' </summary>
    Private Function CalculDurataZileDS(ByVal ds As Date, ByVal durataOre As Integer) As Integer
        Dim numarZile As Integer = 0
        ds = ds.AddDays(-1)
        While durataOre > 0
            If IsZiLucratoare(ds) Then
                durataOre = durataOre - NumarOreZiLucratoare(ds)
            End If
            ds = ds.AddDays(-1)
            numarZile = numarZile + 1
        End While

        Return numarZile
    End Function


    ''' <summary>
    ''' The forward version of CalculDurataZileDS, counting from di itself. Example: di on a Friday
    ''' with 16 hours goes Friday leaving 8 (1), Saturday (2), Sunday (3), Monday leaving 0 (4), and
    ''' returns 4.
    ''' </summary>
    Private Function CalculDurataZileDI(ByVal di As Date, ByVal durataOre As Integer) As Integer
        Dim numarZile As Integer = 0
        While durataOre > 0
            If IsZiLucratoare(di) Then
                durataOre = durataOre - NumarOreZiLucratoare(di)
            End If
            di = di.AddDays(1)
            numarZile = numarZile + 1
        End While

        Return numarZile
    End Function

    ''' <summary>
    ''' Breadth-first walk over predecessors, using adaugate as the queue; toti starts with the
    ''' activity itself at lag 0. Each queued activity adds its backward calendar-day length to
    ''' contorNiveluri, and each of its predecessors is recorded with its Intarziere plus that
    ''' running total. For Sfarsit_Sfarsit links, the predecessor's own backward length from its
    ''' DataInceput is also subtracted. A predecessor with no predecessors of its own is recorded
    ''' but not queued, and one reached along several paths is recorded once per path.
    ''' </summary>
    Private Function TotiPredecesoriiDS(ByVal act As Activitate, ByVal ds As Date) As ArrayList
        Dim idAct As New InfoAct
        Dim contorNiveluri As Integer = 0
        Dim toti As New ArrayList 'in toti tin toti pred
        Dim adaugate As New ArrayList 'pentru a tine lista pt a le adauga

        adaugate.Add(act) : idAct = New InfoAct
        idAct.id = act.IDActivitate

        idAct.lag = 0

        toti.Add(idAct)

        While adaugate.Count > 0
            Dim idAct_ As Activitate = CType(adaugate(0), Activitate)

            contorNiveluri = contorNiveluri + CalculDurataZileDS(ds, idAct_.DurataOre)
            ' ds moves back by the running total, not just by this activity's days, so the second
            ' queued activity shifts it by the sum of the first two lengths.
            ds = ds.AddDays(-contorNiveluri) 'decrementez data sfarsit cat evaluez predecesorul

            For i As Integer = 0 To idAct_.Predecesori.Count - 1
                'cauta predecesorul sau
                Dim pred As Activitate = Activitate.GetActivitate(idAct_.Predecesori.Item(i).IDPredecesor, True, PmDataSet.Activitate, False, True, 99)
                If pred.Predecesori.Count > 0 Then
                    adaugate.Add(pred)
                End If

                'crez date pt predecesor
                idAct = New InfoAct
                idAct.id = idAct_.Predecesori.Item(i).IDPredecesor

                If idAct_.Predecesori.Item(i).TipPrecedenta = TipPrecedenta.Stop_Start Then
                    idAct.lag = (idAct_.Predecesori.Item(i).Intarziere) + contorNiveluri
                ElseIf idAct_.Predecesori.Item(i).TipPrecedenta = TipPrecedenta.Sfarsit_Sfarsit Then
                    idAct.lag = (idAct_.Predecesori.Item(i).Intarziere) + contorNiveluri - CalculDurataZileDS(pred.DataInceput, pred.DurataOre)
                ElseIf idAct_.Predecesori.Item(i).TipPrecedenta = TipPrecedenta.Stop_Stop Then
                    idAct.lag = (idAct_.Predecesori.Item(i).Intarziere) + contorNiveluri
                ElseIf idAct_.Predecesori.Item(i).TipPrecedenta = TipPrecedenta.Start_Start Then
                    idAct.lag = (idAct_.Predecesori.Item(i).Intarziere) + contorNiveluri
                End If

                toti.Add(idAct)
            Next
            adaugate.RemoveAt(0)
        End While

        Return toti
    End Function

    ''' <summary>
    ''' Walks the same graph but sets each predecessor's lag to the whole calendar days between its
    ''' DataSfarsit and ds, ignoring durations and link types. A predecessor is queued when it has
    ''' predecessors or successors.
    ''' </summary>
    Private Function TotiPredecesoriiDS1(ByVal act As Activitate, ByVal ds As Date) As ArrayList
        Dim idAct As New InfoAct

        Dim contorNiveluri As Integer = 0

        Dim toti As New ArrayList
        Dim adaugate As New ArrayList

        adaugate.Add(act) : idAct = New InfoAct
        idAct.id = act.IDActivitate
        idAct.lag = 0
        toti.Add(idAct)

        While adaugate.Count > 0
            Dim act_ As Activitate = CType(adaugate(0), Activitate)
            For i As Integer = 0 To act_.Predecesori.Count - 1
                Dim pred As Activitate = Activitate.GetActivitate(act_.Predecesori.Item(i).IDPredecesor, True, PmDataSet.Activitate, False, True, 99)
                If pred.Predecesori.Count > 0 Then
                    adaugate.Add(pred)
                ElseIf pred.Precede.Count > 0 Then
                    adaugate.Add(pred)
                End If
                idAct = New InfoAct
                idAct.id = act_.Predecesori.Item(i).IDPredecesor
                ' TimeSpan.Days keeps only whole days, and a predecessor ending after ds gives a
                ' negative lag.
                idAct.lag = (ds - pred.DataSfarsit).Days
                toti.Add(idAct)
            Next
            adaugate.RemoveAt(0)
        End While
        Return toti
    End Function

    ''' <summary>
    ''' Forward version of the breadth-first walk: di advances by the running total of forward
    ''' lengths, and each predecessor gets its Intarziere plus that total. Lags are then restated as
    ''' distances from the lag of the last entry appended. Example: lags 0, 5 and 12 become 12, 7
    ''' and 0.
    ''' </summary>
    Private Function TotiPredecesoriiDI(ByVal act As Activitate, ByVal di As Date) As ArrayList
        Dim idAct As New InfoAct
        Dim contorNiveluri As Integer = 0

        Dim toti As New ArrayList
        Dim predecesori As New ArrayList
        Dim totiMinusMin As ArrayList

        predecesori.Add(act)
        idAct.id = act.IDActivitate : idAct.lag = 0
        toti.Add(idAct)

        While predecesori.Count > 0
            Dim act_ As Activitate = CType(predecesori(0), Activitate)
            contorNiveluri = contorNiveluri + CalculDurataZileDI(di, act_.DurataOre)
            di = di.AddDays(contorNiveluri)
            For i As Integer = 0 To act_.Predecesori.Count - 1
                Dim pred As Activitate = Activitate.GetActivitate(act_.Predecesori.Item(i).IDPredecesor, True, PmDataSet.Activitate, False, True, 99)

                If pred.Predecesori.Count > 0 Then
                    predecesori.Add(pred)
                End If

                idAct = New InfoAct
                idAct.id = act_.Predecesori.Item(i).IDPredecesor
                idAct.lag = act_.Predecesori.Item(i).Intarziere + contorNiveluri
                toti.Add(idAct)
            Next
            predecesori.RemoveAt(0)
        End While

        'modifica lag-urile in (lag-min)*-1 si sterge lagmin
        contorNiveluri = (CType(toti.Item(toti.Count - 1), InfoAct)).lag
        totiMinusMin = New ArrayList

        For i As Integer = 0 To toti.Count - 1
            idAct = CType(toti.Item(i), InfoAct)
            idAct.lag = Math.Abs(idAct.lag - contorNiveluri)
            totiMinusMin.Add(idAct)
        Next
        ' Only the restated list is returned; the working list is cleared.
        toti.Clear()
        Return totiMinusMin
    End Function

    ''' <summary>
    ''' Collects the starting id and every predecessor id reached breadth-first, without lags. Ids
    ''' reached along several paths appear more than once, and the walk only ends when the
    ''' predecessor links form no cycle.
    ''' </summary>
    Private Function TotiPredecesorii(ByVal act As Activitate) As List(Of Long)
        Dim toti As New List(Of Long)
        Dim predecesori As New List(Of Activitate)

        predecesori.Add(act)
        toti.Add(act.IDActivitate)

        While predecesori.Count > 0
            Dim act_ As Activitate = predecesori(0)

            For i As Integer = 0 To act_.Predecesori.Count - 1
                Dim pred As Activitate = Activitate.GetActivitate(act_.Predecesori.Item(i).IDPredecesor, True, PmDataSet.Activitate, False, True, 99)

                If pred.Predecesori.Count > 0 Then
                    predecesori.Add(pred)
                End If

                toti.Add(act_.Predecesori.Item(i).IDPredecesor)
            Next
            predecesori.RemoveAt(0)
        End While
        Return toti
    End Function

    ''' <summary>
    ''' Sorts the ids from TotiPredecesorii by ascending DataInceput, comparing each slot with every
    ''' later one and swapping. Both activities are looked up again on each comparison, so the cost
    ''' grows with the square of the list size.
    ''' </summary>
    Public Function OrdonareActivitatiDI(ByVal act As Activitate) As List(Of Long)
        Dim toti As List(Of Long)
        toti = TotiPredecesorii(act)
        For i As Integer = 0 To toti.Count - 1
            For j As Integer = i To toti.Count - 1
                Dim act1 As Activitate = Activitate.GetActivitate(toti(j), True, PmDataSet.Activitate, False, True, 99)
                Dim act2 As Activitate = Activitate.GetActivitate(toti(i), True, PmDataSet.Activitate, False, True, 99)
                If act1.DataInceput < act2.DataInceput Then
                    Dim aux As Long = toti(j) : toti(j) = toti(i) : toti(i) = aux
                End If
            Next
        Next
        Return toti
    End Function

    ''' <summary>
    ''' Sorts the InfoAct entries from TotiPredecesoriiDS by descending DataSfarsit. Whole entries
    ''' are swapped, so each lag stays with its id.
    ''' </summary>
    Public Function OrdonareActivitatiDS(ByVal act As Activitate, ByVal ds As Date) As ArrayList
        Dim toti As ArrayList
        toti = TotiPredecesoriiDS(act, ds)
        For i As Integer = 0 To toti.Count - 1
            For j As Integer = i To toti.Count - 1
                Dim idAct As InfoAct = CType(toti(j), InfoAct)
                Dim act1 As Activitate = Activitate.GetActivitate(idAct.id, True, PmDataSet.Activitate, False, True, 99)
                idAct = CType(toti(i), InfoAct)
                Dim act2 As Activitate = Activitate.GetActivitate(idAct.id, True, PmDataSet.Activitate, False, True, 99)
                If act1.DataSfarsit > act2.DataSfarsit Then
                    Dim aux As Object = toti(j) : toti(j) = toti(i) : toti(i) = aux
                End If
            Next
        Next
        Return toti
    End Function

    Private Sub bgwFilare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwFilare.DoWork

    End Sub

    Private Sub bgwFilare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwFilare.RunWorkerCompleted


    End Sub

    ''' <summary>
    ''' The form leaves the instance list before RemoveButoaneToolbar runs, so closing the last form
    ''' sees a count of zero and removes the toolbars.
    ''' </summary>
    Private Sub frmActivitati_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If _listaInstante.Contains(Me) Then
            _listaInstante.Remove(Me)
        End If
        RemoveButoaneToolbar()
    End Sub


End Class
