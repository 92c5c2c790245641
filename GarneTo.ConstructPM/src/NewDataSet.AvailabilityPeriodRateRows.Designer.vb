Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResourceRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableResource.CostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostNull()
            Me(Me.tableResource.CostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOvertimeRateNull() As Boolean
            Return Me.IsNull(Me.tableResource.OvertimeRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOvertimeRateNull()
            Me(Me.tableResource.OvertimeRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOvertimeRateFormatNull() As Boolean
            Return Me.IsNull(Me.tableResource.OvertimeRateFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOvertimeRateFormatNull()
            Me(Me.tableResource.OvertimeRateFormatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOvertimeCostNull() As Boolean
            Return Me.IsNull(Me.tableResource.OvertimeCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOvertimeCostNull()
            Me(Me.tableResource.OvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostPerUseNull() As Boolean
            Return Me.IsNull(Me.tableResource.CostPerUseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostPerUseNull()
            Me(Me.tableResource.CostPerUseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualCostNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActualCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualCostNull()
            Me(Me.tableResource.ActualCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeCostNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActualOvertimeCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeCostNull()
            Me(Me.tableResource.ActualOvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingCostNull() As Boolean
            Return Me.IsNull(Me.tableResource.RemainingCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingCostNull()
            Me(Me.tableResource.RemainingCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemainingOvertimeCostNull() As Boolean
            Return Me.IsNull(Me.tableResource.RemainingOvertimeCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemainingOvertimeCostNull()
            Me(Me.tableResource.RemainingOvertimeCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkVarianceNull() As Boolean
            Return Me.IsNull(Me.tableResource.WorkVarianceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkVarianceNull()
            Me(Me.tableResource.WorkVarianceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostVarianceNull() As Boolean
            Return Me.IsNull(Me.tableResource.CostVarianceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostVarianceNull()
            Me(Me.tableResource.CostVarianceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSVNull() As Boolean
            Return Me.IsNull(Me.tableResource.SVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSVNull()
            Me(Me.tableResource.SVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCVNull() As Boolean
            Return Me.IsNull(Me.tableResource.CVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCVNull()
            Me(Me.tableResource.CVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACWPNull() As Boolean
            Return Me.IsNull(Me.tableResource.ACWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACWPNull()
            Me(Me.tableResource.ACWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalendarUIDNull() As Boolean
            Return Me.IsNull(Me.tableResource.CalendarUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalendarUIDNull()
            Me(Me.tableResource.CalendarUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableResource.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableResource.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCWSNull() As Boolean
            Return Me.IsNull(Me.tableResource.BCWSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCWSNull()
            Me(Me.tableResource.BCWSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBCWPNull() As Boolean
            Return Me.IsNull(Me.tableResource.BCWPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBCWPNull()
            Me(Me.tableResource.BCWPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsGenericNull() As Boolean
            Return Me.IsNull(Me.tableResource.IsGenericColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsGenericNull()
            Me(Me.tableResource.IsGenericColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsInactiveNull() As Boolean
            Return Me.IsNull(Me.tableResource.IsInactiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsInactiveNull()
            Me(Me.tableResource.IsInactiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsEnterpriseNull() As Boolean
            Return Me.IsNull(Me.tableResource.IsEnterpriseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsEnterpriseNull()
            Me(Me.tableResource.IsEnterpriseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBookingTypeNull() As Boolean
            Return Me.IsNull(Me.tableResource.BookingTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBookingTypeNull()
            Me(Me.tableResource.BookingTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualWorkProtectedNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActualWorkProtectedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualWorkProtectedNull()
            Me(Me.tableResource.ActualWorkProtectedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualOvertimeWorkProtectedNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActualOvertimeWorkProtectedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualOvertimeWorkProtectedNull()
            Me(Me.tableResource.ActualOvertimeWorkProtectedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActiveDirectoryGUIDNull() As Boolean
            Return Me.IsNull(Me.tableResource.ActiveDirectoryGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActiveDirectoryGUIDNull()
            Me(Me.tableResource.ActiveDirectoryGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreationDateNull() As Boolean
            Return Me.IsNull(Me.tableResource.CreationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreationDateNull()
            Me(Me.tableResource.CreationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsCostResourceNull() As Boolean
            Return Me.IsNull(Me.tableResource.IsCostResourceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsCostResourceNull()
            Me(Me.tableResource.IsCostResourceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssnOwnerNull() As Boolean
            Return Me.IsNull(Me.tableResource.AssnOwnerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssnOwnerNull()
            Me(Me.tableResource.AssnOwnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssnOwnerGuidNull() As Boolean
            Return Me.IsNull(Me.tableResource.AssnOwnerGuidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssnOwnerGuidNull()
            Me(Me.tableResource.AssnOwnerGuidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsBudgetNull() As Boolean
            Return Me.IsNull(Me.tableResource.IsBudgetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsBudgetNull()
            Me(Me.tableResource.IsBudgetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResources_IdNull() As Boolean
            Return Me.IsNull(Me.tableResource.Resources_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResources_IdNull()
            Me(Me.tableResource.Resources_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExtendedAttributeRows() As ExtendedAttributeRow()
            If (Me.Table.ChildRelations("Resource_ExtendedAttribute") Is Nothing) Then
                Return New ExtendedAttributeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resource_ExtendedAttribute")),ExtendedAttributeRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetBaselineRows() As BaselineRow()
            If (Me.Table.ChildRelations("Resource_Baseline") Is Nothing) Then
                Return New BaselineRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resource_Baseline")),BaselineRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOutlineCodeRows() As OutlineCodeRow()
            If (Me.Table.ChildRelations("Resource_OutlineCode") Is Nothing) Then
                Return New OutlineCodeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resource_OutlineCode")),OutlineCodeRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAvailabilityPeriodsRows() As AvailabilityPeriodsRow()
            If (Me.Table.ChildRelations("Resource_AvailabilityPeriods") Is Nothing) Then
                Return New AvailabilityPeriodsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resource_AvailabilityPeriods")),AvailabilityPeriodsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRatesRows() As RatesRow()
            If (Me.Table.ChildRelations("Resource_Rates") Is Nothing) Then
                Return New RatesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resource_Rates")),RatesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTimephasedDataRows() As TimephasedDataRow()
            If (Me.Table.ChildRelations("Resource_TimephasedData") Is Nothing) Then
                Return New TimephasedDataRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Resource_TimephasedData")),TimephasedDataRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AvailabilityPeriodsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAvailabilityPeriods As AvailabilityPeriodsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAvailabilityPeriods = CType(Me.Table,AvailabilityPeriodsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailabilityPeriods_Id() As Integer
            Get
                Return CType(Me(Me.tableAvailabilityPeriods.AvailabilityPeriods_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableAvailabilityPeriods.AvailabilityPeriods_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAvailabilityPeriods.Resource_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resource_Id' in table 'AvailabilityPeriods' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAvailabilityPeriods.Resource_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceRow() As ResourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resource_AvailabilityPeriods")),ResourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Resource_AvailabilityPeriods"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResource_IdNull() As Boolean
            Return Me.IsNull(Me.tableAvailabilityPeriods.Resource_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResource_IdNull()
            Me(Me.tableAvailabilityPeriods.Resource_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAvailabilityPeriodRows() As AvailabilityPeriodRow()
            If (Me.Table.ChildRelations("AvailabilityPeriods_AvailabilityPeriod") Is Nothing) Then
                Return New AvailabilityPeriodRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AvailabilityPeriods_AvailabilityPeriod")),AvailabilityPeriodRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AvailabilityPeriodRow
        Inherits Global.System.Data.DataRow
        
        Private tableAvailabilityPeriod As AvailabilityPeriodDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAvailabilityPeriod = CType(Me.Table,AvailabilityPeriodDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAvailabilityPeriod.AvailableFromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableFrom' in table 'AvailabilityPeriod' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAvailabilityPeriod.AvailableFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAvailabilityPeriod.AvailableToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableTo' in table 'AvailabilityPeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAvailabilityPeriod.AvailableToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableUnits() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAvailabilityPeriod.AvailableUnitsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableUnits' in table 'AvailabilityPeriod' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAvailabilityPeriod.AvailableUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailabilityPeriods_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAvailabilityPeriod.AvailabilityPeriods_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailabilityPeriods_Id' in table 'AvailabilityPeriod' is DBNul" & _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAvailabilityPeriod.AvailabilityPeriods_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailabilityPeriodsRow() As AvailabilityPeriodsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AvailabilityPeriods_AvailabilityPeriod")),AvailabilityPeriodsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AvailabilityPeriods_AvailabilityPeriod"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableFromNull() As Boolean
            Return Me.IsNull(Me.tableAvailabilityPeriod.AvailableFromColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableFromNull()
            Me(Me.tableAvailabilityPeriod.AvailableFromColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableToNull() As Boolean
            Return Me.IsNull(Me.tableAvailabilityPeriod.AvailableToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableToNull()
            Me(Me.tableAvailabilityPeriod.AvailableToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableUnitsNull() As Boolean
            Return Me.IsNull(Me.tableAvailabilityPeriod.AvailableUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableUnitsNull()
            Me(Me.tableAvailabilityPeriod.AvailableUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailabilityPeriods_IdNull() As Boolean
            Return Me.IsNull(Me.tableAvailabilityPeriod.AvailabilityPeriods_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailabilityPeriods_IdNull()
            Me(Me.tableAvailabilityPeriod.AvailabilityPeriods_IdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RatesRow
        Inherits Global.System.Data.DataRow
        
        Private tableRates As RatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRates = CType(Me.Table,RatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rates_Id() As Integer
            Get
                Return CType(Me(Me.tableRates.Rates_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableRates.Rates_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Resource_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRates.Resource_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Resource_Id' in table 'Rates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRates.Resource_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResourceRow() As ResourceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Resource_Rates")),ResourceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Resource_Rates"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResource_IdNull() As Boolean
            Return Me.IsNull(Me.tableRates.Resource_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResource_IdNull()
            Me(Me.tableRates.Resource_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRateRows() As RateRow()
            If (Me.Table.ChildRelations("Rates_Rate") Is Nothing) Then
                Return New RateRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rates_Rate")),RateRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RateRow
        Inherits Global.System.Data.DataRow
        
        Private tableRate As RateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRate = CType(Me.Table,RateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RatesFrom() As Date
            Get
                Return CType(Me(Me.tableRate.RatesFromColumn),Date)
            End Get
            Set
                Me(Me.tableRate.RatesFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RatesTo() As Date
            Get
                Return CType(Me(Me.tableRate.RatesToColumn),Date)
            End Get
            Set
                Me(Me.tableRate.RatesToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateTable() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRate.RateTableColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RateTable' in table 'Rate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRate.RateTableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StandardRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRate.StandardRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StandardRate' in table 'Rate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRate.StandardRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StandardRateFormat() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRate.StandardRateFormatColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StandardRateFormat' in table 'Rate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRate.StandardRateFormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OvertimeRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRate.OvertimeRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OvertimeRate' in table 'Rate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRate.OvertimeRateColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
