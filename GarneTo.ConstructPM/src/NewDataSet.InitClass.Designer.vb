Option Strict Off
Option Explicit On


Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "NewDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://schemas.microsoft.com/project/2007"
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProject = New ProjectDataTable()
        MyBase.Tables.Add(Me.tableProject)
        Me.tableOutlineCodes = New OutlineCodesDataTable()
        MyBase.Tables.Add(Me.tableOutlineCodes)
        Me.tableOutlineCode = New OutlineCodeDataTable()
        MyBase.Tables.Add(Me.tableOutlineCode)
        Me.tableValues = New ValuesDataTable()
        MyBase.Tables.Add(Me.tableValues)
        Me.tableValue = New ValueDataTable()
        MyBase.Tables.Add(Me.tableValue)
        Me.tableMasks = New MasksDataTable()
        MyBase.Tables.Add(Me.tableMasks)
        Me.tableMask = New MaskDataTable()
        MyBase.Tables.Add(Me.tableMask)
        Me.tableWBSMasks = New WBSMasksDataTable()
        MyBase.Tables.Add(Me.tableWBSMasks)
        Me.tableWBSMask = New WBSMaskDataTable()
        MyBase.Tables.Add(Me.tableWBSMask)
        Me.tableExtendedAttributes = New ExtendedAttributesDataTable()
        MyBase.Tables.Add(Me.tableExtendedAttributes)
        Me.tableExtendedAttribute = New ExtendedAttributeDataTable()
        MyBase.Tables.Add(Me.tableExtendedAttribute)
        Me.tableValueList = New ValueListDataTable()
        MyBase.Tables.Add(Me.tableValueList)
        Me.tableCalendars = New CalendarsDataTable()
        MyBase.Tables.Add(Me.tableCalendars)
        Me.tableCalendar = New CalendarDataTable()
        MyBase.Tables.Add(Me.tableCalendar)
        Me.tableWeekDays = New WeekDaysDataTable()
        MyBase.Tables.Add(Me.tableWeekDays)
        Me.tableWeekDay = New WeekDayDataTable()
        MyBase.Tables.Add(Me.tableWeekDay)
        Me.tableTimePeriod = New TimePeriodDataTable()
        MyBase.Tables.Add(Me.tableTimePeriod)
        Me.tableWorkingTimes = New WorkingTimesDataTable()
        MyBase.Tables.Add(Me.tableWorkingTimes)
        Me.tableWorkingTime = New WorkingTimeDataTable()
        MyBase.Tables.Add(Me.tableWorkingTime)
        Me.tableExceptions = New ExceptionsDataTable()
        MyBase.Tables.Add(Me.tableExceptions)
        Me.tableException = New ExceptionDataTable()
        MyBase.Tables.Add(Me.tableException)
        Me.tableWorkWeeks = New WorkWeeksDataTable()
        MyBase.Tables.Add(Me.tableWorkWeeks)
        Me.tableWorkWeek = New WorkWeekDataTable()
        MyBase.Tables.Add(Me.tableWorkWeek)
        Me.tableTasks = New TasksDataTable()
        MyBase.Tables.Add(Me.tableTasks)
        Me.tableTask = New TaskDataTable()
        MyBase.Tables.Add(Me.tableTask)
        Me.tablePredecessorLink = New PredecessorLinkDataTable()
        MyBase.Tables.Add(Me.tablePredecessorLink)
        Me.tableBaseline = New BaselineDataTable()
        MyBase.Tables.Add(Me.tableBaseline)
        Me.tableTimephasedData = New TimephasedDataDataTable()
        MyBase.Tables.Add(Me.tableTimephasedData)
        Me.tableResources = New ResourcesDataTable()
        MyBase.Tables.Add(Me.tableResources)
        Me.tableResource = New ResourceDataTable()
        MyBase.Tables.Add(Me.tableResource)
        Me.tableAvailabilityPeriods = New AvailabilityPeriodsDataTable()
        MyBase.Tables.Add(Me.tableAvailabilityPeriods)
        Me.tableAvailabilityPeriod = New AvailabilityPeriodDataTable()
        MyBase.Tables.Add(Me.tableAvailabilityPeriod)
        Me.tableRates = New RatesDataTable()
        MyBase.Tables.Add(Me.tableRates)
        Me.tableRate = New RateDataTable()
        MyBase.Tables.Add(Me.tableRate)
        Me.tableAssignments = New AssignmentsDataTable()
        MyBase.Tables.Add(Me.tableAssignments)
        Me.tableAssignment = New AssignmentDataTable()
        MyBase.Tables.Add(Me.tableAssignment)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_OutlineCodes", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCodes.Project_IdColumn})
        Me.tableOutlineCodes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("OutlineCodes_OutlineCode", New Global.System.Data.DataColumn() {Me.tableOutlineCodes.OutlineCodes_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCode.OutlineCodes_IdColumn})
        Me.tableOutlineCode.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_OutlineCode", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCode.Task_IdColumn})
        Me.tableOutlineCode.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resource_OutlineCode", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCode.Resource_IdColumn})
        Me.tableOutlineCode.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("OutlineCode_Values", New Global.System.Data.DataColumn() {Me.tableOutlineCode.OutlineCode_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValues.OutlineCode_IdColumn})
        Me.tableValues.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Values_Value", New Global.System.Data.DataColumn() {Me.tableValues.Values_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValue.Values_IdColumn})
        Me.tableValue.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ValueList_Value", New Global.System.Data.DataColumn() {Me.tableValueList.ValueList_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValue.ValueList_IdColumn})
        Me.tableValue.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("OutlineCode_Masks", New Global.System.Data.DataColumn() {Me.tableOutlineCode.OutlineCode_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMasks.OutlineCode_IdColumn})
        Me.tableMasks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Masks_Mask", New Global.System.Data.DataColumn() {Me.tableMasks.Masks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMask.Masks_IdColumn})
        Me.tableMask.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_WBSMasks", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWBSMasks.Project_IdColumn})
        Me.tableWBSMasks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WBSMasks_WBSMask", New Global.System.Data.DataColumn() {Me.tableWBSMasks.WBSMasks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWBSMask.WBSMasks_IdColumn})
        Me.tableWBSMask.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_ExtendedAttributes", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttributes.Project_IdColumn})
        Me.tableExtendedAttributes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ExtendedAttributes_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableExtendedAttributes.ExtendedAttributes_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.ExtendedAttributes_IdColumn})
        Me.tableExtendedAttribute.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.Task_IdColumn})
        Me.tableExtendedAttribute.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resource_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.Resource_IdColumn})
        Me.tableExtendedAttribute.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Assignment_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableAssignment.Assignment_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.Assignment_IdColumn})
        Me.tableExtendedAttribute.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ExtendedAttribute_ValueList", New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.ExtendedAttribute_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValueList.ExtendedAttribute_IdColumn})
        Me.tableValueList.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_Calendars", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCalendars.Project_IdColumn})
        Me.tableCalendars.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Calendars_Calendar", New Global.System.Data.DataColumn() {Me.tableCalendars.Calendars_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCalendar.Calendars_IdColumn})
        Me.tableCalendar.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Calendar_WeekDays", New Global.System.Data.DataColumn() {Me.tableCalendar.Calendar_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWeekDays.Calendar_IdColumn})
        Me.tableWeekDays.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WeekDays_WeekDay", New Global.System.Data.DataColumn() {Me.tableWeekDays.WeekDays_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWeekDay.WeekDays_IdColumn})
        Me.tableWeekDay.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WorkWeek_WeekDay", New Global.System.Data.DataColumn() {Me.tableWorkWeek.WorkWeek_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWeekDay.WorkWeek_IdColumn})
        Me.tableWeekDay.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WeekDay_TimePeriod", New Global.System.Data.DataColumn() {Me.tableWeekDay.WeekDay_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimePeriod.WeekDay_IdColumn})
        Me.tableTimePeriod.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Exception_TimePeriod", New Global.System.Data.DataColumn() {Me.tableException.Exception_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimePeriod.Exception_IdColumn})
        Me.tableTimePeriod.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WorkWeek_TimePeriod", New Global.System.Data.DataColumn() {Me.tableWorkWeek.WorkWeek_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimePeriod.WorkWeek_IdColumn})
        Me.tableTimePeriod.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WeekDay_WorkingTimes", New Global.System.Data.DataColumn() {Me.tableWeekDay.WeekDay_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkingTimes.WeekDay_IdColumn})
        Me.tableWorkingTimes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Exception_WorkingTimes", New Global.System.Data.DataColumn() {Me.tableException.Exception_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkingTimes.Exception_IdColumn})
        Me.tableWorkingTimes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WorkingTimes_WorkingTime", New Global.System.Data.DataColumn() {Me.tableWorkingTimes.WorkingTimes_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkingTime.WorkingTimes_IdColumn})
        Me.tableWorkingTime.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Calendar_Exceptions", New Global.System.Data.DataColumn() {Me.tableCalendar.Calendar_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExceptions.Calendar_IdColumn})
        Me.tableExceptions.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Exceptions_Exception", New Global.System.Data.DataColumn() {Me.tableExceptions.Exceptions_IdColumn}, New Global.System.Data.DataColumn() {Me.tableException.Exceptions_IdColumn})
        Me.tableException.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Calendar_WorkWeeks", New Global.System.Data.DataColumn() {Me.tableCalendar.Calendar_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkWeeks.Calendar_IdColumn})
        Me.tableWorkWeeks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("WorkWeeks_WorkWeek", New Global.System.Data.DataColumn() {Me.tableWorkWeeks.WorkWeeks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkWeek.WorkWeeks_IdColumn})
        Me.tableWorkWeek.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_Tasks", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTasks.Project_IdColumn})
        Me.tableTasks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Tasks_Task", New Global.System.Data.DataColumn() {Me.tableTasks.Tasks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTask.Tasks_IdColumn})
        Me.tableTask.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_PredecessorLink", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tablePredecessorLink.Task_IdColumn})
        Me.tablePredecessorLink.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_Baseline", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableBaseline.Task_IdColumn})
        Me.tableBaseline.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resource_Baseline", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableBaseline.Resource_IdColumn})
        Me.tableBaseline.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Assignment_Baseline", New Global.System.Data.DataColumn() {Me.tableAssignment.Assignment_IdColumn}, New Global.System.Data.DataColumn() {Me.tableBaseline.Assignment_IdColumn})
        Me.tableBaseline.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Baseline_TimephasedData", New Global.System.Data.DataColumn() {Me.tableBaseline.Baseline_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Baseline_IdColumn})
        Me.tableTimephasedData.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_TimephasedData", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Task_IdColumn})
        Me.tableTimephasedData.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resource_TimephasedData", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Resource_IdColumn})
        Me.tableTimephasedData.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Assignment_TimephasedData", New Global.System.Data.DataColumn() {Me.tableAssignment.Assignment_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Assignment_IdColumn})
        Me.tableTimephasedData.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_Resources", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableResources.Project_IdColumn})
        Me.tableResources.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resources_Resource", New Global.System.Data.DataColumn() {Me.tableResources.Resources_IdColumn}, New Global.System.Data.DataColumn() {Me.tableResource.Resources_IdColumn})
        Me.tableResource.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resource_AvailabilityPeriods", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAvailabilityPeriods.Resource_IdColumn})
        Me.tableAvailabilityPeriods.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AvailabilityPeriods_AvailabilityPeriod", New Global.System.Data.DataColumn() {Me.tableAvailabilityPeriods.AvailabilityPeriods_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAvailabilityPeriod.AvailabilityPeriods_IdColumn})
        Me.tableAvailabilityPeriod.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Resource_Rates", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRates.Resource_IdColumn})
        Me.tableRates.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Rates_Rate", New Global.System.Data.DataColumn() {Me.tableRates.Rates_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRate.Rates_IdColumn})
        Me.tableRate.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Project_Assignments", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAssignments.Project_IdColumn})
        Me.tableAssignments.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Assignments_Assignment", New Global.System.Data.DataColumn() {Me.tableAssignments.Assignments_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAssignment.Assignments_IdColumn})
        Me.tableAssignment.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationProject_OutlineCodes = New Global.System.Data.DataRelation("Project_OutlineCodes", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCodes.Project_IdColumn}, False)
        Me.relationProject_OutlineCodes.Nested = true
        Me.Relations.Add(Me.relationProject_OutlineCodes)
        Me.relationOutlineCodes_OutlineCode = New Global.System.Data.DataRelation("OutlineCodes_OutlineCode", New Global.System.Data.DataColumn() {Me.tableOutlineCodes.OutlineCodes_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCode.OutlineCodes_IdColumn}, False)
        Me.relationOutlineCodes_OutlineCode.Nested = false
        Me.Relations.Add(Me.relationOutlineCodes_OutlineCode)
        Me.relationTask_OutlineCode = New Global.System.Data.DataRelation("Task_OutlineCode", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCode.Task_IdColumn}, False)
        Me.relationTask_OutlineCode.Nested = false
        Me.Relations.Add(Me.relationTask_OutlineCode)
        Me.relationResource_OutlineCode = New Global.System.Data.DataRelation("Resource_OutlineCode", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableOutlineCode.Resource_IdColumn}, False)
        Me.relationResource_OutlineCode.Nested = true
        Me.Relations.Add(Me.relationResource_OutlineCode)
        Me.relationOutlineCode_Values = New Global.System.Data.DataRelation("OutlineCode_Values", New Global.System.Data.DataColumn() {Me.tableOutlineCode.OutlineCode_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValues.OutlineCode_IdColumn}, False)
        Me.relationOutlineCode_Values.Nested = true
        Me.Relations.Add(Me.relationOutlineCode_Values)
        Me.relationValues_Value = New Global.System.Data.DataRelation("Values_Value", New Global.System.Data.DataColumn() {Me.tableValues.Values_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValue.Values_IdColumn}, False)
        Me.relationValues_Value.Nested = true
        Me.Relations.Add(Me.relationValues_Value)
        Me.relationValueList_Value = New Global.System.Data.DataRelation("ValueList_Value", New Global.System.Data.DataColumn() {Me.tableValueList.ValueList_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValue.ValueList_IdColumn}, False)
        Me.relationValueList_Value.Nested = false
        Me.Relations.Add(Me.relationValueList_Value)
        Me.relationOutlineCode_Masks = New Global.System.Data.DataRelation("OutlineCode_Masks", New Global.System.Data.DataColumn() {Me.tableOutlineCode.OutlineCode_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMasks.OutlineCode_IdColumn}, False)
        Me.relationOutlineCode_Masks.Nested = true
        Me.Relations.Add(Me.relationOutlineCode_Masks)
        Me.relationMasks_Mask = New Global.System.Data.DataRelation("Masks_Mask", New Global.System.Data.DataColumn() {Me.tableMasks.Masks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableMask.Masks_IdColumn}, False)
        Me.relationMasks_Mask.Nested = true
        Me.Relations.Add(Me.relationMasks_Mask)
        Me.relationProject_WBSMasks = New Global.System.Data.DataRelation("Project_WBSMasks", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWBSMasks.Project_IdColumn}, False)
        Me.relationProject_WBSMasks.Nested = true
        Me.Relations.Add(Me.relationProject_WBSMasks)
        Me.relationWBSMasks_WBSMask = New Global.System.Data.DataRelation("WBSMasks_WBSMask", New Global.System.Data.DataColumn() {Me.tableWBSMasks.WBSMasks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWBSMask.WBSMasks_IdColumn}, False)
        Me.relationWBSMasks_WBSMask.Nested = true
        Me.Relations.Add(Me.relationWBSMasks_WBSMask)
        Me.relationProject_ExtendedAttributes = New Global.System.Data.DataRelation("Project_ExtendedAttributes", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttributes.Project_IdColumn}, False)
        Me.relationProject_ExtendedAttributes.Nested = true
        Me.Relations.Add(Me.relationProject_ExtendedAttributes)
        Me.relationExtendedAttributes_ExtendedAttribute = New Global.System.Data.DataRelation("ExtendedAttributes_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableExtendedAttributes.ExtendedAttributes_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.ExtendedAttributes_IdColumn}, False)
        Me.relationExtendedAttributes_ExtendedAttribute.Nested = true
        Me.Relations.Add(Me.relationExtendedAttributes_ExtendedAttribute)
        Me.relationTask_ExtendedAttribute = New Global.System.Data.DataRelation("Task_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.Task_IdColumn}, False)
        Me.relationTask_ExtendedAttribute.Nested = false
        Me.Relations.Add(Me.relationTask_ExtendedAttribute)
        Me.relationResource_ExtendedAttribute = New Global.System.Data.DataRelation("Resource_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.Resource_IdColumn}, False)
        Me.relationResource_ExtendedAttribute.Nested = false
        Me.Relations.Add(Me.relationResource_ExtendedAttribute)
        Me.relationAssignment_ExtendedAttribute = New Global.System.Data.DataRelation("Assignment_ExtendedAttribute", New Global.System.Data.DataColumn() {Me.tableAssignment.Assignment_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.Assignment_IdColumn}, False)
        Me.relationAssignment_ExtendedAttribute.Nested = false
        Me.Relations.Add(Me.relationAssignment_ExtendedAttribute)
        Me.relationExtendedAttribute_ValueList = New Global.System.Data.DataRelation("ExtendedAttribute_ValueList", New Global.System.Data.DataColumn() {Me.tableExtendedAttribute.ExtendedAttribute_IdColumn}, New Global.System.Data.DataColumn() {Me.tableValueList.ExtendedAttribute_IdColumn}, False)
        Me.relationExtendedAttribute_ValueList.Nested = true
        Me.Relations.Add(Me.relationExtendedAttribute_ValueList)
        Me.relationProject_Calendars = New Global.System.Data.DataRelation("Project_Calendars", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCalendars.Project_IdColumn}, False)
        Me.relationProject_Calendars.Nested = true
        Me.Relations.Add(Me.relationProject_Calendars)
        Me.relationCalendars_Calendar = New Global.System.Data.DataRelation("Calendars_Calendar", New Global.System.Data.DataColumn() {Me.tableCalendars.Calendars_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCalendar.Calendars_IdColumn}, False)
        Me.relationCalendars_Calendar.Nested = true
        Me.Relations.Add(Me.relationCalendars_Calendar)
        Me.relationCalendar_WeekDays = New Global.System.Data.DataRelation("Calendar_WeekDays", New Global.System.Data.DataColumn() {Me.tableCalendar.Calendar_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWeekDays.Calendar_IdColumn}, False)
        Me.relationCalendar_WeekDays.Nested = true
        Me.Relations.Add(Me.relationCalendar_WeekDays)
        Me.relationWeekDays_WeekDay = New Global.System.Data.DataRelation("WeekDays_WeekDay", New Global.System.Data.DataColumn() {Me.tableWeekDays.WeekDays_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWeekDay.WeekDays_IdColumn}, False)
        Me.relationWeekDays_WeekDay.Nested = true
        Me.Relations.Add(Me.relationWeekDays_WeekDay)
        Me.relationWorkWeek_WeekDay = New Global.System.Data.DataRelation("WorkWeek_WeekDay", New Global.System.Data.DataColumn() {Me.tableWorkWeek.WorkWeek_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWeekDay.WorkWeek_IdColumn}, False)
        Me.relationWorkWeek_WeekDay.Nested = false
        Me.Relations.Add(Me.relationWorkWeek_WeekDay)
        Me.relationWeekDay_TimePeriod = New Global.System.Data.DataRelation("WeekDay_TimePeriod", New Global.System.Data.DataColumn() {Me.tableWeekDay.WeekDay_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimePeriod.WeekDay_IdColumn}, False)
        Me.relationWeekDay_TimePeriod.Nested = true
        Me.Relations.Add(Me.relationWeekDay_TimePeriod)
        Me.relationException_TimePeriod = New Global.System.Data.DataRelation("Exception_TimePeriod", New Global.System.Data.DataColumn() {Me.tableException.Exception_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimePeriod.Exception_IdColumn}, False)
        Me.relationException_TimePeriod.Nested = false
        Me.Relations.Add(Me.relationException_TimePeriod)
        Me.relationWorkWeek_TimePeriod = New Global.System.Data.DataRelation("WorkWeek_TimePeriod", New Global.System.Data.DataColumn() {Me.tableWorkWeek.WorkWeek_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimePeriod.WorkWeek_IdColumn}, False)
        Me.relationWorkWeek_TimePeriod.Nested = false
        Me.Relations.Add(Me.relationWorkWeek_TimePeriod)
        Me.relationWeekDay_WorkingTimes = New Global.System.Data.DataRelation("WeekDay_WorkingTimes", New Global.System.Data.DataColumn() {Me.tableWeekDay.WeekDay_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkingTimes.WeekDay_IdColumn}, False)
        Me.relationWeekDay_WorkingTimes.Nested = true
        Me.Relations.Add(Me.relationWeekDay_WorkingTimes)
        Me.relationException_WorkingTimes = New Global.System.Data.DataRelation("Exception_WorkingTimes", New Global.System.Data.DataColumn() {Me.tableException.Exception_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkingTimes.Exception_IdColumn}, False)
        Me.relationException_WorkingTimes.Nested = false
        Me.Relations.Add(Me.relationException_WorkingTimes)
        Me.relationWorkingTimes_WorkingTime = New Global.System.Data.DataRelation("WorkingTimes_WorkingTime", New Global.System.Data.DataColumn() {Me.tableWorkingTimes.WorkingTimes_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkingTime.WorkingTimes_IdColumn}, False)
        Me.relationWorkingTimes_WorkingTime.Nested = true
        Me.Relations.Add(Me.relationWorkingTimes_WorkingTime)
        Me.relationCalendar_Exceptions = New Global.System.Data.DataRelation("Calendar_Exceptions", New Global.System.Data.DataColumn() {Me.tableCalendar.Calendar_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExceptions.Calendar_IdColumn}, False)
        Me.relationCalendar_Exceptions.Nested = true
        Me.Relations.Add(Me.relationCalendar_Exceptions)
        Me.relationExceptions_Exception = New Global.System.Data.DataRelation("Exceptions_Exception", New Global.System.Data.DataColumn() {Me.tableExceptions.Exceptions_IdColumn}, New Global.System.Data.DataColumn() {Me.tableException.Exceptions_IdColumn}, False)
        Me.relationExceptions_Exception.Nested = true
        Me.Relations.Add(Me.relationExceptions_Exception)
        Me.relationCalendar_WorkWeeks = New Global.System.Data.DataRelation("Calendar_WorkWeeks", New Global.System.Data.DataColumn() {Me.tableCalendar.Calendar_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkWeeks.Calendar_IdColumn}, False)
        Me.relationCalendar_WorkWeeks.Nested = true
        Me.Relations.Add(Me.relationCalendar_WorkWeeks)
        Me.relationWorkWeeks_WorkWeek = New Global.System.Data.DataRelation("WorkWeeks_WorkWeek", New Global.System.Data.DataColumn() {Me.tableWorkWeeks.WorkWeeks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableWorkWeek.WorkWeeks_IdColumn}, False)
        Me.relationWorkWeeks_WorkWeek.Nested = true
        Me.Relations.Add(Me.relationWorkWeeks_WorkWeek)
        Me.relationProject_Tasks = New Global.System.Data.DataRelation("Project_Tasks", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTasks.Project_IdColumn}, False)
        Me.relationProject_Tasks.Nested = true
        Me.Relations.Add(Me.relationProject_Tasks)
        Me.relationTasks_Task = New Global.System.Data.DataRelation("Tasks_Task", New Global.System.Data.DataColumn() {Me.tableTasks.Tasks_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTask.Tasks_IdColumn}, False)
        Me.relationTasks_Task.Nested = true
        Me.Relations.Add(Me.relationTasks_Task)
        Me.relationTask_PredecessorLink = New Global.System.Data.DataRelation("Task_PredecessorLink", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tablePredecessorLink.Task_IdColumn}, False)
        Me.relationTask_PredecessorLink.Nested = true
        Me.Relations.Add(Me.relationTask_PredecessorLink)
        Me.relationTask_Baseline = New Global.System.Data.DataRelation("Task_Baseline", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableBaseline.Task_IdColumn}, False)
        Me.relationTask_Baseline.Nested = true
        Me.Relations.Add(Me.relationTask_Baseline)
        Me.relationResource_Baseline = New Global.System.Data.DataRelation("Resource_Baseline", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableBaseline.Resource_IdColumn}, False)
        Me.relationResource_Baseline.Nested = false
        Me.Relations.Add(Me.relationResource_Baseline)
        Me.relationAssignment_Baseline = New Global.System.Data.DataRelation("Assignment_Baseline", New Global.System.Data.DataColumn() {Me.tableAssignment.Assignment_IdColumn}, New Global.System.Data.DataColumn() {Me.tableBaseline.Assignment_IdColumn}, False)
        Me.relationAssignment_Baseline.Nested = false
        Me.Relations.Add(Me.relationAssignment_Baseline)
        Me.relationBaseline_TimephasedData = New Global.System.Data.DataRelation("Baseline_TimephasedData", New Global.System.Data.DataColumn() {Me.tableBaseline.Baseline_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Baseline_IdColumn}, False)
        Me.relationBaseline_TimephasedData.Nested = true
        Me.Relations.Add(Me.relationBaseline_TimephasedData)
        Me.relationTask_TimephasedData = New Global.System.Data.DataRelation("Task_TimephasedData", New Global.System.Data.DataColumn() {Me.tableTask.Task_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Task_IdColumn}, False)
        Me.relationTask_TimephasedData.Nested = false
        Me.Relations.Add(Me.relationTask_TimephasedData)
        Me.relationResource_TimephasedData = New Global.System.Data.DataRelation("Resource_TimephasedData", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Resource_IdColumn}, False)
        Me.relationResource_TimephasedData.Nested = false
        Me.Relations.Add(Me.relationResource_TimephasedData)
        Me.relationAssignment_TimephasedData = New Global.System.Data.DataRelation("Assignment_TimephasedData", New Global.System.Data.DataColumn() {Me.tableAssignment.Assignment_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTimephasedData.Assignment_IdColumn}, False)
        Me.relationAssignment_TimephasedData.Nested = false
        Me.Relations.Add(Me.relationAssignment_TimephasedData)
        Me.relationProject_Resources = New Global.System.Data.DataRelation("Project_Resources", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableResources.Project_IdColumn}, False)
        Me.relationProject_Resources.Nested = true
        Me.Relations.Add(Me.relationProject_Resources)
        Me.relationResources_Resource = New Global.System.Data.DataRelation("Resources_Resource", New Global.System.Data.DataColumn() {Me.tableResources.Resources_IdColumn}, New Global.System.Data.DataColumn() {Me.tableResource.Resources_IdColumn}, False)
        Me.relationResources_Resource.Nested = true
        Me.Relations.Add(Me.relationResources_Resource)
        Me.relationResource_AvailabilityPeriods = New Global.System.Data.DataRelation("Resource_AvailabilityPeriods", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAvailabilityPeriods.Resource_IdColumn}, False)
        Me.relationResource_AvailabilityPeriods.Nested = true
        Me.Relations.Add(Me.relationResource_AvailabilityPeriods)
        Me.relationAvailabilityPeriods_AvailabilityPeriod = New Global.System.Data.DataRelation("AvailabilityPeriods_AvailabilityPeriod", New Global.System.Data.DataColumn() {Me.tableAvailabilityPeriods.AvailabilityPeriods_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAvailabilityPeriod.AvailabilityPeriods_IdColumn}, False)
        Me.relationAvailabilityPeriods_AvailabilityPeriod.Nested = true
        Me.Relations.Add(Me.relationAvailabilityPeriods_AvailabilityPeriod)
        Me.relationResource_Rates = New Global.System.Data.DataRelation("Resource_Rates", New Global.System.Data.DataColumn() {Me.tableResource.Resource_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRates.Resource_IdColumn}, False)
        Me.relationResource_Rates.Nested = true
        Me.Relations.Add(Me.relationResource_Rates)
        Me.relationRates_Rate = New Global.System.Data.DataRelation("Rates_Rate", New Global.System.Data.DataColumn() {Me.tableRates.Rates_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRate.Rates_IdColumn}, False)
        Me.relationRates_Rate.Nested = true
        Me.Relations.Add(Me.relationRates_Rate)
        Me.relationProject_Assignments = New Global.System.Data.DataRelation("Project_Assignments", New Global.System.Data.DataColumn() {Me.tableProject.Project_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAssignments.Project_IdColumn}, False)
        Me.relationProject_Assignments.Nested = true
        Me.Relations.Add(Me.relationProject_Assignments)
        Me.relationAssignments_Assignment = New Global.System.Data.DataRelation("Assignments_Assignment", New Global.System.Data.DataColumn() {Me.tableAssignments.Assignments_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAssignment.Assignments_IdColumn}, False)
        Me.relationAssignments_Assignment.Nested = true
        Me.Relations.Add(Me.relationAssignments_Assignment)
    End Sub
    

End Class
