Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class TasksDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TasksDataTable = CType(MyBase.Clone,TasksDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TasksDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTasks_Id = MyBase.Columns("Tasks_Id")
            Me.columnProject_Id = MyBase.Columns("Project_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTasks_Id = New Global.System.Data.DataColumn("Tasks_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnTasks_Id)
            Me.columnProject_Id = New Global.System.Data.DataColumn("Project_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnProject_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTasks_Id}, true))
            Me.columnTasks_Id.AutoIncrement = true
            Me.columnTasks_Id.AllowDBNull = false
            Me.columnTasks_Id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTasksRow() As TasksRow
            Return CType(Me.NewRow,TasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TasksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TasksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TasksRowChangedEvent) Is Nothing) Then
                RaiseEvent TasksRowChanged(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TasksRowChangingEvent) Is Nothing) Then
                RaiseEvent TasksRowChanging(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TasksRowDeletedEvent) Is Nothing) Then
                RaiseEvent TasksRowDeleted(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TasksRowDeletingEvent) Is Nothing) Then
                RaiseEvent TasksRowDeleting(Me, New TasksRowChangeEvent(CType(e.Row,TasksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTasksRow(ByVal row As TasksRow)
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
            attribute2.FixedValue = "TasksDataTable"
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
     Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TaskDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnUID As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnIsNull As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnContact As Global.System.Data.DataColumn
        
        Private columnWBS As Global.System.Data.DataColumn
        
        Private columnWBSLevel As Global.System.Data.DataColumn
        
        Private columnOutlineNumber As Global.System.Data.DataColumn
        
        Private columnOutlineLevel As Global.System.Data.DataColumn
        
        Private columnPriority As Global.System.Data.DataColumn
        
        Private columnStart As Global.System.Data.DataColumn
        
        Private columnFinish As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnDurationFormat As Global.System.Data.DataColumn
        
        Private columnWork As Global.System.Data.DataColumn
        
        Private column_Stop As Global.System.Data.DataColumn
        
        Private column_Resume As Global.System.Data.DataColumn
        
        Private columnResumeValid As Global.System.Data.DataColumn
        
        Private columnEffortDriven As Global.System.Data.DataColumn
        
        Private columnRecurring As Global.System.Data.DataColumn
        
        Private columnOverAllocated As Global.System.Data.DataColumn
        
        Private columnEstimated As Global.System.Data.DataColumn
        
        Private columnMilestone As Global.System.Data.DataColumn
        
        Private columnSummary As Global.System.Data.DataColumn
        
        Private columnCritical As Global.System.Data.DataColumn
        
        Private columnIsSubproject As Global.System.Data.DataColumn
        
        Private columnIsSubprojectReadOnly As Global.System.Data.DataColumn
        
        Private columnSubprojectName As Global.System.Data.DataColumn
        
        Private columnExternalTask As Global.System.Data.DataColumn
        
        Private columnExternalTaskProject As Global.System.Data.DataColumn
        
        Private columnEarlyStart As Global.System.Data.DataColumn
        
        Private columnEarlyFinish As Global.System.Data.DataColumn
        
        Private columnLateStart As Global.System.Data.DataColumn
        
        Private columnLateFinish As Global.System.Data.DataColumn
        
        Private columnStartVariance As Global.System.Data.DataColumn
        
        Private columnFinishVariance As Global.System.Data.DataColumn
        
        Private columnWorkVariance As Global.System.Data.DataColumn
        
        Private columnFreeSlack As Global.System.Data.DataColumn
        
        Private columnTotalSlack As Global.System.Data.DataColumn
        
        Private columnFixedCost As Global.System.Data.DataColumn
        
        Private columnFixedCostAccrual As Global.System.Data.DataColumn
        
        Private columnPercentComplete As Global.System.Data.DataColumn
        
        Private columnPercentWorkComplete As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnOvertimeCost As Global.System.Data.DataColumn
        
        Private columnOvertimeWork As Global.System.Data.DataColumn
        
        Private columnActualStart As Global.System.Data.DataColumn
        
        Private columnActualFinish As Global.System.Data.DataColumn
        
        Private columnActualDuration As Global.System.Data.DataColumn
        
        Private columnActualCost As Global.System.Data.DataColumn
        
        Private columnActualOvertimeCost As Global.System.Data.DataColumn
        
        Private columnActualWork As Global.System.Data.DataColumn
        
        Private columnActualOvertimeWork As Global.System.Data.DataColumn
        
        Private columnRegularWork As Global.System.Data.DataColumn
        
        Private columnRemainingDuration As Global.System.Data.DataColumn
        
        Private columnRemainingCost As Global.System.Data.DataColumn
        
        Private columnRemainingWork As Global.System.Data.DataColumn
        
        Private columnRemainingOvertimeCost As Global.System.Data.DataColumn
        
        Private columnRemainingOvertimeWork As Global.System.Data.DataColumn
        
        Private columnACWP As Global.System.Data.DataColumn
        
        Private columnCV As Global.System.Data.DataColumn
        
        Private columnConstraintType As Global.System.Data.DataColumn
        
        Private columnCalendarUID As Global.System.Data.DataColumn
        
        Private columnConstraintDate As Global.System.Data.DataColumn
        
        Private columnDeadline As Global.System.Data.DataColumn
        
        Private columnLevelAssignments As Global.System.Data.DataColumn
        
        Private columnLevelingCanSplit As Global.System.Data.DataColumn
        
        Private columnLevelingDelay As Global.System.Data.DataColumn
        
        Private columnLevelingDelayFormat As Global.System.Data.DataColumn
        
        Private columnPreLeveledStart As Global.System.Data.DataColumn
        
        Private columnPreLeveledFinish As Global.System.Data.DataColumn
        
        Private columnHyperlink As Global.System.Data.DataColumn
        
        Private columnHyperlinkAddress As Global.System.Data.DataColumn
        
        Private columnHyperlinkSubAddress As Global.System.Data.DataColumn
        
        Private columnIgnoreResourceCalendar As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnHideBar As Global.System.Data.DataColumn
        
        Private columnRollup As Global.System.Data.DataColumn
        
        Private columnBCWS As Global.System.Data.DataColumn
        
        Private columnBCWP As Global.System.Data.DataColumn
        
        Private columnPhysicalPercentComplete As Global.System.Data.DataColumn
        
        Private columnEarnedValueMethod As Global.System.Data.DataColumn
        
        Private columnActualWorkProtected As Global.System.Data.DataColumn
        
        Private columnActualOvertimeWorkProtected As Global.System.Data.DataColumn
        
        Private columnIsPublished As Global.System.Data.DataColumn
        
        Private columnStatusManager As Global.System.Data.DataColumn
        
        Private columnCommitmentStart As Global.System.Data.DataColumn
        
        Private columnCommitmentFinish As Global.System.Data.DataColumn
        
        Private columnCommitmentType As Global.System.Data.DataColumn
        
        Private columnTask_Id As Global.System.Data.DataColumn
        
        Private columnTasks_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Task"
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
        Public ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsNullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsNull
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWBS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WBSLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWBSLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutlineNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutlineNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutlineLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutlineLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriorityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriority
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDurationFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _StopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Stop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _ResumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Resume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResumeValidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResumeValid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EffortDrivenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEffortDriven
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecurringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecurring
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OverAllocatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverAllocated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EstimatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstimated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MilestoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMilestone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SummaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSummary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriticalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCritical
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsSubprojectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSubproject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsSubprojectReadOnlyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSubprojectReadOnly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubprojectNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubprojectName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExternalTaskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExternalTask
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExternalTaskProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExternalTaskProject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EarlyStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEarlyStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EarlyFinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEarlyFinish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LateStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LateFinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateFinish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartVarianceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartVariance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FinishVarianceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishVariance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkVarianceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkVariance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreeSlackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeSlack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalSlackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSlack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FixedCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFixedCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FixedCostAccrualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFixedCostAccrual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PercentCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercentComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PercentWorkCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercentWorkComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OvertimeCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOvertimeCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OvertimeWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOvertimeWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualFinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualFinish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualDurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualOvertimeCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualOvertimeCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualOvertimeWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualOvertimeWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegularWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegularWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemainingDurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainingDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemainingCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainingCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemainingWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainingWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemainingOvertimeCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainingOvertimeCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemainingOvertimeWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainingOvertimeWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ACWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConstraintTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstraintType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CalendarUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalendarUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConstraintDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstraintDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeadlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeadline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LevelAssignmentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevelAssignments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LevelingCanSplitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevelingCanSplit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LevelingDelayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevelingDelay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LevelingDelayFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevelingDelayFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PreLeveledStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreLeveledStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PreLeveledFinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreLeveledFinish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HyperlinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyperlink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HyperlinkAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyperlinkAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HyperlinkSubAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyperlinkSubAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IgnoreResourceCalendarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIgnoreResourceCalendar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HideBarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHideBar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RollupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCWSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCWS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BCWPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBCWP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhysicalPercentCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhysicalPercentComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EarnedValueMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEarnedValueMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualWorkProtectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualWorkProtected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualOvertimeWorkProtectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualOvertimeWorkProtected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsPublishedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPublished
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusManagerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusManager
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommitmentStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommitmentStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommitmentFinishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommitmentFinish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommitmentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommitmentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Task_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTask_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tasks_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTasks_Id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TaskRow
            Get
                Return CType(Me.Rows(index),TaskRow)
            End Get
        End Property
        
        Public Event TaskRowChanging As TaskRowChangeEventHandler
        
    End Class
    
End Class
