Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RecapitulatieCumulataC5Row
        Inherits Global.System.Data.DataRow
        
        Private tableRecapitulatieCumulataC5 As RecapitulatieCumulataC5DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_1' in table 'RecapitulatieCumulataC5' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_2' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_2' in table 'RecapitulatieCumulata"& _ 
                            "C5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_2' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_2' in table 'RecapitulatieCumulataC5' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_2' in table 'RecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_2' in table 'RecapitulatieCumulataC5' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_3' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_3' in table 'RecapitulatieCumulata"& _ 
                            "C5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_3' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_3' in table 'RecapitulatieCumulataC5' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_3' in table 'RecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_3' in table 'RecapitulatieCumulataC5' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_4' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_4' in table 'RecapitulatieCumulata"& _ 
                            "C5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_4' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_4' in table 'RecapitulatieCumulataC5' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_4' in table 'RecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_4' in table 'RecapitulatieCumulataC5' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciMaterial_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciMaterial_5' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciGreutateMaterial_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciGreutateMaterial_5' in table 'RecapitulatieCumulata"& _ 
                            "C5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciManopera_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciManopera_5' in table 'RecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciOreManopera_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciOreManopera_5' in table 'RecapitulatieCumulataC5' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciUtilaj_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciUtilaj_5' in table 'RecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalIndiciTransport_5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalIndiciTransport_5' in table 'RecapitulatieCumulataC5' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodRecapitulatieNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.codRecapitulatieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodRecapitulatieNull()
            Me(Me.tableRecapitulatieCumulataC5.codRecapitulatieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDecontNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.codDecontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDecontNull()
            Me(Me.tableRecapitulatieCumulataC5.codDecontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableRecapitulatieCumulataC5.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciMaterial_0Null()
            Me(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciGreutateMaterial_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciGreutateMaterial_0Null()
            Me(Me.tableRecapitulatieCumulataC5.TotalIndiciGreutateMaterial_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciManopera_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciManopera_0Null()
            Me(Me.tableRecapitulatieCumulataC5.TotalIndiciManopera_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciOreManopera_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciOreManopera_0Null()
            Me(Me.tableRecapitulatieCumulataC5.TotalIndiciOreManopera_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciUtilaj_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciUtilaj_0Null()
            Me(Me.tableRecapitulatieCumulataC5.TotalIndiciUtilaj_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciTransport_0Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalIndiciTransport_0Null()
            Me(Me.tableRecapitulatieCumulataC5.TotalIndiciTransport_0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalIndiciMaterial_1Null() As Boolean
            Return Me.IsNull(Me.tableRecapitulatieCumulataC5.TotalIndiciMaterial_1Column)
        End Function
        
    End Class
    
End Class
