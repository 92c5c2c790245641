Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MaterialeRow
        Inherits Global.System.Data.DataRow
        
        Private tableMateriale As MaterialeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codResursa() As Long
            Get
                Return CType(Me(Me.tableMateriale.codResursaColumn),Long)
            End Get
            Set
                Me(Me.tableMateriale.codResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codStructura() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codStructuraColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codStructura' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codStructuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tip() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.TipColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tip' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumCarburant() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ConsumCarburantColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumCarburant' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ConsumCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cod() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.CodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cod' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.CodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireAlternativa() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireAlternativaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireAlternativa' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireAlternativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NrOferteFavorite() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.NrOferteFavoriteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NrOferteFavorite' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.NrOferteFavoriteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateUnitar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.GreutateUnitarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateUnitar' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.GreutateUnitarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.CantitateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateSporita() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.CantitateSporitaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateSporita' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.CantitateSporitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateBeneficiar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.CantitateBeneficiarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateBeneficiar' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.CantitateBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateTotala() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.GreutateTotalaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateTotala' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.GreutateTotalaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Semnificativ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.SemnificativColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Semnificativ' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.SemnificativColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ResursaTransportataSantier() As Boolean
            Get
                Return CType(Me(Me.tableMateriale.ResursaTransportataSantierColumn),Boolean)
            End Get
            Set
                Me(Me.tableMateriale.ResursaTransportataSantierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateDecontare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.CantitateDecontareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateDecontare' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.CantitateDecontareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretUnitarColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitar' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretUnitarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moneda' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Furnizor() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.FurnizorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Furnizor' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.FurnizorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretUnitarIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretUnitarInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretUnitarIn' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretUnitarInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoareIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.ValoareInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValoareIn' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.ValoareInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pondere() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PondereColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pondere' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PondereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSetarePret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DataSetarePretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSetarePret' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DataSetarePretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codGrup1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup1' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codGrup1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup1() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireGrup1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup1' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireGrup1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codGrup2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup2' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codGrup2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup2() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireGrup2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup2' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireGrup2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup1Oferta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codGrup1OfertaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup1Oferta' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codGrup1OfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup1Oferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireGrup1OfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup1Oferta' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireGrup1OfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup2Oferta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codGrup2OfertaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup2Oferta' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codGrup2OfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireGrup2Oferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.DenumireGrup2OfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireGrup2Oferta' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.DenumireGrup2OfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Index1() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.Index1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index1' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.Index1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Spor1() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.Spor1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Spor1' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.Spor1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPartener() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.codPartenerColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPartener' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.codPartenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pret449() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.Pret449Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pret449' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.Pret449Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PretCarburant() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.PretCarburantColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PretCarburant' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.PretCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonedaCarburant() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriale.MonedaCarburantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonedaCarburant' in table 'Materiale' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriale.MonedaCarburantColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
