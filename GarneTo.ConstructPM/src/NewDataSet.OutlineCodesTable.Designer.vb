Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSaveVersion = MyBase.Columns("SaveVersion")
            Me.columnUID = MyBase.Columns("UID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnSubject = MyBase.Columns("Subject")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnManager = MyBase.Columns("Manager")
            Me.columnAuthor = MyBase.Columns("Author")
            Me.columnCreationDate = MyBase.Columns("CreationDate")
            Me.columnRevision = MyBase.Columns("Revision")
            Me.columnLastSaved = MyBase.Columns("LastSaved")
            Me.columnScheduleFromStart = MyBase.Columns("ScheduleFromStart")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnFinishDate = MyBase.Columns("FinishDate")
            Me.columnFYStartDate = MyBase.Columns("FYStartDate")
            Me.columnCriticalSlackLimit = MyBase.Columns("CriticalSlackLimit")
            Me.columnCurrencyDigits = MyBase.Columns("CurrencyDigits")
            Me.columnCurrencySymbol = MyBase.Columns("CurrencySymbol")
            Me.columnCurrencyCode = MyBase.Columns("CurrencyCode")
            Me.columnCurrencySymbolPosition = MyBase.Columns("CurrencySymbolPosition")
            Me.columnCalendarUID = MyBase.Columns("CalendarUID")
            Me.columnDefaultStartTime = MyBase.Columns("DefaultStartTime")
            Me.columnDefaultFinishTime = MyBase.Columns("DefaultFinishTime")
            Me.columnMinutesPerDay = MyBase.Columns("MinutesPerDay")
            Me.columnMinutesPerWeek = MyBase.Columns("MinutesPerWeek")
            Me.columnDaysPerMonth = MyBase.Columns("DaysPerMonth")
            Me.columnDefaultTaskType = MyBase.Columns("DefaultTaskType")
            Me.columnDefaultFixedCostAccrual = MyBase.Columns("DefaultFixedCostAccrual")
            Me.columnDefaultStandardRate = MyBase.Columns("DefaultStandardRate")
            Me.columnDefaultOvertimeRate = MyBase.Columns("DefaultOvertimeRate")
            Me.columnDurationFormat = MyBase.Columns("DurationFormat")
            Me.columnWorkFormat = MyBase.Columns("WorkFormat")
            Me.columnEditableActualCosts = MyBase.Columns("EditableActualCosts")
            Me.columnHonorConstraints = MyBase.Columns("HonorConstraints")
            Me.columnEarnedValueMethod = MyBase.Columns("EarnedValueMethod")
            Me.columnInsertedProjectsLikeSummary = MyBase.Columns("InsertedProjectsLikeSummary")
            Me.columnMultipleCriticalPaths = MyBase.Columns("MultipleCriticalPaths")
            Me.columnNewTasksEffortDriven = MyBase.Columns("NewTasksEffortDriven")
            Me.columnNewTasksEstimated = MyBase.Columns("NewTasksEstimated")
            Me.columnSplitsInProgressTasks = MyBase.Columns("SplitsInProgressTasks")
            Me.columnSpreadActualCost = MyBase.Columns("SpreadActualCost")
            Me.columnSpreadPercentComplete = MyBase.Columns("SpreadPercentComplete")
            Me.columnTaskUpdatesResource = MyBase.Columns("TaskUpdatesResource")
            Me.columnFiscalYearStart = MyBase.Columns("FiscalYearStart")
            Me.columnWeekStartDay = MyBase.Columns("WeekStartDay")
            Me.columnMoveCompletedEndsBack = MyBase.Columns("MoveCompletedEndsBack")
            Me.columnMoveRemainingStartsBack = MyBase.Columns("MoveRemainingStartsBack")
            Me.columnMoveRemainingStartsForward = MyBase.Columns("MoveRemainingStartsForward")
            Me.columnMoveCompletedEndsForward = MyBase.Columns("MoveCompletedEndsForward")
            Me.columnBaselineForEarnedValue = MyBase.Columns("BaselineForEarnedValue")
            Me.columnAutoAddNewResourcesAndTasks = MyBase.Columns("AutoAddNewResourcesAndTasks")
            Me.columnStatusDate = MyBase.Columns("StatusDate")
            Me.columnCurrentDate = MyBase.Columns("CurrentDate")
            Me.columnMicrosoftProjectServerURL = MyBase.Columns("MicrosoftProjectServerURL")
            Me.columnAutolink = MyBase.Columns("Autolink")
            Me.columnNewTaskStartDate = MyBase.Columns("NewTaskStartDate")
            Me.columnDefaultTaskEVMethod = MyBase.Columns("DefaultTaskEVMethod")
            Me.columnProjectExternallyEdited = MyBase.Columns("ProjectExternallyEdited")
            Me.columnExtendedCreationDate = MyBase.Columns("ExtendedCreationDate")
            Me.columnActualsInSync = MyBase.Columns("ActualsInSync")
            Me.columnRemoveFileProperties = MyBase.Columns("RemoveFileProperties")
            Me.columnAdminProject = MyBase.Columns("AdminProject")
            Me.columnProject_Id = MyBase.Columns("Project_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSaveVersion = New Global.System.Data.DataColumn("SaveVersion", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaveVersion)
            Me.columnUID = New Global.System.Data.DataColumn("UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnSubject = New Global.System.Data.DataColumn("Subject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubject)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnManager = New Global.System.Data.DataColumn("Manager", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManager)
            Me.columnAuthor = New Global.System.Data.DataColumn("Author", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthor)
            Me.columnCreationDate = New Global.System.Data.DataColumn("CreationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreationDate)
            Me.columnRevision = New Global.System.Data.DataColumn("Revision", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevision)
            Me.columnLastSaved = New Global.System.Data.DataColumn("LastSaved", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastSaved)
            Me.columnScheduleFromStart = New Global.System.Data.DataColumn("ScheduleFromStart", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheduleFromStart)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnFinishDate = New Global.System.Data.DataColumn("FinishDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishDate)
            Me.columnFYStartDate = New Global.System.Data.DataColumn("FYStartDate", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFYStartDate)
            Me.columnCriticalSlackLimit = New Global.System.Data.DataColumn("CriticalSlackLimit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriticalSlackLimit)
            Me.columnCurrencyDigits = New Global.System.Data.DataColumn("CurrencyDigits", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyDigits)
            Me.columnCurrencySymbol = New Global.System.Data.DataColumn("CurrencySymbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencySymbol)
            Me.columnCurrencyCode = New Global.System.Data.DataColumn("CurrencyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyCode)
            Me.columnCurrencySymbolPosition = New Global.System.Data.DataColumn("CurrencySymbolPosition", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencySymbolPosition)
            Me.columnCalendarUID = New Global.System.Data.DataColumn("CalendarUID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalendarUID)
            Me.columnDefaultStartTime = New Global.System.Data.DataColumn("DefaultStartTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultStartTime)
            Me.columnDefaultFinishTime = New Global.System.Data.DataColumn("DefaultFinishTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultFinishTime)
            Me.columnMinutesPerDay = New Global.System.Data.DataColumn("MinutesPerDay", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutesPerDay)
            Me.columnMinutesPerWeek = New Global.System.Data.DataColumn("MinutesPerWeek", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutesPerWeek)
            Me.columnDaysPerMonth = New Global.System.Data.DataColumn("DaysPerMonth", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysPerMonth)
            Me.columnDefaultTaskType = New Global.System.Data.DataColumn("DefaultTaskType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultTaskType)
            Me.columnDefaultFixedCostAccrual = New Global.System.Data.DataColumn("DefaultFixedCostAccrual", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultFixedCostAccrual)
            Me.columnDefaultStandardRate = New Global.System.Data.DataColumn("DefaultStandardRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultStandardRate)
            Me.columnDefaultOvertimeRate = New Global.System.Data.DataColumn("DefaultOvertimeRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultOvertimeRate)
            Me.columnDurationFormat = New Global.System.Data.DataColumn("DurationFormat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurationFormat)
            Me.columnWorkFormat = New Global.System.Data.DataColumn("WorkFormat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkFormat)
            Me.columnEditableActualCosts = New Global.System.Data.DataColumn("EditableActualCosts", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEditableActualCosts)
            Me.columnHonorConstraints = New Global.System.Data.DataColumn("HonorConstraints", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonorConstraints)
            Me.columnEarnedValueMethod = New Global.System.Data.DataColumn("EarnedValueMethod", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEarnedValueMethod)
            Me.columnInsertedProjectsLikeSummary = New Global.System.Data.DataColumn("InsertedProjectsLikeSummary", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertedProjectsLikeSummary)
            Me.columnMultipleCriticalPaths = New Global.System.Data.DataColumn("MultipleCriticalPaths", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultipleCriticalPaths)
            Me.columnNewTasksEffortDriven = New Global.System.Data.DataColumn("NewTasksEffortDriven", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewTasksEffortDriven)
            Me.columnNewTasksEstimated = New Global.System.Data.DataColumn("NewTasksEstimated", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewTasksEstimated)
            Me.columnSplitsInProgressTasks = New Global.System.Data.DataColumn("SplitsInProgressTasks", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplitsInProgressTasks)
            Me.columnSpreadActualCost = New Global.System.Data.DataColumn("SpreadActualCost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpreadActualCost)
            Me.columnSpreadPercentComplete = New Global.System.Data.DataColumn("SpreadPercentComplete", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpreadPercentComplete)
            Me.columnTaskUpdatesResource = New Global.System.Data.DataColumn("TaskUpdatesResource", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskUpdatesResource)
            Me.columnFiscalYearStart = New Global.System.Data.DataColumn("FiscalYearStart", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiscalYearStart)
            Me.columnWeekStartDay = New Global.System.Data.DataColumn("WeekStartDay", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekStartDay)
            Me.columnMoveCompletedEndsBack = New Global.System.Data.DataColumn("MoveCompletedEndsBack", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveCompletedEndsBack)
            Me.columnMoveRemainingStartsBack = New Global.System.Data.DataColumn("MoveRemainingStartsBack", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveRemainingStartsBack)
            Me.columnMoveRemainingStartsForward = New Global.System.Data.DataColumn("MoveRemainingStartsForward", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveRemainingStartsForward)
            Me.columnMoveCompletedEndsForward = New Global.System.Data.DataColumn("MoveCompletedEndsForward", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoveCompletedEndsForward)
            Me.columnBaselineForEarnedValue = New Global.System.Data.DataColumn("BaselineForEarnedValue", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaselineForEarnedValue)
            Me.columnAutoAddNewResourcesAndTasks = New Global.System.Data.DataColumn("AutoAddNewResourcesAndTasks", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoAddNewResourcesAndTasks)
            Me.columnStatusDate = New Global.System.Data.DataColumn("StatusDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusDate)
            Me.columnCurrentDate = New Global.System.Data.DataColumn("CurrentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentDate)
            Me.columnMicrosoftProjectServerURL = New Global.System.Data.DataColumn("MicrosoftProjectServerURL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMicrosoftProjectServerURL)
            Me.columnAutolink = New Global.System.Data.DataColumn("Autolink", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutolink)
            Me.columnNewTaskStartDate = New Global.System.Data.DataColumn("NewTaskStartDate", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewTaskStartDate)
            Me.columnDefaultTaskEVMethod = New Global.System.Data.DataColumn("DefaultTaskEVMethod", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultTaskEVMethod)
            Me.columnProjectExternallyEdited = New Global.System.Data.DataColumn("ProjectExternallyEdited", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectExternallyEdited)
            Me.columnExtendedCreationDate = New Global.System.Data.DataColumn("ExtendedCreationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedCreationDate)
            Me.columnActualsInSync = New Global.System.Data.DataColumn("ActualsInSync", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualsInSync)
            Me.columnRemoveFileProperties = New Global.System.Data.DataColumn("RemoveFileProperties", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemoveFileProperties)
            Me.columnAdminProject = New Global.System.Data.DataColumn("AdminProject", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdminProject)
            Me.columnProject_Id = New Global.System.Data.DataColumn("Project_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnProject_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProject_Id}, true))
            Me.columnSaveVersion.AllowDBNull = false
            Me.columnUID.MaxLength = 16
            Me.columnName.MaxLength = 255
            Me.columnTitle.MaxLength = 512
            Me.columnSubject.MaxLength = 512
            Me.columnCategory.MaxLength = 512
            Me.columnCompany.MaxLength = 512
            Me.columnManager.MaxLength = 512
            Me.columnAuthor.MaxLength = 512
            Me.columnScheduleFromStart.DefaultValue = true
            Me.columnCurrencySymbol.MaxLength = 20
            Me.columnCurrencyCode.AllowDBNull = false
            Me.columnCurrencyCode.MaxLength = 3
            Me.columnDefaultTaskType.DefaultValue = 1L
            Me.columnEditableActualCosts.DefaultValue = false
            Me.columnHonorConstraints.DefaultValue = true
            Me.columnInsertedProjectsLikeSummary.DefaultValue = true
            Me.columnMultipleCriticalPaths.DefaultValue = false
            Me.columnNewTasksEffortDriven.DefaultValue = true
            Me.columnNewTasksEstimated.DefaultValue = true
            Me.columnSplitsInProgressTasks.DefaultValue = true
            Me.columnSpreadActualCost.DefaultValue = true
            Me.columnSpreadPercentComplete.DefaultValue = false
            Me.columnMoveCompletedEndsBack.DefaultValue = false
            Me.columnMoveRemainingStartsBack.DefaultValue = false
            Me.columnMoveRemainingStartsForward.DefaultValue = false
            Me.columnMoveCompletedEndsForward.DefaultValue = false
            Me.columnAutoAddNewResourcesAndTasks.DefaultValue = true
            Me.columnProject_Id.AutoIncrement = true
            Me.columnProject_Id.AllowDBNull = false
            Me.columnProject_Id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProjectRow() As ProjectRow
            Return CType(Me.NewRow,ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProjectRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProjectRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProjectRowChangedEvent) Is Nothing) Then
                RaiseEvent ProjectRowChanged(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProjectRowChangingEvent) Is Nothing) Then
                RaiseEvent ProjectRowChanging(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProjectRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProjectRowDeleted(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProjectRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProjectRowDeleting(Me, New ProjectRowChangeEvent(CType(e.Row,ProjectRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProjectRow(ByVal row As ProjectRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NewDataSet = New NewDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ProjectDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class OutlineCodesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnOutlineCodes_Id As Global.System.Data.DataColumn
        
        Private columnProject_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "OutlineCodes"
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
        Public ReadOnly Property OutlineCodes_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutlineCodes_Id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As OutlineCodesRow
            Get
                Return CType(Me.Rows(index),OutlineCodesRow)
            End Get
        End Property
        
        Public Event OutlineCodesRowChanging As OutlineCodesRowChangeEventHandler
        
        Public Event OutlineCodesRowChanged As OutlineCodesRowChangeEventHandler
        
        Public Event OutlineCodesRowDeleting As OutlineCodesRowChangeEventHandler
        
        Public Event OutlineCodesRowDeleted As OutlineCodesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddOutlineCodesRow(ByVal row As OutlineCodesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddOutlineCodesRow(ByVal parentProjectRowByProject_OutlineCodes As ProjectRow) As OutlineCodesRow
            Dim rowOutlineCodesRow As OutlineCodesRow = CType(Me.NewRow,OutlineCodesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentProjectRowByProject_OutlineCodes) Is Nothing) Then
                columnValuesArray(1) = parentProjectRowByProject_OutlineCodes(63)
            End If
            rowOutlineCodesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOutlineCodesRow)
            Return rowOutlineCodesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OutlineCodesDataTable = CType(MyBase.Clone,OutlineCodesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OutlineCodesDataTable()
        End Function
        
    End Class
    
End Class
