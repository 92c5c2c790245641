' Imports a project saved as XML into a new project database and then opens it for editing.
' Choosing a file reads the XML into dsMPP and fills the name, scheduling mode and dates. OK packs
' the form values into a list and starts the background worker. The worker copies the template
' database, writes calendar exceptions and the project row by SQL, and builds activities, links
' and resources in PmDataSet. When the worker completes, PmDataSet is saved through the table
' adapters and the new project opens, so a file must be chosen before OK.
Imports GarneTo.PMDatasets
Imports System.IO
Imports System.Data.OleDb
Imports GarneTo.PMClase

Public Class ImportMPP
    ''' <summary>
    ''' Cancel closes the form only while this flag is False.
    ''' </summary>
    Dim ruleaza As Boolean = False
    ''' <summary>
    ''' These delegates let the worker thread reach the hidden rich text box through Invoke on the
    ''' UI thread.
    ''' </summary>
    Private Delegate Function GetTextRtfDelegate() As String
    Private Delegate Sub SetTextRtfDelegate(ByVal text As String)
    ''' <summary>
    ''' Holds the parsed XML. It is replaced on every file choice and is left empty when parsing
    ''' fails.
    ''' </summary>
    Dim dsMPP As DataSet
    Dim main As frmPrincipal
    Dim denumire As String
    Dim cale As String
    ''' <summary>
    ''' These flags and names are written by the worker and read by ProgressChanged to choose the
    ''' progress label text.
    ''' </summary>
    Dim importActivitati As Boolean = False
    Dim importResurse As Boolean = False
    Dim activitateaCurenta As String = String.Empty
    Dim resursaCurenta As String = String.Empty
    ''' <summary>
    ''' Number of days added to every imported task start date in DoWork.
    ''' </summary>
    Dim decalaj As Integer = 0

    Public Sub New(ByVal main As frmPrincipal)
        InitializeComponent()
        dsMPP = New DataSet
        Me.main = main
    End Sub

    Private Sub btnAlege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlege.Click
        ofdSelectie.Filter = "Fisiere XML(*.xml)|*.xml"
        If ofdSelectie.ShowDialog = Windows.Forms.DialogResult.OK Then
            tbCale.Text = ofdSelectie.FileName
            ' CreeazaDS replaces dsMPP, so the lookups below read the newly chosen file.
            CreeazaDS()
            ' A parse error or a file without a Project element clears the path, and OK then
            ' refuses to start.
            If dsMPP.Tables("Project") Is Nothing Then
                tbCale.Text = String.Empty
                Exit Sub
            End If
            ' Strips the text after the last dot of the project name, so "Casa.v2.mpp" becomes
            ' "Casa.v2".
            txtDenumire.Text = dsMPP.Tables("Project").Rows(0).Item("name").ToString.Substring(0, dsMPP.Tables("Project").Rows(0).Item("name").ToString.LastIndexOf("."))
            Dim tipCalcul As String = String.Empty
            ' ScheduleFromStart 0 selects index 1 (finish driven), any other value index 0.
            ' Setting the index also raises SelectedIndexChanged, which enables the matching date
            ' picker.
            If CInt(dsMPP.Tables("Project").Rows(0)("ScheduleFromStart").ToString) = 0 Then
                scheduleComboBox.SelectedIndex = 1
            Else
                scheduleComboBox.SelectedIndex = 0
            End If
            ' Assigning the pickers raises their ValueChanged handlers, which reset them to these
            ' same XML dates.
            dtpDataInceput.Value = CDate(dsMPP.Tables("Project").Rows(0).Item("StartDate"))
            dtpDataSfarsit.Value = CDate(dsMPP.Tables("Project").Rows(0).Item("FinishDate"))
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only the path text is checked; dsMPP already holds the data read when the file was
        ' chosen.
        If Not tbCale.Text.Trim.Equals(String.Empty) Then
            ' The buttons stay disabled because the form closes when the worker completes.
            btnOK.Enabled = False
            btnCancel.Enabled = False
            pbProgres.Visible = True
            denumire = txtDenumire.Text
            ' The template database is copied to this path in DoWork, and the path is used again
            ' in RunWorkerCompleted.
            cale = frmProiecte.CaleBazaDeDatePM & "\Main\" & denumire & ".mdb"
            Dim valBeneficiar As String
            Dim dataInceput, dataSfarsit As Date
            Dim valContractant As String
            Dim proiectant As String
            Dim tipCalcul As String = String.Empty
            ' Index 1 stores "DS" and index 0 stores "DI" in the project's tinContDIDS column.
            If scheduleComboBox.SelectedIndex = 1 Then
                tipCalcul = "DS"
            Else
                tipCalcul = "DI"
            End If
            dataInceput = dtpDataInceput.Value
            dataSfarsit = dtpDataSfarsit.Value
            ' Start-driven mode moves the start one day earlier (day 10 becomes day 9);
            ' finish-driven mode moves the finish one day later instead.
            If scheduleComboBox.SelectedIndex = 0 Then
                dataInceput = dataInceput.AddDays(-1)
            Else
                dataSfarsit = dataSfarsit.AddDays(1)
            End If
            valBeneficiar = txtBen.Text.Trim
            valContractant = txtExec.Text.Trim
            proiectant = txtProiectant.Text.Trim
            ' DoWork reads this list by position: 0 mode, 1 start, 2 finish, 3 beneficiar, 4
            ' contractant, 5 proiectant. Keep the order in step with DoWork.
            Dim params As ArrayList = New ArrayList
            params.Add(tipCalcul)
            params.Add(dataInceput)
            params.Add(dataSfarsit)
            params.Add(valBeneficiar)
            params.Add(valContractant)
            params.Add(proiectant)
            bgw.RunWorkerAsync(params)
        Else
            MessageBox.Show("Selectati un fisier!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Not ruleaza Then
            Me.Close()
        End If
    End Sub

    Private Sub CreeazaDS()
        dsMPP = New DataSet
        ' The stream is closed in Finally whether or not parsing succeeds.
        Dim fs As FileStream = New FileStream(tbCale.Text, FileMode.Open)
        Try
            dsMPP.ReadXml(fs)
        Catch ex As Exception
            ' An empty DataSet has no Project table, which makes btnAlege_Click clear the path.
            dsMPP = New DataSet
            MessageBox.Show(ex.Message, "Eroare import!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Off the UI thread, the call re-enters itself through Invoke so that the Else branch runs on
    ''' the UI thread. Used with SetTextRtf, it turns plain note text into RTF by assigning Text and
    ''' reading Rtf back.
    ''' </summary>
    Private Function GetTextRtf() As String
        If Me.InvokeRequired Then
            Return CStr(Me.Invoke(New GetTextRtfDelegate(AddressOf GetTextRtf)))
        Else
            Return rtbGhost.Rtf
        End If
    End Function

    Private Sub SetTextRtf(ByVal text As String)
        If Me.InvokeRequired Then
            Me.Invoke(New SetTextRtfDelegate(AddressOf SetTextRtf), New Object() {text})
        Else
            rtbGhost.Text = text
        End If
    End Sub

    ''' <summary>
    ''' Returns the hours for a date. A Zile row of tip 3 for that date wins; otherwise the hours
    ''' come from the project's weekday-hours pattern. Pairs are matched against DayOfWeek (Sunday
    ''' is 0), and 8 is returned when the weekday is absent.
    ''' </summary>
    Private Function NumarOreZiLucratoare(ByVal d As Date) As Integer
        Dim zileLucratoare As String = ""
        Dim rowsCuZiData() As DataRow = PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=3)")
        If rowsCuZiData.Length > 0 Then Return CInt(rowsCuZiData(0).Item("ore"))
        Dim numarOre As Integer = 8
        ' An empty pattern falls back to Monday to Friday at 8 hours.
        If IsDBNull(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
            zileLucratoare = "1-8-2-8-3-8-4-8-5-8"
        Else
            zileLucratoare = CStr(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare"))
        End If
        ' A pattern without dashes lists only weekday digits, each paired with numarOreStandard:
        ' "135" with 7 becomes "1-7-3-7-5-7".
        If zileLucratoare.Contains("-") = False Then
            Dim zileLucratoareNeprelucrate As String = String.Empty
            For i As Integer = 0 To zileLucratoare.Length - 1
                zileLucratoareNeprelucrate = zileLucratoareNeprelucrate & CStr(zileLucratoare.Chars(i)) & "-"
                zileLucratoareNeprelucrate = zileLucratoareNeprelucrate & PmDataSet.Tables("Proiect").Rows(0)("numarOreStandard").ToString & "-"
            Next
            ' Dropping the trailing dash keeps the split length even, so every weekday has an
            ' hours entry.
            If zileLucratoareNeprelucrate.Chars(zileLucratoareNeprelucrate.Length - 1).Equals(CChar("-")) Then zileLucratoareNeprelucrate = zileLucratoareNeprelucrate.Remove(zileLucratoareNeprelucrate.Length - 1)
            zileLucratoare = zileLucratoareNeprelucrate
        End If
        Dim zl() As String = zileLucratoare.Split(CChar("-"))
        ' The pair count comes from Length / 2; "1-8-2-8" has length 4, so i runs from 0 to 1.
        For i As Integer = 0 To CInt(zl.Length / 2 - 1)
            If Val(zl(i * 2)) = d.DayOfWeek Then
                numarOre = CInt(Val(zl(i * 2 + 1)))
                Exit For
            End If
        Next
        Return numarOre
    End Function

    ''' <summary>
    ''' Builds a digit string from the weekday entries of the pattern ("1-8-2-8-3-8-4-8-5-8" gives
    ''' "12345"). A weekday outside the pattern counts as working only if Zile marks the date tip 2
    ''' or 3. A weekday inside it is non-working only if Zile marks the date tip 1.
    ''' </summary>
    Function IsZiLucratoare(ByVal d As Date) As Boolean
        Dim zileLucratoare As String = ""
        If IsDBNull(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) Then
            zileLucratoare = "1-8-2-8-3-8-4-8-5-8"
        Else
            zileLucratoare = CStr(PmDataSet.Tables("Proiect").Rows(0).Item("zileLucratoare"))
        End If
        If zileLucratoare.Contains("-") = False Then
            Dim zileLucratoareNeprelucrate As String = String.Empty
            For i As Integer = 0 To zileLucratoare.Length - 1
                zileLucratoareNeprelucrate = zileLucratoareNeprelucrate & CStr(zileLucratoare.Chars(i)) & "-"
                zileLucratoareNeprelucrate = zileLucratoareNeprelucrate & PmDataSet.Tables("Proiect").Rows(0)("numarOreStandard").ToString & "-"
            Next
            If zileLucratoareNeprelucrate.Chars(zileLucratoareNeprelucrate.Length - 1).Equals(CChar("-")) Then zileLucratoareNeprelucrate = zileLucratoareNeprelucrate.Remove(zileLucratoareNeprelucrate.Length - 1)
            zileLucratoare = zileLucratoareNeprelucrate
        End If
        Dim zileLucratoareVector() As String
        zileLucratoareVector = zileLucratoare.Split(CChar("-"))

        Dim zilecuope As String = String.Empty
        For i As Integer = 0 To CInt(zileLucratoareVector.Length / 2 - 1)
            zilecuope = zilecuope & zileLucratoareVector(i * 2)
        Next

        If zilecuope.IndexOf(CStr(CInt(d.DayOfWeek))) = -1 Then
            ' These Zile lookups read the in-memory PmDataSet table, not the rows DoWork inserts
            ' by SQL into the new file.
            If PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=2 OR tip=3)").Length > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            If PmDataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND tip=1").Length > 0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Sums the working hours from di up to but excluding ds, comparing only calendar dates. Monday
    ''' to Wednesday under the default pattern gives 16.
    ''' </summary>
    Private Function CalculDurataOre(ByVal di As Date, ByVal ds As Date) As Integer
        Dim ore As Integer = 0
        While CDate(di.ToShortDateString) < CDate(ds.ToShortDateString)
            If IsZiLucratoare(di) Then
                ore = ore + NumarOreZiLucratoare(di)
            End If
            di = di.AddDays(1)
        End While
        Return ore
    End Function

    Private Sub bgw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        ' The template must be copied before the connection to the new file is opened.
        Fisier.CopiereFisier(Application.StartupPath & "\pm.mdb", cale, True)
        Dim cmdProiect As OleDbCommand
        Dim myConnection As OleDbConnection = DBUtils.ConnectionFromFile(cale)
        myConnection.Open()
        ' Finally closes the connection on any exception, and the exception then reaches
        ' RunWorkerCompleted as e.Error.
        Try
        Dim i As Integer
        Dim intervalulOreDeLucru As String = String.Empty
        ' Builds the weekday-hours pattern by summing whole hours over each interval for
        ' WeekDay_Id below 7. For example, 08:00-12:00 plus 13:00-17:00 gives 8 and appends
        ' "2-8-"; .Hours drops leftover minutes.
        For Each localDaytimeRow As DataRow In dsMPP.Tables("WorkingTimes").Select("")
            If Not Convert.IsDBNull(localDaytimeRow("WeekDay_Id")) Then
                If CInt(localDaytimeRow("WeekDay_Id").ToString) < 7 Then
                    Dim localTimesRows() As DataRow = dsMPP.Tables("WorkingTime").Select("WorkingTimes_Id = " & localDaytimeRow("WorkingTimes_Id").ToString)
                    Dim zi As Integer = 0
                    For Each localTimesRow As DataRow In localTimesRows
                        zi += (CDate(localTimesRow("ToTime")) - CDate(localTimesRow("FromTime"))).Hours
                    Next
                    intervalulOreDeLucru += localDaytimeRow("WeekDay_Id").ToString & "-" & zi.ToString & "-"
                End If
            End If
        Next
        ' Each exception period is expanded day by day, FromDate to ToDate inclusive. Non-working
        ' days get a Zile row of tip 1 with 0 hours; working days get tip 3 with the summed hours.
        ' Insert errors, such as a repeated date, are ignored.
        If Not dsMPP.Tables("TimePeriod") Is Nothing Then
            For Each timePeriodRow As DataRow In dsMPP.Tables("TimePeriod").Rows
                If bgw.CancellationPending Then
                    e.Cancel = True
                    Return
                End If
                Dim di, ds As Date
                di = CDate(timePeriodRow("FromDate"))
                ds = CDate(timePeriodRow("ToDate"))
                While di <= ds
                    If Not Convert.IsDBNull(timePeriodRow("WeekDay_Id")) Then
                        Dim localWeekDayRows() As DataRow = dsMPP.Tables("WeekDay").Select("WeekDay_Id = " & timePeriodRow("WeekDay_Id").ToString)
                        For Each localWeekDayRow As DataRow In localWeekDayRows
                            If CInt(localWeekDayRow("DayWorking")) = 0 Then
                                ' Dates are inlined between # delimiters as Access date literals,
                                ' formatted by Utils.DateToString.
                                Dim cmdZile As String = "INSERT INTO Zile (zi, tip, ore) VALUES (#" & Utils.DateToString(di) & "#, " & CStr(1) & ", " & CStr(0) & ")"
                                Dim rq As OleDbCommand = New OleDbCommand(cmdZile, myConnection)
                                Try
                                    rq.ExecuteNonQuery()
                                Catch exr As Exception
                                End Try
                            Else
                                Dim workTimeRows() As DataRow = dsMPP.Tables("WorkingTimes").Select("WeekDay_Id = " & timePeriodRow("WeekDay_Id").ToString)
                                For Each workTimeRow As DataRow In workTimeRows
                                    Dim timeRows() As DataRow = dsMPP.Tables("WorkingTime").Select("WorkingTimes_Id = " & workTimeRow("WorkingTimes_Id").ToString)
                                    Dim localTimes As Integer = 0
                                    For Each timeRow As DataRow In timeRows
                                        localTimes += (CDate(timeRow("ToTime")) - CDate(timeRow("FromTime"))).Hours
                                    Next
                                    Dim cmdZile As String = "INSERT INTO Zile (zi, tip, ore) VALUES (#" & Utils.DateToString(di) & "#, " & CStr(3) & ", " & CStr(localTimes) & ")"
                                    Dim rq As OleDbCommand = New OleDbCommand(cmdZile, myConnection)
                                    Try
                                        rq.ExecuteNonQuery()
                                    Catch exr As Exception
                                    End Try
                                Next
                            End If

                        Next
                    End If
                    di = di.AddDays(1)
                End While
            Next
        End If
        ' OleDb binds ? placeholders by position, so the AddWithValue calls must follow the ?
        ' order: name, beneficiar, contractant, proiectant, zileLucratoare, tinContDIDS. The
        ' parameter names themselves are ignored.
        cmdProiect = New OleDbCommand("INSERT INTO Proiect (denumireProiect, versiune, tip, dataInceput, dataSfarsit, beneficiar, contractant, proiectant, zileLucratoare, tinContDIDS, rezolutieGantt) Values (?, '268','PM', #" & Utils.DateToString(CDate(CType(e.Argument, ArrayList)(1).ToString)) & "#, #" & Utils.DateToString(CDate(CType(e.Argument, ArrayList)(2).ToString)) & "#, ?, ?, ?, ?, ?,'')", myConnection)
        cmdProiect.Parameters.AddWithValue("@denumireProiect", denumire)
        cmdProiect.Parameters.AddWithValue("@beneficiar", CType(e.Argument, ArrayList)(3).ToString)
        cmdProiect.Parameters.AddWithValue("@contractant", CType(e.Argument, ArrayList)(4).ToString)
        cmdProiect.Parameters.AddWithValue("@proiectant", CType(e.Argument, ArrayList)(5).ToString)
        ' Substring drops the trailing dash: "1-8-2-8-" becomes "1-8-2-8".
        cmdProiect.Parameters.AddWithValue("@zileLucratoare", intervalulOreDeLucru.Substring(0, intervalulOreDeLucru.Length - 1))
        cmdProiect.Parameters.AddWithValue("@tinContDIDS", CType(e.Argument, ArrayList)(0).ToString)
        cmdProiect.ExecuteNonQuery()
        ' Mirrors the project row into PmDataSet.Proiect. IsZiLucratoare and NumarOreZiLucratoare
        ' read the pattern from its first row, so this must precede the task loop.
        PmDataSet.Proiect.AddProiectRow(denumire, "268", "PM", CDate(CType(e.Argument, ArrayList)(1)), CDate(CType(e.Argument, ArrayList)(2)), 0, 0, CStr(CType(e.Argument, ArrayList)(5)), CStr(CType(e.Argument, ArrayList)(3)), CStr(CType(e.Argument, ArrayList)(4)), False, intervalulOreDeLucru.Substring(0, intervalulOreDeLucru.Length - 1), "0", 0, 0, 0, CStr(CType(e.Argument, ArrayList)(0)), String.Empty, CDate(Now.ToShortDateString), 8)
        ' Maps each new activity ID to the XML task ID, so predecessor links can be resolved
        ' afterwards.
        Dim dt As New DataTable()
        dt.Columns.Add("cpmID", GetType(Integer))
        dt.Columns.Add("mppID", GetType(Integer))
        ' i counts imported items from 1. Progress is (i-1)*100/(tasks+resources), so with 40
        ' tasks and 10 resources, i = 6 reports 10.
        i = 1
        For Each linieActivitate As DataRow In dsMPP.Tables("Task").Rows
            Me.activitateaCurenta = String.Empty
            Me.importActivitati = True
            Me.importResurse = False
            ' Unnamed tasks and outline "0", the project-level row, are skipped but still report
            ' progress.
            If Not linieActivitate.Item("Name").ToString.Equals(String.Empty) AndAlso Not linieActivitate.Item("OutlineNumber").Equals("0") Then
                i = i + 1
                Dim simbolp As String = linieActivitate.Item("OutlineNumber").ToString
                Dim poz As Integer = -1
                Dim pID As Integer = -1
                ' Outline "3" gives position 3 under parent 0. Outline "2.4" gives position 4
                ' under the activity whose symbol is "2", and that parent must already exist in
                ' PmDataSet.Activitate.
                If simbolp.Contains(".") = False Then
                    poz = CInt(simbolp)
                    pID = 0
                Else
                    poz = CInt(simbolp.Substring(simbolp.LastIndexOf(".") + 1))
                    simbolp = simbolp.Substring(0, simbolp.LastIndexOf("."))
                    ' The first column of the parent row is taken as its ID.
                    pID = CInt(CType(PmDataSet.Activitate, DataTable).Select("simbolActivitate = '" & simbolp.ToString & "'")(0).ItemArray(0))
                End If
                Dim act As Activitate = Activitate.NewActivitate(True, PmDataSet.Activitate)
                act.IndexInParent = poz
                act.CodObiect = pID
                act.SimbolActivitate = linieActivitate.Item("OutlineNumber").ToString
                act.CodWindoc = Activitate.GetCodWindocDS(PmDataSet.Activitate)
                Me.activitateaCurenta = linieActivitate.Item("Name").ToString
                act.Denumire = linieActivitate.Item("Name").ToString
                ' IDSalvare 99 matches the value passed to GetActivitate when links and resources
                ' reload these activities.
                act.IDSalvare = 99
                act.ProcentIncheiat = CInt(linieActivitate.Item("PercentComplete"))
                act.TipCalcul = 0
                ' The finish is moved one day later so it becomes exclusive: start day 1 and
                ' finish day 3 give day 4 and Durata 3.
                act.DataInceput = CDate(linieActivitate.Item("Start")).AddDays(decalaj)
                act.DataSfarsit = CDate(linieActivitate.Item("Finish")).AddDays(1)
                act.Durata = (act.DataSfarsit - act.DataInceput).Days
                ' The hours count depends on the Proiect row added above and on PmDataSet.Zile.
                act.DurataOre = CalculDurataOre(act.DataInceput, act.DataSfarsit)
                ' Notes go through the hidden rich text box, marshalled to the UI thread, to be
                ' stored as RTF.
                If dsMPP.Tables("Task").Columns.Contains("Notes") AndAlso Not linieActivitate.Item("Notes") Is Nothing Then
                    SetTextRtf(linieActivitate.Item("Notes").ToString)
                    act.Note = GetTextRtf()
                End If
                act.Salvare(False)
                dt.Rows.Add(New Object() {act.IDActivitate, linieActivitate.Item("ID")})
            End If
            ' Reported for every Task row, skipped ones included, using the current count.
            bgw.ReportProgress(CInt(((i - 1) * 100) / (CType(dsMPP.Tables("Task").Rows.Count + dsMPP.Tables("Resource").Rows.Count, Double))))
        Next
        ' The successor is found by the link's Task_Id in the map. It gets links only when no
        ' activity has it as codObiect, so activities with children receive none.
        If Not dsMPP.Tables("PredecessorLink") Is Nothing Then
            For Each linieLegaturi As DataRow In dsMPP.Tables("PredecessorLink").Rows
                Dim idpredecesor As Integer = CInt(dt.Select("mppID = " & linieLegaturi.Item("Task_Id").ToString)(0).Item("cpmID"))
                Dim localAct As Activitate = Activitate.GetActivitate(idpredecesor, True, PmDataSet.Activitate, False, False, 99)
                If (CType(PmDataSet.Activitate, DataTable).Select("codObiect = " & localAct.IDActivitate.ToString)).Length = 0 Then
                    Dim legatura As TipPrecedenta
                    ' Types 0 to 3 map to FS, SS, FF and SF; any other value leaves legatura at
                    ' its default.
                    Select Case CInt(linieLegaturi.Item("Type"))
                        Case 0
                            legatura = TipPrecedenta.FS
                        Case 1
                            legatura = TipPrecedenta.SS
                        Case 2
                            legatura = TipPrecedenta.FF
                        Case 3
                            legatura = TipPrecedenta.SF
                    End Select
                    ' Links name the predecessor by UID, while the map is keyed by the task ID
                    ' column, so UID is first converted to ID.
                    Dim CinPr As Integer = CInt(dsMPP.Tables("Task").Select("UID = " & linieLegaturi.Item("PredecessorUID").ToString)(0).Item("ID"))
                    idpredecesor = CInt(dt.Select("mppID = " & CStr(CinPr))(0).Item("cpmID"))
                    ' LinkLag is passed through unchanged as an integer.
                    localAct.Predecesori.Adauga(idpredecesor, legatura, CInt(linieLegaturi.Item("LinkLag")))
                    localAct.Salvare(False)
                End If
            Next
        End If
        ' Each named resource is created, and then every assignment carrying its UID attaches it,
        ' with quantity 0, to the activity whose symbol equals the assigned task's outline number.
        For Each linieResursa As DataRow In dsMPP.Tables("Resource").Rows
            Me.resursaCurenta = String.Empty
            Me.importActivitati = False
            Me.importResurse = True
            If dsMPP.Tables("Resource").Columns.Contains("Name") AndAlso Not linieResursa.Item("Name").ToString.Trim.Equals(String.Empty) Then
                i = i + 1
                Dim resursaNoua As Resursa = Resursa.NewResursa(True, PmDataSet.Resursa)
                Me.resursaCurenta = linieResursa.Item("Name").ToString
                resursaNoua.Denumire = linieResursa.Item("Name").ToString
                resursaNoua.IDSalvare = 99
                ' Type 0 maps to materials and 1 to labour or machines; other values leave the
                ' default type.
                Select Case CByte(linieResursa.Item("Type"))
                    Case 0
                        resursaNoua.Tip = TipResursa.materiale
                    Case 1
                        resursaNoua.Tip = TipResursa.manoperaOrMasini
                End Select
                resursaNoua.UM = "?"
                resursaNoua.Save()
                ' UIDs are compared as quoted strings in these filters.
                Dim rasignariDeAlocat() As DataRow = dsMPP.Tables("Assignment").Select("ResourceUID = '" & linieResursa.Item("UID").ToString & "'")
                For Each rasignare As DataRow In rasignariDeAlocat
                    Dim activitateMPP() As DataRow = dsMPP.Tables("Task").Select("UID = '" & rasignare.Item("TaskUID").ToString & "'")
                    If activitateMPP.Length > 0 Then
                        Dim activitateCPM() As DataRow = CType(PmDataSet.Activitate, DataTable).Select("simbolActivitate = '" & activitateMPP(0).Item("OutlineNumber").ToString & "'")
                        If activitateCPM.Length > 0 Then
                            Dim act As Activitate = Activitate.GetActivitate(CInt(activitateCPM(0).Item("idActivitate").ToString), True, PmDataSet.Activitate, True, False, 99)
                            act.Resurse.Ataseaza(resursaNoua.IDResursa, 0D)
                            act.Salvare(False)
                        End If
                    End If
                Next
            End If
            bgw.ReportProgress(CInt(((i - 1) * 100) / (CType(dsMPP.Tables("Task").Rows.Count + dsMPP.Tables("Resource").Rows.Count, Double))))
        Next
        Finally
            myConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and reads the worker's flags at that moment, so the label may name a
    ''' later item than the one that reported.
    ''' </summary>
    Private Sub bgw_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        If importActivitati Then
            lblInfo.Text = "Import activitatea..." & activitateaCurenta
        Else
            lblInfo.Text = "Import resursa..." & resursaCurenta
        End If
        pbProgres.Value = e.ProgressPercentage
    End Sub

    Private Sub bgw_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        ' On a worker error nothing is saved and the form closes.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Eroare import!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Return
        End If
        ' Every adapter is pointed at the new file before PmDataSet is written. Activities are
        ' saved first, then precedences, resources, days and attachments.
        Me.ActivitateTableAdapter.Connection = DBUtils.ConnectionFromFile(cale)
        Me.PrecedentaTableAdapter.Connection = DBUtils.ConnectionFromFile(cale)
        Me.ResursaTableAdapter.Connection = DBUtils.ConnectionFromFile(cale)
        Me.ZileTableAdapter.Connection = DBUtils.ConnectionFromFile(cale)
        Me.AtasataTableAdapter.Connection = DBUtils.ConnectionFromFile(cale)
        Me.ActivitateTableAdapter.Salvare(PmDataSet.Activitate)
        Me.PrecedentaTableAdapter.Update(PmDataSet.Precedenta)
        Me.ResursaTableAdapter.Update(PmDataSet.Resursa)
        Me.ZileTableAdapter.Update(PmDataSet.Zile)
        Me.AtasataTableAdapter.Update(PmDataSet.Atasata)
        ' The fields stay readable after Close, so the new project can still be opened with cale
        ' and denumire.
        Me.Close()
        Dim frmA As frmActivitati = New frmActivitati(frmProiecte.CaleBazaDeDatePM & "\Main\" & denumire & ".mdb", Me.main)
        frmA.MdiParent = Me.main.main
        frmA.Setari = Me.main.Setari
        ' The activities form is shown only if OpenProject succeeds.
        If frmA.OpenProject(Me.cale) Then frmA.Show()
    End Sub

    ''' <summary>
    ''' Start-driven mode allows editing the start date; finish-driven mode allows editing the
    ''' finish date.
    ''' </summary>
    Private Sub scheduleComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scheduleComboBox.SelectedIndexChanged
        If scheduleComboBox.SelectedIndex = 0 Then
            dtpDataInceput.Enabled = True
            dtpDataSfarsit.Enabled = False
        Else
            dtpDataInceput.Enabled = False
            dtpDataSfarsit.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change is reset at once to the XML StartDate, so the picker keeps the file's value. A
    ''' Project table must be present in dsMPP.
    ''' </summary>
    Private Sub dtpDataInceput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataInceput.ValueChanged
        Dim proposedDate As Date = CDate(dsMPP.Tables("Project").Rows(0).Item("StartDate"))
        dtpDataInceput.Value = proposedDate
    End Sub

    ''' <summary>
    ''' Any change is likewise reset to the XML FinishDate.
    ''' </summary>
    Private Sub dtpDataSfarsit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDataSfarsit.ValueChanged
        Dim proposedDate As Date = CDate(dsMPP.Tables("Project").Rows(0).Item("FinishDate"))
        dtpDataSfarsit.Value = proposedDate
    End Sub
End Class
