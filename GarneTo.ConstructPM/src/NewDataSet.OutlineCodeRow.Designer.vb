Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationFormatNull()
            Me(Me.tableProject.DurationFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkFormatNull() As Boolean
            Return Me.IsNull(Me.tableProject.WorkFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkFormatNull()
            Me(Me.tableProject.WorkFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEditableActualCostsNull() As Boolean
            Return Me.IsNull(Me.tableProject.EditableActualCostsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEditableActualCostsNull()
            Me(Me.tableProject.EditableActualCostsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHonorConstraintsNull() As Boolean
            Return Me.IsNull(Me.tableProject.HonorConstraintsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHonorConstraintsNull()
            Me(Me.tableProject.HonorConstraintsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEarnedValueMethodNull() As Boolean
            Return Me.IsNull(Me.tableProject.EarnedValueMethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEarnedValueMethodNull()
            Me(Me.tableProject.EarnedValueMethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsertedProjectsLikeSummaryNull() As Boolean
            Return Me.IsNull(Me.tableProject.InsertedProjectsLikeSummaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsertedProjectsLikeSummaryNull()
            Me(Me.tableProject.InsertedProjectsLikeSummaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMultipleCriticalPathsNull() As Boolean
            Return Me.IsNull(Me.tableProject.MultipleCriticalPathsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMultipleCriticalPathsNull()
            Me(Me.tableProject.MultipleCriticalPathsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewTasksEffortDrivenNull() As Boolean
            Return Me.IsNull(Me.tableProject.NewTasksEffortDrivenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewTasksEffortDrivenNull()
            Me(Me.tableProject.NewTasksEffortDrivenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewTasksEstimatedNull() As Boolean
            Return Me.IsNull(Me.tableProject.NewTasksEstimatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewTasksEstimatedNull()
            Me(Me.tableProject.NewTasksEstimatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplitsInProgressTasksNull() As Boolean
            Return Me.IsNull(Me.tableProject.SplitsInProgressTasksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplitsInProgressTasksNull()
            Me(Me.tableProject.SplitsInProgressTasksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpreadActualCostNull() As Boolean
            Return Me.IsNull(Me.tableProject.SpreadActualCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpreadActualCostNull()
            Me(Me.tableProject.SpreadActualCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpreadPercentCompleteNull() As Boolean
            Return Me.IsNull(Me.tableProject.SpreadPercentCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpreadPercentCompleteNull()
            Me(Me.tableProject.SpreadPercentCompleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaskUpdatesResourceNull() As Boolean
            Return Me.IsNull(Me.tableProject.TaskUpdatesResourceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaskUpdatesResourceNull()
            Me(Me.tableProject.TaskUpdatesResourceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFiscalYearStartNull() As Boolean
            Return Me.IsNull(Me.tableProject.FiscalYearStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFiscalYearStartNull()
            Me(Me.tableProject.FiscalYearStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeekStartDayNull() As Boolean
            Return Me.IsNull(Me.tableProject.WeekStartDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeekStartDayNull()
            Me(Me.tableProject.WeekStartDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMoveCompletedEndsBackNull() As Boolean
            Return Me.IsNull(Me.tableProject.MoveCompletedEndsBackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoveCompletedEndsBackNull()
            Me(Me.tableProject.MoveCompletedEndsBackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMoveRemainingStartsBackNull() As Boolean
            Return Me.IsNull(Me.tableProject.MoveRemainingStartsBackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoveRemainingStartsBackNull()
            Me(Me.tableProject.MoveRemainingStartsBackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMoveRemainingStartsForwardNull() As Boolean
            Return Me.IsNull(Me.tableProject.MoveRemainingStartsForwardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoveRemainingStartsForwardNull()
            Me(Me.tableProject.MoveRemainingStartsForwardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMoveCompletedEndsForwardNull() As Boolean
            Return Me.IsNull(Me.tableProject.MoveCompletedEndsForwardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoveCompletedEndsForwardNull()
            Me(Me.tableProject.MoveCompletedEndsForwardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaselineForEarnedValueNull() As Boolean
            Return Me.IsNull(Me.tableProject.BaselineForEarnedValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaselineForEarnedValueNull()
            Me(Me.tableProject.BaselineForEarnedValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoAddNewResourcesAndTasksNull() As Boolean
            Return Me.IsNull(Me.tableProject.AutoAddNewResourcesAndTasksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoAddNewResourcesAndTasksNull()
            Me(Me.tableProject.AutoAddNewResourcesAndTasksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.StatusDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusDateNull()
            Me(Me.tableProject.StatusDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.CurrentDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentDateNull()
            Me(Me.tableProject.CurrentDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMicrosoftProjectServerURLNull() As Boolean
            Return Me.IsNull(Me.tableProject.MicrosoftProjectServerURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMicrosoftProjectServerURLNull()
            Me(Me.tableProject.MicrosoftProjectServerURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutolinkNull() As Boolean
            Return Me.IsNull(Me.tableProject.AutolinkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutolinkNull()
            Me(Me.tableProject.AutolinkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewTaskStartDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.NewTaskStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewTaskStartDateNull()
            Me(Me.tableProject.NewTaskStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultTaskEVMethodNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultTaskEVMethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultTaskEVMethodNull()
            Me(Me.tableProject.DefaultTaskEVMethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectExternallyEditedNull() As Boolean
            Return Me.IsNull(Me.tableProject.ProjectExternallyEditedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectExternallyEditedNull()
            Me(Me.tableProject.ProjectExternallyEditedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExtendedCreationDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.ExtendedCreationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExtendedCreationDateNull()
            Me(Me.tableProject.ExtendedCreationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualsInSyncNull() As Boolean
            Return Me.IsNull(Me.tableProject.ActualsInSyncColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualsInSyncNull()
            Me(Me.tableProject.ActualsInSyncColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemoveFilePropertiesNull() As Boolean
            Return Me.IsNull(Me.tableProject.RemoveFilePropertiesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemoveFilePropertiesNull()
            Me(Me.tableProject.RemoveFilePropertiesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdminProjectNull() As Boolean
            Return Me.IsNull(Me.tableProject.AdminProjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdminProjectNull()
            Me(Me.tableProject.AdminProjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOutlineCodesRows() As OutlineCodesRow()
            If (Me.Table.ChildRelations("Project_OutlineCodes") Is Nothing) Then
                Return New OutlineCodesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_OutlineCodes")),OutlineCodesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWBSMasksRows() As WBSMasksRow()
            If (Me.Table.ChildRelations("Project_WBSMasks") Is Nothing) Then
                Return New WBSMasksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_WBSMasks")),WBSMasksRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExtendedAttributesRows() As ExtendedAttributesRow()
            If (Me.Table.ChildRelations("Project_ExtendedAttributes") Is Nothing) Then
                Return New ExtendedAttributesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_ExtendedAttributes")),ExtendedAttributesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCalendarsRows() As CalendarsRow()
            If (Me.Table.ChildRelations("Project_Calendars") Is Nothing) Then
                Return New CalendarsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Calendars")),CalendarsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTasksRows() As TasksRow()
            If (Me.Table.ChildRelations("Project_Tasks") Is Nothing) Then
                Return New TasksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Tasks")),TasksRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetResourcesRows() As ResourcesRow()
            If (Me.Table.ChildRelations("Project_Resources") Is Nothing) Then
                Return New ResourcesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Resources")),ResourcesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAssignmentsRows() As AssignmentsRow()
            If (Me.Table.ChildRelations("Project_Assignments") Is Nothing) Then
                Return New AssignmentsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Project_Assignments")),AssignmentsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OutlineCodesRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutlineCodes As OutlineCodesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutlineCodes = CType(Me.Table,OutlineCodesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCodes_Id() As Integer
            Get
                Return CType(Me(Me.tableOutlineCodes.OutlineCodes_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableOutlineCodes.OutlineCodes_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCodes.Project_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Id' in table 'OutlineCodes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCodes.Project_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectRow() As ProjectRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_OutlineCodes")),ProjectRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_OutlineCodes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IdNull() As Boolean
            Return Me.IsNull(Me.tableOutlineCodes.Project_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IdNull()
            Me(Me.tableOutlineCodes.Project_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOutlineCodeRows() As OutlineCodeRow()
            If (Me.Table.ChildRelations("OutlineCodes_OutlineCode") Is Nothing) Then
                Return New OutlineCodeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("OutlineCodes_OutlineCode")),OutlineCodeRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OutlineCodeRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutlineCode As OutlineCodeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutlineCode = CType(Me.Table,OutlineCodeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Guid() As String
            Get
                Return CType(Me(Me.tableOutlineCode.GuidColumn),String)
            End Get
            Set
                Me(Me.tableOutlineCode.GuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldID() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.FieldIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldID' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.FieldIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldName() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.FieldNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FieldName' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.FieldNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Alias() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode._AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Alias' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode._AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PhoneticAlias() As String
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.PhoneticAliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PhoneticAlias' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.PhoneticAliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Enterprise() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.EnterpriseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Enterprise' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.EnterpriseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnterpriseOutlineCodeAlias() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.EnterpriseOutlineCodeAliasColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnterpriseOutlineCodeAlias' in table 'OutlineCode' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.EnterpriseOutlineCodeAliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceSubstitutionEnabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.ResourceSubstitutionEnabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResourceSubstitutionEnabled' in table 'OutlineCode' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.ResourceSubstitutionEnabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeafOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.LeafOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeafOnly' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.LeafOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllLevelsRequired() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.AllLevelsRequiredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllLevelsRequired' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.AllLevelsRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OnlyTableValuesAllowed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.OnlyTableValuesAllowedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OnlyTableValuesAllowed' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.OnlyTableValuesAllowedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCode_Id() As Integer
            Get
                Return CType(Me(Me.tableOutlineCode.OutlineCode_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableOutlineCode.OutlineCode_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCodes_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.OutlineCodes_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutlineCodes_Id' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.OutlineCodes_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Task_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.Task_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Task_Id' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.Task_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOutlineCode.Resource_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resource_Id' in table 'OutlineCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOutlineCode.Resource_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlineCodesRow() As OutlineCodesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("OutlineCodes_OutlineCode")),OutlineCodesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("OutlineCodes_OutlineCode"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskRow() As TaskRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Task_OutlineCode")),TaskRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Task_OutlineCode"))
            End Set
        End Property
        
    End Class
    
End Class
