Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MultipleCriticalPaths() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.MultipleCriticalPathsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MultipleCriticalPaths' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.MultipleCriticalPathsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewTasksEffortDriven() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.NewTasksEffortDrivenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewTasksEffortDriven' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.NewTasksEffortDrivenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewTasksEstimated() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.NewTasksEstimatedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewTasksEstimated' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.NewTasksEstimatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplitsInProgressTasks() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.SplitsInProgressTasksColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplitsInProgressTasks' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.SplitsInProgressTasksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpreadActualCost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.SpreadActualCostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpreadActualCost' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.SpreadActualCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpreadPercentComplete() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.SpreadPercentCompleteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpreadPercentComplete' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.SpreadPercentCompleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaskUpdatesResource() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.TaskUpdatesResourceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaskUpdatesResource' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.TaskUpdatesResourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FiscalYearStart() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.FiscalYearStartColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiscalYearStart' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.FiscalYearStartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekStartDay() As Long
            Get
                Try 
                    Return CType(Me(Me.tableProject.WeekStartDayColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeekStartDay' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.WeekStartDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MoveCompletedEndsBack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.MoveCompletedEndsBackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoveCompletedEndsBack' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.MoveCompletedEndsBackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MoveRemainingStartsBack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.MoveRemainingStartsBackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoveRemainingStartsBack' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.MoveRemainingStartsBackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MoveRemainingStartsForward() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.MoveRemainingStartsForwardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoveRemainingStartsForward' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.MoveRemainingStartsForwardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MoveCompletedEndsForward() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.MoveCompletedEndsForwardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MoveCompletedEndsForward' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.MoveCompletedEndsForwardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaselineForEarnedValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableProject.BaselineForEarnedValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BaselineForEarnedValue' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.BaselineForEarnedValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoAddNewResourcesAndTasks() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.AutoAddNewResourcesAndTasksColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoAddNewResourcesAndTasks' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.AutoAddNewResourcesAndTasksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatusDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.StatusDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatusDate' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.StatusDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.CurrentDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentDate' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.CurrentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MicrosoftProjectServerURL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.MicrosoftProjectServerURLColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MicrosoftProjectServerURL' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.MicrosoftProjectServerURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Autolink() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.AutolinkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Autolink' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.AutolinkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewTaskStartDate() As Long
            Get
                Try 
                    Return CType(Me(Me.tableProject.NewTaskStartDateColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewTaskStartDate' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.NewTaskStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultTaskEVMethod() As Long
            Get
                Try 
                    Return CType(Me(Me.tableProject.DefaultTaskEVMethodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultTaskEVMethod' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.DefaultTaskEVMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectExternallyEdited() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.ProjectExternallyEditedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectExternallyEdited' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.ProjectExternallyEditedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedCreationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProject.ExtendedCreationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedCreationDate' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.ExtendedCreationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualsInSync() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.ActualsInSyncColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualsInSync' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.ActualsInSyncColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemoveFileProperties() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.RemoveFilePropertiesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemoveFileProperties' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.RemoveFilePropertiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdminProject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject.AdminProjectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdminProject' in table 'Project' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject.AdminProjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Id() As Integer
            Get
                Return CType(Me(Me.tableProject.Project_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableProject.Project_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIDNull() As Boolean
            Return Me.IsNull(Me.tableProject.UIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIDNull()
            Me(Me.tableProject.UIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableProject.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableProject.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableProject.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableProject.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubjectNull() As Boolean
            Return Me.IsNull(Me.tableProject.SubjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubjectNull()
            Me(Me.tableProject.SubjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableProject.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableProject.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNull() As Boolean
            Return Me.IsNull(Me.tableProject.CompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNull()
            Me(Me.tableProject.CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManagerNull() As Boolean
            Return Me.IsNull(Me.tableProject.ManagerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManagerNull()
            Me(Me.tableProject.ManagerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAuthorNull() As Boolean
            Return Me.IsNull(Me.tableProject.AuthorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAuthorNull()
            Me(Me.tableProject.AuthorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreationDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.CreationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreationDateNull()
            Me(Me.tableProject.CreationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevisionNull() As Boolean
            Return Me.IsNull(Me.tableProject.RevisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevisionNull()
            Me(Me.tableProject.RevisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastSavedNull() As Boolean
            Return Me.IsNull(Me.tableProject.LastSavedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastSavedNull()
            Me(Me.tableProject.LastSavedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduleFromStartNull() As Boolean
            Return Me.IsNull(Me.tableProject.ScheduleFromStartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduleFromStartNull()
            Me(Me.tableProject.ScheduleFromStartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tableProject.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinishDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.FinishDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinishDateNull()
            Me(Me.tableProject.FinishDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYStartDateNull() As Boolean
            Return Me.IsNull(Me.tableProject.FYStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYStartDateNull()
            Me(Me.tableProject.FYStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriticalSlackLimitNull() As Boolean
            Return Me.IsNull(Me.tableProject.CriticalSlackLimitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriticalSlackLimitNull()
            Me(Me.tableProject.CriticalSlackLimitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencyDigitsNull() As Boolean
            Return Me.IsNull(Me.tableProject.CurrencyDigitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencyDigitsNull()
            Me(Me.tableProject.CurrencyDigitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencySymbolNull() As Boolean
            Return Me.IsNull(Me.tableProject.CurrencySymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencySymbolNull()
            Me(Me.tableProject.CurrencySymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencySymbolPositionNull() As Boolean
            Return Me.IsNull(Me.tableProject.CurrencySymbolPositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencySymbolPositionNull()
            Me(Me.tableProject.CurrencySymbolPositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalendarUIDNull() As Boolean
            Return Me.IsNull(Me.tableProject.CalendarUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalendarUIDNull()
            Me(Me.tableProject.CalendarUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultStartTimeNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultStartTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultStartTimeNull()
            Me(Me.tableProject.DefaultStartTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultFinishTimeNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultFinishTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultFinishTimeNull()
            Me(Me.tableProject.DefaultFinishTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutesPerDayNull() As Boolean
            Return Me.IsNull(Me.tableProject.MinutesPerDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutesPerDayNull()
            Me(Me.tableProject.MinutesPerDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutesPerWeekNull() As Boolean
            Return Me.IsNull(Me.tableProject.MinutesPerWeekColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutesPerWeekNull()
            Me(Me.tableProject.MinutesPerWeekColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDaysPerMonthNull() As Boolean
            Return Me.IsNull(Me.tableProject.DaysPerMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDaysPerMonthNull()
            Me(Me.tableProject.DaysPerMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultTaskTypeNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultTaskTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultTaskTypeNull()
            Me(Me.tableProject.DefaultTaskTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultFixedCostAccrualNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultFixedCostAccrualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultFixedCostAccrualNull()
            Me(Me.tableProject.DefaultFixedCostAccrualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultStandardRateNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultStandardRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultStandardRateNull()
            Me(Me.tableProject.DefaultStandardRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultOvertimeRateNull() As Boolean
            Return Me.IsNull(Me.tableProject.DefaultOvertimeRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultOvertimeRateNull()
            Me(Me.tableProject.DefaultOvertimeRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationFormatNull() As Boolean
            Return Me.IsNull(Me.tableProject.DurationFormatColumn)
        End Function
        
    End Class
    
End Class
