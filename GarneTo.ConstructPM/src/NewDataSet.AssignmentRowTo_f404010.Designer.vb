Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeakUnits() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.PeakUnitsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeakUnits' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.PeakUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegularWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RegularWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegularWork' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RegularWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RemainingCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingCost' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RemainingCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingOvertimeCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RemainingOvertimeCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingOvertimeCost' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RemainingOvertimeCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingOvertimeWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RemainingOvertimeWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingOvertimeWork' in table 'Assignment' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RemainingOvertimeWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.RemainingWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingWork' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.RemainingWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResponsePending() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ResponsePendingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResponsePending' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ResponsePendingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.StartColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Start' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.StartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Stop() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment._StopColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stop' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment._StopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Resume() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment._ResumeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resume' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment._ResumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartVariance() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.StartVarianceColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartVariance' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.StartVarianceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Summary() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.SummaryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Summary' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.SummaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SV() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.SVColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SV' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.SVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.UnitsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateNeeded() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.UpdateNeededColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateNeeded' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.UpdateNeededColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VAC() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.VACColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAC' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.VACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Work() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.WorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Work' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.WorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkContour() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.WorkContourColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkContour' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.WorkContourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.BCWSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCWS' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.BCWSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWP() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.BCWPColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCWP' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.BCWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BookingType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.BookingTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingType' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.BookingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualWorkProtected() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ActualWorkProtectedColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualWorkProtected' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ActualWorkProtectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualOvertimeWorkProtected() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.ActualOvertimeWorkProtectedColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualOvertimeWorkProtected' in table 'Assignment' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.ActualOvertimeWorkProtectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.CreationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreationDate' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.CreationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssnOwner() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AssnOwnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssnOwner' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AssnOwnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssnOwnerGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.AssnOwnerGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssnOwnerGuid' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.AssnOwnerGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BudgetCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.BudgetCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BudgetCost' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.BudgetCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BudgetWork() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.BudgetWorkColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BudgetWork' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.BudgetWorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404000() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404000Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404000' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404001() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404001Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404001' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404002() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404002Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404002' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404003() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404003Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404003' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404004() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404004Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404004' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404005() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404005Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404005' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404006() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404006Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404006' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404007() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404007Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404007' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404008() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404008Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404008' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404009() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404009Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404009' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40400a() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f40400aColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40400a' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f40400aColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40400b() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f40400bColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40400b' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f40400bColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40400c() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f40400cColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40400c' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f40400cColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40400d() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f40400dColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40400d' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f40400dColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40400e() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f40400eColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40400e' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f40400eColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f40400f() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f40400fColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f40400f' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f40400fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property f404010() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssignment.f404010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'f404010' in table 'Assignment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssignment.f404010Column) = value
            End Set
        End Property
        
    End Class
    
End Class
