' Adds a recurring activity to the project dataset as one summary activity plus one child activity
' for each occurrence, on a daily, weekly, monthly or yearly pattern. The constructor loads the
' project start and the latest activity end into the two date pickers. The pattern radio buttons
' choose which settings panel is shown, and the stop radio buttons choose between a number of
' occurrences and an end date. On OK, btnOK_Click validates the input and places the summary among
' its siblings under codObiect, either appended or inserted with the others shifted. It then saves
' the summary and creates and saves each occurrence under it. The inchid flag, read in
' FormClosing, keeps the dialog open after any validation message so the user can correct the
' input.
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

Public Class AddActRec

    ''' <summary>
    ''' Project start date, read once in the constructor. The monthly and yearly branches build
    ''' their first occurrence from it rather than from dtpDI.
    ''' </summary>
    Private DIP As DateTime
    ''' <summary>
    ''' Latest dataSfarsit over all activities, or DIP when there are none. It is used only to
    ''' preset dtpDS.
    ''' </summary>
    Private DSP As DateTime
    ''' <summary>
    ''' Dataset passed in by the caller. Proiect.Rows(0) is read as the project row everywhere, so
    ''' that table must hold at least one row before the form is built.
    ''' </summary>
    Private ds As pmDataSet
    ''' <summary>
    ''' Parent of the new summary activity. Together with idSalvare 99, it also scopes the sibling
    ''' lookups and index shifts. It defaults to 0.
    ''' </summary>
    Private codObiect As Long
    ''' <summary>
    ''' The value -1 means the summary is appended after the highest sibling index. Any other value
    ''' puts the summary at pozitie + 1 and pushes the siblings at or after that index down by one.
    ''' </summary>
    Private pozitie As Integer
    ''' <summary>
    ''' Close gate read by FormClosing. Each validation message in btnOK_Click sets it to False, so
    ''' the Me.Close() at the end of that handler is cancelled.
    ''' </summary>
    Private inchid As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run before any control is touched, and ds must be stored before
    ''' CalculDSP runs because that method reads the field. Example: a project starting on the 1st
    ''' whose activities end latest on the 20th presets dtpDI to the 1st and dtpDS to the 20th.
    ''' </summary>
    Public Sub New(ByVal ds As pmDataSet, Optional ByVal codObiect As Long = 0, Optional ByVal pozitie As Integer = -1)

        Me.InitializeComponent()
        Me.codObiect = codObiect
        Me.pozitie = pozitie
        ' Index 0 adds no extra weeks between weekly rounds, because btnOK_Click adds 7 times this
        ' index after each round.
        cbRepet.SelectedIndex = 0
        Me.ds = ds
        DIP = ds.Proiect.Rows(0)("dataInceput") 'data inceput a proiectului
        ' CalculDSP runs only when rows exist, because MAX over an empty table yields DBNull
        ' rather than a date.
        If ds.Activitate.Rows.Count > 0 Then
            DSP = CalculDSP() 'data de sfarsit a ultimei activitati
        Else
            DSP = DIP
        End If
        dtpDI.Value = DIP
        dtpDS.Value = DSP

    End Sub

    ''' <summary>
    ''' Picks the panel by the button's Text, so the Case strings must match the captions exactly;
    ''' an unmatched caption changes nothing. Adding a panel to GroupBox1.Controls moves it into the
    ''' group box, docked on the right. The handler does not test rb.Checked, so it also runs for
    ''' the button that is losing its check.
    ''' </summary>
    Private Sub rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbZi.CheckedChanged, rbAnual.CheckedChanged, rbLunar.CheckedChanged, rbSapt.CheckedChanged
        Dim rb As RadioButton = CType(sender, RadioButton)
        Select Case rb.Text
            Case "Zilnic"
                pnlAnual.Visible = False
                pnlLunar.Visible = False
                pnlSapt.Visible = False
                pnlZilnic.Visible = True
                pnlZilnic.Dock = DockStyle.Right
                ' Index 0 gives a step of one day, because btnOK_Click advances by SelectedIndex +
                ' 1 days.
                cbRepetZi.SelectedIndex = 0
                GroupBox1.Controls.Add(pnlZilnic)
            Case "Saptamanal"
                pnlZilnic.Visible = False
                pnlAnual.Visible = False
                pnlLunar.Visible = False
                pnlSapt.Visible = True
                pnlSapt.Dock = DockStyle.Right
                GroupBox1.Controls.Add(pnlSapt)
            Case "Lunar"
                pnlZilnic.Visible = False
                pnlAnual.Visible = False
                pnlSapt.Visible = False
                pnlLunar.Visible = True
                pnlLunar.Dock = DockStyle.Right
                ' Index 0 gives a step of one month, because btnOK_Click advances by SelectedIndex
                ' + 1 months.
                cbLun.SelectedIndex = 0
                GroupBox1.Controls.Add(pnlLunar)
            Case "Anual"
                pnlZilnic.Visible = False
                pnlLunar.Visible = False
                pnlSapt.Visible = False
                pnlAnual.Visible = True
                pnlAnual.Dock = DockStyle.Right
                GroupBox1.Controls.Add(pnlAnual)
        End Select
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: a non-blank name, then a selected pattern, then the stop rule
    ''' for that pattern. Each accepted branch creates the summary, sets its parent and index, saves
    ''' it, and then loops to create children. Every child gets the summary's IDActivitate as
    ''' CodObiect, an IndexInParent counting from 1, the summary name followed by that number, and
    ''' the same duration as the summary.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Reset so that an earlier failed attempt does not keep the form open now. Each message
        ' branch below sets it back to False.
        inchid = True
        ' True when the project's tinContDIDS field equals "DI"; DBNull or any other value gives
        ' False. When False, the daily and weekly loops also stop once dataCurenta passes the
        ' project's dataSfarsit.
        Dim finite As Boolean = (ds.Proiect.Rows(0)("tinContDIDS").Equals("DI"))
        ' Daily and weekly occurrences start from dtpDI, which also sets the summary's start and
        ' the lower bound of the date check; the monthly and yearly branches rebuild dataCurenta
        ' from DIP.
        Dim dataCurenta As DateTime = dtpDI.Value
        Dim DSproiect As DateTime
        ' DSproiect is read only when it will be compared. Every comparison is guarded by Not
        ' finite, so its default value is never used.
        If Not finite Then
            DSproiect = CDate(ds.Proiect.Rows(0)("dataSfarsit"))
        End If
        ' A blank or whitespace-only name falls through to the message at the end of this handler.
        If Not txtDenumireActivitate.Text.Trim.Equals(String.Empty) Then
            If rbZi.Checked OrElse rbSapt.Checked OrElse rbLunar.Checked OrElse rbAnual.Checked Then
                If rbZi.Checked Then 'perioade recurente la nivel de zi
                    ' rbOprire selects a stop after a number of occurrences. Otherwise, whether
                    ' rbStop is checked or not, the daily pattern uses the end date from dtpDS.
                    If rbOprire.Checked Then 'seteaza numarul de aparitii al activitatii
                        Dim apari As Integer = -1
                        ' The count is parsed from the text of nudAp.Value. If parsing fails or
                        ' the count is not positive, this daily branch shows no message, inchid
                        ' stays True, and the form closes without adding anything.
                        Dim seteaza As Boolean = Integer.TryParse(nudAp.Value.ToString, apari)
                        If seteaza AndAlso apari > 0 Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            ExecutiveSummary.DataInceput = dtpDI.Value
                            ' Duration in hours is the project's standard hours times the value
                            ' from dudDurata, for example 8 × 3 = 24. Convert.ToInt32 rounds a
                            ' fractional value to the nearest integer, with ties going to the even
                            ' one.
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ' GetCodWindocDS is called separately for the summary and for every
                            ' child, each against the current state of ds.Activitate.
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            ' Append or insert, following the meaning of pozitie. The same block
                            ' recurs unchanged in each branch below.
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                ' Frees the slot at the new index. Example: pozitie 2 gives index
                                ' 3, and siblings at 3 and 4 under the same codObiect with
                                ' idSalvare 99 become 4 and 5. Both the dataset row and the
                                ' Activitate loaded for it are bumped, and the object is saved.
                                For Each actRow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actRow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actRow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ' The summary is saved before any child is built, and each child reads
                            ' the summary's IDActivitate for its CodObiect.
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            ' n counts occurrences. The project-end test runs before each child is
                            ' created, so no child starts after DSproiect when finite is False.
                            For n As Integer = 0 To apari - 1
                                If (Not finite AndAlso dataCurenta > DSproiect) Then
                                    Exit For
                                End If
                                Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + (n + 1).ToString
                                ActivitateRecurenta.DataInceput = dataCurenta
                                ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                ' Child indexes restart at 1 under the summary and are independent
                                ' of the summary's own index among its siblings.
                                ActivitateRecurenta.IndexInParent = n + 1
                                ActivitateRecurenta.Salvare(False)
                                ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                ' Steps from the previous start by SelectedIndex + 1 days.
                                ' Example: a start on the 1st, index 1 and a count of 4 give the
                                ' 1st, 3rd, 5th and 7th.
                                dataCurenta = ActivitateRecurenta.DataInceput.AddDays(cbRepetZi.SelectedIndex + 1)
                            Next
                        End If
                    Else 'seteaza data maxima de inceput a ultimei activitati
                        ' The end date must be strictly later than the start. An equal or earlier
                        ' date shows a message and keeps the form open.
                        If (dtpDS.Value > dtpDI.Value) Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            ExecutiveSummary.DataInceput = dtpDI.Value
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            Dim nr As Integer = 0
                            ' Both dates include the pickers' time of day. Example: a start on the
                            ' 1st, an end on the 6th and index 1 give the 1st, 3rd and 5th; the
                            ' 7th fails the loop test.
                            While dataCurenta < dtpDS.Value
                                If dataCurenta > dtpDS.Value Then
                                    Exit While
                                End If
                                nr += 1
                                Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + nr.ToString
                                ActivitateRecurenta.DataInceput = dataCurenta
                                ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                ActivitateRecurenta.IndexInParent = nr
                                ActivitateRecurenta.Salvare(False)
                                ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                dataCurenta = ActivitateRecurenta.DataInceput.AddDays(cbRepetZi.SelectedIndex + 1)
                                ' The project-end test runs after stepping, so the next date is
                                ' dropped once it passes DSproiect. The first occurrence, at
                                ' dtpDI, is not tested.
                                If Not finite AndAlso dataCurenta > DSproiect Then
                                    Exit While
                                End If
                            End While
                        Else
                            MessageBox.Show("Data introdusa este invalida.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    End If
                ElseIf rbSapt.Checked Then 'perioade recurente la nivel de saptamana
                    ' Seven-character mask with Sunday first, so position j equals the numeric
                    ' DayOfWeek value compared below. Example: Monday and Wednesday checked give
                    ' "0101000".
                    Dim zi As String = SaptamanalCheckBoxZiSelectat()
                    If zi.Equals("0000000") Then
                        MessageBox.Show("Trebuie sa selectati una sau mai multe zile " + _
                                            "din saptamana pentru organizarea " + _
                                            "activitatii recurente.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        inchid = False
                    ElseIf rbOprire.Checked Then 'seteaza numarul de aparitii
                        Dim apari As Integer = -1
                        Dim seteaza As Boolean = Integer.TryParse(nudAp.Value.ToString, apari)
                        If seteaza AndAlso apari > 0 Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            ExecutiveSummary.DataInceput = dtpDI.Value
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            Dim k As Integer = 0
                            ' Each pass of n is one round through the selected weekdays, so apari
                            ' counts rounds, not occurrences; the first round skips weekdays before
                            ' the start day. Three full rounds with Monday and Wednesday checked
                            ' create six activities, numbered 1 to 6 by k.
                            For n As Integer = 0 To apari - 1
                                For j As Integer = 0 To (zi.Length - 1)
                                    ' In the first round, weekdays before the start day are
                                    ' skipped. Otherwise the search for such a day would run into
                                    ' the following week, and the later checked days of that round
                                    ' would follow it there.
                                    If zi(j).ToString.Equals("1") AndAlso (n > 0 OrElse j >= dataCurenta.DayOfWeek) Then
                                        ' Walks forward one day at a time until the weekday equals
                                        ' j, creates the occurrence, and then steps one day past
                                        ' it so the search for the next j starts on the following
                                        ' day. Each search takes at most seven steps.
                                        Do
                                            If dataCurenta.DayOfWeek = j Then
                                                k += 1
                                                Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                                ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + k.ToString
                                                ActivitateRecurenta.DataInceput = dataCurenta
                                                ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                                ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                                ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                                ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                                ActivitateRecurenta.IndexInParent = k
                                                ActivitateRecurenta.Salvare(False)
                                                ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                                dataCurenta = dataCurenta.AddDays(1)
                                                Exit Do
                                            End If
                                            dataCurenta = dataCurenta.AddDays(1)
                                        Loop
                                    End If
                                Next
                                ' Adds whole weeks after each round. Index 0 ("fiecare") adds
                                ' nothing, so the next round starts the day after the last
                                ' occurrence; index 1 adds 7 days. Example with Monday and
                                ' Wednesday checked, starting Wednesday the 3rd: the first round
                                ' gives Wednesday 3 and leaves Thursday 4. Index 0 then gives 8
                                ' and 10; index 1 jumps to Thursday 11 and gives 15 and 17.
                                dataCurenta = dataCurenta.AddDays(7 * cbRepet.SelectedIndex)
                                ' The project end is tested only between rounds, so a round that
                                ' has started is completed even if some of its dates pass
                                ' DSproiect.
                                If Not finite AndAlso dataCurenta > DSproiect Then
                                    Exit For
                                End If
                            Next
                        Else
                            ' Reached when parsing fails or the count is not positive. Unlike the
                            ' daily branch, the weekly branch reports this.
                            MessageBox.Show("Numarul de aparitii este invalid. " + _
                                            vbCrLf + "Introduceti un numar intreg pozitiv.", _
                                            "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    ElseIf rbStop.Checked Then 'seteaza data maxima de inceput a activitatii
                        If (dtpDS.Value > dtpDI.Value) Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            ExecutiveSummary.DataInceput = dtpDI.Value
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            Dim k As Integer = 0
                            Dim primaRunda As Boolean = True
                            ' Each pass is one round of the selected weekdays, followed by the
                            ' week skip from cbRepet; the first round skips weekdays before the
                            ' start day.
                            While dataCurenta < dtpDS.Value
                                For j As Integer = 0 To (zi.Length - 1)
                                    If zi(j).ToString.Equals("1") AndAlso (Not primaRunda OrElse j >= dataCurenta.DayOfWeek) Then
                                        Do
                                            ' Once the date is past the end, each remaining j
                                            ' exits at once, the round ends, and the While test
                                            ' then fails.
                                            If dataCurenta > dtpDS.Value Then
                                                Exit Do
                                            End If
                                            If dataCurenta.DayOfWeek = j Then
                                                k += 1
                                                Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                                ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + k.ToString
                                                ActivitateRecurenta.DataInceput = dataCurenta
                                                ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                                ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                                ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                                ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                                ActivitateRecurenta.IndexInParent = k
                                                ActivitateRecurenta.Salvare(False)
                                                ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                                dataCurenta = dataCurenta.AddDays(1)
                                                Exit Do
                                            End If
                                            dataCurenta = dataCurenta.AddDays(1)
                                        Loop
                                    End If
                                Next
                                ' From now on, every checked weekday is taken in each round.
                                primaRunda = False
                                dataCurenta = dataCurenta.AddDays(7 * cbRepet.SelectedIndex)
                                If Not finite AndAlso dataCurenta > DSproiect Then
                                    Exit While
                                End If
                            End While
                        Else
                            MessageBox.Show("Data introdusa este invalida.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    End If
                ElseIf rbLunar.Checked Then 'perioade recurente la nivel de luna
                    ' In the monthly pattern, apari is the day of the month taken from nudLun, not
                    ' a count; the count is ap from nudAp. The parse result in seteaza is not
                    ' consulted.
                    Dim apari As Integer = -1
                    Dim seteaza As Boolean = Integer.TryParse(nudLun.Value.ToString, apari)
                    ' This first value is overwritten before each use inside the loops.
                    Dim ziCurenta As Integer = DateTime.DaysInMonth(dataCurenta.Year, dataCurenta.Month) 'nr de zile din luna curenta
                    If rbOprire.Checked Then
                        Dim ap As Integer = -1
                        Dim setap As Boolean = Integer.TryParse(nudAp.Value.ToString, ap)
                        If setap AndAlso ap > 0 Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            'setare DataInceput
                            dataCurenta = New DateTime(DIP.Year, DIP.Month, Math.Min(apari, DateTime.DaysInMonth(DIP.Year, DIP.Month)))
                            ' Moves the first date onto day apari (or the last day of a shorter
                            ' month) of a month not before the project start. Example: a project
                            ' start of 20 March with day 5 gives 5 March, then 5 April.
                            While dataCurenta < DIP
                                dataCurenta = dataCurenta.AddMonths(1)
                            End While
                            ' The summary starts on the adjusted first date, which may be clamped.
                            ' Example (non-leap year): project start 10 February with day 31 gives
                            ' 28 February; the February child is then skipped, and the first child
                            ' is 31 March.
                            ExecutiveSummary.DataInceput = dataCurenta
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            Dim n As Integer = 0
                            ' i counts months visited, not children created. A month shorter than
                            ' apari is skipped but still uses an iteration. Example: day 31 from
                            ' January, ap 4 and step 1 create only 31 January and 31 March.
                            For i As Integer = 0 To ap - 1
                                ziCurenta = DateTime.DaysInMonth(dataCurenta.Year, dataCurenta.Month) 'nr de zile din luna curenta
                                If ziCurenta >= apari Then
                                    n += 1
                                    Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                    ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + n.ToString
                                    ' The date is rebuilt from apari rather than from
                                    ' dataCurenta.Day, because AddMonths clamps the day (31
                                    ' January plus one month gives 28 or 29 February) and that
                                    ' clamped day carries into every later month.
                                    ActivitateRecurenta.DataInceput = New DateTime(dataCurenta.Year, dataCurenta.Month, apari)
                                    ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                    ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                    ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                    ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                    ActivitateRecurenta.IndexInParent = n
                                    ActivitateRecurenta.Salvare(False)
                                    ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                End If
                                ' Steps SelectedIndex + 1 months, so index 2 gives every third
                                ' month. Neither monthly loop tests the project end.
                                dataCurenta = dataCurenta.AddMonths(cbLun.SelectedIndex + 1)
                            Next
                        Else
                            MessageBox.Show("Numarul de aparitii este invalid. " + _
                                            vbCrLf + "Introduceti un numar intreg pozitiv.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    Else
                        ' This check compares the pickers, but the occurrence dates below come
                        ' from DIP and apari.
                        If (dtpDS.Value > dtpDI.Value) Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            'setare DI
                            dataCurenta = New DateTime(DIP.Year, DIP.Month, Math.Min(apari, DateTime.DaysInMonth(DIP.Year, DIP.Month)))
                            While dataCurenta < DIP
                                dataCurenta = dataCurenta.AddMonths(1)
                            End While
                            ExecutiveSummary.DataInceput = dataCurenta
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            Dim n As Integer = 0
                            ' Months shorter than apari are skipped, as in the count branch, and n
                            ' numbers only the children actually created.
                            While dataCurenta < dtpDS.Value
                                ziCurenta = DateTime.DaysInMonth(dataCurenta.Year, dataCurenta.Month) 'nr de zile din luna curenta
                                If ziCurenta >= apari Then
                                    n += 1
                                    Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                    ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + n.ToString
                                    ActivitateRecurenta.DataInceput = New DateTime(dataCurenta.Year, dataCurenta.Month, apari)
                                    ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                    ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                    ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                    ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                    ActivitateRecurenta.IndexInParent = n
                                    ActivitateRecurenta.Salvare(False)
                                    ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                End If
                                dataCurenta = dataCurenta.AddMonths(cbLun.SelectedIndex + 1)
                            End While
                        Else
                            MessageBox.Show("Data introdusa este invalida.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    End If
                ElseIf rbAnual.Checked Then 'perioade recurente la nivel de an
                    ' In the yearly pattern, nudAp gives the count directly, and the day and month
                    ' come from dtpAnual.
                    If rbOprire.Checked Then
                        Dim apari As Integer = -1
                        Dim seteaza As Boolean = Integer.TryParse(nudAp.Value.ToString, apari)
                        If seteaza AndAlso apari > 0 Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            'setare DI
                            dataCurenta = New DateTime(DIP.Year, dtpAnual.Value.Month, dtpAnual.Value.Day)
                            ' The first date takes dtpAnual's month and day in the project's start
                            ' year and moves one year forward if it falls before DIP. Example:
                            ' project start 1 June with 15 March gives 15 March of the next year.
                            While dataCurenta < DIP
                                dataCurenta = dataCurenta.AddYears(1)
                            End While
                            ExecutiveSummary.DataInceput = dataCurenta
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            ' i counts occurrences. Every iteration creates one child, and the
                            ' project end is not tested.
                            For i As Integer = 0 To apari - 1
                                Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + (i + 1).ToString
                                ActivitateRecurenta.DataInceput = dataCurenta
                                ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                ActivitateRecurenta.IndexInParent = i + 1
                                ActivitateRecurenta.Salvare(False)
                                ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                ' Whole years from the first date, so the day and month stay
                                ' fixed.
                                dataCurenta = dataCurenta.AddYears(1)
                            Next
                        Else
                            MessageBox.Show("Numarul de aparitii este invalid. " + _
                                            vbCrLf + "Introduceti un numar intreg pozitiv.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    Else
                        ' End-date rule for the yearly pattern, with the same strict picker
                        ' comparison as the other branches.
                        If (dtpDS.Value > dtpDI.Value) Then
                            Dim ExecutiveSummary As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                            ExecutiveSummary.Denumire = txtDenumireActivitate.Text.Trim
                            'setare DI
                            dataCurenta = New DateTime(DIP.Year, dtpAnual.Value.Month, dtpAnual.Value.Day)
                            While dataCurenta < DIP
                                dataCurenta = dataCurenta.AddYears(1)
                            End While
                            ExecutiveSummary.DataInceput = dataCurenta
                            ExecutiveSummary.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                            ExecutiveSummary.DataSfarsit = ExecutiveSummary.SetareDataSfarsit(ExecutiveSummary.DataInceput, ExecutiveSummary.DurataOre, "+", False)
                            ExecutiveSummary.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                            ExecutiveSummary.CodObiect = Me.codObiect
                            If pozitie = -1 Then
                                ExecutiveSummary.IndexInParent = IndexMaximInParinte() + 1
                            Else
                                ExecutiveSummary.IndexInParent = pozitie + 1
                                Dim actRows As pmDataSet.ActivitateDataTable = ds.Activitate
                                For Each actrow As pmDataSet.ActivitateRow In actRows.Select("idSalvare=" + 99.ToString + " AND indexInParent >= " + _
                                ExecutiveSummary.IndexInParent.ToString + " AND codObiect = " + _
                                                            codObiect.ToString)
                                    actrow.indexInParent += 1
                                    Dim executiv1 As Activitate = Activitate.GetActivitate(actrow.idActivitate, True, ds.Activitate, False, False, 99)
                                    executiv1.IndexInParent += 1
                                    executiv1.Save()
                                Next
                            End If
                            ExecutiveSummary.Salvare(False)
                            ExecutiveSummary.RecalculeazaSimbolActivitate()
                            Dim n As Integer = 0
                            ' One child per year while its date is earlier than dtpDS.Value.
                            While dataCurenta < dtpDS.Value
                                n += 1
                                Dim ActivitateRecurenta As Activitate = Activitate.NewActivitate(True, ds.Activitate)
                                ActivitateRecurenta.Denumire = txtDenumireActivitate.Text.Trim + " " + n.ToString
                                ActivitateRecurenta.DataInceput = dataCurenta
                                ActivitateRecurenta.DurataOre = CInt(ds.Proiect.Rows(0)("numarOreStandard")) * Convert.ToInt32(dudDurata.Value)
                                ActivitateRecurenta.DataSfarsit = ActivitateRecurenta.SetareDataSfarsit(ActivitateRecurenta.DataInceput, ActivitateRecurenta.DurataOre, "+", False)
                                ActivitateRecurenta.CodWindoc = Activitate.GetCodWindocDS(ds.Activitate)
                                ActivitateRecurenta.CodObiect = ExecutiveSummary.IDActivitate
                                ActivitateRecurenta.IndexInParent = n
                                ActivitateRecurenta.Salvare(False)
                                ActivitateRecurenta.RecalculeazaSimbolActivitate()
                                dataCurenta = dataCurenta.AddYears(1)
                            End While
                        Else
                            MessageBox.Show("Data introdusa este invalida.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            inchid = False
                        End If
                    End If
                    'A.2. Activitatile recurente se opresc dupa un numar de executii.
                    'A.3. Activitatile recurente se opresc la o data calendaristica.

                End If
            Else
                ' Reached when the name is set but no pattern button is checked.
                MessageBox.Show("Selectati unul din tiparele de recurenta.", _
                                "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                inchid = False
            End If
        Else
            ' Reached for an empty or blank name, before any pattern check.
            MessageBox.Show("Introduceti denumirea activitatii.", _
                            "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            inchid = False
        End If
        ' Close is always requested here. FormClosing cancels it whenever a branch above set
        ' inchid to False.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Decides whether a date is a working day. It first builds the project's weekday list from
    ''' zileLucratoare, then lets rows in ds.Zile for that exact date override it.
    ''' </summary>
    Private Function IsZiLucratoare(ByVal d As DateTime) As Boolean
        Dim zi() As String
        Dim zl As String = ""
        If Not ds Is Nothing Then
            ' The project's value is used only when it is neither DBNull nor empty. The built-in
            ' default is also used when ds is Nothing.
            If Not IsDBNull(ds.Proiect.Rows(0)("zileLucratoare")) AndAlso Not ds.Proiect.Rows(0)("zileLucratoare").ToString.Equals(String.Empty) Then
                zl = CStr(ds.Proiect.Rows(0)("zileLucratoare"))
            Else
                zl = "1-8-2-8-3-8-4-8-5-8"
            End If
        Else
            zl = "1-8-2-8-3-8-4-8-5-8"
        End If
        ' A value without dashes is read as one weekday digit per character, and each digit is
        ' paired with numarOreStandard. Example: "135" with 8 becomes "1-8-3-8-5-8" once the
        ' trailing dash is removed.
        If Not zl.Contains("-") Then
            Dim zl1 As String = String.Empty
            For i As Integer = 0 To zl.Length - 1
                zl1 &= zl(i) & "-"
                zl1 &= ds.Proiect.Rows(0)("numarOreStandard").ToString & "-"
            Next
            If zl1(zl1.Length - 1).Equals(Char.Parse("-")) Then
                zl1 = zl1.Remove(zl1.Length - 1)
            End If
            zl = zl1
        End If
        Dim zile As String = String.Empty
        zi = zl.Split("-"c)
        ' Collects the fields at even positions as weekday digits, so the default value yields
        ' "12345".
        For i As Integer = 0 To zi.Length / 2 - 1
            zile &= zi(i * 2)
        Next
        ' CStr on a DayOfWeek gives its numeric value, "0" for Sunday through "6" for Saturday,
        ' which is matched against the collected digits.
        If zile.IndexOf(CStr(d.DayOfWeek)) = -1 Then
            ' A weekday outside the list counts as working only if ds.Zile has a row for that date
            ' with tip 2 or 3. Example: a Saturday under the default list.
            If (Not ds Is Nothing) AndAlso ds.Zile.Select("zi=#" & utils.DateToString(d) & "# AND " & "(tip=2 OR tip=3)").Length > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            ' A listed weekday counts as non-working only if ds.Zile has a row for that date with
            ' tip 1.
            If (Not ds Is Nothing) AndAlso ds.Zile.Select("zi=#" & utils.DateToString(d) & "# AND " & "tip=1").Length > 0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' The Sunday-first order is what lets btnOK_Click compare a position directly with DayOfWeek.
    ''' </summary>
    Private Function SaptamanalCheckBoxZiSelectat() As String
        Dim zileSaptamana As String = String.Empty
        If cbDuminica.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If

        If cbLuni.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If

        If cbMarti.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If

        If cbMiercuri.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If

        If cbJoi.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If

        If cbVineri.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If

        If cbSambata.Checked Then
            zileSaptamana &= "1"
        Else
            zileSaptamana &= "0"
        End If
        Return zileSaptamana
    End Function

    ''' <summary>
    ''' MAX over every activity row with no filter, unlike IndexMaximInParinte. The Object result is
    ''' converted implicitly to DateTime.
    ''' </summary>
    Private Function CalculDSP() As DateTime
        Return ds.Activitate.Compute("MAX(dataSfarsit)", "")
    End Function

    ''' <summary>
    ''' Limited to siblings under codObiect with idSalvare 99. With no siblings the result is DBNull
    ''' and 0 is returned, so an appended summary gets index 1.
    ''' </summary>
    Private Function IndexMaximInParinte() As Integer
        Dim max As Object = ds.Activitate.Compute("MAX(indexInParent)", "idSalvare = 99 AND codObiect= " + codObiect.ToString)
        If IsDBNull(max) Then
            Return 0
        End If
        Return CInt(max)
    End Function

    ''' <summary>
    ''' Chooses by Name. rbOprire enables the count and disables the end date; the other button does
    ''' the reverse. The handler runs for both buttons whenever either one changes.
    ''' </summary>
    Private Sub rbO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStop.CheckedChanged, rbOprire.CheckedChanged
        Dim rbO As RadioButton = CType(sender, RadioButton)
        If rbO.Name.Equals("rbOprire") Then
            nudAp.Enabled = True
            dtpDS.Enabled = False
        Else
            nudAp.Enabled = False
            dtpDS.Enabled = True
        End If
    End Sub

    Private Sub AddActRec_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' inchid stays False after a failed OK, so any close, including the title-bar button, is
        ' refused until OK succeeds or Cancel is pressed.
        If Not inchid Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Clears the gate so the close goes through. Nothing is added to ds on this path.
        inchid = True
        Me.Close()
    End Sub
End Class
