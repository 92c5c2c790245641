Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (ds.Tables("Project") IsNot Nothing) Then
                MyBase.Tables.Add(New ProjectDataTable(ds.Tables("Project")))
            End If
            If (ds.Tables("OutlineCodes") IsNot Nothing) Then
                MyBase.Tables.Add(New OutlineCodesDataTable(ds.Tables("OutlineCodes")))
            End If
            If (ds.Tables("OutlineCode") IsNot Nothing) Then
                MyBase.Tables.Add(New OutlineCodeDataTable(ds.Tables("OutlineCode")))
            End If
            If (ds.Tables("Values") IsNot Nothing) Then
                MyBase.Tables.Add(New ValuesDataTable(ds.Tables("Values")))
            End If
            If (ds.Tables("Value") IsNot Nothing) Then
                MyBase.Tables.Add(New ValueDataTable(ds.Tables("Value")))
            End If
            If (ds.Tables("Masks") IsNot Nothing) Then
                MyBase.Tables.Add(New MasksDataTable(ds.Tables("Masks")))
            End If
            If (ds.Tables("Mask") IsNot Nothing) Then
                MyBase.Tables.Add(New MaskDataTable(ds.Tables("Mask")))
            End If
            If (ds.Tables("WBSMasks") IsNot Nothing) Then
                MyBase.Tables.Add(New WBSMasksDataTable(ds.Tables("WBSMasks")))
            End If
            If (ds.Tables("WBSMask") IsNot Nothing) Then
                MyBase.Tables.Add(New WBSMaskDataTable(ds.Tables("WBSMask")))
            End If
            If (ds.Tables("ExtendedAttributes") IsNot Nothing) Then
                MyBase.Tables.Add(New ExtendedAttributesDataTable(ds.Tables("ExtendedAttributes")))
            End If
            If (ds.Tables("ExtendedAttribute") IsNot Nothing) Then
                MyBase.Tables.Add(New ExtendedAttributeDataTable(ds.Tables("ExtendedAttribute")))
            End If
            If (ds.Tables("ValueList") IsNot Nothing) Then
                MyBase.Tables.Add(New ValueListDataTable(ds.Tables("ValueList")))
            End If
            If (ds.Tables("Calendars") IsNot Nothing) Then
                MyBase.Tables.Add(New CalendarsDataTable(ds.Tables("Calendars")))
            End If
            If (ds.Tables("Calendar") IsNot Nothing) Then
                MyBase.Tables.Add(New CalendarDataTable(ds.Tables("Calendar")))
            End If
            If (ds.Tables("WeekDays") IsNot Nothing) Then
                MyBase.Tables.Add(New WeekDaysDataTable(ds.Tables("WeekDays")))
            End If
            If (ds.Tables("WeekDay") IsNot Nothing) Then
                MyBase.Tables.Add(New WeekDayDataTable(ds.Tables("WeekDay")))
            End If
            If (ds.Tables("TimePeriod") IsNot Nothing) Then
                MyBase.Tables.Add(New TimePeriodDataTable(ds.Tables("TimePeriod")))
            End If
            If (ds.Tables("WorkingTimes") IsNot Nothing) Then
                MyBase.Tables.Add(New WorkingTimesDataTable(ds.Tables("WorkingTimes")))
            End If
            If (ds.Tables("WorkingTime") IsNot Nothing) Then
                MyBase.Tables.Add(New WorkingTimeDataTable(ds.Tables("WorkingTime")))
            End If
            If (ds.Tables("Exceptions") IsNot Nothing) Then
                MyBase.Tables.Add(New ExceptionsDataTable(ds.Tables("Exceptions")))
            End If
            If (ds.Tables("Exception") IsNot Nothing) Then
                MyBase.Tables.Add(New ExceptionDataTable(ds.Tables("Exception")))
            End If
            If (ds.Tables("WorkWeeks") IsNot Nothing) Then
                MyBase.Tables.Add(New WorkWeeksDataTable(ds.Tables("WorkWeeks")))
            End If
            If (ds.Tables("WorkWeek") IsNot Nothing) Then
                MyBase.Tables.Add(New WorkWeekDataTable(ds.Tables("WorkWeek")))
            End If
            If (ds.Tables("Tasks") IsNot Nothing) Then
                MyBase.Tables.Add(New TasksDataTable(ds.Tables("Tasks")))
            End If
            If (ds.Tables("Task") IsNot Nothing) Then
                MyBase.Tables.Add(New TaskDataTable(ds.Tables("Task")))
            End If
            If (ds.Tables("PredecessorLink") IsNot Nothing) Then
                MyBase.Tables.Add(New PredecessorLinkDataTable(ds.Tables("PredecessorLink")))
            End If
            If (ds.Tables("Baseline") IsNot Nothing) Then
                MyBase.Tables.Add(New BaselineDataTable(ds.Tables("Baseline")))
            End If
            If (ds.Tables("TimephasedData") IsNot Nothing) Then
                MyBase.Tables.Add(New TimephasedDataDataTable(ds.Tables("TimephasedData")))
            End If
            If (ds.Tables("Resources") IsNot Nothing) Then
                MyBase.Tables.Add(New ResourcesDataTable(ds.Tables("Resources")))
            End If
            If (ds.Tables("Resource") IsNot Nothing) Then
                MyBase.Tables.Add(New ResourceDataTable(ds.Tables("Resource")))
            End If
            If (ds.Tables("AvailabilityPeriods") IsNot Nothing) Then
                MyBase.Tables.Add(New AvailabilityPeriodsDataTable(ds.Tables("AvailabilityPeriods")))
            End If
            If (ds.Tables("AvailabilityPeriod") IsNot Nothing) Then
                MyBase.Tables.Add(New AvailabilityPeriodDataTable(ds.Tables("AvailabilityPeriod")))
            End If
            If (ds.Tables("Rates") IsNot Nothing) Then
                MyBase.Tables.Add(New RatesDataTable(ds.Tables("Rates")))
            End If
            If (ds.Tables("Rate") IsNot Nothing) Then
                MyBase.Tables.Add(New RateDataTable(ds.Tables("Rate")))
            End If
            If (ds.Tables("Assignments") IsNot Nothing) Then
                MyBase.Tables.Add(New AssignmentsDataTable(ds.Tables("Assignments")))
            End If
            If (ds.Tables("Assignment") IsNot Nothing) Then
                MyBase.Tables.Add(New AssignmentDataTable(ds.Tables("Assignment")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableProject = CType(MyBase.Tables("Project"), ProjectDataTable)
        If (initTable = True) Then
            If (Not (Me.tableProject) Is Nothing) Then
                Me.tableProject.InitVars()
            End If
        End If
        Me.tableOutlineCodes = CType(MyBase.Tables("OutlineCodes"), OutlineCodesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableOutlineCodes) Is Nothing) Then
                Me.tableOutlineCodes.InitVars()
            End If
        End If
        Me.tableOutlineCode = CType(MyBase.Tables("OutlineCode"), OutlineCodeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableOutlineCode) Is Nothing) Then
                Me.tableOutlineCode.InitVars()
            End If
        End If
        Me.tableValues = CType(MyBase.Tables("Values"), ValuesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableValues) Is Nothing) Then
                Me.tableValues.InitVars()
            End If
        End If
        Me.tableValue = CType(MyBase.Tables("Value"), ValueDataTable)
        If (initTable = True) Then
            If (Not (Me.tableValue) Is Nothing) Then
                Me.tableValue.InitVars()
            End If
        End If
        Me.tableMasks = CType(MyBase.Tables("Masks"), MasksDataTable)
        If (initTable = True) Then
            If (Not (Me.tableMasks) Is Nothing) Then
                Me.tableMasks.InitVars()
            End If
        End If
        Me.tableMask = CType(MyBase.Tables("Mask"), MaskDataTable)
        If (initTable = True) Then
            If (Not (Me.tableMask) Is Nothing) Then
                Me.tableMask.InitVars()
            End If
        End If
        Me.tableWBSMasks = CType(MyBase.Tables("WBSMasks"), WBSMasksDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWBSMasks) Is Nothing) Then
                Me.tableWBSMasks.InitVars()
            End If
        End If
        Me.tableWBSMask = CType(MyBase.Tables("WBSMask"), WBSMaskDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWBSMask) Is Nothing) Then
                Me.tableWBSMask.InitVars()
            End If
        End If
        Me.tableExtendedAttributes = CType(MyBase.Tables("ExtendedAttributes"), ExtendedAttributesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableExtendedAttributes) Is Nothing) Then
                Me.tableExtendedAttributes.InitVars()
            End If
        End If
        Me.tableExtendedAttribute = CType(MyBase.Tables("ExtendedAttribute"), ExtendedAttributeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableExtendedAttribute) Is Nothing) Then
                Me.tableExtendedAttribute.InitVars()
            End If
        End If
        Me.tableValueList = CType(MyBase.Tables("ValueList"), ValueListDataTable)
        If (initTable = True) Then
            If (Not (Me.tableValueList) Is Nothing) Then
                Me.tableValueList.InitVars()
            End If
        End If
        Me.tableCalendars = CType(MyBase.Tables("Calendars"), CalendarsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCalendars) Is Nothing) Then
                Me.tableCalendars.InitVars()
            End If
        End If
        Me.tableCalendar = CType(MyBase.Tables("Calendar"), CalendarDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCalendar) Is Nothing) Then
                Me.tableCalendar.InitVars()
            End If
        End If
        Me.tableWeekDays = CType(MyBase.Tables("WeekDays"), WeekDaysDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWeekDays) Is Nothing) Then
                Me.tableWeekDays.InitVars()
            End If
        End If
        Me.tableWeekDay = CType(MyBase.Tables("WeekDay"), WeekDayDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWeekDay) Is Nothing) Then
                Me.tableWeekDay.InitVars()
            End If
        End If
        Me.tableTimePeriod = CType(MyBase.Tables("TimePeriod"), TimePeriodDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTimePeriod) Is Nothing) Then
                Me.tableTimePeriod.InitVars()
            End If
        End If
        Me.tableWorkingTimes = CType(MyBase.Tables("WorkingTimes"), WorkingTimesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWorkingTimes) Is Nothing) Then
                Me.tableWorkingTimes.InitVars()
            End If
        End If
        Me.tableWorkingTime = CType(MyBase.Tables("WorkingTime"), WorkingTimeDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWorkingTime) Is Nothing) Then
                Me.tableWorkingTime.InitVars()
            End If
        End If
        Me.tableExceptions = CType(MyBase.Tables("Exceptions"), ExceptionsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableExceptions) Is Nothing) Then
                Me.tableExceptions.InitVars()
            End If
        End If
        Me.tableException = CType(MyBase.Tables("Exception"), ExceptionDataTable)
        If (initTable = True) Then
            If (Not (Me.tableException) Is Nothing) Then
                Me.tableException.InitVars()
            End If
        End If
        Me.tableWorkWeeks = CType(MyBase.Tables("WorkWeeks"), WorkWeeksDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWorkWeeks) Is Nothing) Then
                Me.tableWorkWeeks.InitVars()
            End If
        End If
        Me.tableWorkWeek = CType(MyBase.Tables("WorkWeek"), WorkWeekDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWorkWeek) Is Nothing) Then
                Me.tableWorkWeek.InitVars()
            End If
        End If
        Me.tableTasks = CType(MyBase.Tables("Tasks"), TasksDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTasks) Is Nothing) Then
                Me.tableTasks.InitVars()
            End If
        End If
        Me.tableTask = CType(MyBase.Tables("Task"), TaskDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTask) Is Nothing) Then
                Me.tableTask.InitVars()
            End If
        End If
        Me.tablePredecessorLink = CType(MyBase.Tables("PredecessorLink"), PredecessorLinkDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePredecessorLink) Is Nothing) Then
                Me.tablePredecessorLink.InitVars()
            End If
        End If
        Me.tableBaseline = CType(MyBase.Tables("Baseline"), BaselineDataTable)
        If (initTable = True) Then
            If (Not (Me.tableBaseline) Is Nothing) Then
                Me.tableBaseline.InitVars()
            End If
        End If
        Me.tableTimephasedData = CType(MyBase.Tables("TimephasedData"), TimephasedDataDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTimephasedData) Is Nothing) Then
                Me.tableTimephasedData.InitVars()
            End If
        End If
        Me.tableResources = CType(MyBase.Tables("Resources"), ResourcesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableResources) Is Nothing) Then
                Me.tableResources.InitVars()
            End If
        End If
        Me.tableResource = CType(MyBase.Tables("Resource"), ResourceDataTable)
        If (initTable = True) Then
            If (Not (Me.tableResource) Is Nothing) Then
                Me.tableResource.InitVars()
            End If
        End If
        Me.tableAvailabilityPeriods = CType(MyBase.Tables("AvailabilityPeriods"), AvailabilityPeriodsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAvailabilityPeriods) Is Nothing) Then
                Me.tableAvailabilityPeriods.InitVars()
            End If
        End If
        Me.tableAvailabilityPeriod = CType(MyBase.Tables("AvailabilityPeriod"), AvailabilityPeriodDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAvailabilityPeriod) Is Nothing) Then
                Me.tableAvailabilityPeriod.InitVars()
            End If
        End If
        Me.tableRates = CType(MyBase.Tables("Rates"), RatesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRates) Is Nothing) Then
                Me.tableRates.InitVars()
            End If
        End If
        Me.tableRate = CType(MyBase.Tables("Rate"), RateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRate) Is Nothing) Then
                Me.tableRate.InitVars()
            End If
        End If
        Me.tableAssignments = CType(MyBase.Tables("Assignments"), AssignmentsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAssignments) Is Nothing) Then
                Me.tableAssignments.InitVars()
            End If
        End If
        Me.tableAssignment = CType(MyBase.Tables("Assignment"), AssignmentDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAssignment) Is Nothing) Then
                Me.tableAssignment.InitVars()
            End If
        End If
        Me.relationProject_OutlineCodes = Me.Relations("Project_OutlineCodes")
        Me.relationOutlineCodes_OutlineCode = Me.Relations("OutlineCodes_OutlineCode")
        Me.relationTask_OutlineCode = Me.Relations("Task_OutlineCode")
        Me.relationResource_OutlineCode = Me.Relations("Resource_OutlineCode")
        Me.relationOutlineCode_Values = Me.Relations("OutlineCode_Values")
        Me.relationValues_Value = Me.Relations("Values_Value")
        Me.relationValueList_Value = Me.Relations("ValueList_Value")
        Me.relationOutlineCode_Masks = Me.Relations("OutlineCode_Masks")
        Me.relationMasks_Mask = Me.Relations("Masks_Mask")
        Me.relationProject_WBSMasks = Me.Relations("Project_WBSMasks")
        Me.relationWBSMasks_WBSMask = Me.Relations("WBSMasks_WBSMask")
        Me.relationProject_ExtendedAttributes = Me.Relations("Project_ExtendedAttributes")
        Me.relationExtendedAttributes_ExtendedAttribute = Me.Relations("ExtendedAttributes_ExtendedAttribute")
        Me.relationTask_ExtendedAttribute = Me.Relations("Task_ExtendedAttribute")
        Me.relationResource_ExtendedAttribute = Me.Relations("Resource_ExtendedAttribute")
        Me.relationAssignment_ExtendedAttribute = Me.Relations("Assignment_ExtendedAttribute")
        Me.relationExtendedAttribute_ValueList = Me.Relations("ExtendedAttribute_ValueList")
        Me.relationProject_Calendars = Me.Relations("Project_Calendars")
        Me.relationCalendars_Calendar = Me.Relations("Calendars_Calendar")
        Me.relationCalendar_WeekDays = Me.Relations("Calendar_WeekDays")
        Me.relationWeekDays_WeekDay = Me.Relations("WeekDays_WeekDay")
        Me.relationWorkWeek_WeekDay = Me.Relations("WorkWeek_WeekDay")
        Me.relationWeekDay_TimePeriod = Me.Relations("WeekDay_TimePeriod")
        Me.relationException_TimePeriod = Me.Relations("Exception_TimePeriod")
        Me.relationWorkWeek_TimePeriod = Me.Relations("WorkWeek_TimePeriod")
        Me.relationWeekDay_WorkingTimes = Me.Relations("WeekDay_WorkingTimes")
        Me.relationException_WorkingTimes = Me.Relations("Exception_WorkingTimes")
        Me.relationWorkingTimes_WorkingTime = Me.Relations("WorkingTimes_WorkingTime")
        Me.relationCalendar_Exceptions = Me.Relations("Calendar_Exceptions")
        Me.relationExceptions_Exception = Me.Relations("Exceptions_Exception")
        Me.relationCalendar_WorkWeeks = Me.Relations("Calendar_WorkWeeks")
        Me.relationWorkWeeks_WorkWeek = Me.Relations("WorkWeeks_WorkWeek")
        Me.relationProject_Tasks = Me.Relations("Project_Tasks")
        Me.relationTasks_Task = Me.Relations("Tasks_Task")
        Me.relationTask_PredecessorLink = Me.Relations("Task_PredecessorLink")
        Me.relationTask_Baseline = Me.Relations("Task_Baseline")
        Me.relationResource_Baseline = Me.Relations("Resource_Baseline")
        Me.relationAssignment_Baseline = Me.Relations("Assignment_Baseline")
        Me.relationBaseline_TimephasedData = Me.Relations("Baseline_TimephasedData")
        Me.relationTask_TimephasedData = Me.Relations("Task_TimephasedData")
        Me.relationResource_TimephasedData = Me.Relations("Resource_TimephasedData")
        Me.relationAssignment_TimephasedData = Me.Relations("Assignment_TimephasedData")
        Me.relationProject_Resources = Me.Relations("Project_Resources")
        Me.relationResources_Resource = Me.Relations("Resources_Resource")
        Me.relationResource_AvailabilityPeriods = Me.Relations("Resource_AvailabilityPeriods")
        Me.relationAvailabilityPeriods_AvailabilityPeriod = Me.Relations("AvailabilityPeriods_AvailabilityPeriod")
        Me.relationResource_Rates = Me.Relations("Resource_Rates")
        Me.relationRates_Rate = Me.Relations("Rates_Rate")
        Me.relationProject_Assignments = Me.Relations("Project_Assignments")
        Me.relationAssignments_Assignment = Me.Relations("Assignments_Assignment")
    End Sub
    
End Class
