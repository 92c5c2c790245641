Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GrupResursaParintiRow
        Inherits Global.System.Data.DataRow
        
        Private tableGrupResursaParinti As GrupResursaParintiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIndexMaterialNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.IndexMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIndexMaterialNull()
            Me(Me.tableGrupResursaParinti.IndexMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIndexTransportNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.IndexTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIndexTransportNull()
            Me(Me.tableGrupResursaParinti.IndexTransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIndexUtilajNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.IndexUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIndexUtilajNull()
            Me(Me.tableGrupResursaParinti.IndexUtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieInParinteNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.PozitieInParinteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieInParinteNull()
            Me(Me.tableGrupResursaParinti.PozitieInParinteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporManoperaNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.SporManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSporManoperaNull()
            Me(Me.tableGrupResursaParinti.SporManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporMaterialNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.SporMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSporMaterialNull()
            Me(Me.tableGrupResursaParinti.SporMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporTransportNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.SporTransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSporTransportNull()
            Me(Me.tableGrupResursaParinti.SporTransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSporUtilajNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.SporUtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSporUtilajNull()
            Me(Me.tableGrupResursaParinti.SporUtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExpandatNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.ExpandatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExpandatNull()
            Me(Me.tableGrupResursaParinti.ExpandatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssirCalculNull() As Boolean
            Return Me.IsNull(Me.tableGrupResursaParinti.sirCalculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsirCalculNull()
            Me(Me.tableGrupResursaParinti.sirCalculColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Link_GrupResursa_ResursaRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_GrupResursa_Resursa As Link_GrupResursa_ResursaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_GrupResursa_Resursa = CType(Me.Table,Link_GrupResursa_ResursaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.CantitateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantitateBeneficiar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.CantitateBeneficiarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantitateBeneficiar' in table 'Link_GrupResursa_Resursa' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.CantitateBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codDeviz() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.codDevizColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.codDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codGrupResursa() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.codGrupResursaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.codGrupResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codLista() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.codListaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codLista' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.codListaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codResursa() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.codResursaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.codResursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DenumireLista() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.DenumireListaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DenumireLista' in table 'Link_GrupResursa_Resursa' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.DenumireListaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DistantaParcursa() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.DistantaParcursaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DistantaParcursa' in table 'Link_GrupResursa_Resursa' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.DistantaParcursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FiltruResurse() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.FiltruResurseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiltruResurse' in table 'Link_GrupResursa_Resursa' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.FiltruResurseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FiltruUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.FiltruUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FiltruUM' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.FiltruUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FormulaCantitateNC() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.FormulaCantitateNCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormulaCantitateNC' in table 'Link_GrupResursa_Resursa' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.FormulaCantitateNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.IndexManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexManopera' in table 'Link_GrupResursa_Resursa' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.IndexManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexMaterial() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.IndexMaterialColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexMaterial' in table 'Link_GrupResursa_Resursa' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.IndexMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexTransport() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.IndexTransportColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexTransport' in table 'Link_GrupResursa_Resursa' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.IndexTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndexUtilaj() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.IndexUtilajColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndexUtilaj' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.IndexUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieImplicit() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.PozitieImplicitColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PozitieImplicit' in table 'Link_GrupResursa_Resursa' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.PozitieImplicitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieInArticol() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.PozitieInArticolColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.PozitieInArticolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PozitieInDeviz() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.PozitieInDevizColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.PozitieInDevizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporManopera() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.SporManoperaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporManopera' in table 'Link_GrupResursa_Resursa' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.SporManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporMaterial() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.SporMaterialColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporMaterial' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.SporMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporTransport() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.SporTransportColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporTransport' in table 'Link_GrupResursa_Resursa' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.SporTransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SporUtilaj() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.SporUtilajColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SporUtilaj' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.SporUtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sursa() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.SursaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sursa' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.SursaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipBeneficiar() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.TipBeneficiarColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipBeneficiar' in table 'Link_GrupResursa_Resursa' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.TipBeneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UMLista() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_GrupResursa_Resursa.UMListaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UMLista' in table 'Link_GrupResursa_Resursa' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.UMListaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InaltimeLinie() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.InaltimeLinieColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.InaltimeLinieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InaltimeLinieSirCalcul() As Long
            Get
                Return CType(Me(Me.tableLink_GrupResursa_Resursa.InaltimeLinieSirCalculColumn),Long)
            End Get
            Set
                Me(Me.tableLink_GrupResursa_Resursa.InaltimeLinieSirCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableLink_GrupResursa_Resursa.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableLink_GrupResursa_Resursa.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateBeneficiarNull() As Boolean
            Return Me.IsNull(Me.tableLink_GrupResursa_Resursa.CantitateBeneficiarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateBeneficiarNull()
            Me(Me.tableLink_GrupResursa_Resursa.CantitateBeneficiarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodListaNull() As Boolean
            Return Me.IsNull(Me.tableLink_GrupResursa_Resursa.codListaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodListaNull()
            Me(Me.tableLink_GrupResursa_Resursa.codListaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireListaNull() As Boolean
            Return Me.IsNull(Me.tableLink_GrupResursa_Resursa.DenumireListaColumn)
        End Function
        
    End Class
    
End Class
