Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TimePeriodRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDay_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimePeriod.WeekDay_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeekDay_Id' in table 'TimePeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimePeriod.WeekDay_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exception_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimePeriod.Exception_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exception_Id' in table 'TimePeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimePeriod.Exception_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkWeek_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTimePeriod.WorkWeek_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkWeek_Id' in table 'TimePeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimePeriod.WorkWeek_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDayRow() As WeekDayRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WeekDay_TimePeriod")),WeekDayRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WeekDay_TimePeriod"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExceptionRow() As ExceptionRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Exception_TimePeriod")),ExceptionRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Exception_TimePeriod"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkWeekRow() As WorkWeekRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WorkWeek_TimePeriod")),WorkWeekRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WorkWeek_TimePeriod"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFromDateNull() As Boolean
            Return Me.IsNull(Me.tableTimePeriod.FromDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFromDateNull()
            Me(Me.tableTimePeriod.FromDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToDateNull() As Boolean
            Return Me.IsNull(Me.tableTimePeriod.ToDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToDateNull()
            Me(Me.tableTimePeriod.ToDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeekDay_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimePeriod.WeekDay_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeekDay_IdNull()
            Me(Me.tableTimePeriod.WeekDay_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsException_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimePeriod.Exception_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetException_IdNull()
            Me(Me.tableTimePeriod.Exception_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkWeek_IdNull() As Boolean
            Return Me.IsNull(Me.tableTimePeriod.WorkWeek_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkWeek_IdNull()
            Me(Me.tableTimePeriod.WorkWeek_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WorkingTimesRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkingTimes As WorkingTimesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkingTimes = CType(Me.Table,WorkingTimesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkingTimes_Id() As Integer
            Get
                Return CType(Me(Me.tableWorkingTimes.WorkingTimes_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableWorkingTimes.WorkingTimes_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDay_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWorkingTimes.WeekDay_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeekDay_Id' in table 'WorkingTimes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkingTimes.WeekDay_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exception_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWorkingTimes.Exception_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exception_Id' in table 'WorkingTimes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkingTimes.Exception_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDayRow() As WeekDayRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WeekDay_WorkingTimes")),WeekDayRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WeekDay_WorkingTimes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExceptionRow() As ExceptionRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Exception_WorkingTimes")),ExceptionRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Exception_WorkingTimes"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeekDay_IdNull() As Boolean
            Return Me.IsNull(Me.tableWorkingTimes.WeekDay_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeekDay_IdNull()
            Me(Me.tableWorkingTimes.WeekDay_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsException_IdNull() As Boolean
            Return Me.IsNull(Me.tableWorkingTimes.Exception_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetException_IdNull()
            Me(Me.tableWorkingTimes.Exception_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkingTimeRows() As WorkingTimeRow()
            If (Me.Table.ChildRelations("WorkingTimes_WorkingTime") Is Nothing) Then
                Return New WorkingTimeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("WorkingTimes_WorkingTime")),WorkingTimeRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WorkingTimeRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkingTime As WorkingTimeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkingTime = CType(Me.Table,WorkingTimeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FromTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkingTime.FromTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FromTime' in table 'WorkingTime' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkingTime.FromTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkingTime.ToTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToTime' in table 'WorkingTime' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkingTime.ToTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkingTimes_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWorkingTime.WorkingTimes_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkingTimes_Id' in table 'WorkingTime' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkingTime.WorkingTimes_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkingTimesRow() As WorkingTimesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WorkingTimes_WorkingTime")),WorkingTimesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WorkingTimes_WorkingTime"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFromTimeNull() As Boolean
            Return Me.IsNull(Me.tableWorkingTime.FromTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFromTimeNull()
            Me(Me.tableWorkingTime.FromTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsToTimeNull() As Boolean
            Return Me.IsNull(Me.tableWorkingTime.ToTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetToTimeNull()
            Me(Me.tableWorkingTime.ToTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkingTimes_IdNull() As Boolean
            Return Me.IsNull(Me.tableWorkingTime.WorkingTimes_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkingTimes_IdNull()
            Me(Me.tableWorkingTime.WorkingTimes_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExceptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableExceptions As ExceptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExceptions = CType(Me.Table,ExceptionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exceptions_Id() As Integer
            Get
                Return CType(Me(Me.tableExceptions.Exceptions_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableExceptions.Exceptions_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calendar_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExceptions.Calendar_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Calendar_Id' in table 'Exceptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExceptions.Calendar_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalendarRow() As CalendarRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Calendar_Exceptions")),CalendarRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Calendar_Exceptions"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalendar_IdNull() As Boolean
            Return Me.IsNull(Me.tableExceptions.Calendar_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalendar_IdNull()
            Me(Me.tableExceptions.Calendar_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExceptionRows() As ExceptionRow()
            If (Me.Table.ChildRelations("Exceptions_Exception") Is Nothing) Then
                Return New ExceptionRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Exceptions_Exception")),ExceptionRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ExceptionRow
        Inherits Global.System.Data.DataRow
        
        Private tableException As ExceptionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableException = CType(Me.Table,ExceptionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnteredByOccurrences() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableException.EnteredByOccurrencesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnteredByOccurrences' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.EnteredByOccurrencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Occurrences() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.OccurrencesColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Occurrences' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.OccurrencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableException.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.TypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Period() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.PeriodColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Period' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.PeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DaysOfWeek() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.DaysOfWeekColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysOfWeek' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.DaysOfWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthItem() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.MonthItemColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthItem' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.MonthItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthPosition() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.MonthPositionColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthPosition' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.MonthPositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Month() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.MonthColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Month' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.MonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MonthDay() As Long
            Get
                Try 
                    Return CType(Me(Me.tableException.MonthDayColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonthDay' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.MonthDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayWorking() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableException.DayWorkingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayWorking' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.DayWorkingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exception_Id() As Integer
            Get
                Return CType(Me(Me.tableException.Exception_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableException.Exception_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exceptions_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableException.Exceptions_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exceptions_Id' in table 'Exception' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableException.Exceptions_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExceptionsRow() As ExceptionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Exceptions_Exception")),ExceptionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Exceptions_Exception"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnteredByOccurrencesNull() As Boolean
            Return Me.IsNull(Me.tableException.EnteredByOccurrencesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnteredByOccurrencesNull()
            Me(Me.tableException.EnteredByOccurrencesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOccurrencesNull() As Boolean
            Return Me.IsNull(Me.tableException.OccurrencesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOccurrencesNull()
            Me(Me.tableException.OccurrencesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableException.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableException.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableException.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableException.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodNull() As Boolean
            Return Me.IsNull(Me.tableException.PeriodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodNull()
            Me(Me.tableException.PeriodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDaysOfWeekNull() As Boolean
            Return Me.IsNull(Me.tableException.DaysOfWeekColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDaysOfWeekNull()
            Me(Me.tableException.DaysOfWeekColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthItemNull() As Boolean
            Return Me.IsNull(Me.tableException.MonthItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthItemNull()
            Me(Me.tableException.MonthItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthPositionNull() As Boolean
            Return Me.IsNull(Me.tableException.MonthPositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthPositionNull()
            Me(Me.tableException.MonthPositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthNull() As Boolean
            Return Me.IsNull(Me.tableException.MonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthNull()
            Me(Me.tableException.MonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthDayNull() As Boolean
            Return Me.IsNull(Me.tableException.MonthDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthDayNull()
            Me(Me.tableException.MonthDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayWorkingNull() As Boolean
            Return Me.IsNull(Me.tableException.DayWorkingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayWorkingNull()
            Me(Me.tableException.DayWorkingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExceptions_IdNull() As Boolean
            Return Me.IsNull(Me.tableException.Exceptions_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExceptions_IdNull()
            Me(Me.tableException.Exceptions_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
