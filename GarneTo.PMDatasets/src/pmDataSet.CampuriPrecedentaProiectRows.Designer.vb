Partial Public Class pmDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AtasataRow
        Inherits Global.System.Data.DataRow
        
        Private tableAtasata As AtasataDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdenumireResNull()
            Me(Me.tableAtasata.denumireResColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsumNull() As Boolean
            Return Me.IsNull(Me.tableAtasata.umColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetumNull()
            Me(Me.tableAtasata.umColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodresNull() As Boolean
            Return Me.IsNull(Me.tableAtasata.codresColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodresNull()
            Me(Me.tableAtasata.codresColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CampuriRow
        Inherits Global.System.Data.DataRow
        
        Private tableCampuri As CampuriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCampuri = CType(Me.Table,CampuriDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idCamp() As Integer
            Get
                Return CType(Me(Me.tableCampuri.idCampColumn),Integer)
            End Get
            Set
                Me(Me.tableCampuri.idCampColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampuri.denumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denumire' in table 'Campuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampuri.denumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property header() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampuri.headerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'header' in table 'Campuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampuri.headerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property utilizat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampuri.utilizatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'utilizat' in table 'Campuri' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampuri.utilizatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdenumireNull() As Boolean
            Return Me.IsNull(Me.tableCampuri.denumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdenumireNull()
            Me(Me.tableCampuri.denumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsheaderNull() As Boolean
            Return Me.IsNull(Me.tableCampuri.headerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetheaderNull()
            Me(Me.tableCampuri.headerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsutilizatNull() As Boolean
            Return Me.IsNull(Me.tableCampuri.utilizatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetutilizatNull()
            Me(Me.tableCampuri.utilizatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PrecedentaRow
        Inherits Global.System.Data.DataRow
        
        Private tablePrecedenta As PrecedentaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePrecedenta = CType(Me.Table,PrecedentaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idActivitate() As Integer
            Get
                Return CType(Me(Me.tablePrecedenta.idActivitateColumn),Integer)
            End Get
            Set
                Me(Me.tablePrecedenta.idActivitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idPredecesor() As Integer
            Get
                Return CType(Me(Me.tablePrecedenta.idPredecesorColumn),Integer)
            End Get
            Set
                Me(Me.tablePrecedenta.idPredecesorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipPrecedenta() As Short
            Get
                Try 
                    Return CType(Me(Me.tablePrecedenta.tipPrecedentaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipPrecedenta' in table 'Precedenta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrecedenta.tipPrecedentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property intarziere() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePrecedenta.intarziereColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'intarziere' in table 'Precedenta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrecedenta.intarziereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idSalvare() As Short
            Get
                Return CType(Me(Me.tablePrecedenta.idSalvareColumn),Short)
            End Get
            Set
                Me(Me.tablePrecedenta.idSalvareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property denumirePred() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrecedenta.denumirePredColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denumirePred' in table 'Precedenta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrecedenta.denumirePredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ActivitateRowParentByActivitatePrecedenta() As ActivitateRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ActivitatePrecedenta")),ActivitateRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ActivitatePrecedenta"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ActivitateRowParentByActivitatePrecedenta1() As ActivitateRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ActivitatePrecedenta1")),ActivitateRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ActivitatePrecedenta1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstipPrecedentaNull() As Boolean
            Return Me.IsNull(Me.tablePrecedenta.tipPrecedentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettipPrecedentaNull()
            Me(Me.tablePrecedenta.tipPrecedentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsintarziereNull() As Boolean
            Return Me.IsNull(Me.tablePrecedenta.intarziereColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetintarziereNull()
            Me(Me.tablePrecedenta.intarziereColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdenumirePredNull() As Boolean
            Return Me.IsNull(Me.tablePrecedenta.denumirePredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdenumirePredNull()
            Me(Me.tablePrecedenta.denumirePredColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProiectRow
        Inherits Global.System.Data.DataRow
        
        Private tableProiect As ProiectDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProiect = CType(Me.Table,ProiectDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property denumireProiect() As String
            Get
                Return CType(Me(Me.tableProiect.denumireProiectColumn),String)
            End Get
            Set
                Me(Me.tableProiect.denumireProiectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property versiune() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.versiuneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'versiune' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.versiuneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tip() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.tipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tip' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.tipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dataInceput() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProiect.dataInceputColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dataInceput' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.dataInceputColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dataSfarsit() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProiect.dataSfarsitColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dataSfarsit' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.dataSfarsitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property timp() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProiect.timpColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timp' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.timpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property indice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProiect.indiceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'indice' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.indiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property proiectant() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.proiectantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proiectant' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.proiectantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property beneficiar() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.beneficiarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'beneficiar' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.beneficiarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property contractant() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.contractantColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contractant' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.contractantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property blocat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProiect.blocatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'blocat' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.blocatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property zileLucratoare() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.zileLucratoareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'zileLucratoare' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.zileLucratoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codInvestitie() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.codInvestitieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codInvestitie' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.codInvestitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property culoareZiLucratoare() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProiect.culoareZiLucratoareColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'culoareZiLucratoare' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.culoareZiLucratoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property culoareZiNelucratoare() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProiect.culoareZiNelucratoareColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'culoareZiNelucratoare' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.culoareZiNelucratoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property culoareZiCustom() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProiect.culoareZiCustomColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'culoareZiCustom' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.culoareZiCustomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tinContDIDS() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.tinContDIDSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tinContDIDS' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.tinContDIDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rezolutieGantt() As String
            Get
                Try 
                    Return CType(Me(Me.tableProiect.rezolutieGanttColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rezolutieGantt' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.rezolutieGanttColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dataCalendar() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProiect.dataCalendarColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dataCalendar' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.dataCalendarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numarOreStandard() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProiect.numarOreStandardColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numarOreStandard' in table 'Proiect' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProiect.numarOreStandardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsversiuneNull() As Boolean
            Return Me.IsNull(Me.tableProiect.versiuneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetversiuneNull()
            Me(Me.tableProiect.versiuneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstipNull() As Boolean
            Return Me.IsNull(Me.tableProiect.tipColumn)
        End Function
        
    End Class
    
End Class
