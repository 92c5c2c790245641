Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDecontDataTable
        Inherits Global.System.Data.TypedTableBase(Of CorpDecontRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES325Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES325
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES410Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES410
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES410Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES410
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES411Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES411
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES411Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES411
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES412Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES412
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES412Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES412
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES413Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES413
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES413Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES413
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES414Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES414
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES414Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES414
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES415Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES415
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES415Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES415
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES416Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES416
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES416Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES416
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES417Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES417
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES417Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES417
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES418Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES418
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES418Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES418
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES419Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES419
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES419Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES419
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES420Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES420
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES420Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES420
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES421Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES421
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES421Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES421
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES422Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES422
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES422Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES422
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES423Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES423
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES423Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES423
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES424Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES424
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES424Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES424
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES425Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES425
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES425Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES425
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CorpDecontRow
            Get
                Return CType(Me.Rows(index),CorpDecontRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCorpDecontRow(ByVal row As CorpDecontRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCorpDecontRow( _
                    ByVal parentSTLCRRowBySTLCR_CorpDecont As STLCRRow,  _
                    ByVal NR_CRT As Double,  _
                    ByVal COD As String,  _
                    ByVal SIM As String,  _
                    ByVal CANT As Double,  _
                    ByVal D1 As String,  _
                    ByVal D2 As String,  _
                    ByVal UM As String,  _
                    ByVal PUM As Double,  _
                    ByVal PUMA As Double,  _
                    ByVal PUU As Double,  _
                    ByVal FR As Double,  _
                    ByVal GR As Double,  _
                    ByVal PLX1 As String,  _
                    ByVal MAT1 As String,  _
                    ByVal LX1 As String,  _
                    ByVal R1 As Double,  _
                    ByVal PLX2 As String,  _
                    ByVal MAT2 As String,  _
                    ByVal LX2 As String,  _
                    ByVal R2 As Double,  _
                    ByVal PLX3 As String,  _
                    ByVal MAT3 As String,  _
                    ByVal LX3 As String,  _
                    ByVal R3 As Double,  _
                    ByVal PMATOF As Double,  _
                    ByVal PMANOF As Double,  _
                    ByVal PUTIOF As Double,  _
                    ByVal PTRAOF As Double,  _
                    ByVal CRES21 As String,  _
                    ByVal VRES21 As Double,  _
                    ByVal CRES22 As String,  _
                    ByVal VRES22 As Double,  _
                    ByVal CRES23 As String,  _
                    ByVal VRES23 As Double,  _
                    ByVal CRES24 As String,  _
                    ByVal VRES24 As Double,  _
                    ByVal CRES25 As String,  _
                    ByVal VRES25 As Double,  _
                    ByVal CRES26 As String,  _
                    ByVal VRES26 As Double,  _
                    ByVal CRES27 As String,  _
                    ByVal VRES27 As Double,  _
                    ByVal CRES28 As String,  _
                    ByVal VRES28 As Double,  _
                    ByVal CRES29 As String,  _
                    ByVal VRES29 As Double,  _
                    ByVal CRES210 As String,  _
                    ByVal VRES210 As Double,  _
                    ByVal CRES211 As String,  _
                    ByVal VRES211 As Double,  _
                    ByVal CRES212 As String,  _
                    ByVal VRES212 As Double,  _
                    ByVal CRES213 As String,  _
                    ByVal VRES213 As Double,  _
                    ByVal CRES214 As String,  _
                    ByVal VRES214 As Double,  _
                    ByVal CRES215 As String,  _
                    ByVal VRES215 As Double,  _
                    ByVal CRES216 As String,  _
                    ByVal VRES216 As Double,  _
                    ByVal CRES217 As String,  _
                    ByVal VRES217 As Double,  _
                    ByVal CRES218 As String,  _
                    ByVal VRES218 As Double,  _
                    ByVal CRES219 As String,  _
                    ByVal VRES219 As Double,  _
                    ByVal CRES220 As String,  _
                    ByVal VRES220 As Double,  _
                    ByVal CRES221 As String,  _
                    ByVal VRES221 As Double,  _
                    ByVal CRES222 As String,  _
                    ByVal VRES222 As Double,  _
                    ByVal CRES223 As String,  _
                    ByVal VRES223 As Double,  _
                    ByVal CRES224 As String,  _
                    ByVal VRES224 As Double,  _
                    ByVal CRES225 As String,  _
                    ByVal VRES225 As Double,  _
                    ByVal CRES226 As String,  _
                    ByVal VRES226 As Double,  _
                    ByVal CRES227 As String,  _
                    ByVal VRES227 As Double,  _
                    ByVal CRES228 As String,  _
                    ByVal VRES228 As Double,  _
                    ByVal CRES229 As String,  _
                    ByVal VRES229 As Double,  _
                    ByVal CRES230 As String,  _
                    ByVal VRES230 As Double,  _
                    ByVal CRES231 As String,  _
                    ByVal VRES231 As Double,  _
                    ByVal CRES232 As String,  _
                    ByVal VRES232 As Double,  _
                    ByVal CRES233 As String,  _
                    ByVal VRES233 As Double,  _
                    ByVal CRES234 As String,  _
                    ByVal VRES234 As Double,  _
                    ByVal CRES235 As String,  _
                    ByVal VRES235 As Double,  _
                    ByVal CRES31 As String,  _
                    ByVal VRES31 As Double,  _
                    ByVal CRES32 As String,  _
                    ByVal VRES32 As Double,  _
                    ByVal CRES33 As String,  _
                    ByVal VRES33 As Double,  _
                    ByVal CRES34 As String,  _
                    ByVal VRES34 As Double,  _
                    ByVal CRES35 As String,  _
                    ByVal VRES35 As Double,  _
                    ByVal CRES36 As String,  _
                    ByVal VRES36 As Double,  _
                    ByVal CRES37 As String,  _
                    ByVal VRES37 As Double,  _
                    ByVal CRES38 As String,  _
                    ByVal VRES38 As Double,  _
                    ByVal CRES39 As String,  _
                    ByVal VRES39 As Double,  _
                    ByVal CRES310 As String,  _
                    ByVal VRES310 As Double,  _
                    ByVal CRES311 As String,  _
                    ByVal VRES311 As Double,  _
                    ByVal CRES312 As String,  _
                    ByVal VRES312 As Double,  _
                    ByVal CRES313 As String,  _
                    ByVal VRES313 As Double,  _
                    ByVal CRES314 As String,  _
                    ByVal VRES314 As Double,  _
                    ByVal CRES315 As String,  _
                    ByVal VRES315 As Double,  _
                    ByVal CRES316 As String,  _
                    ByVal VRES316 As Double,  _
                    ByVal CRES317 As String,  _
                    ByVal VRES317 As Double,  _
                    ByVal CRES318 As String,  _
                    ByVal VRES318 As Double,  _
                    ByVal CRES319 As String,  _
                    ByVal VRES319 As Double,  _
                    ByVal CRES320 As String,  _
                    ByVal VRES320 As Double,  _
                    ByVal CRES321 As String,  _
                    ByVal VRES321 As Double,  _
                    ByVal CRES322 As String,  _
                    ByVal VRES322 As Double,  _
                    ByVal CRES323 As String,  _
                    ByVal VRES323 As Double,  _
                    ByVal CRES324 As String,  _
                    ByVal VRES324 As Double,  _
                    ByVal CRES325 As String,  _
                    ByVal VRES325 As Double,  _
                    ByVal CRES41 As String,  _
                    ByVal VRES41 As Double,  _
                    ByVal CRES42 As String,  _
                    ByVal VRES42 As Double,  _
                    ByVal CRES43 As String,  _
                    ByVal VRES43 As Double,  _
                    ByVal CRES44 As String,  _
                    ByVal VRES44 As Double,  _
                    ByVal CRES45 As String,  _
                    ByVal VRES45 As Double,  _
                    ByVal CRES46 As String,  _
                    ByVal VRES46 As Double,  _
                    ByVal CRES47 As String,  _
                    ByVal VRES47 As Double,  _
                    ByVal CRES48 As String,  _
                    ByVal VRES48 As Double,  _
                    ByVal CRES49 As String,  _
                    ByVal VRES49 As Double,  _
                    ByVal CRES410 As String,  _
                    ByVal VRES410 As Double,  _
                    ByVal CRES411 As String,  _
                    ByVal VRES411 As Double,  _
                    ByVal CRES412 As String,  _
                    ByVal VRES412 As Double,  _
                    ByVal CRES413 As String,  _
                    ByVal VRES413 As Double,  _
                    ByVal CRES414 As String,  _
                    ByVal VRES414 As Double,  _
                    ByVal CRES415 As String,  _
                    ByVal VRES415 As Double,  _
                    ByVal CRES416 As String,  _
                    ByVal VRES416 As Double,  _
                    ByVal CRES417 As String,  _
                    ByVal VRES417 As Double,  _
                    ByVal CRES418 As String,  _
                    ByVal VRES418 As Double,  _
                    ByVal CRES419 As String,  _
                    ByVal VRES419 As Double,  _
                    ByVal CRES420 As String,  _
                    ByVal VRES420 As Double,  _
                    ByVal CRES421 As String,  _
                    ByVal VRES421 As Double,  _
                    ByVal CRES422 As String,  _
                    ByVal VRES422 As Double,  _
                    ByVal CRES423 As String,  _
                    ByVal VRES423 As Double,  _
                    ByVal CRES424 As String,  _
                    ByVal VRES424 As Double,  _
                    ByVal CRES425 As String,  _
                    ByVal VRES425 As Double) As CorpDecontRow
            Dim rowCorpDecontRow As CorpDecontRow = CType(Me.NewRow,CorpDecontRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, NR_CRT, COD, SIM, CANT, D1, D2, UM, PUM, PUMA, PUU, FR, GR, PLX1, MAT1, LX1, R1, PLX2, MAT2, LX2, R2, PLX3, MAT3, LX3, R3, PMATOF, PMANOF, PUTIOF, PTRAOF, CRES21, VRES21, CRES22, VRES22, CRES23, VRES23, CRES24, VRES24, CRES25, VRES25, CRES26, VRES26, CRES27, VRES27, CRES28, VRES28, CRES29, VRES29, CRES210, VRES210, CRES211, VRES211, CRES212, VRES212, CRES213, VRES213, CRES214, VRES214, CRES215, VRES215, CRES216, VRES216, CRES217, VRES217, CRES218, VRES218, CRES219, VRES219, CRES220, VRES220, CRES221, VRES221, CRES222, VRES222, CRES223, VRES223, CRES224, VRES224, CRES225, VRES225, CRES226, VRES226, CRES227, VRES227, CRES228, VRES228, CRES229, VRES229, CRES230, VRES230, CRES231, VRES231, CRES232, VRES232, CRES233, VRES233, CRES234, VRES234, CRES235, VRES235, CRES31, VRES31, CRES32, VRES32, CRES33, VRES33, CRES34, VRES34, CRES35, VRES35, CRES36, VRES36, CRES37, VRES37, CRES38, VRES38, CRES39, VRES39, CRES310, VRES310, CRES311, VRES311, CRES312, VRES312, CRES313, VRES313, CRES314, VRES314, CRES315, VRES315, CRES316, VRES316, CRES317, VRES317, CRES318, VRES318, CRES319, VRES319, CRES320, VRES320, CRES321, VRES321, CRES322, VRES322, CRES323, VRES323, CRES324, VRES324, CRES325, VRES325, CRES41, VRES41, CRES42, VRES42, CRES43, VRES43, CRES44, VRES44, CRES45, VRES45, CRES46, VRES46, CRES47, VRES47, CRES48, VRES48, CRES49, VRES49, CRES410, VRES410, CRES411, VRES411, CRES412, VRES412, CRES413, VRES413, CRES414, VRES414, CRES415, VRES415, CRES416, VRES416, CRES417, VRES417, CRES418, VRES418, CRES419, VRES419, CRES420, VRES420, CRES421, VRES421, CRES422, VRES422, CRES423, VRES423, CRES424, VRES424, CRES425, VRES425}
            If (Not (parentSTLCRRowBySTLCR_CorpDecont) Is Nothing) Then
                columnValuesArray(0) = parentSTLCRRowBySTLCR_CorpDecont(9)
            End If
            rowCorpDecontRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCorpDecontRow)
            Return rowCorpDecontRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByDATAINTNR_CRT(ByVal DATAINT As String, ByVal NR_CRT As Double) As CorpDecontRow
            Return CType(Me.Rows.Find(New Object() {DATAINT, NR_CRT}),CorpDecontRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CorpDecontDataTable = CType(MyBase.Clone,CorpDecontDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CorpDecontDataTable()
        End Function
        
    End Class
    
End Class
