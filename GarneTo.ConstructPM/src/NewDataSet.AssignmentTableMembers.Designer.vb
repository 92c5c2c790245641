Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnf4040b5 As Global.System.Data.DataColumn
        
        Private columnf4040b6 As Global.System.Data.DataColumn
        
        Private columnf4040b7 As Global.System.Data.DataColumn
        
        Private columnf4040b8 As Global.System.Data.DataColumn
        
        Private columnf4040b9 As Global.System.Data.DataColumn
        
        Private columnf4040ba As Global.System.Data.DataColumn
        
        Private columnf4040bb As Global.System.Data.DataColumn
        
        Private columnf4040bc As Global.System.Data.DataColumn
        
        Private columnf4040bd As Global.System.Data.DataColumn
        
        Private columnf4040be As Global.System.Data.DataColumn
        
        Private columnf4040bf As Global.System.Data.DataColumn
        
        Private columnf4040c0 As Global.System.Data.DataColumn
        
        Private columnf4040c1 As Global.System.Data.DataColumn
        
        Private columnf4040c2 As Global.System.Data.DataColumn
        
        Private columnf4040c3 As Global.System.Data.DataColumn
        
        Private columnf4040c4 As Global.System.Data.DataColumn
        
        Private columnf4040c5 As Global.System.Data.DataColumn
        
        Private columnf4040c6 As Global.System.Data.DataColumn
        
        Private columnf4040c7 As Global.System.Data.DataColumn
        
        Private columnf4040c8 As Global.System.Data.DataColumn
        
        Private columnAssignment_Id As Global.System.Data.DataColumn
        
        Private columnAssignments_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040b5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040b6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040b7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040b8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040b9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040b9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040baColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040ba
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040bbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040bb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040bcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040bc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040bdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040bd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040beColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040be
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040bfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040bf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property f4040c8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnf4040c8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Assignment_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssignment_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Assignments_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssignments_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssignmentRow
            Get
                Return CType(Me.Rows(index),AssignmentRow)
            End Get
        End Property
        
        Public Event AssignmentRowChanging As AssignmentRowChangeEventHandler
        
        Public Event AssignmentRowChanged As AssignmentRowChangeEventHandler
        
        Public Event AssignmentRowDeleting As AssignmentRowChangeEventHandler
        
        Public Event AssignmentRowDeleted As AssignmentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAssignmentRow(ByVal row As AssignmentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAssignmentRow( _
                    ByVal UID As Long,  _
                    ByVal TaskUID As Long,  _
                    ByVal ResourceUID As Long,  _
                    ByVal PercentWorkComplete As Long,  _
                    ByVal ActualCost As Decimal,  _
                    ByVal ActualFinish As Date,  _
                    ByVal ActualOvertimeCost As Decimal,  _
                    ByVal ActualOvertimeWork As Global.System.TimeSpan,  _
                    ByVal ActualStart As Date,  _
                    ByVal ActualWork As Global.System.TimeSpan,  _
                    ByVal ACWP As Single,  _
                    ByVal Confirmed As Boolean,  _
                    ByVal Cost As Decimal,  _
                    ByVal CostRateTable As Long,  _
                    ByVal CostVariance As Single,  _
                    ByVal CV As Single,  _
                    ByVal Delay As Long,  _
                    ByVal Finish As Date,  _
                    ByVal FinishVariance As Long,  _
                    ByVal Hyperlink As String,  _
                    ByVal HyperlinkAddress As String,  _
                    ByVal HyperlinkSubAddress As String,  _
                    ByVal WorkVariance As Single,  _
                    ByVal HasFixedRateUnits As Boolean,  _
                    ByVal FixedMaterial As Boolean,  _
                    ByVal LevelingDelay As Long,  _
                    ByVal LevelingDelayFormat As Long,  _
                    ByVal LinkedFields As Boolean,  _
                    ByVal Milestone As Boolean,  _
                    ByVal Notes As String,  _
                    ByVal Overallocated As Boolean,  _
                    ByVal OvertimeCost As Decimal,  _
                    ByVal OvertimeWork As Global.System.TimeSpan,  _
                    ByVal PeakUnits As Single,  _
                    ByVal RegularWork As Global.System.TimeSpan,  _
                    ByVal RemainingCost As Decimal,  _
                    ByVal RemainingOvertimeCost As Decimal,  _
                    ByVal RemainingOvertimeWork As Global.System.TimeSpan,  _
                    ByVal RemainingWork As Global.System.TimeSpan,  _
                    ByVal ResponsePending As Boolean,  _
                    ByVal Start As Date,  _
                    ByVal _Stop As Date,  _
                    ByVal _Resume As Date,  _
                    ByVal StartVariance As Long,  _
                    ByVal Summary As Boolean,  _
                    ByVal SV As Single,  _
                    ByVal Units As Single,  _
                    ByVal UpdateNeeded As Boolean,  _
                    ByVal VAC As Single,  _
                    ByVal Work As Global.System.TimeSpan,  _
                    ByVal WorkContour As Long,  _
                    ByVal BCWS As Single,  _
                    ByVal BCWP As Single,  _
                    ByVal BookingType As Long,  _
                    ByVal ActualWorkProtected As Global.System.TimeSpan,  _
                    ByVal ActualOvertimeWorkProtected As Global.System.TimeSpan,  _
                    ByVal CreationDate As Date,  _
                    ByVal AssnOwner As String,  _
                    ByVal AssnOwnerGuid As String,  _
                    ByVal BudgetCost As Decimal,  _
                    ByVal BudgetWork As Global.System.TimeSpan,  _
                    ByVal f404000 As String,  _
                    ByVal f404001 As String,  _
                    ByVal f404002 As String,  _
                    ByVal f404003 As String,  _
                    ByVal f404004 As String,  _
                    ByVal f404005 As String,  _
                    ByVal f404006 As String,  _
                    ByVal f404007 As String,  _
                    ByVal f404008 As String,  _
                    ByVal f404009 As String,  _
                    ByVal f40400a As String,  _
                    ByVal f40400b As String,  _
                    ByVal f40400c As String,  _
                    ByVal f40400d As String,  _
                    ByVal f40400e As String,  _
                    ByVal f40400f As String,  _
                    ByVal f404010 As String,  _
                    ByVal f404011 As String,  _
                    ByVal f404012 As String,  _
                    ByVal f404013 As String,  _
                    ByVal f404014 As String,  _
                    ByVal f404015 As String,  _
                    ByVal f404016 As String,  _
                    ByVal f404017 As String,  _
                    ByVal f404018 As String,  _
                    ByVal f404019 As String,  _
                    ByVal f40401a As String,  _
                    ByVal f40401b As String,  _
                    ByVal f40401c As String,  _
                    ByVal f40401d As String,  _
                    ByVal f40401e As String,  _
                    ByVal f40401f As String,  _
                    ByVal f404020 As String,  _
                    ByVal f404021 As String,  _
                    ByVal f404022 As String,  _
                    ByVal f404023 As String,  _
                    ByVal f404024 As String,  _
                    ByVal f404025 As String,  _
                    ByVal f404026 As String,  _
                    ByVal f404027 As String,  _
                    ByVal f404028 As String,  _
                    ByVal f404029 As String,  _
                    ByVal f40402a As String,  _
                    ByVal f40402b As String,  _
                    ByVal f40402c As String,  _
                    ByVal f40402d As String,  _
                    ByVal f40402e As String,  _
                    ByVal f40402f As String,  _
                    ByVal f404030 As String,  _
                    ByVal f404031 As String,  _
                    ByVal f404032 As String,  _
                    ByVal f404033 As String,  _
                    ByVal f404034 As String,  _
                    ByVal f404035 As String,  _
                    ByVal f404036 As String,  _
                    ByVal f404037 As String,  _
                    ByVal f404038 As String,  _
                    ByVal f404039 As String,  _
                    ByVal f40403a As String,  _
                    ByVal f40403b As String,  _
                    ByVal f40403c As String,  _
                    ByVal f40403d As String,  _
                    ByVal f40403e As String,  _
                    ByVal f40403f As String,  _
                    ByVal f404040 As String,  _
                    ByVal f404041 As String,  _
                    ByVal f404042 As String,  _
                    ByVal f404043 As String,  _
                    ByVal f404044 As String,  _
                    ByVal f404045 As String,  _
                    ByVal f404046 As String,  _
                    ByVal f404047 As String,  _
                    ByVal f404048 As String,  _
                    ByVal f404049 As String,  _
                    ByVal f40404a As String,  _
                    ByVal f40404b As String,  _
                    ByVal f40404c As String,  _
                    ByVal f40404d As String,  _
                    ByVal f40404e As String,  _
                    ByVal f40404f As String,  _
                    ByVal f404050 As String,  _
                    ByVal f404051 As String,  _
                    ByVal f404052 As String,  _
                    ByVal f404053 As String,  _
                    ByVal f404054 As String,  _
                    ByVal f404055 As String,  _
                    ByVal f404056 As String,  _
                    ByVal f404057 As String,  _
                    ByVal f404058 As String,  _
                    ByVal f404059 As String,  _
                    ByVal f40405a As String,  _
                    ByVal f40405b As String,  _
                    ByVal f40405c As String,  _
                    ByVal f40405d As String,  _
                    ByVal f40405e As String,  _
                    ByVal f40405f As String,  _
                    ByVal f404060 As String,  _
                    ByVal f404061 As String,  _
                    ByVal f404062 As String,  _
                    ByVal f404063 As String,  _
                    ByVal f404064 As String,  _
                    ByVal f404065 As String,  _
                    ByVal f404066 As String,  _
                    ByVal f404067 As String,  _
                    ByVal f404068 As String,  _
                    ByVal f404069 As String,  _
                    ByVal f40406a As String,  _
                    ByVal f40406b As String,  _
                    ByVal f40406c As String,  _
                    ByVal f40406d As String,  _
                    ByVal f40406e As String,  _
                    ByVal f40406f As String,  _
                    ByVal f404070 As String,  _
                    ByVal f404071 As String,  _
                    ByVal f404072 As String,  _
                    ByVal f404073 As String,  _
                    ByVal f404074 As String,  _
                    ByVal f404075 As String,  _
                    ByVal f404076 As String,  _
                    ByVal f404077 As String,  _
                    ByVal f404078 As String,  _
                    ByVal f404079 As String,  _
                    ByVal f40407a As String,  _
                    ByVal f40407b As String,  _
                    ByVal f40407c As String,  _
                    ByVal f40407d As String,  _
                    ByVal f40407e As String,  _
                    ByVal f40407f As String,  _
                    ByVal f404080 As String,  _
                    ByVal f404081 As String,  _
                    ByVal f404082 As String,  _
                    ByVal f404083 As String,  _
                    ByVal f404084 As String,  _
                    ByVal f404085 As String,  _
                    ByVal f404086 As String,  _
                    ByVal f404087 As String,  _
                    ByVal f404088 As String,  _
                    ByVal f404089 As String,  _
                    ByVal f40408a As String,  _
                    ByVal f40408b As String,  _
                    ByVal f40408c As String,  _
                    ByVal f40408d As String,  _
                    ByVal f40408e As String,  _
                    ByVal f40408f As String,  _
                    ByVal f404090 As String,  _
                    ByVal f404091 As String,  _
                    ByVal f404092 As String,  _
                    ByVal f404093 As String,  _
                    ByVal f404094 As String,  _
                    ByVal f404095 As String,  _
                    ByVal f404096 As String,  _
                    ByVal f404097 As String,  _
                    ByVal f404098 As String,  _
                    ByVal f404099 As String,  _
                    ByVal f40409a As String,  _
                    ByVal f40409b As String,  _
                    ByVal f40409c As String,  _
                    ByVal f40409d As String,  _
                    ByVal f40409e As String,  _
                    ByVal f40409f As String,  _
                    ByVal f4040a0 As String,  _
                    ByVal f4040a1 As String,  _
                    ByVal f4040a2 As String,  _
                    ByVal f4040a3 As String,  _
                    ByVal f4040a4 As String,  _
                    ByVal f4040a5 As String,  _
                    ByVal f4040a6 As String,  _
                    ByVal f4040a7 As String,  _
                    ByVal f4040a8 As String,  _
                    ByVal f4040a9 As String,  _
                    ByVal f4040aa As String,  _
                    ByVal f4040ab As String,  _
                    ByVal f4040ac As String,  _
                    ByVal f4040ad As String,  _
                    ByVal f4040ae As String,  _
                    ByVal f4040af As String,  _
                    ByVal f4040b0 As String,  _
                    ByVal f4040b1 As String,  _
                    ByVal f4040b2 As String,  _
                    ByVal f4040b3 As String,  _
                    ByVal f4040b4 As String,  _
                    ByVal f4040b5 As String,  _
                    ByVal f4040b6 As String,  _
                    ByVal f4040b7 As String,  _
                    ByVal f4040b8 As String,  _
                    ByVal f4040b9 As String,  _
                    ByVal f4040ba As String,  _
                    ByVal f4040bb As String,  _
                    ByVal f4040bc As String,  _
                    ByVal f4040bd As String,  _
                    ByVal f4040be As String,  _
                    ByVal f4040bf As String,  _
                    ByVal f4040c0 As String,  _
                    ByVal f4040c1 As String,  _
                    ByVal f4040c2 As String,  _
                    ByVal f4040c3 As String,  _
                    ByVal f4040c4 As String,  _
                    ByVal f4040c5 As String,  _
                    ByVal f4040c6 As String,  _
                    ByVal f4040c7 As String,  _
                    ByVal f4040c8 As String,  _
                    ByVal parentAssignmentsRowByAssignments_Assignment As AssignmentsRow) As AssignmentRow
            Dim rowAssignmentRow As AssignmentRow = CType(Me.NewRow,AssignmentRow)
            Dim columnValuesArray() As Object = New Object() {UID, TaskUID, ResourceUID, PercentWorkComplete, ActualCost, ActualFinish, ActualOvertimeCost, ActualOvertimeWork, ActualStart, ActualWork, ACWP, Confirmed, Cost, CostRateTable, CostVariance, CV, Delay, Finish, FinishVariance, Hyperlink, HyperlinkAddress, HyperlinkSubAddress, WorkVariance, HasFixedRateUnits, FixedMaterial, LevelingDelay, LevelingDelayFormat, LinkedFields, Milestone, Notes, Overallocated, OvertimeCost, OvertimeWork, PeakUnits, RegularWork, RemainingCost, RemainingOvertimeCost, RemainingOvertimeWork, RemainingWork, ResponsePending, Start, _Stop, _Resume, StartVariance, Summary, SV, Units, UpdateNeeded, VAC, Work, WorkContour, BCWS, BCWP, BookingType, ActualWorkProtected, ActualOvertimeWorkProtected, CreationDate, AssnOwner, AssnOwnerGuid, BudgetCost, BudgetWork, f404000, f404001, f404002, f404003, f404004, f404005, f404006, f404007, f404008, f404009, f40400a, f40400b, f40400c, f40400d, f40400e, f40400f, f404010, f404011, f404012, f404013, f404014, f404015, f404016, f404017, f404018, f404019, f40401a, f40401b, f40401c, f40401d, f40401e, f40401f, f404020, f404021, f404022, f404023, f404024, f404025, f404026, f404027, f404028, f404029, f40402a, f40402b, f40402c, f40402d, f40402e, f40402f, f404030, f404031, f404032, f404033, f404034, f404035, f404036, f404037, f404038, f404039, f40403a, f40403b, f40403c, f40403d, f40403e, f40403f, f404040, f404041, f404042, f404043, f404044, f404045, f404046, f404047, f404048, f404049, f40404a, f40404b, f40404c, f40404d, f40404e, f40404f, f404050, f404051, f404052, f404053, f404054, f404055, f404056, f404057, f404058, f404059, f40405a, f40405b, f40405c, f40405d, f40405e, f40405f, f404060, f404061, f404062, f404063, f404064, f404065, f404066, f404067, f404068, f404069, f40406a, f40406b, f40406c, f40406d, f40406e, f40406f, f404070, f404071, f404072, f404073, f404074, f404075, f404076, f404077, f404078, f404079, f40407a, f40407b, f40407c, f40407d, f40407e, f40407f, f404080, f404081, f404082, f404083, f404084, f404085, f404086, f404087, f404088, f404089, f40408a, f40408b, f40408c, f40408d, f40408e, f40408f, f404090, f404091, f404092, f404093, f404094, f404095, f404096, f404097, f404098, f404099, f40409a, f40409b, f40409c, f40409d, f40409e, f40409f, f4040a0, f4040a1, f4040a2, f4040a3, f4040a4, f4040a5, f4040a6, f4040a7, f4040a8, f4040a9, f4040aa, f4040ab, f4040ac, f4040ad, f4040ae, f4040af, f4040b0, f4040b1, f4040b2, f4040b3, f4040b4, f4040b5, f4040b6, f4040b7, f4040b8, f4040b9, f4040ba, f4040bb, f4040bc, f4040bd, f4040be, f4040bf, f4040c0, f4040c1, f4040c2, f4040c3, f4040c4, f4040c5, f4040c6, f4040c7, f4040c8, Nothing, Nothing}
            If (Not (parentAssignmentsRowByAssignments_Assignment) Is Nothing) Then
                columnValuesArray(263) = parentAssignmentsRowByAssignments_Assignment(0)
            End If
            rowAssignmentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAssignmentRow)
            Return rowAssignmentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssignmentDataTable = CType(MyBase.Clone,AssignmentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssignmentDataTable
        End Function
        
    End Class
    
End Class
