Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProject() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOutlineCodes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOutlineCode() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeValue() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMasks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMask() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWBSMasks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWBSMask() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExtendedAttributes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExtendedAttribute() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeValueList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCalendars() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCalendar() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWeekDays() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWeekDay() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTimePeriod() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkingTimes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkingTime() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExceptions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeException() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkWeeks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkWeek() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTasks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTask() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePredecessorLink() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBaseline() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTimephasedData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResources() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAvailabilityPeriods() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAvailabilityPeriod() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAssignments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAssignment() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As NewDataSet = New NewDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProjectDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSaveVersion As Global.System.Data.DataColumn
        
        Private columnUID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnSubject As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        Private columnManager As Global.System.Data.DataColumn
        
        Private columnAuthor As Global.System.Data.DataColumn
        
        Private columnCreationDate As Global.System.Data.DataColumn
        
        Private columnRevision As Global.System.Data.DataColumn
        
        Private columnLastSaved As Global.System.Data.DataColumn
        
        Private columnScheduleFromStart As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnFinishDate As Global.System.Data.DataColumn
        
        Private columnFYStartDate As Global.System.Data.DataColumn
        
        Private columnCriticalSlackLimit As Global.System.Data.DataColumn
        
        Private columnCurrencyDigits As Global.System.Data.DataColumn
        
        Private columnCurrencySymbol As Global.System.Data.DataColumn
        
        Private columnCurrencyCode As Global.System.Data.DataColumn
        
        Private columnCurrencySymbolPosition As Global.System.Data.DataColumn
        
        Private columnCalendarUID As Global.System.Data.DataColumn
        
        Private columnDefaultStartTime As Global.System.Data.DataColumn
        
        Private columnDefaultFinishTime As Global.System.Data.DataColumn
        
        Private columnMinutesPerDay As Global.System.Data.DataColumn
        
        Private columnMinutesPerWeek As Global.System.Data.DataColumn
        
        Private columnDaysPerMonth As Global.System.Data.DataColumn
        
        Private columnDefaultTaskType As Global.System.Data.DataColumn
        
        Private columnDefaultFixedCostAccrual As Global.System.Data.DataColumn
        
        Private columnDefaultStandardRate As Global.System.Data.DataColumn
        
        Private columnDefaultOvertimeRate As Global.System.Data.DataColumn
        
        Private columnDurationFormat As Global.System.Data.DataColumn
        
        Private columnWorkFormat As Global.System.Data.DataColumn
        
        Private columnEditableActualCosts As Global.System.Data.DataColumn
        
        Private columnHonorConstraints As Global.System.Data.DataColumn
        
        Private columnEarnedValueMethod As Global.System.Data.DataColumn
        
        Private columnInsertedProjectsLikeSummary As Global.System.Data.DataColumn
        
        Private columnMultipleCriticalPaths As Global.System.Data.DataColumn
        
        Private columnNewTasksEffortDriven As Global.System.Data.DataColumn
        
        Private columnNewTasksEstimated As Global.System.Data.DataColumn
        
        Private columnSplitsInProgressTasks As Global.System.Data.DataColumn
        
        Private columnSpreadActualCost As Global.System.Data.DataColumn
        
        Private columnSpreadPercentComplete As Global.System.Data.DataColumn
        
        Private columnTaskUpdatesResource As Global.System.Data.DataColumn
        
        Private columnFiscalYearStart As Global.System.Data.DataColumn
        
        Private columnWeekStartDay As Global.System.Data.DataColumn
        
        Private columnMoveCompletedEndsBack As Global.System.Data.DataColumn
        
        Private columnMoveRemainingStartsBack As Global.System.Data.DataColumn
        
        Private columnMoveRemainingStartsForward As Global.System.Data.DataColumn
        
        Private columnMoveCompletedEndsForward As Global.System.Data.DataColumn
        
        Private columnBaselineForEarnedValue As Global.System.Data.DataColumn
        
        Private columnAutoAddNewResourcesAndTasks As Global.System.Data.DataColumn
        
        Private columnStatusDate As Global.System.Data.DataColumn
        
        Private columnCurrentDate As Global.System.Data.DataColumn
        
        Private columnMicrosoftProjectServerURL As Global.System.Data.DataColumn
        
        Private columnAutolink As Global.System.Data.DataColumn
        
        Private columnNewTaskStartDate As Global.System.Data.DataColumn
        
        Private columnDefaultTaskEVMethod As Global.System.Data.DataColumn
        
        Private columnProjectExternallyEdited As Global.System.Data.DataColumn
        
        Private columnExtendedCreationDate As Global.System.Data.DataColumn
        
        Private columnActualsInSync As Global.System.Data.DataColumn
        
        Private columnRemoveFileProperties As Global.System.Data.DataColumn
        
        Private columnAdminProject As Global.System.Data.DataColumn
        
        Private columnProject_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Project"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SaveVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaveVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManagerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManager
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuthorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuthor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastSavedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastSaved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScheduleFromStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScheduleFromStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FinishDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FYStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFYStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriticalSlackLimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriticalSlackLimit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyDigitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyDigits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencySymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencySymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencySymbolPositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencySymbolPosition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CalendarUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalendarUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultStartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultStartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultFinishTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultFinishTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutesPerDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutesPerDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutesPerWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutesPerWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DaysPerMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaysPerMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultTaskTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultTaskType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultFixedCostAccrualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultFixedCostAccrual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultStandardRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultStandardRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultOvertimeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultOvertimeRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurationFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EditableActualCostsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEditableActualCosts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HonorConstraintsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonorConstraints
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EarnedValueMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEarnedValueMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsertedProjectsLikeSummaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertedProjectsLikeSummary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MultipleCriticalPathsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultipleCriticalPaths
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewTasksEffortDrivenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewTasksEffortDriven
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewTasksEstimatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewTasksEstimated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplitsInProgressTasksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplitsInProgressTasks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SpreadActualCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpreadActualCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SpreadPercentCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpreadPercentComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaskUpdatesResourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaskUpdatesResource
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FiscalYearStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiscalYearStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeekStartDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekStartDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MoveCompletedEndsBackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveCompletedEndsBack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MoveRemainingStartsBackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveRemainingStartsBack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MoveRemainingStartsForwardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveRemainingStartsForward
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MoveCompletedEndsForwardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoveCompletedEndsForward
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaselineForEarnedValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaselineForEarnedValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutoAddNewResourcesAndTasksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoAddNewResourcesAndTasks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MicrosoftProjectServerURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMicrosoftProjectServerURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutolinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutolink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewTaskStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewTaskStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultTaskEVMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultTaskEVMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectExternallyEditedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectExternallyEdited
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExtendedCreationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedCreationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualsInSyncColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualsInSync
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemoveFilePropertiesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemoveFileProperties
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdminProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdminProject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProjectRow
            Get
                Return CType(Me.Rows(index),ProjectRow)
            End Get
        End Property
        
        Public Event ProjectRowChanging As ProjectRowChangeEventHandler

        Public Event ProjectRowChanged As ProjectRowChangeEventHandler

        Public Event ProjectRowDeleting As ProjectRowChangeEventHandler

        Public Event ProjectRowDeleted As ProjectRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProjectRow(ByVal row As ProjectRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProjectRow(ByVal SaveVersion As Long, ByVal UID As String, ByVal Name As String, ByVal Title As String, ByVal Subject As String, ByVal Category As String, ByVal Company As String, ByVal Manager As String, ByVal Author As String, ByVal CreationDate As Date, ByVal Revision As Long, ByVal LastSaved As Date, ByVal ScheduleFromStart As Boolean, ByVal StartDate As Date, ByVal FinishDate As Date, ByVal FYStartDate As Long, ByVal CriticalSlackLimit As Long, ByVal CurrencyDigits As Long, ByVal CurrencySymbol As String, ByVal CurrencyCode As String, ByVal CurrencySymbolPosition As Long, ByVal CalendarUID As Long, ByVal DefaultStartTime As Date, ByVal DefaultFinishTime As Date, ByVal MinutesPerDay As Long, ByVal MinutesPerWeek As Long, ByVal DaysPerMonth As Long, ByVal DefaultTaskType As Long, ByVal DefaultFixedCostAccrual As Long, ByVal DefaultStandardRate As Single, ByVal DefaultOvertimeRate As Single, ByVal DurationFormat As Long, ByVal WorkFormat As Long, ByVal EditableActualCosts As Boolean, ByVal HonorConstraints As Boolean, ByVal EarnedValueMethod As Long, ByVal InsertedProjectsLikeSummary As Boolean, ByVal MultipleCriticalPaths As Boolean, ByVal NewTasksEffortDriven As Boolean, ByVal NewTasksEstimated As Boolean, ByVal SplitsInProgressTasks As Boolean, ByVal SpreadActualCost As Boolean, ByVal SpreadPercentComplete As Boolean, ByVal TaskUpdatesResource As Boolean, ByVal FiscalYearStart As Boolean, ByVal WeekStartDay As Long, ByVal MoveCompletedEndsBack As Boolean, ByVal MoveRemainingStartsBack As Boolean, ByVal MoveRemainingStartsForward As Boolean, ByVal MoveCompletedEndsForward As Boolean, ByVal BaselineForEarnedValue As Long, ByVal AutoAddNewResourcesAndTasks As Boolean, ByVal StatusDate As Date, ByVal CurrentDate As Date, ByVal MicrosoftProjectServerURL As Boolean, ByVal Autolink As Boolean, ByVal NewTaskStartDate As Long, ByVal DefaultTaskEVMethod As Long, ByVal ProjectExternallyEdited As Boolean, ByVal ExtendedCreationDate As Date, ByVal ActualsInSync As Boolean, ByVal RemoveFileProperties As Boolean, ByVal AdminProject As Boolean) As ProjectRow
            Dim rowProjectRow As ProjectRow = CType(Me.NewRow,ProjectRow)
            Dim columnValuesArray() As Object = New Object() {SaveVersion, UID, Name, Title, Subject, Category, Company, Manager, Author, CreationDate, Revision, LastSaved, ScheduleFromStart, StartDate, FinishDate, FYStartDate, CriticalSlackLimit, CurrencyDigits, CurrencySymbol, CurrencyCode, CurrencySymbolPosition, CalendarUID, DefaultStartTime, DefaultFinishTime, MinutesPerDay, MinutesPerWeek, DaysPerMonth, DefaultTaskType, DefaultFixedCostAccrual, DefaultStandardRate, DefaultOvertimeRate, DurationFormat, WorkFormat, EditableActualCosts, HonorConstraints, EarnedValueMethod, InsertedProjectsLikeSummary, MultipleCriticalPaths, NewTasksEffortDriven, NewTasksEstimated, SplitsInProgressTasks, SpreadActualCost, SpreadPercentComplete, TaskUpdatesResource, FiscalYearStart, WeekStartDay, MoveCompletedEndsBack, MoveRemainingStartsBack, MoveRemainingStartsForward, MoveCompletedEndsForward, BaselineForEarnedValue, AutoAddNewResourcesAndTasks, StatusDate, CurrentDate, MicrosoftProjectServerURL, Autolink, NewTaskStartDate, DefaultTaskEVMethod, ProjectExternallyEdited, ExtendedCreationDate, ActualsInSync, RemoveFileProperties, AdminProject, Nothing}
            rowProjectRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProjectRow)
            Return rowProjectRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProjectDataTable = CType(MyBase.Clone,ProjectDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProjectDataTable
        End Function
        
    End Class
    
End Class
