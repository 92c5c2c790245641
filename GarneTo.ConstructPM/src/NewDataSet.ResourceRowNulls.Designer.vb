Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResourceRow
        Inherits Global.System.Data.DataRow
        
        Private tableResource As ResourceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.RemainingCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingCost' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.RemainingCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemainingOvertimeCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResource.RemainingOvertimeCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RemainingOvertimeCost' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.RemainingOvertimeCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkVariance() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.WorkVarianceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkVariance' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.WorkVarianceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostVariance() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.CostVarianceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostVariance' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CostVarianceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SV() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.SVColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SV' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.SVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CV() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.CVColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CV' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ACWP() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.ACWPColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACWP' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ACWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalendarUID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.CalendarUIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalendarUID' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CalendarUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.BCWSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCWS' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.BCWSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BCWP() As Single
            Get
                Try 
                    Return CType(Me(Me.tableResource.BCWPColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCWP' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.BCWPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsGeneric() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResource.IsGenericColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsGeneric' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.IsGenericColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsInactive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResource.IsInactiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsInactive' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.IsInactiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsEnterprise() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResource.IsEnterpriseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsEnterprise' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.IsEnterpriseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BookingType() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResource.BookingTypeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingType' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.BookingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualWorkProtected() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActualWorkProtectedColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualWorkProtected' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActualWorkProtectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualOvertimeWorkProtected() As Global.System.TimeSpan
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActualOvertimeWorkProtectedColumn),Global.System.TimeSpan)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualOvertimeWorkProtected' in table 'Resource' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActualOvertimeWorkProtectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActiveDirectoryGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.ActiveDirectoryGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActiveDirectoryGUID' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.ActiveDirectoryGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResource.CreationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreationDate' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.CreationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsCostResource() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResource.IsCostResourceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsCostResource' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.IsCostResourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssnOwner() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.AssnOwnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssnOwner' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.AssnOwnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssnOwnerGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableResource.AssnOwnerGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssnOwnerGuid' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.AssnOwnerGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsBudget() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResource.IsBudgetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsBudget' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.IsBudgetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Return CType(Me(Me.tableResource.Resource_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableResource.Resource_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resources_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResource.Resources_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resources_Id' in table 'Resource' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResource.Resources_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourcesRow() As ResourcesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resources_Resource")),ResourcesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Resources_Resource"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableResource.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableResource.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableResource.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableResource.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableResource.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableResource.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsNullNull() As Boolean
            Return Me.IsNull(Me.tableResource.IsNullColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsNullNull()
            Me(Me.tableResource.IsNullColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInitialsNull() As Boolean
            Return Me.IsNull(Me.tableResource.InitialsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInitialsNull()
            Me(Me.tableResource.InitialsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneticsNull() As Boolean
            Return Me.IsNull(Me.tableResource.PhoneticsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneticsNull()
            Me(Me.tableResource.PhoneticsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNTAccountNull() As Boolean
            Return Me.IsNull(Me.tableResource.NTAccountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNTAccountNull()
            Me(Me.tableResource.NTAccountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaterialLabelNull() As Boolean
            Return Me.IsNull(Me.tableResource.MaterialLabelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaterialLabelNull()
            Me(Me.tableResource.MaterialLabelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableResource.CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodeNull()
            Me(Me.tableResource.CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGroupNull() As Boolean
            Return Me.IsNull(Me.tableResource.GroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGroupNull()
            Me(Me.tableResource.GroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkGroupNull() As Boolean
            Return Me.IsNull(Me.tableResource.WorkGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkGroupNull()
            Me(Me.tableResource.WorkGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailAddressNull() As Boolean
            Return Me.IsNull(Me.tableResource.EmailAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailAddressNull()
            Me(Me.tableResource.EmailAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHyperlinkNull() As Boolean
            Return Me.IsNull(Me.tableResource.HyperlinkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHyperlinkNull()
            Me(Me.tableResource.HyperlinkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHyperlinkAddressNull() As Boolean
            Return Me.IsNull(Me.tableResource.HyperlinkAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHyperlinkAddressNull()
            Me(Me.tableResource.HyperlinkAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHyperlinkSubAddressNull() As Boolean
            Return Me.IsNull(Me.tableResource.HyperlinkSubAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHyperlinkSubAddressNull()
            Me(Me.tableResource.HyperlinkSubAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxUnitsNull() As Boolean
            Return Me.IsNull(Me.tableResource.MaxUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxUnitsNull()
            Me(Me.tableResource.MaxUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeakUnitsNull() As Boolean
            Return Me.IsNull(Me.tableResource.PeakUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeakUnitsNull()
            Me(Me.tableResource.PeakUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOverAllocatedNull() As Boolean
            Return Me.IsNull(Me.tableResource.OverAllocatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOverAllocatedNull()
            Me(Me.tableResource.OverAllocatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableFromNull() As Boolean
            Return Me.IsNull(Me.tableResource.AvailableFromColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableFromNull()
            Me(Me.tableResource.AvailableFromColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableToNull() As Boolean
            Return Me.IsNull(Me.tableResource.AvailableToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableToNull()
            Me(Me.tableResource.AvailableToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartNull() As Boolean
            Return Me.IsNull(Me.tableResource.StartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartNull()
            Me(Me.tableResource.StartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinishNull() As Boolean
            Return Me.IsNull(Me.tableResource.FinishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinishNull()
            Me(Me.tableResource.FinishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCanLevelNull() As Boolean
            Return Me.IsNull(Me.tableResource.CanLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCanLevelNull()
            Me(Me.tableResource.CanLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccrueAtNull() As Boolean
            Return Me.IsNull(Me.tableResource.AccrueAtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccrueAtNull()
            Me(Me.tableResource.AccrueAtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkNull()
            Me(Me.tableResource.WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegularWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.RegularWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegularWorkNull()
            Me(Me.tableResource.RegularWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOvertimeWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.OvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOvertimeWorkNull()
            Me(Me.tableResource.OvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActualWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualWorkNull()
            Me(Me.tableResource.ActualWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.RemainingWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingWorkNull()
            Me(Me.tableResource.RemainingWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActualOvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeWorkNull()
            Me(Me.tableResource.ActualOvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingOvertimeWorkNull() As Boolean
            Return Me.IsNull(Me.tableResource.RemainingOvertimeWorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingOvertimeWorkNull()
            Me(Me.tableResource.RemainingOvertimeWorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPercentWorkCompleteNull() As Boolean
            Return Me.IsNull(Me.tableResource.PercentWorkCompleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPercentWorkCompleteNull()
            Me(Me.tableResource.PercentWorkCompleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStandardRateNull() As Boolean
            Return Me.IsNull(Me.tableResource.StandardRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStandardRateNull()
            Me(Me.tableResource.StandardRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStandardRateFormatNull() As Boolean
            Return Me.IsNull(Me.tableResource.StandardRateFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStandardRateFormatNull()
            Me(Me.tableResource.StandardRateFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
