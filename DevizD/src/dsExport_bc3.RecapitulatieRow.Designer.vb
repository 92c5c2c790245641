Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsExport_bc3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDevize = CType(Me.Table,DevizeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrCrt() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDevize.NrCrtColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrCrt' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.NrCrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Return CType(Me(Me.tableDevize.SimbolColumn),String)
            End Get
            Set
                Me(Me.tableDevize.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Col1Ordonare() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.Col1OrdonareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col1Ordonare' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.Col1OrdonareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Col2Ordonare() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.Col2OrdonareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col2Ordonare' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.Col2OrdonareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Col3Ordonare() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.Col3OrdonareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col3Ordonare' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.Col3OrdonareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LinieBC3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevize.LinieBC3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LinieBC3' in table 'Devize' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevize.LinieBC3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNrCrtNull() As Boolean
            Return Me.IsNull(Me.tableDevize.NrCrtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNrCrtNull()
            Me(Me.tableDevize.NrCrtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCol1OrdonareNull() As Boolean
            Return Me.IsNull(Me.tableDevize.Col1OrdonareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCol1OrdonareNull()
            Me(Me.tableDevize.Col1OrdonareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCol2OrdonareNull() As Boolean
            Return Me.IsNull(Me.tableDevize.Col2OrdonareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCol2OrdonareNull()
            Me(Me.tableDevize.Col2OrdonareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCol3OrdonareNull() As Boolean
            Return Me.IsNull(Me.tableDevize.Col3OrdonareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCol3OrdonareNull()
            Me(Me.tableDevize.Col3OrdonareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLinieBC3Null() As Boolean
            Return Me.IsNull(Me.tableDevize.LinieBC3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLinieBC3Null()
            Me(Me.tableDevize.LinieBC3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class EchivalenteSimboluriRow
        Inherits Global.System.Data.DataRow
        
        Private tableEchivalenteSimboluri As EchivalenteSimboluriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEchivalenteSimboluri = CType(Me.Table,EchivalenteSimboluriDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableEchivalenteSimboluri.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'EchivalenteSimboluri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEchivalenteSimboluri.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SimbolModificat() As String
            Get
                Return CType(Me(Me.tableEchivalenteSimboluri.SimbolModificatColumn),String)
            End Get
            Set
                Me(Me.tableEchivalenteSimboluri.SimbolModificatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSimbolNull() As Boolean
            Return Me.IsNull(Me.tableEchivalenteSimboluri.SimbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSimbolNull()
            Me(Me.tableEchivalenteSimboluri.SimbolColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RecapitulatieRow
        Inherits Global.System.Data.DataRow
        
        Private tableRecapitulatie As RecapitulatieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRecapitulatie = CType(Me.Table,RecapitulatieDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableRecapitulatie.codDevizColumn),Long)
            End Get
            Set
                Me(Me.tableRecapitulatie.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.codRecapitulatieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codRecapitulatie' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.codRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_0() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_0' in table 'Recapitulatie' is DB" & _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_1' in table 'Recapitulatie' is DB" & _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_2' in table 'Recapitulatie' is DB" & _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_3' in table 'Recapitulatie' is DB" & _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_0() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_0Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciManopera_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciManopera_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciManopera_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciManopera_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_0() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_0Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_0() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_0() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
