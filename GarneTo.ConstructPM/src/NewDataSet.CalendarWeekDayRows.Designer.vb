Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Public Partial Class ExtendedAttributeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSecondaryPIDNull()
            Me(Me.tableExtendedAttribute.SecondaryPIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoRollDownNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.AutoRollDownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoRollDownNull()
            Me(Me.tableExtendedAttribute.AutoRollDownColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultGuidNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.DefaultGuidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultGuidNull()
            Me(Me.tableExtendedAttribute.DefaultGuidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLtuidNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.LtuidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLtuidNull()
            Me(Me.tableExtendedAttribute.LtuidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneticAliasNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.PhoneticAliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneticAliasNull()
            Me(Me.tableExtendedAttribute.PhoneticAliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRollupTypeNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.RollupTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRollupTypeNull()
            Me(Me.tableExtendedAttribute.RollupTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculationTypeNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.CalculationTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculationTypeNull()
            Me(Me.tableExtendedAttribute.CalculationTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormulaNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.FormulaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormulaNull()
            Me(Me.tableExtendedAttribute.FormulaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRestrictValuesNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.RestrictValuesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRestrictValuesNull()
            Me(Me.tableExtendedAttribute.RestrictValuesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValuelistSortOrderNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.ValuelistSortOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValuelistSortOrderNull()
            Me(Me.tableExtendedAttribute.ValuelistSortOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAppendNewValuesNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.AppendNewValuesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAppendNewValuesNull()
            Me(Me.tableExtendedAttribute.AppendNewValuesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_DefaultNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute._DefaultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_DefaultNull()
            Me(Me.tableExtendedAttribute._DefaultColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExtendedAttributes_IdNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.ExtendedAttributes_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExtendedAttributes_IdNull()
            Me(Me.tableExtendedAttribute.ExtendedAttributes_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTask_IdNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.Task_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTask_IdNull()
            Me(Me.tableExtendedAttribute.Task_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResource_IdNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.Resource_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResource_IdNull()
            Me(Me.tableExtendedAttribute.Resource_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssignment_IdNull() As Boolean
            Return Me.IsNull(Me.tableExtendedAttribute.Assignment_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssignment_IdNull()
            Me(Me.tableExtendedAttribute.Assignment_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetValueListRows() As ValueListRow()
            If (Me.Table.ChildRelations("ExtendedAttribute_ValueList") Is Nothing) Then
                Return New ValueListRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ExtendedAttribute_ValueList")),ValueListRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ValueListRow
        Inherits Global.System.Data.DataRow
        
        Private tableValueList As ValueListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableValueList = CType(Me.Table,ValueListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueList_Id() As Integer
            Get
                Return CType(Me(Me.tableValueList.ValueList_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableValueList.ValueList_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedAttribute_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableValueList.ExtendedAttribute_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedAttribute_Id' in table 'ValueList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValueList.ExtendedAttribute_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtendedAttributeRow() As ExtendedAttributeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ExtendedAttribute_ValueList")),ExtendedAttributeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ExtendedAttribute_ValueList"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExtendedAttribute_IdNull() As Boolean
            Return Me.IsNull(Me.tableValueList.ExtendedAttribute_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExtendedAttribute_IdNull()
            Me(Me.tableValueList.ExtendedAttribute_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetValueRows() As ValueRow()
            If (Me.Table.ChildRelations("ValueList_Value") Is Nothing) Then
                Return New ValueRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ValueList_Value")),ValueRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CalendarsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCalendars As CalendarsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCalendars = CType(Me.Table,CalendarsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calendars_Id() As Integer
            Get
                Return CType(Me(Me.tableCalendars.Calendars_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableCalendars.Calendars_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendars.Project_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project_Id' in table 'Calendars' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendars.Project_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectRow() As ProjectRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Project_Calendars")),ProjectRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Project_Calendars"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IdNull() As Boolean
            Return Me.IsNull(Me.tableCalendars.Project_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IdNull()
            Me(Me.tableCalendars.Project_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCalendarRows() As CalendarRow()
            If (Me.Table.ChildRelations("Calendars_Calendar") Is Nothing) Then
                Return New CalendarRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Calendars_Calendar")),CalendarRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CalendarRow
        Inherits Global.System.Data.DataRow
        
        Private tableCalendar As CalendarDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCalendar = CType(Me.Table,CalendarDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UID() As Long
            Get
                Return CType(Me(Me.tableCalendar.UIDColumn),Long)
            End Get
            Set
                Me(Me.tableCalendar.UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableCalendar.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Calendar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendar.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsBaseCalendar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCalendar.IsBaseCalendarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsBaseCalendar' in table 'Calendar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendar.IsBaseCalendarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseCalendarUID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCalendar.BaseCalendarUIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BaseCalendarUID' in table 'Calendar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendar.BaseCalendarUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calendar_Id() As Integer
            Get
                Return CType(Me(Me.tableCalendar.Calendar_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableCalendar.Calendar_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calendars_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalendar.Calendars_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Calendars_Id' in table 'Calendar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalendar.Calendars_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalendarsRow() As CalendarsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Calendars_Calendar")),CalendarsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Calendars_Calendar"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableCalendar.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableCalendar.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsBaseCalendarNull() As Boolean
            Return Me.IsNull(Me.tableCalendar.IsBaseCalendarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsBaseCalendarNull()
            Me(Me.tableCalendar.IsBaseCalendarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseCalendarUIDNull() As Boolean
            Return Me.IsNull(Me.tableCalendar.BaseCalendarUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseCalendarUIDNull()
            Me(Me.tableCalendar.BaseCalendarUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalendars_IdNull() As Boolean
            Return Me.IsNull(Me.tableCalendar.Calendars_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalendars_IdNull()
            Me(Me.tableCalendar.Calendars_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWeekDaysRows() As WeekDaysRow()
            If (Me.Table.ChildRelations("Calendar_WeekDays") Is Nothing) Then
                Return New WeekDaysRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Calendar_WeekDays")),WeekDaysRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExceptionsRows() As ExceptionsRow()
            If (Me.Table.ChildRelations("Calendar_Exceptions") Is Nothing) Then
                Return New ExceptionsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Calendar_Exceptions")),ExceptionsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkWeeksRows() As WorkWeeksRow()
            If (Me.Table.ChildRelations("Calendar_WorkWeeks") Is Nothing) Then
                Return New WorkWeeksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Calendar_WorkWeeks")),WorkWeeksRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WeekDaysRow
        Inherits Global.System.Data.DataRow
        
        Private tableWeekDays As WeekDaysDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWeekDays = CType(Me.Table,WeekDaysDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDays_Id() As Integer
            Get
                Return CType(Me(Me.tableWeekDays.WeekDays_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableWeekDays.WeekDays_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calendar_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWeekDays.Calendar_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Calendar_Id' in table 'WeekDays' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeekDays.Calendar_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalendarRow() As CalendarRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Calendar_WeekDays")),CalendarRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Calendar_WeekDays"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalendar_IdNull() As Boolean
            Return Me.IsNull(Me.tableWeekDays.Calendar_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalendar_IdNull()
            Me(Me.tableWeekDays.Calendar_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWeekDayRows() As WeekDayRow()
            If (Me.Table.ChildRelations("WeekDays_WeekDay") Is Nothing) Then
                Return New WeekDayRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("WeekDays_WeekDay")),WeekDayRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WeekDayRow
        Inherits Global.System.Data.DataRow
        
        Private tableWeekDay As WeekDayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWeekDay = CType(Me.Table,WeekDayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayType() As Long
            Get
                Return CType(Me(Me.tableWeekDay.DayTypeColumn),Long)
            End Get
            Set
                Me(Me.tableWeekDay.DayTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DayWorking() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWeekDay.DayWorkingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DayWorking' in table 'WeekDay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeekDay.DayWorkingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDay_Id() As Integer
            Get
                Return CType(Me(Me.tableWeekDay.WeekDay_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableWeekDay.WeekDay_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDays_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWeekDay.WeekDays_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeekDays_Id' in table 'WeekDay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeekDay.WeekDays_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkWeek_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWeekDay.WorkWeek_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkWeek_Id' in table 'WeekDay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeekDay.WorkWeek_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeekDaysRow() As WeekDaysRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WeekDays_WeekDay")),WeekDaysRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WeekDays_WeekDay"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkWeekRow() As WorkWeekRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("WorkWeek_WeekDay")),WorkWeekRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("WorkWeek_WeekDay"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDayWorkingNull() As Boolean
            Return Me.IsNull(Me.tableWeekDay.DayWorkingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDayWorkingNull()
            Me(Me.tableWeekDay.DayWorkingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeekDays_IdNull() As Boolean
            Return Me.IsNull(Me.tableWeekDay.WeekDays_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeekDays_IdNull()
            Me(Me.tableWeekDay.WeekDays_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkWeek_IdNull() As Boolean
            Return Me.IsNull(Me.tableWeekDay.WorkWeek_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkWeek_IdNull()
            Me(Me.tableWeekDay.WorkWeek_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTimePeriodRows() As TimePeriodRow()
            If (Me.Table.ChildRelations("WeekDay_TimePeriod") Is Nothing) Then
                Return New TimePeriodRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("WeekDay_TimePeriod")),TimePeriodRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetWorkingTimesRows() As WorkingTimesRow()
            If (Me.Table.ChildRelations("WeekDay_WorkingTimes") Is Nothing) Then
                Return New WorkingTimesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("WeekDay_WorkingTimes")),WorkingTimesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TimePeriodRow
        Inherits Global.System.Data.DataRow
        
        Private tableTimePeriod As TimePeriodDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTimePeriod = CType(Me.Table,TimePeriodDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FromDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTimePeriod.FromDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FromDate' in table 'TimePeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimePeriod.FromDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTimePeriod.ToDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToDate' in table 'TimePeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTimePeriod.ToDateColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
