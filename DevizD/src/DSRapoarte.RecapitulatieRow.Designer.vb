Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGreutateSantierNull()
            Me(Me.tableDeviz.GreutateSantierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsP91Null() As Boolean
            Return Me.IsNull(Me.tableDeviz.P91Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetP91Null()
            Me(Me.tableDeviz.P91Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateDemultiplicatoareNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.CantitateDemultiplicatoareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateDemultiplicatoareNull()
            Me(Me.tableDeviz.CantitateDemultiplicatoareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareRecapitulatieMaterialNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.ValoareRecapitulatieMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareRecapitulatieMaterialNull()
            Me(Me.tableDeviz.ValoareRecapitulatieMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareRecapitulatieManoperaNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.ValoareRecapitulatieManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareRecapitulatieManoperaNull()
            Me(Me.tableDeviz.ValoareRecapitulatieManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareRecapitulatieUtilajNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.ValoareRecapitulatieUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareRecapitulatieUtilajNull()
            Me(Me.tableDeviz.ValoareRecapitulatieUtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareRecapitulatieTransportNull() As Boolean
            Return Me.IsNull(Me.tableDeviz.ValoareRecapitulatieTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareRecapitulatieTransportNull()
            Me(Me.tableDeviz.ValoareRecapitulatieTransportColumn) = Global.System.Convert.DBNull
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
        Public Property codDecont() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.codDecontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codDecont' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.codDecontColumn) = value
            End Set
        End Property
        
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
        Public Property TotalIndiciMaterial_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_0Column),Decimal)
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
        Public Property TotalIndiciGreutateMaterial_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_0' in table 'Recapitulatie' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_0Column),Decimal)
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
        Public Property TotalIndiciOreManopera_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_0' in table 'Recapitulatie' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_0' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_0() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_0' in table 'Recapitulatie' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_1Column),Decimal)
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
        Public Property TotalIndiciGreutateMaterial_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_1' in table 'Recapitulatie' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_1Column),Decimal)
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
        Public Property TotalIndiciOreManopera_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_1' in table 'Recapitulatie' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_1' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_1' in table 'Recapitulatie' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_2Column),Decimal)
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
        Public Property TotalIndiciGreutateMaterial_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_2' in table 'Recapitulatie' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_2Column),Decimal)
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
        Public Property TotalIndiciOreManopera_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_2' in table 'Recapitulatie' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_2' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_2' in table 'Recapitulatie' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_3Column),Decimal)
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
        Public Property TotalIndiciGreutateMaterial_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_3' in table 'Recapitulatie' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciGreutateMaterial_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciManopera_3Column),Decimal)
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
        Public Property TotalIndiciOreManopera_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_3' in table 'Recapitulatie' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciOreManopera_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_3' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciUtilaj_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_3' in table 'Recapitulatie' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciTransport_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatie.TotalIndiciMaterial_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_4' in table 'Recapitulatie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatie.TotalIndiciMaterial_4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
