Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TaskRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOvertimeCostNull()
            Me(Me.tableTask.OvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOvertimeWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.OvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOvertimeWorkNull()
            Me(Me.tableTask.OvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualStartNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualStartNull()
            Me(Me.tableTask.ActualStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualFinishNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualFinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualFinishNull()
            Me(Me.tableTask.ActualFinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualDurationNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualDurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualDurationNull()
            Me(Me.tableTask.ActualDurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualCostNull()
            Me(Me.tableTask.ActualCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualOvertimeCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeCostNull()
            Me(Me.tableTask.ActualOvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualWorkNull()
            Me(Me.tableTask.ActualWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualOvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeWorkNull()
            Me(Me.tableTask.ActualOvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegularWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.RegularWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegularWorkNull()
            Me(Me.tableTask.RegularWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingDurationNull() As Boolean
            Return Me.IsNull(Me.tableTask.RemainingDurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingDurationNull()
            Me(Me.tableTask.RemainingDurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.RemainingCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingCostNull()
            Me(Me.tableTask.RemainingCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.RemainingWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingWorkNull()
            Me(Me.tableTask.RemainingWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingOvertimeCostNull() As Boolean
            Return Me.IsNull(Me.tableTask.RemainingOvertimeCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingOvertimeCostNull()
            Me(Me.tableTask.RemainingOvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingOvertimeWorkNull() As Boolean
            Return Me.IsNull(Me.tableTask.RemainingOvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingOvertimeWorkNull()
            Me(Me.tableTask.RemainingOvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACWPNull() As Boolean
            Return Me.IsNull(Me.tableTask.ACWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACWPNull()
            Me(Me.tableTask.ACWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCVNull() As Boolean
            Return Me.IsNull(Me.tableTask.CVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCVNull()
            Me(Me.tableTask.CVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConstraintTypeNull() As Boolean
            Return Me.IsNull(Me.tableTask.ConstraintTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConstraintTypeNull()
            Me(Me.tableTask.ConstraintTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalendarUIDNull() As Boolean
            Return Me.IsNull(Me.tableTask.CalendarUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalendarUIDNull()
            Me(Me.tableTask.CalendarUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConstraintDateNull() As Boolean
            Return Me.IsNull(Me.tableTask.ConstraintDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConstraintDateNull()
            Me(Me.tableTask.ConstraintDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeadlineNull() As Boolean
            Return Me.IsNull(Me.tableTask.DeadlineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeadlineNull()
            Me(Me.tableTask.DeadlineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelAssignmentsNull() As Boolean
            Return Me.IsNull(Me.tableTask.LevelAssignmentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelAssignmentsNull()
            Me(Me.tableTask.LevelAssignmentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelingCanSplitNull() As Boolean
            Return Me.IsNull(Me.tableTask.LevelingCanSplitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelingCanSplitNull()
            Me(Me.tableTask.LevelingCanSplitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelingDelayNull() As Boolean
            Return Me.IsNull(Me.tableTask.LevelingDelayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelingDelayNull()
            Me(Me.tableTask.LevelingDelayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelingDelayFormatNull() As Boolean
            Return Me.IsNull(Me.tableTask.LevelingDelayFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelingDelayFormatNull()
            Me(Me.tableTask.LevelingDelayFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreLeveledStartNull() As Boolean
            Return Me.IsNull(Me.tableTask.PreLeveledStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreLeveledStartNull()
            Me(Me.tableTask.PreLeveledStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreLeveledFinishNull() As Boolean
            Return Me.IsNull(Me.tableTask.PreLeveledFinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreLeveledFinishNull()
            Me(Me.tableTask.PreLeveledFinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHyperlinkNull() As Boolean
            Return Me.IsNull(Me.tableTask.HyperlinkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHyperlinkNull()
            Me(Me.tableTask.HyperlinkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHyperlinkAddressNull() As Boolean
            Return Me.IsNull(Me.tableTask.HyperlinkAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHyperlinkAddressNull()
            Me(Me.tableTask.HyperlinkAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHyperlinkSubAddressNull() As Boolean
            Return Me.IsNull(Me.tableTask.HyperlinkSubAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHyperlinkSubAddressNull()
            Me(Me.tableTask.HyperlinkSubAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIgnoreResourceCalendarNull() As Boolean
            Return Me.IsNull(Me.tableTask.IgnoreResourceCalendarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIgnoreResourceCalendarNull()
            Me(Me.tableTask.IgnoreResourceCalendarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableTask.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableTask.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHideBarNull() As Boolean
            Return Me.IsNull(Me.tableTask.HideBarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHideBarNull()
            Me(Me.tableTask.HideBarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRollupNull() As Boolean
            Return Me.IsNull(Me.tableTask.RollupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRollupNull()
            Me(Me.tableTask.RollupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCWSNull() As Boolean
            Return Me.IsNull(Me.tableTask.BCWSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCWSNull()
            Me(Me.tableTask.BCWSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCWPNull() As Boolean
            Return Me.IsNull(Me.tableTask.BCWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCWPNull()
            Me(Me.tableTask.BCWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhysicalPercentCompleteNull() As Boolean
            Return Me.IsNull(Me.tableTask.PhysicalPercentCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhysicalPercentCompleteNull()
            Me(Me.tableTask.PhysicalPercentCompleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEarnedValueMethodNull() As Boolean
            Return Me.IsNull(Me.tableTask.EarnedValueMethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEarnedValueMethodNull()
            Me(Me.tableTask.EarnedValueMethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualWorkProtectedNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualWorkProtectedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualWorkProtectedNull()
            Me(Me.tableTask.ActualWorkProtectedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeWorkProtectedNull() As Boolean
            Return Me.IsNull(Me.tableTask.ActualOvertimeWorkProtectedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeWorkProtectedNull()
            Me(Me.tableTask.ActualOvertimeWorkProtectedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsPublishedNull() As Boolean
            Return Me.IsNull(Me.tableTask.IsPublishedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsPublishedNull()
            Me(Me.tableTask.IsPublishedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusManagerNull() As Boolean
            Return Me.IsNull(Me.tableTask.StatusManagerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusManagerNull()
            Me(Me.tableTask.StatusManagerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommitmentStartNull() As Boolean
            Return Me.IsNull(Me.tableTask.CommitmentStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommitmentStartNull()
            Me(Me.tableTask.CommitmentStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommitmentFinishNull() As Boolean
            Return Me.IsNull(Me.tableTask.CommitmentFinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommitmentFinishNull()
            Me(Me.tableTask.CommitmentFinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommitmentTypeNull() As Boolean
            Return Me.IsNull(Me.tableTask.CommitmentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommitmentTypeNull()
            Me(Me.tableTask.CommitmentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTasks_IdNull() As Boolean
            Return Me.IsNull(Me.tableTask.Tasks_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTasks_IdNull()
            Me(Me.tableTask.Tasks_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetPredecessorLinkRows() As PredecessorLinkRow()
            If (Me.Table.ChildRelations("Task_PredecessorLink") Is Nothing) Then
                Return New PredecessorLinkRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_PredecessorLink")),PredecessorLinkRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExtendedAttributeRows() As ExtendedAttributeRow()
            If (Me.Table.ChildRelations("Task_ExtendedAttribute") Is Nothing) Then
                Return New ExtendedAttributeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_ExtendedAttribute")),ExtendedAttributeRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetBaselineRows() As BaselineRow()
            If (Me.Table.ChildRelations("Task_Baseline") Is Nothing) Then
                Return New BaselineRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_Baseline")),BaselineRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOutlineCodeRows() As OutlineCodeRow()
            If (Me.Table.ChildRelations("Task_OutlineCode") Is Nothing) Then
                Return New OutlineCodeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_OutlineCode")),OutlineCodeRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTimephasedDataRows() As TimephasedDataRow()
            If (Me.Table.ChildRelations("Task_TimephasedData") Is Nothing) Then
                Return New TimephasedDataRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_TimephasedData")),TimephasedDataRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PredecessorLinkRow
        Inherits Global.System.Data.DataRow
        
        Private tablePredecessorLink As PredecessorLinkDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePredecessorLink = CType(Me.Table,PredecessorLinkDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PredecessorUID() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.PredecessorUIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PredecessorUID' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.PredecessorUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.TypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CrossProject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.CrossProjectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CrossProject' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.CrossProjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CrossProjectName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.CrossProjectNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CrossProjectName' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.CrossProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LinkLag() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.LinkLagColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LinkLag' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.LinkLagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LagFormat() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.LagFormatColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LagFormat' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.LagFormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Task_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePredecessorLink.Task_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Task_Id' in table 'PredecessorLink' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePredecessorLink.Task_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskRow() As TaskRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Task_PredecessorLink")),TaskRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Task_PredecessorLink"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPredecessorUIDNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.PredecessorUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPredecessorUIDNull()
            Me(Me.tablePredecessorLink.PredecessorUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tablePredecessorLink.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrossProjectNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.CrossProjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCrossProjectNull()
            Me(Me.tablePredecessorLink.CrossProjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrossProjectNameNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.CrossProjectNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCrossProjectNameNull()
            Me(Me.tablePredecessorLink.CrossProjectNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLinkLagNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.LinkLagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLinkLagNull()
            Me(Me.tablePredecessorLink.LinkLagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLagFormatNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.LagFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLagFormatNull()
            Me(Me.tablePredecessorLink.LagFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTask_IdNull() As Boolean
            Return Me.IsNull(Me.tablePredecessorLink.Task_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTask_IdNull()
            Me(Me.tablePredecessorLink.Task_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BaselineRow
        Inherits Global.System.Data.DataRow
        
        Private tableBaseline As BaselineDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBaseline = CType(Me.Table,BaselineDataTable)
        End Sub
        
    End Class
    
End Class
