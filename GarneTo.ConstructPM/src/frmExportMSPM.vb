' Exports the saved activities of a pmDataSet to an XML project file. A browse handler picks a
' local destination. The export handler then flattens the activity tree, limited to rows with
' idSalvare 99, into a dsActivitatiExport task table, numbering tasks depth-first through a code
' map that is built first. Loader methods copy that table into NewDataSet tables: the project
' header, one base calendar, tasks with predecessor links, one resource, and assignments with
' daily timephased rows. After WriteXml, CorectareXML rereads the file as text, adjusts booleans,
' times and durations, inserts extra task elements, and writes the file back over itself.
Imports GarneTo.PMDatasets
Imports GarneTo.Utilitare
Imports System.Collections.Generic
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Modal form that receives its source dataset through the constructor; the Cancel button closes it
''' with DialogResult.Cancel.
''' </summary>
Public Class frmExportMSPM
    ''' <summary>
    ''' Source dataset passed to the constructor; every export step only reads from it through
    ''' Select and Compute.
    ''' </summary>
    Private _dsPM As pmDataSet
    Public Sub New(ByVal ds As pmDataSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _dsPM = ds
    End Sub

    ''' <summary>
    ''' Lets the user choose the destination file and stores the path in txtLocatieExport, which
    ''' btnExport_Click requires to be non-empty.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim saveDialog As New SaveFileDialog()
        saveDialog.InitialDirectory = "c:\"
        saveDialog.Filter = "XML Format|*.xml"
        saveDialog.Title = "Selectati fisierul in care se exporta activitatile"
        saveDialog.FileName = "MSPM.xml"

        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' A path containing two consecutive backslashes, such as a network path beginning with
            ' \\, is rejected with a warning and the text box keeps its previous value.
            If saveDialog.FileName.IndexOf("\\") = -1 Then
                Me.txtLocatieExport.Text = saveDialog.FileName
            Else
                MessageBox.Show("Fisierul destinatie trebuie sa fie pe calculatorul dvs", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

        ' The dialog is disposed on every path through the handler, including when the user
        ' cancels.
        saveDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the intermediate task table, fills the XML dataset from it, writes the file and then
    ''' post-processes it; CorectareXML must come after WriteXml because it reads the file just
    ''' written.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Dim dsMSPM As New NewDataSet
        Dim dsActivitatiPM As New dsActivitatiExport

        ' An empty path ends the export before any source data is read or any file is written.
        If Me.txtLocatieExport.Text = "" Then
            MessageBox.Show("Selectati locatia unde se va crea fisierul cu activitati!")
            Exit Sub
        End If

        ' The project name comes from the first Proiect row, so the source dataset must contain at
        ' least one.
        Dim dr As pmDataSet.ProiectRow = _dsPM.Proiect.Rows(0)
        ' Project start and finish are the earliest start and latest finish among activities with
        ' idSalvare 99; Compute aggregates only over the rows matching that filter.
        Dim dataInceputProiect As Date = Optim.getDateValue(_dsPM.Activitate.Compute( _
                                    "MIN(" + _dsPM.Activitate.dataInceputColumn.ColumnName + ")", _
                                    _dsPM.Activitate.idSalvareColumn.ColumnName + " = " + 99.ToString))
        Dim dataSfarsitProiect As Date = Optim.getDateValue(_dsPM.Activitate.Compute( _
                                             "MAX(" + _dsPM.Activitate.dataSfarsitColumn.ColumnName + ")", _
                                            _dsPM.Activitate.idSalvareColumn.ColumnName + " = " + 99.ToString))
        ' The start keeps its day but moves to 08:00, the beginning of the working day defined in
        ' incarcCalendar.
        dataInceputProiect = New Date(dataInceputProiect.Year, dataInceputProiect.Month, dataInceputProiect.Day, 8, 0, 0)
        ' The stored finish is treated as the day after the last working day: a finish on day 10
        ' becomes day 9 at 17:00. UpdateRow applies the same shift to every task.
        dataSfarsitProiect = New Date(dataSfarsitProiect.AddDays(-1).Year, dataSfarsitProiect.AddDays(-1).Month, dataSfarsitProiect.AddDays(-1).Day, 17, 0, 0)

        ' Single header row; incarcaProjectProprietati later reads its DataInceput and DataSfarsit
        ' as the project start and finish.
        dsActivitatiPM.Proiect.AddProiectRow(dr.denumireProiect, dataInceputProiect, dataSfarsitProiect)
        ' Root task with code 0 and level 0, flagged as a parent, with predecessor -666 meaning no
        ' link; incarcaTaskuri writes it without a Name and incarcaAssignment skips it because it
        ' is a parent.
        dsActivitatiPM.Task.AddTaskRow(0, dr.denumireProiect, "0", "0", 0, dataInceputProiect, dataSfarsitProiect, 0, 0, 0, 0, True, -666, "", 0, False)

        ' The whole code map is built before any task row, because a task's predecessor may appear
        ' later in the traversal and its number must already be known when the link is written.
        Dim dicCorespondentaCoduri As Dictionary(Of Integer, Integer) = getCorespondentaCoduri()

        Dim numarOreStandard As Integer = CType(_dsPM.Proiect.Rows(0), pmDataSet.ProiectRow).numarOreStandard

        ' The value read above is replaced, so each task's Durata is its duration multiplied by 24
        ' hours; a 3-day activity becomes a 72-hour span that serialises as P3D, which
        ' CorectareXML turns into PT24H0M0S.
        numarOreStandard = 24

        'Primul nivel de activitati il consideram daca codObiect = 0
        Dim drActivitateCurent As pmDataSet.ActivitateRow
        ' Top-level activities have codObiect 0; this filter, without a sort, is the same one
        ' getCorespondentaCoduri walks, so rows are added in the order their numbers were
        ' assigned.
        For Each drActivitateCurent In _dsPM.Activitate.Select(_dsPM.Activitate.codObiectColumn.ColumnName + " = 0 AND " _
                                                               + _dsPM.Activitate.idSalvareColumn.ColumnName + " = " + 99.ToString)
            UpdateRow(CType(drActivitateCurent, pmDataSet.ActivitateRow), _dsPM.Activitate, dsActivitatiPM, dicCorespondentaCoduri, numarOreStandard, 0)
        Next
        dsActivitatiPM.AcceptChanges()

        'Incarca datele in fisierul XML
        incarcaProjectProprietati(dsActivitatiPM.Proiect, dsMSPM)
        ' The calendar built here gets UID 1, the value the project header stores in CalendarUID.
        incarcCalendar(dsMSPM)
        ' Tasks are written in the intermediate table's row order: the root first, then activities
        ' depth-first.
        incarcaTaskuri(dsActivitatiPM.Task, dsMSPM)
        incarcaResource_Generica(dsActivitatiPM.Task, dsMSPM)
        ' Assignments reuse each leaf task's code as their id and UID.
        incarcaAssignment(dsActivitatiPM.Task, dsMSPM)
        dsMSPM.AcceptChanges()
        ' WriteXml overwrites the chosen file; CorectareXML then reads it back and rewrites it in
        ' place.
        dsMSPM.WriteXml(Me.txtLocatieExport.Text)

        CorectareXML(Me.txtLocatieExport.Text)

        MessageBox.Show("Export terminat cu succes!")
    End Sub

    ''' <summary>
    ''' Numbers every activity with idSalvare 99 that is reachable from the top level, depth-first
    ''' and starting at 1; for a top-level A with children B and C in indexInParent order, the map
    ''' is A→1, B→2, C→3.
    ''' </summary>
    Private Function getCorespondentaCoduri() As Dictionary(Of Integer, Integer)
        Dim contorCurent As Integer
        Dim corespondenta As New Dictionary(Of Integer, Integer)

        ' The -666 entry maps the no-predecessor sentinel to itself, so UpdateRow can look up
        ' corespondenta(predecesor) without a special case.
        corespondenta.Add(-666, -666)
        Dim drActivitateCurent As pmDataSet.ActivitateRow
        For Each drActivitateCurent In _dsPM.Activitate.Select(_dsPM.Activitate.codObiectColumn.ColumnName + " = 0 AND " _
                                                               + _dsPM.Activitate.idSalvareColumn.ColumnName + " = " + 99.ToString)
            getCorespondentaCod(CType(drActivitateCurent, pmDataSet.ActivitateRow), _dsPM.Activitate, contorCurent, corespondenta)
        Next

        Return corespondenta
    End Function

    ''' <summary>
    ''' Pre-order step: the activity takes the next number before its children, so a parent always
    ''' has a lower number than its descendants. contorCurent is ByRef so the count carries across
    ''' sibling subtrees, and Dictionary.Add throws if the same id is reached twice.
    ''' </summary>
    Private Sub getCorespondentaCod(ByVal dr As pmDataSet.ActivitateRow, ByVal dtActivitati As pmDataSet.ActivitateDataTable, ByRef contorCurent As Integer, ByRef corespondenta As Dictionary(Of Integer, Integer))
        contorCurent += 1
        corespondenta.Add(dr.idActivitate, contorCurent)

        Dim drActivitateCurent As pmDataSet.ActivitateRow
        ' Children are ordered by indexInParent, the same order UpdateRow uses, which keeps task
        ' codes ascending in the output.
        For Each drActivitateCurent In dtActivitati.Select(dtActivitati.codObiectColumn.ColumnName + " = " + dr.idActivitate.ToString() + " AND " _
                                                           + dtActivitati.idSalvareColumn.ColumnName + " = " + 99.ToString, dtActivitati.indexInParentColumn.ColumnName)
            getCorespondentaCod(CType(drActivitateCurent, pmDataSet.ActivitateRow), dtActivitati, contorCurent, corespondenta)
        Next
    End Sub

    ''' <summary>
    ''' Adds one task row for the activity and then recurses into its children, mirroring
    ''' getCorespondentaCod so that each row's code is its position in the traversal. Only the Task
    ''' table of dsActivitatiPM is written.
    ''' </summary>
    Private Sub UpdateRow(ByVal dr As pmDataSet.ActivitateRow, ByVal dtActivitati As pmDataSet.ActivitateDataTable, ByRef dsActivitatiPM As dsActivitatiExport, ByVal corespondenta As Dictionary(Of Integer, Integer), ByVal numarOreStandard As Integer, ByVal nivel As Long)
        ' nivel becomes the outline level: top-level activities get 1 because the root task holds
        ' 0.
        nivel += 1
        ' Links are looked up with this activity as the successor; only the first matching link is
        ' exported.
        Dim drPrecedenta() As DataRow = _dsPM.Precedenta.Select(_dsPM.Precedenta.idActivitateColumn.ColumnName + " = " + dr.idActivitate.ToString() + " AND " _
                                                                + _dsPM.Precedenta.idSalvareColumn.ColumnName + " = " + 99.ToString())

        Dim predecesor As Integer
        Dim intarziere As Long
        Dim tipRelatie As String

        ' Without a link, the sentinel -666 goes through the code map unchanged, and
        ' incarcaTaskuri then writes no PredecessorLink.
        If drPrecedenta.Length = 0 Then
            predecesor = -666
            intarziere = 0
            tipRelatie = ""
        Else
            Dim drRelatie As pmDataSet.PrecedentaRow = drPrecedenta(0)
            predecesor = drRelatie.idPredecesor
            ' The stored lag is multiplied by 8 × 60 × 10, so a lag of 2 becomes 9600;
            ' incarcaTaskuri writes this value unchanged as LinkLag.
            intarziere = drRelatie.intarziere * 8 * 60 * 10
            ' tipPrecedenta must be 1 to 4; any other value shows an error box and yields an empty
            ' type, which incarcaTaskuri writes as link type 1.
            tipRelatie = getTipRelatieString(drRelatie.tipPrecedenta)
        End If

        ' Read through the untyped indexer by column name, so a null symbol becomes an empty
        ' string instead of throwing from the typed property.
        Dim simbol As String = dr(dtActivitati.simbolActivitateColumn.ColumnName).ToString

        ' Arguments follow the typed AddTaskRow column order. WBScurent is the last dot-separated
        ' segment of the symbol, so 1.2.3 gives 3 and a symbol without a dot is kept whole. The
        ' parent flag is true when any child with idSalvare 99 exists. Dates get the same 08:00
        ' and previous-day 17:00 rule as the project. corespondenta(predecesor) throws if the
        ' predecessor is not among the numbered activities.
        dsActivitatiPM.Task.AddTaskRow(corespondenta(dr.idActivitate), dr.denumire, simbol, simbol.Substring(simbol.LastIndexOf(".") + 1), nivel, _
                        New Date(dr.dataInceput.Year, dr.dataInceput.Month, dr.dataInceput.Day, 8, 0, 0), New Date(dr.dataSfarsit.AddDays(-1).Year, dr.dataSfarsit.AddDays(-1).Month, dr.dataSfarsit.AddDays(-1).Day, 17, 0, 0), _
                          dr.durata * numarOreStandard, 0, dr.procentIncheiat, Math.Round(Math.Round(dr.nrOreMan * dr.procentIncheiat / 100, 0)), _
                          _dsPM.Activitate.Select(_dsPM.Activitate.codObiectColumn.ColumnName + " = " + dr.idActivitate.ToString() + " AND " _
                                                               + _dsPM.Activitate.idSalvareColumn.ColumnName + " = " + 99.ToString).Length > 0, corespondenta(predecesor), tipRelatie, intarziere, dr.critica)

        Dim drActivitateCurent As pmDataSet.ActivitateRow
        ' Children are visited only after the parent row has been added, in indexInParent order,
        ' each receiving the parent's incremented level.
        For Each drActivitateCurent In dtActivitati.Select(dtActivitati.codObiectColumn.ColumnName + " = " + dr.idActivitate.ToString() + " AND " _
                                                           + dtActivitati.idSalvareColumn.ColumnName + " = " + 99.ToString, dtActivitati.indexInParentColumn.ColumnName)
            UpdateRow(CType(drActivitateCurent, pmDataSet.ActivitateRow), dtActivitati, dsActivitatiPM, corespondenta, numarOreStandard, nivel)
        Next
    End Sub

    ''' <summary>
    ''' Builds a dotted prefix from the activity's ancestors by following codObiect to idActivitate,
    ''' with the root first. For root R, parent P and the activity, it returns R's symbol, a dot,
    ''' P's symbol and a dot, and adds 2 to nivel. Recursion stops with an empty string when no row
    ''' has the codObiect as its id.
    ''' </summary>
    Private Shared Function getWBS(ByVal dr As pmDataSet.ActivitateRow, ByVal dtActivitati As pmDataSet.ActivitateDataTable, ByRef nivel As Long) As String
        Dim drParinteActivitate() As DataRow = dtActivitati.Select(dtActivitati.idActivitateColumn.ColumnName + " = " + dr.codObiect.ToString)
        If drParinteActivitate.Length = 0 Then
            Return String.Empty
        End If
        Dim drParinte As pmDataSet.ActivitateRow = drParinteActivitate(0)
        nivel += 1
        Return getWBS(drParinte, dtActivitati, nivel) + drParinte.simbolActivitate + "."
    End Function

    ''' <summary>
    ''' Closes with DialogResult.Cancel; the export handler shows a message but leaves DialogResult
    ''' unset.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "Incarcare Project Proprietati"
    ''' <summary>
    ''' Writes the single project header row with fixed settings; only the start, finish, author,
    ''' manager and the creation, saved and current dates vary between exports.
    ''' </summary>
    Private Sub incarcaProjectProprietati(ByVal dtProiect As dsActivitatiExport.ProiectDataTable, ByRef dsMSPM As NewDataSet)
        Dim drProject As NewDataSet.ProjectRow = dsMSPM.Project.NewProjectRow
        ' Project_Id 1 is the value that the calendar, task, resource and assignment container
        ' rows all carry.
        drProject.Project_Id = 1
        drProject.SaveVersion = 1
        drProject.Name = "ISDP"
        drProject.Title = "ISDP"
        ' Author and manager are set to the logged-on Windows user name.
        drProject.Author = System.Environment.UserName
        drProject.Manager = System.Environment.UserName
        drProject.CreationDate = Today
        drProject.LastSaved = Today
        drProject.ScheduleFromStart = True
        ' Start and finish come from the only row btnExport_Click adds to the intermediate Proiect
        ' table.
        drProject.StartDate = CType(dtProiect.Select()(0)("DataInceput"), Date)
        drProject.FinishDate = CType(dtProiect.Select()(0)("DataSfarsit"), Date)
        drProject.FYStartDate = 1
        drProject.CriticalSlackLimit = 0
        drProject.CurrencyDigits = 2
        drProject.CurrencySymbol = "lei"
        drProject.CurrencyCode = "RON"
        drProject.CurrencySymbolPosition = 3
        ' Points at the Standard calendar that incarcCalendar creates with UID 1.
        drProject.CalendarUID = 1
        ' Only the time of day matters in these two values; CorectareXML replaces both lines with
        ' fixed 08:00:00 and 17:00:00 elements.
        drProject.DefaultStartTime = New Date(2000, 1, 1, 8, 0, 0)
        drProject.DefaultFinishTime = New Date(2000, 1, 1, 17, 0, 0)
        ' 480 minutes equals the two 4-hour intervals per working day in incarcCalendar, and 2400
        ' equals five such days.
        drProject.MinutesPerDay = 480
        drProject.MinutesPerWeek = 2400
        drProject.DaysPerMonth = 20
        drProject.DefaultTaskType = 0
        drProject.DefaultFixedCostAccrual = 3
        drProject.DefaultStandardRate = 0.0
        drProject.DefaultOvertimeRate = 0.0
        drProject.DurationFormat = 7
        drProject.WorkFormat = 2
        drProject.EditableActualCosts = False
        drProject.HonorConstraints = False
        drProject.InsertedProjectsLikeSummary = True
        drProject.MultipleCriticalPaths = False
        drProject.NewTasksEffortDriven = False
        drProject.NewTasksEstimated = True
        drProject.SplitsInProgressTasks = True
        drProject.SpreadActualCost = False
        drProject.SpreadPercentComplete = False
        drProject.TaskUpdatesResource = True
        drProject.FiscalYearStart = False
        drProject.WeekStartDay = 1
        drProject.MoveCompletedEndsBack = False
        drProject.MoveRemainingStartsBack = False
        drProject.MoveRemainingStartsForward = False
        drProject.MoveCompletedEndsForward = False
        drProject.BaselineForEarnedValue = 0
        drProject.AutoAddNewResourcesAndTasks = True
        drProject.CurrentDate = Today
        drProject.MicrosoftProjectServerURL = True
        drProject.Autolink = False
        drProject.NewTaskStartDate = 1
        drProject.DefaultTaskEVMethod = 0
        drProject.ProjectExternallyEdited = False
        drProject.ExtendedCreationDate = New Date(1984, 1, 1, 0, 0, 0)
        drProject.ActualsInSync = True
        drProject.RemoveFileProperties = False
        drProject.AdminProject = False
        drProject.UID = "0"
        dsMSPM.Project.AddProjectRow(drProject)
    End Sub

    ''' <summary>
    ''' Builds one base calendar named Standard under a Calendars container. Week day types 1 and 7
    ''' are non-working, and types 2 to 6 work 08:00–12:00 and 13:00–17:00, eight hours a day. The
    ''' _Id columns chain the nested rows: the container to the calendar, the calendar to WeekDays,
    ''' the days to WorkingTimes, and those to the intervals.
    ''' </summary>
    Private Sub incarcCalendar(ByRef dsMSPM As NewDataSet)
        ' Uses the untyped NewRow and relies on an implicit conversion to the typed row.
        Dim drCalendars As NewDataSet.CalendarsRow = dsMSPM.Calendars.NewRow
        drCalendars.Calendars_Id = 1
        drCalendars.Project_Id = 1
        dsMSPM.Calendars.AddCalendarsRow(drCalendars)

        Dim drCalendar As NewDataSet.CalendarRow = dsMSPM.Calendar.NewRow
        drCalendar.UID = 1
        drCalendar.Calendar_Id = 1
        drCalendar.Calendars_Id = 1
        drCalendar.Name = "Standard"
        drCalendar.IsBaseCalendar = True
        drCalendar.BaseCalendarUID = -1
        dsMSPM.Calendar.AddCalendarRow(drCalendar)

        Dim drWeekDays As NewDataSet.WeekDaysRow = dsMSPM.WeekDays.NewWeekDaysRow
        drWeekDays.Calendar_Id = 1
        drWeekDays.WeekDays_Id = 1
        dsMSPM.WeekDays.AddWeekDaysRow(drWeekDays)

        Dim drWeekDay As NewDataSet.WeekDayRow = dsMSPM.WeekDay.NewWeekDayRow
        drWeekDay.DayType = 1
        drWeekDay.DayWorking = False
        drWeekDay.WeekDay_Id = 1
        drWeekDay.WeekDays_Id = 1
        dsMSPM.WeekDay.AddWeekDayRow(drWeekDay)
        Dim zi As Integer
        ' Day types 2 to 6 are working days; zi serves as both the WeekDay id and the WorkingTimes
        ' id, so each day's intervals attach to the matching day.
        For zi = 2 To 6
            drWeekDay = dsMSPM.WeekDay.NewWeekDayRow
            drWeekDay.DayType = zi
            drWeekDay.DayWorking = True
            drWeekDay.WeekDay_Id = zi
            drWeekDay.WeekDays_Id = 1
            dsMSPM.WeekDay.AddWeekDayRow(drWeekDay)

            'Intervalul de lucru pentru fiecare zi in parte
            Dim drWorkingTimes As NewDataSet.WorkingTimesRow = dsMSPM.WorkingTimes.NewWorkingTimesRow
            drWorkingTimes.WorkingTimes_Id = zi
            drWorkingTimes.WeekDay_Id = zi
            dsMSPM.WorkingTimes.AddWorkingTimesRow(drWorkingTimes)

            ' CorectareXML later strips the date and offset from FromTime and ToTime lines,
            ' leaving only the clock time.
            Dim drWorkingTime As NewDataSet.WorkingTimeRow = dsMSPM.WorkingTime.NewWorkingTimeRow

            'De la 08:00 - 12:00
            drWorkingTime.FromTime = New Date(Today.Year, Today.Month, Today.Day, 8, 0, 0)
            drWorkingTime.ToTime = New Date(Today.Year, Today.Month, Today.Day, 12, 0, 0)
            drWorkingTime.WorkingTimes_Id = zi
            dsMSPM.WorkingTime.AddWorkingTimeRow(drWorkingTime)

            'De la 13:00 - 17:00
            drWorkingTime = dsMSPM.WorkingTime.NewWorkingTimeRow
            drWorkingTime.FromTime = New Date(Today.Year, Today.Month, Today.Day, 13, 0, 0)
            drWorkingTime.ToTime = New Date(Today.Year, Today.Month, Today.Day, 17, 0, 0)
            drWorkingTime.WorkingTimes_Id = zi
            dsMSPM.WorkingTime.AddWorkingTimeRow(drWorkingTime)
        Next

        ' Day type 7 ends the week as non-working, like day type 1.
        drWeekDay = dsMSPM.WeekDay.NewWeekDayRow
        drWeekDay.DayType = 7
        drWeekDay.DayWorking = False
        drWeekDay.WeekDay_Id = 7
        drWeekDay.WeekDays_Id = 1
        dsMSPM.WeekDay.AddWeekDayRow(drWeekDay)
    End Sub
#End Region

#Region "Incarcare Task-uri"
    ''' <summary>
    ''' Writes one Task element per row of the intermediate table, plus a PredecessorLink for each
    ''' row that has a predecessor. Task_Id, UID and ID all hold the sequential code, so
    ''' PredecessorUID values refer directly to other tasks' UIDs.
    ''' </summary>
    Private Sub incarcaTaskuri(ByVal dtTask As DataTable, ByRef dsMSPM As NewDataSet)
        Dim drTasks As NewDataSet.TasksRow = dsMSPM.Tasks.NewTasksRow
        drTasks.Project_Id = 1
        drTasks.Tasks_Id = 1
        dsMSPM.Tasks.AddTasksRow(drTasks)

        Dim drRowTask As DataRow
        For Each drRowTask In dtTask.Rows
            Dim drTask As NewDataSet.TaskRow = dsMSPM.Task.NewTaskRow
            drTask.Tasks_Id = 1
            drTask.Task_Id = CType(drRowTask("codTask"), Integer)
            drTask.UID = CType(drRowTask("codTask"), Long)
            drTask.ID = CType(drRowTask("codTask"), Long)
            ' The root task with code 0 is written without a Name.
            If CType(drRowTask("codTask"), Integer) <> 0 Then
                drTask.Name = drRowTask("Denumire").ToString.Trim
            End If
            drTask.Type = 1
            drTask.CreateDate = CType(drRowTask("DataInceput"), Date)
            drTask.WBS = drRowTask("WBS").ToString
            drTask.WBSLevel = drRowTask("WBScurent").ToString
            drTask.OutlineNumber = drRowTask("WBS").ToString
            drTask.OutlineLevel = CType(drRowTask("Nivel"), Long)
            drTask.Priority = 500
            drTask.Start = CType(drRowTask("DataInceput"), Date)
            drTask.Finish = CType(drRowTask("DataSfarsit"), Date)
            ' Durata is in hours, because UpdateRow multiplies days by 24; a 3-day task becomes a
            ' 3-day TimeSpan that CorectareXML later turns into PT24H0M0S.
            drTask.Duration = New TimeSpan(drRowTask("Durata"), 0, 0)
            If CType(drRowTask("EsteParinte"), Boolean) Then
                drTask.DurationFormat = 21
            Else
                drTask.DurationFormat = 21
            End If
            ' Work is the OreManopera column taken as whole hours.
            drTask.Work = New TimeSpan(drRowTask("OreManopera"), 0, 0)
            drTask.ResumeValid = False
            drTask.EffortDriven = False
            drTask.Recurring = False
            drTask.OverAllocated = False
            drTask.Estimated = False
            drTask.Milestone = False
            drTask.Summary = CType(drRowTask("EsteParinte"), Boolean)
            drTask.Critical = CType(drRowTask("EsteCritic"), Boolean)
            drTask.IsSubproject = False
            drTask.IsSubprojectReadOnly = False
            drTask.ExternalTask = False
            drTask.EarlyStart = CType(drRowTask("DataInceput"), Date)
            drTask.EarlyFinish = CType(drRowTask("DataSfarsit"), Date)
            drTask.LateStart = CType(drRowTask("DataInceput"), Date)
            drTask.LateFinish = CType(drRowTask("DataSfarsit"), Date)
            drTask.StartVariance = 0
            drTask.FinishVariance = 0
            drTask.WorkVariance = CType(drRowTask("OreManopera"), Single) * 600000
            drTask.FreeSlack = 0
            drTask.TotalSlack = 0
            drTask.FixedCost = 0
            drTask.FixedCostAccrual = "3"
            drTask.PercentComplete = CType(drRowTask("ProcentRealizat"), Long)
            drTask.PercentWorkComplete = CType(drRowTask("ProcentRealizat"), Long)
            drTask.Cost = 0
            drTask.OvertimeCost = 0
            drTask.OvertimeWork = New TimeSpan(0, 0, 0)
            drTask.ActualDuration = New TimeSpan(drRowTask("OreRealizat"), 0, 0)
            drTask.ActualCost = 0
            drTask.ActualOvertimeCost = 0
            ' The zero branch writes no actual work.
            If CType(drRowTask("ProcentRealizat"), Long) = 0 Then
                drTask.ActualWork = New TimeSpan(0, 0, 0)
            Else
                ' Done work is OreManopera × ProcentRealizat / 100, truncated toward zero: 40
                ' hours at 25% gives 10 hours, and 10 hours at 33% gives 3.
                drTask.ActualWork = New TimeSpan(Fix(CType(drRowTask("OreManopera"), Integer) * CType(drRowTask("ProcentRealizat"), Integer) / 100), 0, 0)
            End If
            drTask.ActualOvertimeWork = New TimeSpan(0, 0, 0)
            drTask.RegularWork = New TimeSpan(drRowTask("OreManopera"), 0, 0)
            ' Remaining duration is Durata minus OreRealizat, in hours.
            drTask.RemainingDuration = New TimeSpan(CType(drRowTask("Durata"), Integer) - CType(drRowTask("OreRealizat"), Integer), 0, 0)
            drTask.RemainingCost = 0
            ' Remaining work is Durata minus the done work computed as above: Durata 48 with
            ' OreManopera 40 at 25% gives 48 − 10 = 38 hours.
            If CType(drRowTask("ProcentRealizat"), Long) = 0 Then
                drTask.RemainingWork = New TimeSpan(CType(drRowTask("Durata"), Integer), 0, 0)
            Else
                drTask.RemainingWork = New TimeSpan(CType(drRowTask("Durata"), Integer) - Fix(CType(drRowTask("OreManopera"), Integer) * CType(drRowTask("ProcentRealizat"), Integer) / 100), 0, 0)
            End If

            drTask.RemainingOvertimeCost = 0
            drTask.RemainingOvertimeWork = New TimeSpan(0, 0, 0)
            drTask.ACWP = 0
            drTask.CV = 0
            drTask.ConstraintType = 0
            drTask.CalendarUID = -1
            drTask.LevelAssignments = True
            drTask.LevelingCanSplit = True
            drTask.LevelingDelay = 0
            drTask.LevelingDelayFormat = 8
            drTask.IgnoreResourceCalendar = False
            drTask.HideBar = False
            drTask.Rollup = False
            drTask.BCWS = 0
            drTask.BCWP = 0
            drTask.PhysicalPercentComplete = 0
            drTask.EarnedValueMethod = 0
            ' Summary tasks are written with IsPublished False and leaf tasks with True.
            drTask.IsPublished = IIf(CType(drRowTask("EsteParinte"), Boolean), "False", "True")
            drTask.CommitmentType = 0
            dsMSPM.Task.AddTaskRow(drTask)

            ' -666 is the no-predecessor sentinel set in UpdateRow.
            If CType(drRowTask("Predecesor"), Integer) <> -666 Then
                Dim drPredecesor As NewDataSet.PredecessorLinkRow = dsMSPM.PredecessorLink.NewPredecessorLinkRow
                drPredecesor.Task_Id = drTask.Task_Id
                ' UpdateRow already mapped this value to the predecessor's task code, so it
                ' matches that task's UID.
                drPredecesor.PredecessorUID = CType(drRowTask("Predecesor"), Long)
                Dim tipRelatie As Long = 1
                ' Translates the two-letter type into the link codes written to the file. These
                ' are not the 1–4 source codes decoded by getTipRelatieString. An empty or unknown
                ' type keeps the default 1, the same code as FS.
                Select Case drRowTask("TipRelatie").ToString
                    Case "FS"
                        tipRelatie = 1
                    Case "FF"
                        tipRelatie = 0
                    Case "SS"
                        tipRelatie = 3
                    Case "SF"
                        tipRelatie = 2
                End Select
                drPredecesor.Type = tipRelatie
                drPredecesor.CrossProject = False
                ' Intarziere already holds the lag multiplied by 8 × 60 × 10 in UpdateRow.
                drPredecesor.LinkLag = CType(drRowTask("Intarziere"), Long)
                drPredecesor.LagFormat = 7
                dsMSPM.PredecessorLink.AddPredecessorLinkRow(drPredecesor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inverse of getTipRelatieString. An unknown string shows an error box with the stack trace
    ''' and, since that branch has no Return, the function returns 0.
    ''' </summary>
    Private Shared Function getTipRelatieNumeric(ByVal tip As String) As Int16
        Select Case tip
            Case "FS"
                Return 1
            Case "FF"
                Return 2
            Case "SF"
                Return 3
            Case "SS"
                Return 4
            Case Else
                MessageBox.Show("Valoare neprevazuta: " + tip + vbCrLf + Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Select
    End Function

    ''' <summary>
    ''' Decodes the source precedence type 1–4 into a two-letter code; any other value shows an
    ''' error box with the stack trace and returns an empty string.
    ''' </summary>
    Private Shared Function getTipRelatieString(ByVal tip As Int16) As String
        Select Case tip
            Case 1
                Return "FS"
            Case 2
                Return "FF"
            Case 3
                Return "SF"
            Case 4
                Return "SS"
            Case Else
                MessageBox.Show("Valoare neprevazuta: " + tip.ToString + vbCrLf + Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return String.Empty
        End Select
    End Function
#End Region

#Region "Incarcare resource generica"
    ''' <summary>
    ''' Adds a Resources container and one resource with UID 0, no rates and zero work.
    ''' </summary>
    Private Sub incarcaResource_Generica(ByVal dtTask As DataTable, ByRef dsMSPM As NewDataSet)
        Dim drGeneric As NewDataSet.ResourcesRow = dsMSPM.Resources.NewResourcesRow
        drGeneric.Project_Id = 1
        drGeneric.Resources_Id = 1
        dsMSPM.Resources.AddResourcesRow(drGeneric)

        Dim drResource As NewDataSet.ResourceRow = dsMSPM.Resource.NewResourceRow
        drResource.Resources_Id = 1
        drResource.Resource_Id = 1
        drResource.UID = 0
        drResource.ID = 0
        drResource.Type = 1
        drResource.WorkGroup = 0
        drResource.MaxUnits = 1.0
        drResource.PeakUnits = 0.0
        drResource.OverAllocated = False
        drResource.CanLevel = True
        drResource.AccrueAt = 3
        drResource.Work = New TimeSpan(0, 0, 0)
        drResource.RegularWork = New TimeSpan(0, 0, 0)
        drResource.OvertimeWork = New TimeSpan(0, 0, 0)
        drResource.ActualWork = New TimeSpan(0, 0, 0)
        drResource.RemainingWork = New TimeSpan(0, 0, 0)
        drResource.ActualOvertimeWork = New TimeSpan(0, 0, 0)
        drResource.RemainingOvertimeWork = New TimeSpan(0, 0, 0)
        drResource.PercentWorkComplete = 0
        drResource.StandardRate = 0
        drResource.StandardRateFormat = 2
        drResource.Cost = 0
        drResource.OvertimeRate = 0
        drResource.OvertimeRateFormat = 2
        drResource.OvertimeCost = 0
        drResource.CostPerUse = 0
        drResource.ActualCost = 0
        drResource.ActualOvertimeCost = 0
        drResource.RemainingCost = 0
        drResource.RemainingOvertimeCost = 0
        drResource.WorkVariance = 0
        drResource.CostVariance = 0
        drResource.SV = 0
        drResource.CV = 0
        drResource.ACWP = 0
        drResource.CalendarUID = 2
        drResource.BCWS = 0.0
        drResource.BCWP = 0.0
        drResource.IsGeneric = False
        drResource.IsInactive = False
        drResource.IsEnterprise = False
        drResource.BookingType = 0
        drResource.CreationDate = Today
        drResource.IsCostResource = False
        drResource.IsBudget = False
        dsMSPM.Resource.AddResourceRow(drResource)
    End Sub
#End Region

#Region "Assigment"
    ''' <summary>
    ''' Adds one assignment per leaf task and, for tasks with a positive Durata, one timephased row
    ''' per calendar day of the task. Parent tasks, including the root with code 0, get no
    ''' assignment.
    ''' </summary>
    Private Sub incarcaAssignment(ByVal dtTask As DataTable, ByRef dsMSPM As NewDataSet)
        Dim drAssigments As NewDataSet.AssignmentsRow = dsMSPM.Assignments.NewAssignmentsRow
        drAssigments.Project_Id = 1
        drAssigments.Assignments_Id = 1
        dsMSPM.Assignments.AddAssignmentsRow(drAssigments)

        For Each drRowTask As DataRow In dtTask.Rows
            ' Parents fall into the empty Then branch and are skipped.
            If CType(drRowTask("EsteParinte"), Boolean) Then
            Else
                Dim drAssignment As NewDataSet.AssignmentRow = dsMSPM.Assignment.NewAssignmentRow
                drAssignment.Assignments_Id = 1
                ' Assignment_Id, UID and TaskUID all reuse the task code, so each leaf task gets
                ' exactly one assignment numbered like the task.
                drAssignment.Assignment_Id = CType(drRowTask("codTask"), Integer)
                drAssignment.UID = CType(drRowTask("codTask"), Integer)
                drAssignment.TaskUID = CType(drRowTask("codTask"), Integer)
                drAssignment.ResourceUID = -65535
                drAssignment.PercentWorkComplete = CType(drRowTask("ProcentRealizat"), Long)
                drAssignment.ActualCost = 0
                drAssignment.ActualOvertimeCost = 0
                drAssignment.ActualOvertimeWork = New TimeSpan(0, 0, 0)
                drAssignment.ActualWork = New TimeSpan(0, 0, 0)
                drAssignment.ACWP = 0
                drAssignment.Confirmed = False
                drAssignment.Cost = 0
                drAssignment.CostRateTable = 0
                drAssignment.CostVariance = 0
                drAssignment.CV = 0
                drAssignment.Delay = 0
                drAssignment.Finish = CType(drRowTask("DataSfarsit"), Date)
                drAssignment.FinishVariance = 0
                drAssignment.WorkVariance = 0
                drAssignment.HasFixedRateUnits = True
                drAssignment.FixedMaterial = False
                drAssignment.LevelingDelay = 0
                drAssignment.LevelingDelayFormat = 7
                drAssignment.LinkedFields = False
                drAssignment.Milestone = False
                drAssignment.Overallocated = False
                drAssignment.OvertimeCost = 0
                drAssignment.OvertimeWork = New TimeSpan(0, 0, 0)
                ' Work and regular work equal OreManopera in hours, as on the task.
                drAssignment.RegularWork = New TimeSpan(CType(drRowTask("OreManopera"), Integer), 0, 0)
                drAssignment.RemainingCost = 0
                drAssignment.RemainingOvertimeCost = 0
                drAssignment.RemainingOvertimeWork = New TimeSpan(0, 0, 0)
                ' Same remaining-work rule as in incarcaTaskuri: Durata minus the truncated done
                ' work.
                If CType(drRowTask("ProcentRealizat"), Long) = 0 Then
                    drAssignment.RemainingWork = New TimeSpan(CType(drRowTask("Durata"), Integer), 0, 0)
                Else
                    drAssignment.RemainingWork = New TimeSpan(CType(drRowTask("Durata"), Integer) - Fix(CType(drRowTask("OreManopera"), Integer) * CType(drRowTask("ProcentRealizat"), Integer) / 100), 0, 0)
                End If

                drAssignment.ResponsePending = False
                drAssignment.Start = CType(drRowTask("DataInceput"), Date)
                drAssignment.StartVariance = 0
                drAssignment.Units = 1
                drAssignment.UpdateNeeded = False
                drAssignment.VAC = 0
                drAssignment.Work = New TimeSpan(CType(drRowTask("OreManopera"), Integer), 0, 0)
                drAssignment.WorkContour = 0
                drAssignment.BCWS = 0
                drAssignment.BCWP = 0
                drAssignment.BookingType = 0
                drAssignment.CreationDate = CType(drRowTask("DataInceput"), Date)
                drAssignment.BudgetCost = 0
                drAssignment.BudgetWork = New TimeSpan(0, 0, 0)
                dsMSPM.Assignment.AddAssignmentRow(drAssignment)

                If CType(drRowTask("Durata"), Long) > 0 Then
                    Dim dtStart As Date = CType(drRowTask("DataInceput"), Date)
                    Dim dtSfarsit As Date = CType(drRowTask("DataSfarsit"), Date)
                    ' Tasks end at 17:00 and start at 08:00, so the whole-day part of the span
                    ' counts the days after the start. A start on day 1 at 08:00 and a finish on
                    ' day 3 at 17:00 give 2 days 9 hours; Days is 2, and the loop writes three
                    ' rows, for days 1, 2 and 3.
                    Dim interval As TimeSpan = dtSfarsit.Subtract(dtStart)
                    Dim i As Integer
                    For i = 0 To interval.Days
                        Dim data As Date = dtStart.AddDays(i)
                        Dim drTimepahed As NewDataSet.TimephasedDataRow = dsMSPM.TimephasedData.NewTimephasedDataRow
                        drTimepahed.Assignment_Id = drAssignment.Assignment_Id
                        drTimepahed.Task_Id = CType(drRowTask("codTask"), Integer)
                        drTimepahed.Resource_Id = 1
                        drTimepahed.Type = 1
                        ' UID counts from 0 within each assignment, so the same values repeat
                        ' across assignments.
                        drTimepahed.UID = i
                        drTimepahed.Start = New Date(data.Year, data.Month, data.Day, 8, 0, 0)
                        drTimepahed.Finish = New Date(data.Year, data.Month, data.Day, 17, 0, 0)
                        drTimepahed.Unit = 2

                        'In cazul weekend-ului nu trebuie pozitionate ore lucrate
                        If data.DayOfWeek = DayOfWeek.Saturday OrElse data.DayOfWeek = DayOfWeek.Sunday Then
                            ' Weekend days still get a row but with an empty value; each weekday
                            ' is given 8 hours regardless of the task's total work.
                            drTimepahed.Value = ""
                        Else
                            drTimepahed.Value = "PT8H0M0S"
                        End If
                        dsMSPM.TimephasedData.AddTimephasedDataRow(drTimepahed)
                    Next
                End If
            End If
        Next
    End Sub
#End Region

#Region "Corectare XML"
    ''' <summary>
    ''' Rereads the written XML as text, corrects values line by line, inserts four elements before
    ''' every WBS element, and writes the result back over the same file. Each line's original text
    ''' stays in Linie while the output is built in LinieCorectata, which starts empty.
    ''' </summary>
    Private Sub CorectareXML(ByVal caleXML As String)
        Dim dsActivitatiPM As New dsActivitatiExport
        Dim sr As New StreamReader(caleXML)
        Dim linie As String = ""
        dsActivitatiPM.FisierXML.Clear()
        ' The Nothing returned by ReadLine at end of file is also added, as a final row.
        Do
            linie = sr.ReadLine()
            dsActivitatiPM.FisierXML.AddFisierXMLRow(linie, "")
        Loop Until linie Is Nothing
        sr.Close()


        ' First pass. Each test looks at the original text; the steps that rebuild from Linie
        ' discard fixes made earlier to the same line.
        For Each dr As dsActivitatiExport.FisierXMLRow In dsActivitatiPM.FisierXML.Rows
            If IsDBNull(dr("Linie")) Then
                Continue For
            End If
            ' Booleans become 0 and 1; only values filling a whole element, between > and <, are
            ' matched.
            If dr.Linie.IndexOf(">false<") > -1 Then
                dr.LinieCorectata = dr.Linie.Replace(">false<", ">0<")
            End If
            If dr.Linie.IndexOf(">true<") > -1 Then
                dr.LinieCorectata = dr.Linie.Replace(">true<", ">1<")
            End If
            ' Strips the 0001-01-01T date prefix, building on an earlier fix of the line when
            ' there is one.
            If dr.Linie.IndexOf("0001-01-01T") > -1 Then
                If dr.LinieCorectata.Trim.Length > 0 Then
                    dr.LinieCorectata = dr.LinieCorectata.Replace("0001-01-01T", "")
                Else
                    dr.LinieCorectata = dr.Linie.Replace("0001-01-01T", "")
                End If
            End If
            ' Default start and finish times are replaced by fixed time-only elements without the
            ' original indentation, and no other fixes are applied to those lines.
            If dr.Linie.IndexOf("<DefaultStartTime>") > -1 Then
                dr.LinieCorectata = "<DefaultStartTime>08:00:00</DefaultStartTime>"
            ElseIf dr.Linie.IndexOf("<DefaultFinishTime>") > -1 Then
                dr.LinieCorectata = "<DefaultFinishTime>17:00:00</DefaultFinishTime>"
            Else
                ' Removes a +02:00 or +03:00 offset from timestamps, again building on any earlier
                ' fix.
                If dr.Linie.IndexOf("+02:00") > -1 Then
                    If dr.LinieCorectata.Trim.Length > 0 Then
                        dr.LinieCorectata = dr.LinieCorectata.Replace("+02:00", "")
                    Else
                        dr.LinieCorectata = dr.Linie.Replace("+02:00", "")
                    End If
                End If
                If dr.Linie.IndexOf("+03:00") > -1 Then
                    If dr.LinieCorectata.Trim.Length > 0 Then
                        dr.LinieCorectata = dr.LinieCorectata.Replace("+03:00", "")
                    Else
                        dr.LinieCorectata = dr.Linie.Replace("+03:00", "")
                    End If
                End If
                ' This test reads LinieCorectata, so a working-time line is rebuilt only if an
                ' earlier step, such as removing an offset, has already filled it. The date before
                ' T is dropped, leaving the clock time.
                If dr.LinieCorectata.IndexOf("<FromTime>") > -1 Then
                    Dim oraInceput As String = dr.LinieCorectata.Replace("<FromTime>", "").Trim
                    oraInceput = oraInceput.Replace("</FromTime>", "").Trim
                    If oraInceput.IndexOf("T") > -1 Then
                        oraInceput = oraInceput.Substring(oraInceput.IndexOf("T") + 1).Trim
                    End If
                    ' A start clock of 01:00:00 is rewritten to 13:00:00; any other value is kept.
                    If oraInceput.IndexOf("01:00:00") > -1 Then
                        dr.LinieCorectata = "<FromTime>" + oraInceput.Replace("01:00:00", "13:00:00") + "</FromTime>"
                    Else
                        dr.LinieCorectata = "<FromTime>" + oraInceput + "</FromTime>"
                    End If
                End If

                If dr.LinieCorectata.IndexOf("<ToTime>") > -1 Then
                    Dim oraSfarsit As String = dr.LinieCorectata.Replace("<ToTime>", "").Trim
                    oraSfarsit = oraSfarsit.Replace("</ToTime>", "").Trim
                    If oraSfarsit.IndexOf("T") > -1 Then
                        oraSfarsit = oraSfarsit.Substring(oraSfarsit.IndexOf("T") + 1).Trim
                    End If
                    ' An end clock of 05:00:00 is rewritten to 17:00:00; any other value is kept.
                    If oraSfarsit.IndexOf("05:00:00") > -1 Then
                        dr.LinieCorectata = "<ToTime>" + oraSfarsit.Replace("05:00:00", "17:00:00") + "</ToTime>"
                    Else
                        dr.LinieCorectata = "<ToTime>" + oraSfarsit + "</ToTime>"
                    End If
                End If
                ' A zero duration PT0S becomes PT0H0M0S; this rebuilds from Linie, so it replaces
                ' any earlier fix on the line.
                If dr.Linie.IndexOf("PT0S") > -1 Then
                    dr.LinieCorectata = dr.Linie.Replace("PT0S", "PT0H0M0S")
                Else
                    Dim ctr As Integer
                    ' Day-count durations from P1D to P365D have the text between the first > and
                    ' the last < converted by getFormatSCORM2004, with the surrounding tags kept.
                    ' A day count above 365 matches none of these and the line is copied
                    ' unchanged.
                    For ctr = 1 To 365
                        If dr.Linie.IndexOf("P" + ctr.ToString + "D") > -1 Then
                            dr.LinieCorectata = dr.Linie.Substring(0, dr.Linie.IndexOf(">") + 1) + getFormatSCORM2004(dr.Linie.Substring(dr.Linie.IndexOf(">") + 1, dr.Linie.LastIndexOf("<") - dr.Linie.IndexOf(">") - 1)) + dr.Linie.Substring(dr.Linie.LastIndexOf("<"))
                        End If
                    Next
                    ' A line left untouched by every step is copied as it is, so every line read
                    ' from the file ends up with output text.
                    If dr("LinieCorectata").ToString = "" Then
                        dr.LinieCorectata = dr.Linie
                    End If
                End If
            End If
        Next

        dsActivitatiPM.FisierXML.AcceptChanges()

        ' Second pass: four element lines are inserted before each line containing <WBS>. ctrLinie
        ' steps past each inserted row, so a WBS line at index 10 ends at 14 with the new lines at
        ' 10–13, and the next iteration moves beyond it. The loop test rereads Count, so the
        ' inserted rows are included.
        Dim ctrLinie As Integer = -1
        Do While ctrLinie < dsActivitatiPM.FisierXML.Count - 1
            ctrLinie += 1
            Dim drActive As dsActivitatiExport.FisierXMLRow = CType(dsActivitatiPM.FisierXML.Rows(ctrLinie), dsActivitatiExport.FisierXMLRow)
            Dim drLinieNoua As dsActivitatiExport.FisierXMLRow
            If IsDBNull(drActive("Linie")) Then
                Continue Do
            End If
            If drActive.Linie.IndexOf("<WBS>") > -1 Then
                drLinieNoua = dsActivitatiPM.FisierXML.NewFisierXMLRow
                drLinieNoua.Linie = "<Active>1</Active>"
                drLinieNoua.LinieCorectata = "<Active>1</Active>"
                dsActivitatiPM.FisierXML.Rows.InsertAt(drLinieNoua, ctrLinie)
                ctrLinie += 1

                drLinieNoua = dsActivitatiPM.FisierXML.NewFisierXMLRow
                drLinieNoua.Linie = "<Manual>0</Manual>"
                drLinieNoua.LinieCorectata = "<Manual>0</Manual>"
                dsActivitatiPM.FisierXML.Rows.InsertAt(drLinieNoua, ctrLinie)
                ctrLinie += 1

                drLinieNoua = dsActivitatiPM.FisierXML.NewFisierXMLRow
                drLinieNoua.Linie = "<IsNull>0</IsNull>"
                drLinieNoua.LinieCorectata = "<IsNull>0</IsNull>"
                dsActivitatiPM.FisierXML.Rows.InsertAt(drLinieNoua, ctrLinie)
                ctrLinie += 1

                drLinieNoua = dsActivitatiPM.FisierXML.NewFisierXMLRow
                drLinieNoua.Linie = "<DisplayAsSummary>0</DisplayAsSummary>"
                drLinieNoua.LinieCorectata = "<DisplayAsSummary>0</DisplayAsSummary>"
                dsActivitatiPM.FisierXML.Rows.InsertAt(drLinieNoua, ctrLinie)
                ctrLinie += 1
            End If
        Loop
        dsActivitatiPM.FisierXML.AcceptChanges()

        ' Opens the original path for output, truncating it, under fixed file number 1, which must
        ' not already be open; each row with LinieCorectata is printed as its own line.
        FileOpen(1, caleXML, OpenMode.Output)
        For Each drActive As dsActivitatiExport.FisierXMLRow In dsActivitatiPM.FisierXML.Rows
            If Not IsDBNull(drActive("LinieCorectata")) Then
                PrintLine(1, drActive.LinieCorectata)
            End If
        Next
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Converts a day-count duration into eight working hours per day: P3D gives PT24H0M0S. Hours
    ''' after the D are read into ore, but only the day count enters the result. A value that does
    ''' not start with P or has no D gives PT0H0M0S.
    ''' </summary>
    Private Function getFormatSCORM2004(ByVal valOld As String) As String
        Dim valNew As String = ""
        Dim zile As String = ""
        Dim ore As String = ""
        Dim zileConvertite As Integer = 0
        If valOld.IndexOf("P") = 0 AndAlso valOld.IndexOf("D") > 0 Then
            zile = valOld.Substring(1, valOld.IndexOf("D") - 1)
        End If
        If valOld.IndexOf("D") > 0 AndAlso valOld.IndexOf("H") > 0 Then
            ore = valOld.Substring(valOld.IndexOf("D") + 1, valOld.IndexOf("H") - valOld.IndexOf("D") - 1)
        End If

        If zile <> "" Then
            ' CType throws if the text between P and D is not a whole number.
            zileConvertite = CType(zile, Integer) * 8
        End If

        valNew = "PT" + zileConvertite.ToString + "H0M0S"
        Return valNew
    End Function
#End Region

End Class
