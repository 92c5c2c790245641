Option Strict Off
Option Explicit On

Imports System
Imports System.Data


Partial Public Class NewDataSet
    Inherits System.Data.DataSet
    
    Partial Public Class TaskRow
        Inherits System.Data.DataRow
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HyperlinkSubAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.HyperlinkSubAddressColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'HyperlinkSubAddress' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.HyperlinkSubAddressColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IgnoreResourceCalendar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.IgnoreResourceCalendarColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'IgnoreResourceCalendar' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.IgnoreResourceCalendarColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.NotesColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Notes' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.NotesColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HideBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.HideBarColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'HideBar' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.HideBarColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rollup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.RollupColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Rollup' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.RollupColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTask.BCWSColumn),Single)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'BCWS' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.BCWSColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWP() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTask.BCWPColumn),Single)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'BCWP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.BCWPColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PhysicalPercentComplete() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTask.PhysicalPercentCompleteColumn),Long)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'PhysicalPercentComplete' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.PhysicalPercentCompleteColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EarnedValueMethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTask.EarnedValueMethodColumn),Long)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'EarnedValueMethod' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.EarnedValueMethodColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualWorkProtected() As System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableTask.ActualWorkProtectedColumn),System.TimeSpan)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ActualWorkProtected' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.ActualWorkProtectedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualOvertimeWorkProtected() As System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableTask.ActualOvertimeWorkProtectedColumn),System.TimeSpan)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'ActualOvertimeWorkProtected' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.ActualOvertimeWorkProtectedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsPublished() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTask.IsPublishedColumn),Boolean)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'IsPublished' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.IsPublishedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatusManager() As String
            Get
                Try 
                    Return CType(Me(Me.tableTask.StatusManagerColumn),String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'StatusManager' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.StatusManagerColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommitmentStart() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.CommitmentStartColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'CommitmentStart' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.CommitmentStartColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommitmentFinish() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTask.CommitmentFinishColumn),Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'CommitmentFinish' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.CommitmentFinishColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommitmentType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTask.CommitmentTypeColumn),Long)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'CommitmentType' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.CommitmentTypeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Task_Id() As Integer
            Get
                Return CType(Me(Me.tableTask.Task_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableTask.Task_IdColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tasks_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTask.Tasks_IdColumn),Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("The value for column 'Tasks_Id' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTask.Tasks_IdColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TasksRow() As TasksRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Tasks_Task")),TasksRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Tasks_Task"))
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableTask.IDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableTask.IDColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableTask.NameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableTask.NameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableTask.TypeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableTask.TypeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsNullNull() As Boolean
            Return Me.IsNull(Me.tableTask.IsNullColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsNullNull()
            Me(Me.tableTask.IsNullColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreateDateNull() As Boolean
            Return Me.IsNull(Me.tableTask.CreateDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreateDateNull()
            Me(Me.tableTask.CreateDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContactNull() As Boolean
            Return Me.IsNull(Me.tableTask.ContactColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContactNull()
            Me(Me.tableTask.ContactColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWBSNull() As Boolean
            Return Me.IsNull(Me.tableTask.WBSColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWBSNull()
            Me(Me.tableTask.WBSColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWBSLevelNull() As Boolean
            Return Me.IsNull(Me.tableTask.WBSLevelColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWBSLevelNull()
            Me(Me.tableTask.WBSLevelColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutlineNumberNull() As Boolean
            Return Me.IsNull(Me.tableTask.OutlineNumberColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutlineNumberNull()
            Me(Me.tableTask.OutlineNumberColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutlineLevelNull() As Boolean
            Return Me.IsNull(Me.tableTask.OutlineLevelColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutlineLevelNull()
            Me(Me.tableTask.OutlineLevelColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriorityNull() As Boolean
            Return Me.IsNull(Me.tableTask.PriorityColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriorityNull()
            Me(Me.tableTask.PriorityColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartNull() As Boolean
            Return Me.IsNull(Me.tableTask.StartColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartNull()
            Me(Me.tableTask.StartColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinishNull() As Boolean
            Return Me.IsNull(Me.tableTask.FinishColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinishNull()
            Me(Me.tableTask.FinishColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableTask.DurationColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableTask.DurationColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationFormatNull() As Boolean
            Return Me.IsNull(Me.tableTask.DurationFormatColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationFormatNull()
            Me(Me.tableTask.DurationFormatColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.WorkColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkNull()
            Me(Me.tableTask.WorkColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_StopNull() As Boolean
            Return Me.IsNull(Me.tableTask._StopColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_StopNull()
            Me(Me.tableTask._StopColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_ResumeNull() As Boolean
            Return Me.IsNull(Me.tableTask._ResumeColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_ResumeNull()
            Me(Me.tableTask._ResumeColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResumeValidNull() As Boolean
            Return Me.IsNull(Me.tableTask.ResumeValidColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResumeValidNull()
            Me(Me.tableTask.ResumeValidColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEffortDrivenNull() As Boolean
            Return Me.IsNull(Me.tableTask.EffortDrivenColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEffortDrivenNull()
            Me(Me.tableTask.EffortDrivenColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecurringNull() As Boolean
            Return Me.IsNull(Me.tableTask.RecurringColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecurringNull()
            Me(Me.tableTask.RecurringColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOverAllocatedNull() As Boolean
            Return Me.IsNull(Me.tableTask.OverAllocatedColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOverAllocatedNull()
            Me(Me.tableTask.OverAllocatedColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstimatedNull() As Boolean
            Return Me.IsNull(Me.tableTask.EstimatedColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstimatedNull()
            Me(Me.tableTask.EstimatedColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMilestoneNull() As Boolean
            Return Me.IsNull(Me.tableTask.MilestoneColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMilestoneNull()
            Me(Me.tableTask.MilestoneColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSummaryNull() As Boolean
            Return Me.IsNull(Me.tableTask.SummaryColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSummaryNull()
            Me(Me.tableTask.SummaryColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriticalNull() As Boolean
            Return Me.IsNull(Me.tableTask.CriticalColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriticalNull()
            Me(Me.tableTask.CriticalColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsSubprojectNull() As Boolean
            Return Me.IsNull(Me.tableTask.IsSubprojectColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsSubprojectNull()
            Me(Me.tableTask.IsSubprojectColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsSubprojectReadOnlyNull() As Boolean
            Return Me.IsNull(Me.tableTask.IsSubprojectReadOnlyColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsSubprojectReadOnlyNull()
            Me(Me.tableTask.IsSubprojectReadOnlyColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubprojectNameNull() As Boolean
            Return Me.IsNull(Me.tableTask.SubprojectNameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubprojectNameNull()
            Me(Me.tableTask.SubprojectNameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExternalTaskNull() As Boolean
            Return Me.IsNull(Me.tableTask.ExternalTaskColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExternalTaskNull()
            Me(Me.tableTask.ExternalTaskColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExternalTaskProjectNull() As Boolean
            Return Me.IsNull(Me.tableTask.ExternalTaskProjectColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExternalTaskProjectNull()
            Me(Me.tableTask.ExternalTaskProjectColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEarlyStartNull() As Boolean
            Return Me.IsNull(Me.tableTask.EarlyStartColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEarlyStartNull()
            Me(Me.tableTask.EarlyStartColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEarlyFinishNull() As Boolean
            Return Me.IsNull(Me.tableTask.EarlyFinishColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEarlyFinishNull()
            Me(Me.tableTask.EarlyFinishColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLateStartNull() As Boolean
            Return Me.IsNull(Me.tableTask.LateStartColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLateStartNull()
            Me(Me.tableTask.LateStartColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLateFinishNull() As Boolean
            Return Me.IsNull(Me.tableTask.LateFinishColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLateFinishNull()
            Me(Me.tableTask.LateFinishColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartVarianceNull() As Boolean
            Return Me.IsNull(Me.tableTask.StartVarianceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartVarianceNull()
            Me(Me.tableTask.StartVarianceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinishVarianceNull() As Boolean
            Return Me.IsNull(Me.tableTask.FinishVarianceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinishVarianceNull()
            Me(Me.tableTask.FinishVarianceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkVarianceNull() As Boolean
            Return Me.IsNull(Me.tableTask.WorkVarianceColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkVarianceNull()
            Me(Me.tableTask.WorkVarianceColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreeSlackNull() As Boolean
            Return Me.IsNull(Me.tableTask.FreeSlackColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreeSlackNull()
            Me(Me.tableTask.FreeSlackColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalSlackNull() As Boolean
            Return Me.IsNull(Me.tableTask.TotalSlackColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalSlackNull()
            Me(Me.tableTask.TotalSlackColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFixedCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.FixedCostColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFixedCostNull()
            Me(Me.tableTask.FixedCostColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFixedCostAccrualNull() As Boolean
            Return Me.IsNull(Me.tableTask.FixedCostAccrualColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFixedCostAccrualNull()
            Me(Me.tableTask.FixedCostAccrualColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPercentCompleteNull() As Boolean
            Return Me.IsNull(Me.tableTask.PercentCompleteColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPercentCompleteNull()
            Me(Me.tableTask.PercentCompleteColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPercentWorkCompleteNull() As Boolean
            Return Me.IsNull(Me.tableTask.PercentWorkCompleteColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPercentWorkCompleteNull()
            Me(Me.tableTask.PercentWorkCompleteColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.CostColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostNull()
            Me(Me.tableTask.CostColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOvertimeCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.OvertimeCostColumn)
        End Function
        
    End Class
    
End Class
