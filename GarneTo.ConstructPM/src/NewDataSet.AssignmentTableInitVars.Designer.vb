Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssignmentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnUID As Global.System.Data.DataColumn
        
        Private columnTaskUID As Global.System.Data.DataColumn
        
        Private columnResourceUID As Global.System.Data.DataColumn
        
        Private columnPercentWorkComplete As Global.System.Data.DataColumn
        
        Private columnActualCost As Global.System.Data.DataColumn
        
        Private columnActualFinish As Global.System.Data.DataColumn
        
        Private columnActualOvertimeCost As Global.System.Data.DataColumn
        
        Private columnActualOvertimeWork As Global.System.Data.DataColumn
        
        Private columnActualStart As Global.System.Data.DataColumn
        
        Private columnActualWork As Global.System.Data.DataColumn
        
        Private columnACWP As Global.System.Data.DataColumn
        
        Private columnConfirmed As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnCostRateTable As Global.System.Data.DataColumn
        
        Private columnCostVariance As Global.System.Data.DataColumn
        
        Private columnCV As Global.System.Data.DataColumn
        
        Private columnDelay As Global.System.Data.DataColumn
        
        Private columnFinish As Global.System.Data.DataColumn
        
        Private columnFinishVariance As Global.System.Data.DataColumn
        
        Private columnHyperlink As Global.System.Data.DataColumn
        
        Private columnHyperlinkAddress As Global.System.Data.DataColumn
        
        Private columnHyperlinkSubAddress As Global.System.Data.DataColumn
        
        Private columnWorkVariance As Global.System.Data.DataColumn
        
        Private columnHasFixedRateUnits As Global.System.Data.DataColumn
        
        Private columnFixedMaterial As Global.System.Data.DataColumn
        
        Private columnLevelingDelay As Global.System.Data.DataColumn
        
        Private columnLevelingDelayFormat As Global.System.Data.DataColumn
        
        Private columnLinkedFields As Global.System.Data.DataColumn
        
        Private columnMilestone As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnOverallocated As Global.System.Data.DataColumn
        
        Private columnOvertimeCost As Global.System.Data.DataColumn
        
        Private columnOvertimeWork As Global.System.Data.DataColumn
        
        Private columnPeakUnits As Global.System.Data.DataColumn
        
        Private columnRegularWork As Global.System.Data.DataColumn
        
        Private columnRemainingCost As Global.System.Data.DataColumn
        
        Private columnRemainingOvertimeCost As Global.System.Data.DataColumn
        
        Private columnRemainingOvertimeWork As Global.System.Data.DataColumn
        
        Private columnRemainingWork As Global.System.Data.DataColumn
        
        Private columnResponsePending As Global.System.Data.DataColumn
        
        Private columnStart As Global.System.Data.DataColumn
        
        Private column_Stop As Global.System.Data.DataColumn
        
        Private column_Resume As Global.System.Data.DataColumn
        
        Private columnStartVariance As Global.System.Data.DataColumn
        
        Private columnSummary As Global.System.Data.DataColumn
        
        Private columnSV As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnUpdateNeeded As Global.System.Data.DataColumn
        
        Private columnVAC As Global.System.Data.DataColumn
        
        Private columnWork As Global.System.Data.DataColumn
        
        Private columnWorkContour As Global.System.Data.DataColumn
        
        Private columnBCWS As Global.System.Data.DataColumn
        
        Private columnBCWP As Global.System.Data.DataColumn
        
        Private columnBookingType As Global.System.Data.DataColumn
        
        Private columnActualWorkProtected As Global.System.Data.DataColumn
        
        Private columnActualOvertimeWorkProtected As Global.System.Data.DataColumn
        
        Private columnCreationDate As Global.System.Data.DataColumn
        
        Private columnAssnOwner As Global.System.Data.DataColumn
        
        Private columnAssnOwnerGuid As Global.System.Data.DataColumn
        
        Private columnBudgetCost As Global.System.Data.DataColumn
        
        Private columnBudgetWork As Global.System.Data.DataColumn
        
        Private columnf404000 As Global.System.Data.DataColumn
        
        Private columnf404001 As Global.System.Data.DataColumn
        
        Private columnf404002 As Global.System.Data.DataColumn
        
        Private columnf404003 As Global.System.Data.DataColumn
        
        Private columnf404004 As Global.System.Data.DataColumn
        
        Private columnf404005 As Global.System.Data.DataColumn
        
        Private columnf404006 As Global.System.Data.DataColumn
        
        Private columnf404007 As Global.System.Data.DataColumn
        
        Private columnf404008 As Global.System.Data.DataColumn
        
        Private columnf404009 As Global.System.Data.DataColumn
        
        Private columnf40400a As Global.System.Data.DataColumn
        
        Private columnf40400b As Global.System.Data.DataColumn
        
        Private columnf40400c As Global.System.Data.DataColumn
        
        Private columnf40400d As Global.System.Data.DataColumn
        
        Private columnf40400e As Global.System.Data.DataColumn
        
        Private columnf40400f As Global.System.Data.DataColumn
        
        Private columnf404010 As Global.System.Data.DataColumn
        
        Private columnf404011 As Global.System.Data.DataColumn
        
        Private columnf404012 As Global.System.Data.DataColumn
        
        Private columnf404013 As Global.System.Data.DataColumn
        
        Private columnf404014 As Global.System.Data.DataColumn
        
        Private columnf404015 As Global.System.Data.DataColumn
        
        Private columnf404016 As Global.System.Data.DataColumn
        
        Private columnf404017 As Global.System.Data.DataColumn
        
        Private columnf404018 As Global.System.Data.DataColumn
        
        Private columnf404019 As Global.System.Data.DataColumn
        
        Private columnf40401a As Global.System.Data.DataColumn
        
        Private columnf40401b As Global.System.Data.DataColumn
        
        Private columnf40401c As Global.System.Data.DataColumn
        
        Private columnf40401d As Global.System.Data.DataColumn
        
        Private columnf40401e As Global.System.Data.DataColumn
        
        Private columnf40401f As Global.System.Data.DataColumn
        
        Private columnf404020 As Global.System.Data.DataColumn
        
        Private columnf404021 As Global.System.Data.DataColumn
        
        Private columnf404022 As Global.System.Data.DataColumn
        
        Private columnf404023 As Global.System.Data.DataColumn
        
        Private columnf404024 As Global.System.Data.DataColumn
        
        Private columnf404025 As Global.System.Data.DataColumn
        
        Private columnf404026 As Global.System.Data.DataColumn
        
        Private columnf404027 As Global.System.Data.DataColumn
        
        Private columnf404028 As Global.System.Data.DataColumn
        
        Private columnf404029 As Global.System.Data.DataColumn
        
        Private columnf40402a As Global.System.Data.DataColumn
        
        Private columnf40402b As Global.System.Data.DataColumn
        
        Private columnf40402c As Global.System.Data.DataColumn
        
        Private columnf40402d As Global.System.Data.DataColumn
        
        Private columnf40402e As Global.System.Data.DataColumn
        
        Private columnf40402f As Global.System.Data.DataColumn
        
        Private columnf404030 As Global.System.Data.DataColumn
        
        Private columnf404031 As Global.System.Data.DataColumn
        
        Private columnf404032 As Global.System.Data.DataColumn
        
        Private columnf404033 As Global.System.Data.DataColumn
        
        Private columnf404034 As Global.System.Data.DataColumn
        
        Private columnf404035 As Global.System.Data.DataColumn
        
        Private columnf404036 As Global.System.Data.DataColumn
        
        Private columnf404037 As Global.System.Data.DataColumn
        
        Private columnf404038 As Global.System.Data.DataColumn
        
        Private columnf404039 As Global.System.Data.DataColumn
        
        Private columnf40403a As Global.System.Data.DataColumn
        
        Private columnf40403b As Global.System.Data.DataColumn
        
        Private columnf40403c As Global.System.Data.DataColumn
        
        Private columnf40403d As Global.System.Data.DataColumn
        
        Private columnf40403e As Global.System.Data.DataColumn
        
        Private columnf40403f As Global.System.Data.DataColumn
        
        Private columnf404040 As Global.System.Data.DataColumn
        
        Private columnf404041 As Global.System.Data.DataColumn
        
        Private columnf404042 As Global.System.Data.DataColumn
        
        Private columnf404043 As Global.System.Data.DataColumn
        
        Private columnf404044 As Global.System.Data.DataColumn
        
        Private columnf404045 As Global.System.Data.DataColumn
        
        Private columnf404046 As Global.System.Data.DataColumn
        
        Private columnf404047 As Global.System.Data.DataColumn
        
        Private columnf404048 As Global.System.Data.DataColumn
        
        Private columnf404049 As Global.System.Data.DataColumn
        
        Private columnf40404a As Global.System.Data.DataColumn
        
        Private columnf40404b As Global.System.Data.DataColumn
        
        Private columnf40404c As Global.System.Data.DataColumn
        
        Private columnf40404d As Global.System.Data.DataColumn
        
        Private columnf40404e As Global.System.Data.DataColumn
        
        Private columnf40404f As Global.System.Data.DataColumn
        
        Private columnf404050 As Global.System.Data.DataColumn
        
        Private columnf404051 As Global.System.Data.DataColumn
        
        Private columnf404052 As Global.System.Data.DataColumn
        
        Private columnf404053 As Global.System.Data.DataColumn
        
        Private columnf404054 As Global.System.Data.DataColumn
        
        Private columnf404055 As Global.System.Data.DataColumn
        
        Private columnf404056 As Global.System.Data.DataColumn
        
        Private columnf404057 As Global.System.Data.DataColumn
        
        Private columnf404058 As Global.System.Data.DataColumn
        
        Private columnf404059 As Global.System.Data.DataColumn
        
        Private columnf40405a As Global.System.Data.DataColumn
        
        Private columnf40405b As Global.System.Data.DataColumn
        
        Private columnf40405c As Global.System.Data.DataColumn
        
        Private columnf40405d As Global.System.Data.DataColumn
        
        Private columnf40405e As Global.System.Data.DataColumn
        
        Private columnf40405f As Global.System.Data.DataColumn
        
        Private columnf404060 As Global.System.Data.DataColumn
        
        Private columnf404061 As Global.System.Data.DataColumn
        
        Private columnf404062 As Global.System.Data.DataColumn
        
        Private columnf404063 As Global.System.Data.DataColumn
        
        Private columnf404064 As Global.System.Data.DataColumn
        
        Private columnf404065 As Global.System.Data.DataColumn
        
        Private columnf404066 As Global.System.Data.DataColumn
        
        Private columnf404067 As Global.System.Data.DataColumn
        
        Private columnf404068 As Global.System.Data.DataColumn
        
        Private columnf404069 As Global.System.Data.DataColumn
        
        Private columnf40406a As Global.System.Data.DataColumn
        
        Private columnf40406b As Global.System.Data.DataColumn
        
        Private columnf40406c As Global.System.Data.DataColumn
        
        Private columnf40406d As Global.System.Data.DataColumn
        
        Private columnf40406e As Global.System.Data.DataColumn
        
        Private columnf40406f As Global.System.Data.DataColumn
        
        Private columnf404070 As Global.System.Data.DataColumn
        
        Private columnf404071 As Global.System.Data.DataColumn
        
        Private columnf404072 As Global.System.Data.DataColumn
        
        Private columnf404073 As Global.System.Data.DataColumn
        
        Private columnf404074 As Global.System.Data.DataColumn
        
        Private columnf404075 As Global.System.Data.DataColumn
        
        Private columnf404076 As Global.System.Data.DataColumn
        
        Private columnf404077 As Global.System.Data.DataColumn
        
        Private columnf404078 As Global.System.Data.DataColumn
        
        Private columnf404079 As Global.System.Data.DataColumn
        
        Private columnf40407a As Global.System.Data.DataColumn
        
        Private columnf40407b As Global.System.Data.DataColumn
        
        Private columnf40407c As Global.System.Data.DataColumn
        
        Private columnf40407d As Global.System.Data.DataColumn
        
        Private columnf40407e As Global.System.Data.DataColumn
        
        Private columnf40407f As Global.System.Data.DataColumn
        
        Private columnf404080 As Global.System.Data.DataColumn
        
        Private columnf404081 As Global.System.Data.DataColumn
        
        Private columnf404082 As Global.System.Data.DataColumn
        
        Private columnf404083 As Global.System.Data.DataColumn
        
        Private columnf404084 As Global.System.Data.DataColumn
        
        Private columnf404085 As Global.System.Data.DataColumn
        
        Private columnf404086 As Global.System.Data.DataColumn
        
        Private columnf404087 As Global.System.Data.DataColumn
        
        Private columnf404088 As Global.System.Data.DataColumn
        
        Private columnf404089 As Global.System.Data.DataColumn
        
        Private columnf40408a As Global.System.Data.DataColumn
        
        Private columnf40408b As Global.System.Data.DataColumn
        
        Private columnf40408c As Global.System.Data.DataColumn
        
        Private columnf40408d As Global.System.Data.DataColumn
        
        Private columnf40408e As Global.System.Data.DataColumn
        
        Private columnf40408f As Global.System.Data.DataColumn
        
        Private columnf404090 As Global.System.Data.DataColumn
        
        Private columnf404091 As Global.System.Data.DataColumn
        
        Private columnf404092 As Global.System.Data.DataColumn
        
        Private columnf404093 As Global.System.Data.DataColumn
        
        Private columnf404094 As Global.System.Data.DataColumn
        
        Private columnf404095 As Global.System.Data.DataColumn
        
        Private columnf404096 As Global.System.Data.DataColumn
        
        Private columnf404097 As Global.System.Data.DataColumn
        
        Private columnf404098 As Global.System.Data.DataColumn
        
        Private columnf404099 As Global.System.Data.DataColumn
        
        Private columnf40409a As Global.System.Data.DataColumn
        
        Private columnf40409b As Global.System.Data.DataColumn
        
        Private columnf40409c As Global.System.Data.DataColumn
        
        Private columnf40409d As Global.System.Data.DataColumn
        
        Private columnf40409e As Global.System.Data.DataColumn
        
        Private columnf40409f As Global.System.Data.DataColumn
        
        Private columnf4040a0 As Global.System.Data.DataColumn
        
        Private columnf4040a1 As Global.System.Data.DataColumn
        
        Private columnf4040a2 As Global.System.Data.DataColumn
        
        Private columnf4040a3 As Global.System.Data.DataColumn
        
        Private columnf4040a4 As Global.System.Data.DataColumn
        
        Private columnf4040a5 As Global.System.Data.DataColumn
        
        Private columnf4040a6 As Global.System.Data.DataColumn
        
        Private columnf4040a7 As Global.System.Data.DataColumn
        
        Private columnf4040a8 As Global.System.Data.DataColumn
        
        Private columnf4040a9 As Global.System.Data.DataColumn
        
        Private columnf4040aa As Global.System.Data.DataColumn
        
        Private columnf4040ab As Global.System.Data.DataColumn
        
        Private columnf4040ac As Global.System.Data.DataColumn
        
        Private columnf4040ad As Global.System.Data.DataColumn
        
        Private columnf4040ae As Global.System.Data.DataColumn
        
        Private columnf4040af As Global.System.Data.DataColumn
        
        Private columnf4040b0 As Global.System.Data.DataColumn
        
        Private columnf4040b1 As Global.System.Data.DataColumn
        
        Private columnf4040b2 As Global.System.Data.DataColumn
        
        Private columnf4040b3 As Global.System.Data.DataColumn
        
        Private columnf4040b4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUID = MyBase.Columns("UID")
            Me.columnTaskUID = MyBase.Columns("TaskUID")
            Me.columnResourceUID = MyBase.Columns("ResourceUID")
            Me.columnPercentWorkComplete = MyBase.Columns("PercentWorkComplete")
            Me.columnActualCost = MyBase.Columns("ActualCost")
            Me.columnActualFinish = MyBase.Columns("ActualFinish")
            Me.columnActualOvertimeCost = MyBase.Columns("ActualOvertimeCost")
            Me.columnActualOvertimeWork = MyBase.Columns("ActualOvertimeWork")
            Me.columnActualStart = MyBase.Columns("ActualStart")
            Me.columnActualWork = MyBase.Columns("ActualWork")
            Me.columnACWP = MyBase.Columns("ACWP")
            Me.columnConfirmed = MyBase.Columns("Confirmed")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnCostRateTable = MyBase.Columns("CostRateTable")
            Me.columnCostVariance = MyBase.Columns("CostVariance")
            Me.columnCV = MyBase.Columns("CV")
            Me.columnDelay = MyBase.Columns("Delay")
            Me.columnFinish = MyBase.Columns("Finish")
            Me.columnFinishVariance = MyBase.Columns("FinishVariance")
            Me.columnHyperlink = MyBase.Columns("Hyperlink")
            Me.columnHyperlinkAddress = MyBase.Columns("HyperlinkAddress")
            Me.columnHyperlinkSubAddress = MyBase.Columns("HyperlinkSubAddress")
            Me.columnWorkVariance = MyBase.Columns("WorkVariance")
            Me.columnHasFixedRateUnits = MyBase.Columns("HasFixedRateUnits")
            Me.columnFixedMaterial = MyBase.Columns("FixedMaterial")
            Me.columnLevelingDelay = MyBase.Columns("LevelingDelay")
            Me.columnLevelingDelayFormat = MyBase.Columns("LevelingDelayFormat")
            Me.columnLinkedFields = MyBase.Columns("LinkedFields")
            Me.columnMilestone = MyBase.Columns("Milestone")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnOverallocated = MyBase.Columns("Overallocated")
            Me.columnOvertimeCost = MyBase.Columns("OvertimeCost")
            Me.columnOvertimeWork = MyBase.Columns("OvertimeWork")
            Me.columnPeakUnits = MyBase.Columns("PeakUnits")
            Me.columnRegularWork = MyBase.Columns("RegularWork")
            Me.columnRemainingCost = MyBase.Columns("RemainingCost")
            Me.columnRemainingOvertimeCost = MyBase.Columns("RemainingOvertimeCost")
            Me.columnRemainingOvertimeWork = MyBase.Columns("RemainingOvertimeWork")
            Me.columnRemainingWork = MyBase.Columns("RemainingWork")
            Me.columnResponsePending = MyBase.Columns("ResponsePending")
            Me.columnStart = MyBase.Columns("Start")
            Me.column_Stop = MyBase.Columns("Stop")
            Me.column_Resume = MyBase.Columns("Resume")
            Me.columnStartVariance = MyBase.Columns("StartVariance")
            Me.columnSummary = MyBase.Columns("Summary")
            Me.columnSV = MyBase.Columns("SV")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnUpdateNeeded = MyBase.Columns("UpdateNeeded")
            Me.columnVAC = MyBase.Columns("VAC")
            Me.columnWork = MyBase.Columns("Work")
            Me.columnWorkContour = MyBase.Columns("WorkContour")
            Me.columnBCWS = MyBase.Columns("BCWS")
            Me.columnBCWP = MyBase.Columns("BCWP")
            Me.columnBookingType = MyBase.Columns("BookingType")
            Me.columnActualWorkProtected = MyBase.Columns("ActualWorkProtected")
            Me.columnActualOvertimeWorkProtected = MyBase.Columns("ActualOvertimeWorkProtected")
            Me.columnCreationDate = MyBase.Columns("CreationDate")
            Me.columnAssnOwner = MyBase.Columns("AssnOwner")
            Me.columnAssnOwnerGuid = MyBase.Columns("AssnOwnerGuid")
            Me.columnBudgetCost = MyBase.Columns("BudgetCost")
            Me.columnBudgetWork = MyBase.Columns("BudgetWork")
            Me.columnf404000 = MyBase.Columns("f404000")
            Me.columnf404001 = MyBase.Columns("f404001")
            Me.columnf404002 = MyBase.Columns("f404002")
            Me.columnf404003 = MyBase.Columns("f404003")
            Me.columnf404004 = MyBase.Columns("f404004")
            Me.columnf404005 = MyBase.Columns("f404005")
            Me.columnf404006 = MyBase.Columns("f404006")
            Me.columnf404007 = MyBase.Columns("f404007")
            Me.columnf404008 = MyBase.Columns("f404008")
            Me.columnf404009 = MyBase.Columns("f404009")
            Me.columnf40400a = MyBase.Columns("f40400a")
            Me.columnf40400b = MyBase.Columns("f40400b")
            Me.columnf40400c = MyBase.Columns("f40400c")
            Me.columnf40400d = MyBase.Columns("f40400d")
            Me.columnf40400e = MyBase.Columns("f40400e")
            Me.columnf40400f = MyBase.Columns("f40400f")
            Me.columnf404010 = MyBase.Columns("f404010")
            Me.columnf404011 = MyBase.Columns("f404011")
            Me.columnf404012 = MyBase.Columns("f404012")
            Me.columnf404013 = MyBase.Columns("f404013")
            Me.columnf404014 = MyBase.Columns("f404014")
            Me.columnf404015 = MyBase.Columns("f404015")
            Me.columnf404016 = MyBase.Columns("f404016")
            Me.columnf404017 = MyBase.Columns("f404017")
            Me.columnf404018 = MyBase.Columns("f404018")
            Me.columnf404019 = MyBase.Columns("f404019")
            Me.columnf40401a = MyBase.Columns("f40401a")
            Me.columnf40401b = MyBase.Columns("f40401b")
            Me.columnf40401c = MyBase.Columns("f40401c")
            Me.columnf40401d = MyBase.Columns("f40401d")
            Me.columnf40401e = MyBase.Columns("f40401e")
            Me.columnf40401f = MyBase.Columns("f40401f")
            Me.columnf404020 = MyBase.Columns("f404020")
            Me.columnf404021 = MyBase.Columns("f404021")
            Me.columnf404022 = MyBase.Columns("f404022")
            Me.columnf404023 = MyBase.Columns("f404023")
            Me.columnf404024 = MyBase.Columns("f404024")
            Me.columnf404025 = MyBase.Columns("f404025")
            Me.columnf404026 = MyBase.Columns("f404026")
            Me.columnf404027 = MyBase.Columns("f404027")
            Me.columnf404028 = MyBase.Columns("f404028")
            Me.columnf404029 = MyBase.Columns("f404029")
            Me.columnf40402a = MyBase.Columns("f40402a")
            Me.columnf40402b = MyBase.Columns("f40402b")
            Me.columnf40402c = MyBase.Columns("f40402c")
            Me.columnf40402d = MyBase.Columns("f40402d")
            Me.columnf40402e = MyBase.Columns("f40402e")
            Me.columnf40402f = MyBase.Columns("f40402f")
            Me.columnf404030 = MyBase.Columns("f404030")
            Me.columnf404031 = MyBase.Columns("f404031")
            Me.columnf404032 = MyBase.Columns("f404032")
            Me.columnf404033 = MyBase.Columns("f404033")
            Me.columnf404034 = MyBase.Columns("f404034")
            Me.columnf404035 = MyBase.Columns("f404035")
            Me.columnf404036 = MyBase.Columns("f404036")
            Me.columnf404037 = MyBase.Columns("f404037")
            Me.columnf404038 = MyBase.Columns("f404038")
            Me.columnf404039 = MyBase.Columns("f404039")
            Me.columnf40403a = MyBase.Columns("f40403a")
            Me.columnf40403b = MyBase.Columns("f40403b")
            Me.columnf40403c = MyBase.Columns("f40403c")
            Me.columnf40403d = MyBase.Columns("f40403d")
            Me.columnf40403e = MyBase.Columns("f40403e")
            Me.columnf40403f = MyBase.Columns("f40403f")
            Me.columnf404040 = MyBase.Columns("f404040")
            Me.columnf404041 = MyBase.Columns("f404041")
            Me.columnf404042 = MyBase.Columns("f404042")
            Me.columnf404043 = MyBase.Columns("f404043")
            Me.columnf404044 = MyBase.Columns("f404044")
            Me.columnf404045 = MyBase.Columns("f404045")
            Me.columnf404046 = MyBase.Columns("f404046")
            Me.columnf404047 = MyBase.Columns("f404047")
            Me.columnf404048 = MyBase.Columns("f404048")
            Me.columnf404049 = MyBase.Columns("f404049")
            Me.columnf40404a = MyBase.Columns("f40404a")
            Me.columnf40404b = MyBase.Columns("f40404b")
            Me.columnf40404c = MyBase.Columns("f40404c")
            Me.columnf40404d = MyBase.Columns("f40404d")
            Me.columnf40404e = MyBase.Columns("f40404e")
            Me.columnf40404f = MyBase.Columns("f40404f")
            Me.columnf404050 = MyBase.Columns("f404050")
            Me.columnf404051 = MyBase.Columns("f404051")
            Me.columnf404052 = MyBase.Columns("f404052")
            Me.columnf404053 = MyBase.Columns("f404053")
            Me.columnf404054 = MyBase.Columns("f404054")
            Me.columnf404055 = MyBase.Columns("f404055")
            Me.columnf404056 = MyBase.Columns("f404056")
            Me.columnf404057 = MyBase.Columns("f404057")
            Me.columnf404058 = MyBase.Columns("f404058")
            Me.columnf404059 = MyBase.Columns("f404059")
            Me.columnf40405a = MyBase.Columns("f40405a")
            Me.columnf40405b = MyBase.Columns("f40405b")
            Me.columnf40405c = MyBase.Columns("f40405c")
            Me.columnf40405d = MyBase.Columns("f40405d")
            Me.columnf40405e = MyBase.Columns("f40405e")
            Me.columnf40405f = MyBase.Columns("f40405f")
            Me.columnf404060 = MyBase.Columns("f404060")
            Me.columnf404061 = MyBase.Columns("f404061")
            Me.columnf404062 = MyBase.Columns("f404062")
            Me.columnf404063 = MyBase.Columns("f404063")
            Me.columnf404064 = MyBase.Columns("f404064")
            Me.columnf404065 = MyBase.Columns("f404065")
            Me.columnf404066 = MyBase.Columns("f404066")
            Me.columnf404067 = MyBase.Columns("f404067")
            Me.columnf404068 = MyBase.Columns("f404068")
            Me.columnf404069 = MyBase.Columns("f404069")
            Me.columnf40406a = MyBase.Columns("f40406a")
            Me.columnf40406b = MyBase.Columns("f40406b")
            Me.columnf40406c = MyBase.Columns("f40406c")
            Me.columnf40406d = MyBase.Columns("f40406d")
            Me.columnf40406e = MyBase.Columns("f40406e")
            Me.columnf40406f = MyBase.Columns("f40406f")
            Me.columnf404070 = MyBase.Columns("f404070")
            Me.columnf404071 = MyBase.Columns("f404071")
            Me.columnf404072 = MyBase.Columns("f404072")
            Me.columnf404073 = MyBase.Columns("f404073")
            Me.columnf404074 = MyBase.Columns("f404074")
            Me.columnf404075 = MyBase.Columns("f404075")
            Me.columnf404076 = MyBase.Columns("f404076")
            Me.columnf404077 = MyBase.Columns("f404077")
            Me.columnf404078 = MyBase.Columns("f404078")
            Me.columnf404079 = MyBase.Columns("f404079")
            Me.columnf40407a = MyBase.Columns("f40407a")
            Me.columnf40407b = MyBase.Columns("f40407b")
            Me.columnf40407c = MyBase.Columns("f40407c")
            Me.columnf40407d = MyBase.Columns("f40407d")
            Me.columnf40407e = MyBase.Columns("f40407e")
            Me.columnf40407f = MyBase.Columns("f40407f")
            Me.columnf404080 = MyBase.Columns("f404080")
            Me.columnf404081 = MyBase.Columns("f404081")
            Me.columnf404082 = MyBase.Columns("f404082")
            Me.columnf404083 = MyBase.Columns("f404083")
            Me.columnf404084 = MyBase.Columns("f404084")
            Me.columnf404085 = MyBase.Columns("f404085")
            Me.columnf404086 = MyBase.Columns("f404086")
            Me.columnf404087 = MyBase.Columns("f404087")
            Me.columnf404088 = MyBase.Columns("f404088")
            Me.columnf404089 = MyBase.Columns("f404089")
            Me.columnf40408a = MyBase.Columns("f40408a")
            Me.columnf40408b = MyBase.Columns("f40408b")
            Me.columnf40408c = MyBase.Columns("f40408c")
            Me.columnf40408d = MyBase.Columns("f40408d")
            Me.columnf40408e = MyBase.Columns("f40408e")
            Me.columnf40408f = MyBase.Columns("f40408f")
            Me.columnf404090 = MyBase.Columns("f404090")
            Me.columnf404091 = MyBase.Columns("f404091")
            Me.columnf404092 = MyBase.Columns("f404092")
            Me.columnf404093 = MyBase.Columns("f404093")
            Me.columnf404094 = MyBase.Columns("f404094")
            Me.columnf404095 = MyBase.Columns("f404095")
            Me.columnf404096 = MyBase.Columns("f404096")
            Me.columnf404097 = MyBase.Columns("f404097")
            Me.columnf404098 = MyBase.Columns("f404098")
            Me.columnf404099 = MyBase.Columns("f404099")
            Me.columnf40409a = MyBase.Columns("f40409a")
            Me.columnf40409b = MyBase.Columns("f40409b")
            Me.columnf40409c = MyBase.Columns("f40409c")
            Me.columnf40409d = MyBase.Columns("f40409d")
            Me.columnf40409e = MyBase.Columns("f40409e")
            Me.columnf40409f = MyBase.Columns("f40409f")
            Me.columnf4040a0 = MyBase.Columns("f4040a0")
            Me.columnf4040a1 = MyBase.Columns("f4040a1")
            Me.columnf4040a2 = MyBase.Columns("f4040a2")
            Me.columnf4040a3 = MyBase.Columns("f4040a3")
            Me.columnf4040a4 = MyBase.Columns("f4040a4")
            Me.columnf4040a5 = MyBase.Columns("f4040a5")
            Me.columnf4040a6 = MyBase.Columns("f4040a6")
            Me.columnf4040a7 = MyBase.Columns("f4040a7")
            Me.columnf4040a8 = MyBase.Columns("f4040a8")
            Me.columnf4040a9 = MyBase.Columns("f4040a9")
            Me.columnf4040aa = MyBase.Columns("f4040aa")
            Me.columnf4040ab = MyBase.Columns("f4040ab")
            Me.columnf4040ac = MyBase.Columns("f4040ac")
            Me.columnf4040ad = MyBase.Columns("f4040ad")
            Me.columnf4040ae = MyBase.Columns("f4040ae")
            Me.columnf4040af = MyBase.Columns("f4040af")
            Me.columnf4040b0 = MyBase.Columns("f4040b0")
            Me.columnf4040b1 = MyBase.Columns("f4040b1")
            Me.columnf4040b2 = MyBase.Columns("f4040b2")
            Me.columnf4040b3 = MyBase.Columns("f4040b3")
            Me.columnf4040b4 = MyBase.Columns("f4040b4")
            Me.columnf4040b5 = MyBase.Columns("f4040b5")
            Me.columnf4040b6 = MyBase.Columns("f4040b6")
            Me.columnf4040b7 = MyBase.Columns("f4040b7")
            Me.columnf4040b8 = MyBase.Columns("f4040b8")
            Me.columnf4040b9 = MyBase.Columns("f4040b9")
            Me.columnf4040ba = MyBase.Columns("f4040ba")
            Me.columnf4040bb = MyBase.Columns("f4040bb")
            Me.columnf4040bc = MyBase.Columns("f4040bc")
            Me.columnf4040bd = MyBase.Columns("f4040bd")
            Me.columnf4040be = MyBase.Columns("f4040be")
            Me.columnf4040bf = MyBase.Columns("f4040bf")
            Me.columnf4040c0 = MyBase.Columns("f4040c0")
            Me.columnf4040c1 = MyBase.Columns("f4040c1")
            Me.columnf4040c2 = MyBase.Columns("f4040c2")
            Me.columnf4040c3 = MyBase.Columns("f4040c3")
            Me.columnf4040c4 = MyBase.Columns("f4040c4")
            Me.columnf4040c5 = MyBase.Columns("f4040c5")
            Me.columnf4040c6 = MyBase.Columns("f4040c6")
            Me.columnf4040c7 = MyBase.Columns("f4040c7")
            Me.columnf4040c8 = MyBase.Columns("f4040c8")
            Me.columnAssignment_Id = MyBase.Columns("Assignment_Id")
            Me.columnAssignments_Id = MyBase.Columns("Assignments_Id")
        End Sub
        
    End Class
    
End Class
