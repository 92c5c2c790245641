Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class TaskRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExternalTaskProject() As String
            Get
                Try
                    Return CType(Me(Me.tableTask.ExternalTaskProjectColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExternalTaskProject' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTask.ExternalTaskProjectColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EarlyStart() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.EarlyStartColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EarlyStart' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.EarlyStartColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EarlyFinish() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.EarlyFinishColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EarlyFinish' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.EarlyFinishColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LateStart() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.LateStartColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LateStart' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.LateStartColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LateFinish() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.LateFinishColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LateFinish' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.LateFinishColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property StartVariance() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.StartVarianceColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartVariance' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.StartVarianceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FinishVariance() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.FinishVarianceColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FinishVariance' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.FinishVarianceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WorkVariance() As Single
            Get
                Try
                    Return CType(Me(Me.tableTask.WorkVarianceColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkVariance' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTask.WorkVarianceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FreeSlack() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.FreeSlackColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreeSlack' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.FreeSlackColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TotalSlack() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.TotalSlackColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalSlack' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.TotalSlackColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FixedCost() As Single
            Get
                Try
                    Return CType(Me(Me.tableTask.FixedCostColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FixedCost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTask.FixedCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FixedCostAccrual() As String
            Get
                Try
                    Return CType(Me(Me.tableTask.FixedCostAccrualColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FixedCostAccrual' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTask.FixedCostAccrualColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PercentComplete() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.PercentCompleteColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentComplete' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.PercentCompleteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PercentWorkComplete() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.PercentWorkCompleteColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentWorkComplete' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.PercentWorkCompleteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cost() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTask.CostColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTask.CostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OvertimeCost() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTask.OvertimeCostColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeCost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTask.OvertimeCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OvertimeWork() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.OvertimeWorkColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeWork' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.OvertimeWorkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualStart() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualStartColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualStart' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.ActualStartColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualFinish() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualFinishColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualFinish' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.ActualFinishColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualDuration() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualDurationColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualDuration' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.ActualDurationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualCost() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualCostColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualCost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTask.ActualCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualOvertimeCost() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualOvertimeCostColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualOvertimeCost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTask.ActualOvertimeCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualWork() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualWorkColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualWork' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.ActualWorkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActualOvertimeWork() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.ActualOvertimeWorkColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualOvertimeWork' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.ActualOvertimeWorkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RegularWork() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.RegularWorkColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegularWork' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.RegularWorkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemainingDuration() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.RemainingDurationColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingDuration' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.RemainingDurationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemainingCost() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTask.RemainingCostColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingCost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTask.RemainingCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemainingWork() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.RemainingWorkColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingWork' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.RemainingWorkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemainingOvertimeCost() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTask.RemainingOvertimeCostColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingOvertimeCost' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTask.RemainingOvertimeCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RemainingOvertimeWork() As System.TimeSpan
            Get
                Try
                    Return CType(Me(Me.tableTask.RemainingOvertimeWorkColumn), System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingOvertimeWork' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As System.TimeSpan)
                Me(Me.tableTask.RemainingOvertimeWorkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ACWP() As Single
            Get
                Try
                    Return CType(Me(Me.tableTask.ACWPColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACWP' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTask.ACWPColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CV() As Single
            Get
                Try
                    Return CType(Me(Me.tableTask.CVColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CV' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tableTask.CVColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ConstraintType() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.ConstraintTypeColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConstraintType' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.ConstraintTypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CalendarUID() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.CalendarUIDColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalendarUID' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.CalendarUIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ConstraintDate() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.ConstraintDateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConstraintDate' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.ConstraintDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Deadline() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.DeadlineColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deadline' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.DeadlineColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LevelAssignments() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTask.LevelAssignmentsColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LevelAssignments' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTask.LevelAssignmentsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LevelingCanSplit() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTask.LevelingCanSplitColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LevelingCanSplit' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTask.LevelingCanSplitColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LevelingDelay() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.LevelingDelayColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LevelingDelay' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.LevelingDelayColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LevelingDelayFormat() As Long
            Get
                Try
                    Return CType(Me(Me.tableTask.LevelingDelayFormatColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LevelingDelayFormat' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableTask.LevelingDelayFormatColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PreLeveledStart() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.PreLeveledStartColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreLeveledStart' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.PreLeveledStartColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PreLeveledFinish() As Date
            Get
                Try
                    Return CType(Me(Me.tableTask.PreLeveledFinishColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreLeveledFinish' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTask.PreLeveledFinishColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Hyperlink() As String
            Get
                Try
                    Return CType(Me(Me.tableTask.HyperlinkColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hyperlink' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTask.HyperlinkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property HyperlinkAddress() As String
            Get
                Try
                    Return CType(Me(Me.tableTask.HyperlinkAddressColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HyperlinkAddress' in table 'Task' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTask.HyperlinkAddressColumn) = value
            End Set
        End Property

    End Class

End Class
