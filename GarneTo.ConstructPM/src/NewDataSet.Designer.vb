Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NewDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableProject As ProjectDataTable
    
    Private tableOutlineCodes As OutlineCodesDataTable
    
    Private tableOutlineCode As OutlineCodeDataTable
    
    Private tableValues As ValuesDataTable
    
    Private tableValue As ValueDataTable
    
    Private tableMasks As MasksDataTable
    
    Private tableMask As MaskDataTable
    
    Private tableWBSMasks As WBSMasksDataTable
    
    Private tableWBSMask As WBSMaskDataTable
    
    Private tableExtendedAttributes As ExtendedAttributesDataTable
    
    Private tableExtendedAttribute As ExtendedAttributeDataTable
    
    Private tableValueList As ValueListDataTable
    
    Private tableCalendars As CalendarsDataTable
    
    Private tableCalendar As CalendarDataTable
    
    Private tableWeekDays As WeekDaysDataTable
    
    Private tableWeekDay As WeekDayDataTable
    
    Private tableTimePeriod As TimePeriodDataTable
    
    Private tableWorkingTimes As WorkingTimesDataTable
    
    Private tableWorkingTime As WorkingTimeDataTable
    
    Private tableExceptions As ExceptionsDataTable
    
    Private tableException As ExceptionDataTable
    
    Private tableWorkWeeks As WorkWeeksDataTable
    
    Private tableWorkWeek As WorkWeekDataTable
    
    Private tableTasks As TasksDataTable
    
    Private tableTask As TaskDataTable
    
    Private tablePredecessorLink As PredecessorLinkDataTable
    
    Private tableBaseline As BaselineDataTable
    
    Private tableTimephasedData As TimephasedDataDataTable
    
    Private tableResources As ResourcesDataTable
    
    Private tableResource As ResourceDataTable
    
    Private tableAvailabilityPeriods As AvailabilityPeriodsDataTable
    
    Private tableAvailabilityPeriod As AvailabilityPeriodDataTable
    
    Private tableRates As RatesDataTable
    
    Private tableRate As RateDataTable
    
    Private tableAssignments As AssignmentsDataTable
    
    Private tableAssignment As AssignmentDataTable
    
    Private relationProject_OutlineCodes As Global.System.Data.DataRelation
    
    Private relationOutlineCodes_OutlineCode As Global.System.Data.DataRelation
    
    Private relationTask_OutlineCode As Global.System.Data.DataRelation
    
    Private relationResource_OutlineCode As Global.System.Data.DataRelation
    
    Private relationOutlineCode_Values As Global.System.Data.DataRelation
    
    Private relationValues_Value As Global.System.Data.DataRelation
    
    Private relationValueList_Value As Global.System.Data.DataRelation
    
    Private relationOutlineCode_Masks As Global.System.Data.DataRelation
    
    Private relationMasks_Mask As Global.System.Data.DataRelation
    
    Private relationProject_WBSMasks As Global.System.Data.DataRelation
    
    Private relationWBSMasks_WBSMask As Global.System.Data.DataRelation
    
    Private relationProject_ExtendedAttributes As Global.System.Data.DataRelation
    
    Private relationExtendedAttributes_ExtendedAttribute As Global.System.Data.DataRelation
    
    Private relationTask_ExtendedAttribute As Global.System.Data.DataRelation
    
    Private relationResource_ExtendedAttribute As Global.System.Data.DataRelation
    
    Private relationAssignment_ExtendedAttribute As Global.System.Data.DataRelation
    
    Private relationExtendedAttribute_ValueList As Global.System.Data.DataRelation
    
    Private relationProject_Calendars As Global.System.Data.DataRelation
    
    Private relationCalendars_Calendar As Global.System.Data.DataRelation
    
    Private relationCalendar_WeekDays As Global.System.Data.DataRelation
    
    Private relationWeekDays_WeekDay As Global.System.Data.DataRelation
    
    Private relationWorkWeek_WeekDay As Global.System.Data.DataRelation
    
    Private relationWeekDay_TimePeriod As Global.System.Data.DataRelation
    
    Private relationException_TimePeriod As Global.System.Data.DataRelation
    
    Private relationWorkWeek_TimePeriod As Global.System.Data.DataRelation
    
    Private relationWeekDay_WorkingTimes As Global.System.Data.DataRelation
    
    Private relationException_WorkingTimes As Global.System.Data.DataRelation
    
    Private relationWorkingTimes_WorkingTime As Global.System.Data.DataRelation
    
    Private relationCalendar_Exceptions As Global.System.Data.DataRelation
    
    Private relationExceptions_Exception As Global.System.Data.DataRelation
    
    Private relationCalendar_WorkWeeks As Global.System.Data.DataRelation
    
    Private relationWorkWeeks_WorkWeek As Global.System.Data.DataRelation
    
    Private relationProject_Tasks As Global.System.Data.DataRelation
    
    Private relationTasks_Task As Global.System.Data.DataRelation
    
    Private relationTask_PredecessorLink As Global.System.Data.DataRelation
    
    Private relationTask_Baseline As Global.System.Data.DataRelation
    
    Private relationResource_Baseline As Global.System.Data.DataRelation
    
    Private relationAssignment_Baseline As Global.System.Data.DataRelation
    
    Private relationBaseline_TimephasedData As Global.System.Data.DataRelation
    
    Private relationTask_TimephasedData As Global.System.Data.DataRelation
    
    Private relationResource_TimephasedData As Global.System.Data.DataRelation
    
    Private relationAssignment_TimephasedData As Global.System.Data.DataRelation
    
    Private relationProject_Resources As Global.System.Data.DataRelation
    
    Private relationResources_Resource As Global.System.Data.DataRelation
    
    Private relationResource_AvailabilityPeriods As Global.System.Data.DataRelation
    
    Private relationAvailabilityPeriods_AvailabilityPeriod As Global.System.Data.DataRelation
    
    Private relationResource_Rates As Global.System.Data.DataRelation
    
    Private relationRates_Rate As Global.System.Data.DataRelation
    
    Private relationProject_Assignments As Global.System.Data.DataRelation
    
    Private relationAssignments_Assignment As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Project")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectDataTable(ds.Tables("Project")))
            End If
            If (Not (ds.Tables("OutlineCodes")) Is Nothing) Then
                MyBase.Tables.Add(New OutlineCodesDataTable(ds.Tables("OutlineCodes")))
            End If
            If (Not (ds.Tables("OutlineCode")) Is Nothing) Then
                MyBase.Tables.Add(New OutlineCodeDataTable(ds.Tables("OutlineCode")))
            End If
            If (Not (ds.Tables("Values")) Is Nothing) Then
                MyBase.Tables.Add(New ValuesDataTable(ds.Tables("Values")))
            End If
            If (Not (ds.Tables("Value")) Is Nothing) Then
                MyBase.Tables.Add(New ValueDataTable(ds.Tables("Value")))
            End If
            If (Not (ds.Tables("Masks")) Is Nothing) Then
                MyBase.Tables.Add(New MasksDataTable(ds.Tables("Masks")))
            End If
            If (Not (ds.Tables("Mask")) Is Nothing) Then
                MyBase.Tables.Add(New MaskDataTable(ds.Tables("Mask")))
            End If
            If (Not (ds.Tables("WBSMasks")) Is Nothing) Then
                MyBase.Tables.Add(New WBSMasksDataTable(ds.Tables("WBSMasks")))
            End If
            If (Not (ds.Tables("WBSMask")) Is Nothing) Then
                MyBase.Tables.Add(New WBSMaskDataTable(ds.Tables("WBSMask")))
            End If
            If (Not (ds.Tables("ExtendedAttributes")) Is Nothing) Then
                MyBase.Tables.Add(New ExtendedAttributesDataTable(ds.Tables("ExtendedAttributes")))
            End If
            If (Not (ds.Tables("ExtendedAttribute")) Is Nothing) Then
                MyBase.Tables.Add(New ExtendedAttributeDataTable(ds.Tables("ExtendedAttribute")))
            End If
            If (Not (ds.Tables("ValueList")) Is Nothing) Then
                MyBase.Tables.Add(New ValueListDataTable(ds.Tables("ValueList")))
            End If
            If (Not (ds.Tables("Calendars")) Is Nothing) Then
                MyBase.Tables.Add(New CalendarsDataTable(ds.Tables("Calendars")))
            End If
            If (Not (ds.Tables("Calendar")) Is Nothing) Then
                MyBase.Tables.Add(New CalendarDataTable(ds.Tables("Calendar")))
            End If
            If (Not (ds.Tables("WeekDays")) Is Nothing) Then
                MyBase.Tables.Add(New WeekDaysDataTable(ds.Tables("WeekDays")))
            End If
            If (Not (ds.Tables("WeekDay")) Is Nothing) Then
                MyBase.Tables.Add(New WeekDayDataTable(ds.Tables("WeekDay")))
            End If
            If (Not (ds.Tables("TimePeriod")) Is Nothing) Then
                MyBase.Tables.Add(New TimePeriodDataTable(ds.Tables("TimePeriod")))
            End If
            If (Not (ds.Tables("WorkingTimes")) Is Nothing) Then
                MyBase.Tables.Add(New WorkingTimesDataTable(ds.Tables("WorkingTimes")))
            End If
            If (Not (ds.Tables("WorkingTime")) Is Nothing) Then
                MyBase.Tables.Add(New WorkingTimeDataTable(ds.Tables("WorkingTime")))
            End If
            If (Not (ds.Tables("Exceptions")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionsDataTable(ds.Tables("Exceptions")))
            End If
            If (Not (ds.Tables("Exception")) Is Nothing) Then
                MyBase.Tables.Add(New ExceptionDataTable(ds.Tables("Exception")))
            End If
            If (Not (ds.Tables("WorkWeeks")) Is Nothing) Then
                MyBase.Tables.Add(New WorkWeeksDataTable(ds.Tables("WorkWeeks")))
            End If
            If (Not (ds.Tables("WorkWeek")) Is Nothing) Then
                MyBase.Tables.Add(New WorkWeekDataTable(ds.Tables("WorkWeek")))
            End If
            If (Not (ds.Tables("Tasks")) Is Nothing) Then
                MyBase.Tables.Add(New TasksDataTable(ds.Tables("Tasks")))
            End If
            If (Not (ds.Tables("Task")) Is Nothing) Then
                MyBase.Tables.Add(New TaskDataTable(ds.Tables("Task")))
            End If
            If (Not (ds.Tables("PredecessorLink")) Is Nothing) Then
                MyBase.Tables.Add(New PredecessorLinkDataTable(ds.Tables("PredecessorLink")))
            End If
            If (Not (ds.Tables("Baseline")) Is Nothing) Then
                MyBase.Tables.Add(New BaselineDataTable(ds.Tables("Baseline")))
            End If
            If (Not (ds.Tables("TimephasedData")) Is Nothing) Then
                MyBase.Tables.Add(New TimephasedDataDataTable(ds.Tables("TimephasedData")))
            End If
            If (Not (ds.Tables("Resources")) Is Nothing) Then
                MyBase.Tables.Add(New ResourcesDataTable(ds.Tables("Resources")))
            End If
            If (Not (ds.Tables("Resource")) Is Nothing) Then
                MyBase.Tables.Add(New ResourceDataTable(ds.Tables("Resource")))
            End If
            If (Not (ds.Tables("AvailabilityPeriods")) Is Nothing) Then
                MyBase.Tables.Add(New AvailabilityPeriodsDataTable(ds.Tables("AvailabilityPeriods")))
            End If
            If (Not (ds.Tables("AvailabilityPeriod")) Is Nothing) Then
                MyBase.Tables.Add(New AvailabilityPeriodDataTable(ds.Tables("AvailabilityPeriod")))
            End If
            If (Not (ds.Tables("Rates")) Is Nothing) Then
                MyBase.Tables.Add(New RatesDataTable(ds.Tables("Rates")))
            End If
            If (Not (ds.Tables("Rate")) Is Nothing) Then
                MyBase.Tables.Add(New RateDataTable(ds.Tables("Rate")))
            End If
            If (Not (ds.Tables("Assignments")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentsDataTable(ds.Tables("Assignments")))
            End If
            If (Not (ds.Tables("Assignment")) Is Nothing) Then
                MyBase.Tables.Add(New AssignmentDataTable(ds.Tables("Assignment")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Project() As ProjectDataTable
        Get
            Return Me.tableProject
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OutlineCodes() As OutlineCodesDataTable
        Get
            Return Me.tableOutlineCodes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OutlineCode() As OutlineCodeDataTable
        Get
            Return Me.tableOutlineCode
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Values() As ValuesDataTable
        Get
            Return Me.tableValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Value() As ValueDataTable
        Get
            Return Me.tableValue
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Masks() As MasksDataTable
        Get
            Return Me.tableMasks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Mask() As MaskDataTable
        Get
            Return Me.tableMask
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WBSMasks() As WBSMasksDataTable
        Get
            Return Me.tableWBSMasks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WBSMask() As WBSMaskDataTable
        Get
            Return Me.tableWBSMask
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExtendedAttributes() As ExtendedAttributesDataTable
        Get
            Return Me.tableExtendedAttributes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExtendedAttribute() As ExtendedAttributeDataTable
        Get
            Return Me.tableExtendedAttribute
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ValueList() As ValueListDataTable
        Get
            Return Me.tableValueList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Calendars() As CalendarsDataTable
        Get
            Return Me.tableCalendars
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Calendar() As CalendarDataTable
        Get
            Return Me.tableCalendar
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WeekDays() As WeekDaysDataTable
        Get
            Return Me.tableWeekDays
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WeekDay() As WeekDayDataTable
        Get
            Return Me.tableWeekDay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TimePeriod() As TimePeriodDataTable
        Get
            Return Me.tableTimePeriod
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkingTimes() As WorkingTimesDataTable
        Get
            Return Me.tableWorkingTimes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkingTime() As WorkingTimeDataTable
        Get
            Return Me.tableWorkingTime
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Exceptions() As ExceptionsDataTable
        Get
            Return Me.tableExceptions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Exception() As ExceptionDataTable
        Get
            Return Me.tableException
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkWeeks() As WorkWeeksDataTable
        Get
            Return Me.tableWorkWeeks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkWeek() As WorkWeekDataTable
        Get
            Return Me.tableWorkWeek
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tasks() As TasksDataTable
        Get
            Return Me.tableTasks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Task() As TaskDataTable
        Get
            Return Me.tableTask
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PredecessorLink() As PredecessorLinkDataTable
        Get
            Return Me.tablePredecessorLink
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Baseline() As BaselineDataTable
        Get
            Return Me.tableBaseline
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TimephasedData() As TimephasedDataDataTable
        Get
            Return Me.tableTimephasedData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Resources() As ResourcesDataTable
        Get
            Return Me.tableResources
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Resource() As ResourceDataTable
        Get
            Return Me.tableResource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AvailabilityPeriods() As AvailabilityPeriodsDataTable
        Get
            Return Me.tableAvailabilityPeriods
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AvailabilityPeriod() As AvailabilityPeriodDataTable
        Get
            Return Me.tableAvailabilityPeriod
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Rates() As RatesDataTable
        Get
            Return Me.tableRates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Rate() As RateDataTable
        Get
            Return Me.tableRate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Assignments() As AssignmentsDataTable
        Get
            Return Me.tableAssignments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Assignment() As AssignmentDataTable
        Get
            Return Me.tableAssignment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NewDataSet = CType(MyBase.Clone,NewDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
End Class
