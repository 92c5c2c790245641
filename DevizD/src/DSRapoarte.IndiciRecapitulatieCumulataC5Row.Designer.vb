Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IndiciRecapitulatieCumulataC5Row
        Inherits Global.System.Data.DataRow
        
        Private tableIndiciRecapitulatieCumulataC5 As IndiciRecapitulatieCumulataC5DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Aplicat() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.AplicatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aplicat' in table 'IndiciRecapitulatieCumulataC5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.AplicatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'IndiciRecapitulatieCumulataC5' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'IndiciRecapitulatieCumulataC5' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipValoare() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.TipValoareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipValoare' in table 'IndiciRecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.TipValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirMat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirMatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirMat' in table 'IndiciRecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirMan() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirManColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirMan' in table 'IndiciRecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirUti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirUtiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirUti' in table 'IndiciRecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirTr() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirTrColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirTr' in table 'IndiciRecapitulatieCumulataC5' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.IndDirTrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltIndir() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.CheltIndirColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltIndir' in table 'IndiciRecapitulatieCumulataC5' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.CheltIndirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Profit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ProfitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Profit' in table 'IndiciRecapitulatieCumulataC5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.TVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVA' in table 'IndiciRecapitulatieCumulataC5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.TVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareMateriale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareMaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareMateriale' in table 'IndiciRecapitulatieCumulataC5' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareManopera' in table 'IndiciRecapitulatieCumulataC5' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareUtilaj' in table 'IndiciRecapitulatieCumulataC5' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareTransport' in table 'IndiciRecapitulatieCumulataC5' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapMateriale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapMaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapMateriale' in table 'IndiciRecapitulatieCumulataC"& _ 
                            "5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapMaterialeGr() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapMaterialeGrColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapMaterialeGr' in table 'IndiciRecapitulatieCumulat"& _ 
                            "aC5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapMaterialeGrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapManopera() As Decimal
            Get
                Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapManoperaColumn),Decimal)
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapManoperaOre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapManoperaOreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapManoperaOre' in table 'IndiciRecapitulatieCumulat"& _ 
                            "aC5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapManoperaOreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapUtilaje() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapUtilajeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapUtilaje' in table 'IndiciRecapitulatieCumulataC5'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapUtilajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapTransport' in table 'IndiciRecapitulatieCumulataC"& _ 
                            "5' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecap() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecap' in table 'IndiciRecapitulatieCumulataC5' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareRecapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.GreutateMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateMaterial' in table 'IndiciRecapitulatieCumulataC5' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.GreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.OreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'IndiciRecapitulatieCumulataC5' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireRecapitulatie() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.DenumireRecapitulatieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireRecapitulatie' in table 'IndiciRecapitulatieCumulataC5"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.DenumireRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateSantier() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatieCumulataC5.GreutateSantierColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateSantier' in table 'IndiciRecapitulatieCumulataC5' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatieCumulataC5.GreutateSantierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDecontNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.codDecontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDecontNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.codDecontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDevizNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.codDevizColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDevizNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.codDevizColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodRecapitulatieNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.CodRecapitulatieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodRecapitulatieNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.CodRecapitulatieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieAfisareNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.PozitieAfisareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieAfisareNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.PozitieAfisareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodIndiceNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.CodIndiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodIndiceNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.CodIndiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.TipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.AplicatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.AplicatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.ValoareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareNull()
            Me(Me.tableIndiciRecapitulatieCumulataC5.ValoareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipValoareNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatieCumulataC5.TipValoareColumn)
        End Function
        
    End Class
    
End Class
