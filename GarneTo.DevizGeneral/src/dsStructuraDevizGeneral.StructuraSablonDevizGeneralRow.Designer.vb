Partial Public Class dsStructuraDevizGeneral
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StructuraSablonDevizGeneralRow
        Inherits Global.System.Data.DataRow
        
        Private tableStructuraSablonDevizGeneral As StructuraSablonDevizGeneralDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Afiseaza() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.AfiseazaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Afiseaza' in table 'StructuraSablonDevizGeneral' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.AfiseazaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Calculeaza() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.CalculeazaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Calculeaza' in table 'StructuraSablonDevizGeneral' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.CalculeazaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.CMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CM' in table 'StructuraSablonDevizGeneral' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.CMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Echipament() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.EchipamentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Echipament' in table 'StructuraSablonDevizGeneral' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.EchipamentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Formula() As String
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.FormulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Formula' in table 'StructuraSablonDevizGeneral' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.FormulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FormulaPredefinita() As String
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.FormulaPredefinitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormulaPredefinita' in table 'StructuraSablonDevizGenera"& _ 
                            "l' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.FormulaPredefinitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GrupStructuraDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.GrupStructuraDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrupStructuraDO' in table 'StructuraSablonDevizGeneral' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.GrupStructuraDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Obiect() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.ObiectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Obiect' in table 'StructuraSablonDevizGeneral' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.ObiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Double
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.ValoareColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'StructuraSablonDevizGeneral' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AplicaTVA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.AplicaTVAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AplicaTVA' in table 'StructuraSablonDevizGeneral' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.AplicaTVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codSablonDevizGeneral() As Long
            Get
                Return CType(Me(Me.tableStructuraSablonDevizGeneral.codSablonDevizGeneralColumn),Long)
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.codSablonDevizGeneralColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nivel() As Long
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.NivelColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nivel' in table 'StructuraSablonDevizGeneral' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.NivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProprietatiPersonalizate() As String
            Get
                Try 
                    Return CType(Me(Me.tableStructuraSablonDevizGeneral.ProprietatiPersonalizateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProprietatiPersonalizate' in table 'StructuraSablonDevizGe"& _ 
                            "neral' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStructuraSablonDevizGeneral.ProprietatiPersonalizateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParteaNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.ParteaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParteaNull()
            Me(Me.tableStructuraSablonDevizGeneral.ParteaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAchizitiePublicaNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.AchizitiePublicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAchizitiePublicaNull()
            Me(Me.tableStructuraSablonDevizGeneral.AchizitiePublicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAfiseazaNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.AfiseazaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAfiseazaNull()
            Me(Me.tableStructuraSablonDevizGeneral.AfiseazaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCalculeazaNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.CalculeazaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCalculeazaNull()
            Me(Me.tableStructuraSablonDevizGeneral.CalculeazaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCMNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.CMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCMNull()
            Me(Me.tableStructuraSablonDevizGeneral.CMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEchipamentNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.EchipamentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEchipamentNull()
            Me(Me.tableStructuraSablonDevizGeneral.EchipamentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormulaNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.FormulaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormulaNull()
            Me(Me.tableStructuraSablonDevizGeneral.FormulaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormulaPredefinitaNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.FormulaPredefinitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormulaPredefinitaNull()
            Me(Me.tableStructuraSablonDevizGeneral.FormulaPredefinitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGrupStructuraDONull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.GrupStructuraDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGrupStructuraDONull()
            Me(Me.tableStructuraSablonDevizGeneral.GrupStructuraDOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsObiectNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.ObiectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetObiectNull()
            Me(Me.tableStructuraSablonDevizGeneral.ObiectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.ValoareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareNull()
            Me(Me.tableStructuraSablonDevizGeneral.ValoareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAplicaTVANull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.AplicaTVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAplicaTVANull()
            Me(Me.tableStructuraSablonDevizGeneral.AplicaTVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNivelNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.NivelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNivelNull()
            Me(Me.tableStructuraSablonDevizGeneral.NivelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProprietatiPersonalizateNull() As Boolean
            Return Me.IsNull(Me.tableStructuraSablonDevizGeneral.ProprietatiPersonalizateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProprietatiPersonalizateNull()
            Me(Me.tableStructuraSablonDevizGeneral.ProprietatiPersonalizateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResursaRow
        Inherits Global.System.Data.DataRow
        
        Private tableResursa As ResursaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResursa = CType(Me.Table,ResursaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableResursa.codDevizColumn),Long)
            End Get
            Set
                Me(Me.tableResursa.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResursa.codGrup1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup1' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.codGrup1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup1Oferta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResursa.codGrup1OfertaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup1Oferta' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.codGrup1OfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResursa.codGrup2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup2' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.codGrup2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrup2Oferta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResursa.codGrup2OfertaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codGrup2Oferta' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.codGrup2OfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codPartener() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResursa.codPartenerColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codPartener' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.codPartenerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codResursa() As Long
            Get
                Return CType(Me(Me.tableResursa.codResursaColumn),Long)
            End Get
            Set
                Me(Me.tableResursa.codResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codSursa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResursa.codSursaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codSursa' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.codSursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ConsumCarburant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResursa.ConsumCarburantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsumCarburant' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.ConsumCarburantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResursa.DataPretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPret' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.DataPretColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataPretAuto() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResursa.DataPretAutoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataPretAuto' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.DataPretAutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSetarePret() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResursa.DataSetarePretColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataSetarePret' in table 'Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResursa.DataSetarePretColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
