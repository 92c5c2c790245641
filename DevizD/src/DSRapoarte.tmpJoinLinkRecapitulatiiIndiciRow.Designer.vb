Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tmpJoinLinkRecapitulatiiIndiciRow
        Inherits Global.System.Data.DataRow
        
        Private tabletmpJoinLinkRecapitulatiiIndici As tmpJoinLinkRecapitulatiiIndiciDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tip() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tip' in table 'tmpJoinLinkRecapitulatiiIndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Aplicat() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.AplicatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aplicat' in table 'tmpJoinLinkRecapitulatiiIndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.AplicatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'tmpJoinLinkRecapitulatiiIndici' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'tmpJoinLinkRecapitulatiiIndici' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipValoare() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TipValoareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipValoare' in table 'tmpJoinLinkRecapitulatiiIndici' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TipValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirMat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirMatColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirMat' in table 'tmpJoinLinkRecapitulatiiIndici' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirMatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirMan() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirManColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirMan' in table 'tmpJoinLinkRecapitulatiiIndici' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirUti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirUtiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirUti' in table 'tmpJoinLinkRecapitulatiiIndici' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirUtiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndDirTr() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirTrColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndDirTr' in table 'tmpJoinLinkRecapitulatiiIndici' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.IndDirTrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CheltIndir() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.CheltIndirColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheltIndir' in table 'tmpJoinLinkRecapitulatiiIndici' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.CheltIndirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Profit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ProfitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Profit' in table 'tmpJoinLinkRecapitulatiiIndici' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TVA' in table 'tmpJoinLinkRecapitulatiiIndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareMateriale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareMateriale' in table 'tmpJoinLinkRecapitulatiiIndici"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareManopera' in table 'tmpJoinLinkRecapitulatiiIndici"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareUtilaj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareUtilajColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareUtilaj' in table 'tmpJoinLinkRecapitulatiiIndici' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareTransport' in table 'tmpJoinLinkRecapitulatiiIndici"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapMateriale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapMateriale' in table 'tmpJoinLinkRecapitulatiiI"& _ 
                            "ndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapMaterialeGr() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeGrColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapMaterialeGr' in table 'tmpJoinLinkRecapitulati"& _ 
                            "iIndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapMaterialeGrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapManopera() As Decimal
            Get
                Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapManoperaColumn),Decimal)
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapManoperaOre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapManoperaOreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapManoperaOre' in table 'tmpJoinLinkRecapitulati"& _ 
                            "iIndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapManoperaOreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapUtilaje() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapUtilajeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapUtilaje' in table 'tmpJoinLinkRecapitulatiiIndi"& _ 
                            "ci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapUtilajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecapTransport() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapTransportColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecapTransport' in table 'tmpJoinLinkRecapitulatiiI"& _ 
                            "ndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareRecap() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareRecap' in table 'tmpJoinLinkRecapitulatiiIndici' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.ValoareRecapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateMaterial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.GreutateMaterialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateMaterial' in table 'tmpJoinLinkRecapitulatiiIndici'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.GreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.OreManoperaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'tmpJoinLinkRecapitulatiiIndici' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireRecapitulatie() As String
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.DenumireRecapitulatieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireRecapitulatie' in table 'tmpJoinLinkRecapitulatiiI"& _ 
                            "ndici' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.DenumireRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateSantier() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletmpJoinLinkRecapitulatiiIndici.GreutateSantierColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateSantier' in table 'tmpJoinLinkRecapitulatiiIndici'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletmpJoinLinkRecapitulatiiIndici.GreutateSantierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDecontNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.codDecontColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDecontNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.codDecontColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodDevizNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.codDevizColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodDevizNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.codDevizColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodRecapitulatieNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.CodRecapitulatieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodRecapitulatieNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.CodRecapitulatieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieAfisareNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.PozitieAfisareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieAfisareNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.PozitieAfisareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodIndiceNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.CodIndiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodIndiceNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.CodIndiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.TipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicatNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.AplicatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicatNull()
            Me(Me.tabletmpJoinLinkRecapitulatiiIndici.AplicatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tabletmpJoinLinkRecapitulatiiIndici.DenumireColumn)
        End Function
        
    End Class
    
End Class
