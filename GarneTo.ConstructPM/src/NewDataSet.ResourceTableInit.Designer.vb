Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResourceDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ResourceRowDeleting As ResourceRowChangeEventHandler
        
        Public Event ResourceRowDeleted As ResourceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddResourceRow(ByVal row As ResourceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddResourceRow( _
                    ByVal UID As Long,  _
                    ByVal ID As Long,  _
                    ByVal Name As String,  _
                    ByVal Type As Long,  _
                    ByVal IsNull As Boolean,  _
                    ByVal Initials As String,  _
                    ByVal Phonetics As String,  _
                    ByVal NTAccount As String,  _
                    ByVal MaterialLabel As String,  _
                    ByVal Code As String,  _
                    ByVal Group As String,  _
                    ByVal WorkGroup As Long,  _
                    ByVal EmailAddress As String,  _
                    ByVal Hyperlink As String,  _
                    ByVal HyperlinkAddress As String,  _
                    ByVal HyperlinkSubAddress As String,  _
                    ByVal MaxUnits As Single,  _
                    ByVal PeakUnits As Single,  _
                    ByVal OverAllocated As Boolean,  _
                    ByVal AvailableFrom As Date,  _
                    ByVal AvailableTo As Date,  _
                    ByVal Start As Date,  _
                    ByVal Finish As Date,  _
                    ByVal CanLevel As Boolean,  _
                    ByVal AccrueAt As Long,  _
                    ByVal Work As System.TimeSpan,  _
                    ByVal RegularWork As System.TimeSpan,  _
                    ByVal OvertimeWork As System.TimeSpan,  _
                    ByVal ActualWork As System.TimeSpan,  _
                    ByVal RemainingWork As System.TimeSpan,  _
                    ByVal ActualOvertimeWork As System.TimeSpan,  _
                    ByVal RemainingOvertimeWork As System.TimeSpan,  _
                    ByVal PercentWorkComplete As Long,  _
                    ByVal StandardRate As Decimal,  _
                    ByVal StandardRateFormat As Long,  _
                    ByVal Cost As Decimal,  _
                    ByVal OvertimeRate As Decimal,  _
                    ByVal OvertimeRateFormat As Long,  _
                    ByVal OvertimeCost As Decimal,  _
                    ByVal CostPerUse As Decimal,  _
                    ByVal ActualCost As Decimal,  _
                    ByVal ActualOvertimeCost As Decimal,  _
                    ByVal RemainingCost As Decimal,  _
                    ByVal RemainingOvertimeCost As Decimal,  _
                    ByVal WorkVariance As Single,  _
                    ByVal CostVariance As Single,  _
                    ByVal SV As Single,  _
                    ByVal CV As Single,  _
                    ByVal ACWP As Single,  _
                    ByVal CalendarUID As Long,  _
                    ByVal Notes As String,  _
                    ByVal BCWS As Single,  _
                    ByVal BCWP As Single,  _
                    ByVal IsGeneric As Boolean,  _
                    ByVal IsInactive As Boolean,  _
                    ByVal IsEnterprise As Boolean,  _
                    ByVal BookingType As Long,  _
                    ByVal ActualWorkProtected As System.TimeSpan,  _
                    ByVal ActualOvertimeWorkProtected As System.TimeSpan,  _
                    ByVal ActiveDirectoryGUID As String,  _
                    ByVal CreationDate As Date,  _
                    ByVal IsCostResource As Boolean,  _
                    ByVal AssnOwner As String,  _
                    ByVal AssnOwnerGuid As String,  _
                    ByVal IsBudget As Boolean,  _
                    ByVal parentResourcesRowByResources_Resource As ResourcesRow) As ResourceRow
            Dim rowResourceRow As ResourceRow = CType(Me.NewRow,ResourceRow)
            Dim columnValuesArray() As Object = New Object() {UID, ID, Name, Type, IsNull, Initials, Phonetics, NTAccount, MaterialLabel, Code, Group, WorkGroup, EmailAddress, Hyperlink, HyperlinkAddress, HyperlinkSubAddress, MaxUnits, PeakUnits, OverAllocated, AvailableFrom, AvailableTo, Start, Finish, CanLevel, AccrueAt, Work, RegularWork, OvertimeWork, ActualWork, RemainingWork, ActualOvertimeWork, RemainingOvertimeWork, PercentWorkComplete, StandardRate, StandardRateFormat, Cost, OvertimeRate, OvertimeRateFormat, OvertimeCost, CostPerUse, ActualCost, ActualOvertimeCost, RemainingCost, RemainingOvertimeCost, WorkVariance, CostVariance, SV, CV, ACWP, CalendarUID, Notes, BCWS, BCWP, IsGeneric, IsInactive, IsEnterprise, BookingType, ActualWorkProtected, ActualOvertimeWorkProtected, ActiveDirectoryGUID, CreationDate, IsCostResource, AssnOwner, AssnOwnerGuid, IsBudget, Nothing, Nothing}
            If (Not (parentResourcesRowByResources_Resource) Is Nothing) Then
                columnValuesArray(66) = parentResourcesRowByResources_Resource(0)
            End If
            rowResourceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResourceRow)
            Return rowResourceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResourceDataTable = CType(MyBase.Clone,ResourceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResourceDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUID = MyBase.Columns("UID")
            Me.columnID = MyBase.Columns("ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnType = MyBase.Columns("Type")
            Me.columnIsNull = MyBase.Columns("IsNull")
            Me.columnInitials = MyBase.Columns("Initials")
            Me.columnPhonetics = MyBase.Columns("Phonetics")
            Me.columnNTAccount = MyBase.Columns("NTAccount")
            Me.columnMaterialLabel = MyBase.Columns("MaterialLabel")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnGroup = MyBase.Columns("Group")
            Me.columnWorkGroup = MyBase.Columns("WorkGroup")
            Me.columnEmailAddress = MyBase.Columns("EmailAddress")
            Me.columnHyperlink = MyBase.Columns("Hyperlink")
            Me.columnHyperlinkAddress = MyBase.Columns("HyperlinkAddress")
            Me.columnHyperlinkSubAddress = MyBase.Columns("HyperlinkSubAddress")
            Me.columnMaxUnits = MyBase.Columns("MaxUnits")
            Me.columnPeakUnits = MyBase.Columns("PeakUnits")
            Me.columnOverAllocated = MyBase.Columns("OverAllocated")
            Me.columnAvailableFrom = MyBase.Columns("AvailableFrom")
            Me.columnAvailableTo = MyBase.Columns("AvailableTo")
            Me.columnStart = MyBase.Columns("Start")
            Me.columnFinish = MyBase.Columns("Finish")
            Me.columnCanLevel = MyBase.Columns("CanLevel")
            Me.columnAccrueAt = MyBase.Columns("AccrueAt")
            Me.columnWork = MyBase.Columns("Work")
            Me.columnRegularWork = MyBase.Columns("RegularWork")
            Me.columnOvertimeWork = MyBase.Columns("OvertimeWork")
            Me.columnActualWork = MyBase.Columns("ActualWork")
            Me.columnRemainingWork = MyBase.Columns("RemainingWork")
            Me.columnActualOvertimeWork = MyBase.Columns("ActualOvertimeWork")
            Me.columnRemainingOvertimeWork = MyBase.Columns("RemainingOvertimeWork")
            Me.columnPercentWorkComplete = MyBase.Columns("PercentWorkComplete")
            Me.columnStandardRate = MyBase.Columns("StandardRate")
            Me.columnStandardRateFormat = MyBase.Columns("StandardRateFormat")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnOvertimeRate = MyBase.Columns("OvertimeRate")
            Me.columnOvertimeRateFormat = MyBase.Columns("OvertimeRateFormat")
            Me.columnOvertimeCost = MyBase.Columns("OvertimeCost")
            Me.columnCostPerUse = MyBase.Columns("CostPerUse")
            Me.columnActualCost = MyBase.Columns("ActualCost")
            Me.columnActualOvertimeCost = MyBase.Columns("ActualOvertimeCost")
            Me.columnRemainingCost = MyBase.Columns("RemainingCost")
            Me.columnRemainingOvertimeCost = MyBase.Columns("RemainingOvertimeCost")
            Me.columnWorkVariance = MyBase.Columns("WorkVariance")
            Me.columnCostVariance = MyBase.Columns("CostVariance")
            Me.columnSV = MyBase.Columns("SV")
            Me.columnCV = MyBase.Columns("CV")
            Me.columnACWP = MyBase.Columns("ACWP")
            Me.columnCalendarUID = MyBase.Columns("CalendarUID")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnBCWS = MyBase.Columns("BCWS")
            Me.columnBCWP = MyBase.Columns("BCWP")
            Me.columnIsGeneric = MyBase.Columns("IsGeneric")
            Me.columnIsInactive = MyBase.Columns("IsInactive")
            Me.columnIsEnterprise = MyBase.Columns("IsEnterprise")
            Me.columnBookingType = MyBase.Columns("BookingType")
            Me.columnActualWorkProtected = MyBase.Columns("ActualWorkProtected")
            Me.columnActualOvertimeWorkProtected = MyBase.Columns("ActualOvertimeWorkProtected")
            Me.columnActiveDirectoryGUID = MyBase.Columns("ActiveDirectoryGUID")
            Me.columnCreationDate = MyBase.Columns("CreationDate")
            Me.columnIsCostResource = MyBase.Columns("IsCostResource")
            Me.columnAssnOwner = MyBase.Columns("AssnOwner")
            Me.columnAssnOwnerGuid = MyBase.Columns("AssnOwnerGuid")
            Me.columnIsBudget = MyBase.Columns("IsBudget")
            Me.columnResource_Id = MyBase.Columns("Resource_Id")
            Me.columnResources_Id = MyBase.Columns("Resources_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUID = New Global.System.Data.DataColumn("UID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnIsNull = New Global.System.Data.DataColumn("IsNull", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsNull)
            Me.columnInitials = New Global.System.Data.DataColumn("Initials", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInitials)
            Me.columnPhonetics = New Global.System.Data.DataColumn("Phonetics", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhonetics)
            Me.columnNTAccount = New Global.System.Data.DataColumn("NTAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNTAccount)
            Me.columnMaterialLabel = New Global.System.Data.DataColumn("MaterialLabel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterialLabel)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnGroup = New Global.System.Data.DataColumn("Group", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroup)
            Me.columnWorkGroup = New Global.System.Data.DataColumn("WorkGroup", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkGroup)
            Me.columnEmailAddress = New Global.System.Data.DataColumn("EmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailAddress)
            Me.columnHyperlink = New Global.System.Data.DataColumn("Hyperlink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyperlink)
            Me.columnHyperlinkAddress = New Global.System.Data.DataColumn("HyperlinkAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyperlinkAddress)
            Me.columnHyperlinkSubAddress = New Global.System.Data.DataColumn("HyperlinkSubAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyperlinkSubAddress)
            Me.columnMaxUnits = New Global.System.Data.DataColumn("MaxUnits", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxUnits)
            Me.columnPeakUnits = New Global.System.Data.DataColumn("PeakUnits", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeakUnits)
            Me.columnOverAllocated = New Global.System.Data.DataColumn("OverAllocated", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverAllocated)
            Me.columnAvailableFrom = New Global.System.Data.DataColumn("AvailableFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailableFrom)
            Me.columnAvailableTo = New Global.System.Data.DataColumn("AvailableTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvailableTo)
            Me.columnStart = New Global.System.Data.DataColumn("Start", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStart)
            Me.columnFinish = New Global.System.Data.DataColumn("Finish", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish)
            Me.columnCanLevel = New Global.System.Data.DataColumn("CanLevel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanLevel)
            Me.columnAccrueAt = New Global.System.Data.DataColumn("AccrueAt", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccrueAt)
            Me.columnWork = New Global.System.Data.DataColumn("Work", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWork)
            Me.columnRegularWork = New Global.System.Data.DataColumn("RegularWork", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularWork)
            Me.columnOvertimeWork = New Global.System.Data.DataColumn("OvertimeWork", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertimeWork)
            Me.columnActualWork = New Global.System.Data.DataColumn("ActualWork", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualWork)
            Me.columnRemainingWork = New Global.System.Data.DataColumn("RemainingWork", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainingWork)
            Me.columnActualOvertimeWork = New Global.System.Data.DataColumn("ActualOvertimeWork", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualOvertimeWork)
            Me.columnRemainingOvertimeWork = New Global.System.Data.DataColumn("RemainingOvertimeWork", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainingOvertimeWork)
            Me.columnPercentWorkComplete = New Global.System.Data.DataColumn("PercentWorkComplete", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentWorkComplete)
            Me.columnStandardRate = New Global.System.Data.DataColumn("StandardRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardRate)
            Me.columnStandardRateFormat = New Global.System.Data.DataColumn("StandardRateFormat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardRateFormat)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnOvertimeRate = New Global.System.Data.DataColumn("OvertimeRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertimeRate)
            Me.columnOvertimeRateFormat = New Global.System.Data.DataColumn("OvertimeRateFormat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertimeRateFormat)
            Me.columnOvertimeCost = New Global.System.Data.DataColumn("OvertimeCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertimeCost)
            Me.columnCostPerUse = New Global.System.Data.DataColumn("CostPerUse", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostPerUse)
            Me.columnActualCost = New Global.System.Data.DataColumn("ActualCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualCost)
            Me.columnActualOvertimeCost = New Global.System.Data.DataColumn("ActualOvertimeCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualOvertimeCost)
            Me.columnRemainingCost = New Global.System.Data.DataColumn("RemainingCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainingCost)
            Me.columnRemainingOvertimeCost = New Global.System.Data.DataColumn("RemainingOvertimeCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainingOvertimeCost)
            Me.columnWorkVariance = New Global.System.Data.DataColumn("WorkVariance", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkVariance)
            Me.columnCostVariance = New Global.System.Data.DataColumn("CostVariance", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostVariance)
            Me.columnSV = New Global.System.Data.DataColumn("SV", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSV)
            Me.columnCV = New Global.System.Data.DataColumn("CV", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCV)
            Me.columnACWP = New Global.System.Data.DataColumn("ACWP", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACWP)
            Me.columnCalendarUID = New Global.System.Data.DataColumn("CalendarUID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalendarUID)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnBCWS = New Global.System.Data.DataColumn("BCWS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCWS)
            Me.columnBCWP = New Global.System.Data.DataColumn("BCWP", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCWP)
            Me.columnIsGeneric = New Global.System.Data.DataColumn("IsGeneric", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsGeneric)
            Me.columnIsInactive = New Global.System.Data.DataColumn("IsInactive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsInactive)
            Me.columnIsEnterprise = New Global.System.Data.DataColumn("IsEnterprise", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsEnterprise)
            Me.columnBookingType = New Global.System.Data.DataColumn("BookingType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingType)
            Me.columnActualWorkProtected = New Global.System.Data.DataColumn("ActualWorkProtected", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualWorkProtected)
            Me.columnActualOvertimeWorkProtected = New Global.System.Data.DataColumn("ActualOvertimeWorkProtected", GetType(Global.System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualOvertimeWorkProtected)
            Me.columnActiveDirectoryGUID = New Global.System.Data.DataColumn("ActiveDirectoryGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActiveDirectoryGUID)
            Me.columnCreationDate = New Global.System.Data.DataColumn("CreationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreationDate)
            Me.columnIsCostResource = New Global.System.Data.DataColumn("IsCostResource", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCostResource)
            Me.columnAssnOwner = New Global.System.Data.DataColumn("AssnOwner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssnOwner)
            Me.columnAssnOwnerGuid = New Global.System.Data.DataColumn("AssnOwnerGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssnOwnerGuid)
            Me.columnIsBudget = New Global.System.Data.DataColumn("IsBudget", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsBudget)
            Me.columnResource_Id = New Global.System.Data.DataColumn("Resource_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnResource_Id)
            Me.columnResources_Id = New Global.System.Data.DataColumn("Resources_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnResources_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnResource_Id}, true))
            Me.columnUID.AllowDBNull = false
            Me.columnName.MaxLength = 512
            Me.columnInitials.MaxLength = 512
            Me.columnPhonetics.MaxLength = 512
            Me.columnNTAccount.MaxLength = 512
            Me.columnMaterialLabel.MaxLength = 512
            Me.columnCode.MaxLength = 512
            Me.columnGroup.MaxLength = 512
            Me.columnEmailAddress.MaxLength = 512
            Me.columnHyperlink.MaxLength = 512
            Me.columnHyperlinkAddress.MaxLength = 512
            Me.columnHyperlinkSubAddress.MaxLength = 512
            Me.columnMaxUnits.DefaultValue = CType(1,Single)
            Me.columnActiveDirectoryGUID.MaxLength = 16
            Me.columnResource_Id.AutoIncrement = true
            Me.columnResource_Id.AllowDBNull = false
            Me.columnResource_Id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewResourceRow() As ResourceRow
            Return CType(Me.NewRow,ResourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResourceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResourceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ResourceRowChanged(Me, New ResourceRowChangeEvent(CType(e.Row,ResourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ResourceRowChanging(Me, New ResourceRowChangeEvent(CType(e.Row,ResourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ResourceRowDeleted(Me, New ResourceRowChangeEvent(CType(e.Row,ResourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ResourceRowDeleting(Me, New ResourceRowChangeEvent(CType(e.Row,ResourceRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResourceRow(ByVal row As ResourceRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As NewDataSet = New NewDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ResourceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AvailabilityPeriodsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAvailabilityPeriods_Id As Global.System.Data.DataColumn
        
        Private columnResource_Id As Global.System.Data.DataColumn
        
        Public Event AvailabilityPeriodsRowChanging As AvailabilityPeriodsRowChangeEventHandler
        
        Public Event AvailabilityPeriodsRowChanged As AvailabilityPeriodsRowChangeEventHandler
        
        Public Event AvailabilityPeriodsRowDeleting As AvailabilityPeriodsRowChangeEventHandler
        
        Public Event AvailabilityPeriodsRowDeleted As AvailabilityPeriodsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AvailabilityPeriods"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
    End Class
    
End Class
