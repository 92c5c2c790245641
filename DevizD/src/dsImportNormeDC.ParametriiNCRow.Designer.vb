Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named Datarow class.
    '''</summary>
    Partial Public Class ParametriiNCRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codNormaCompusa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableParametriiNC.codNormaCompusaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codNormaCompusa' in table 'ParametriiNC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriiNC.codNormaCompusaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codParametruNC() As Long
            Get
                Return CType(Me(Me.tableParametriiNC.codParametruNCColumn),Long)
            End Get
            Set
                Me(Me.tableParametriiNC.codParametruNCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableParametriiNC.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'ParametriiNC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriiNC.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Formula() As String
            Get
                Try 
                    Return CType(Me(Me.tableParametriiNC.FormulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Formula' in table 'ParametriiNC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriiNC.FormulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableParametriiNC.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'ParametriiNC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriiNC.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableParametriiNC.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UM' in table 'ParametriiNC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriiNC.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableParametriiNC.PozitieColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'ParametriiNC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParametriiNC.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NormaCompusaRow() As NormaCompusaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____ParametriiNC____NormaCompusa")),NormaCompusaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____ParametriiNC____NormaCompusa"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodNormaCompusaNull() As Boolean
            Return Me.IsNull(Me.tableParametriiNC.codNormaCompusaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodNormaCompusaNull()
            Me(Me.tableParametriiNC.codNormaCompusaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableParametriiNC.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableParametriiNC.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormulaNull() As Boolean
            Return Me.IsNull(Me.tableParametriiNC.FormulaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormulaNull()
            Me(Me.tableParametriiNC.FormulaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSimbolNull() As Boolean
            Return Me.IsNull(Me.tableParametriiNC.SimbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSimbolNull()
            Me(Me.tableParametriiNC.SimbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUMNull() As Boolean
            Return Me.IsNull(Me.tableParametriiNC.UMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUMNull()
            Me(Me.tableParametriiNC.UMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tableParametriiNC.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tableParametriiNC.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named Datarow class.
    '''</summary>
    Public Class Link_NormaCompusa_VarianteRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_NormaCompusa_Variante As Link_NormaCompusa_VarianteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_NormaCompusa_Variante = CType(Me.Table,Link_NormaCompusa_VarianteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_NormaCompusa_Variante.CantitateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_NormaCompusa_Variante' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Variante.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CereMaterialLista() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLink_NormaCompusa_Variante.CereMaterialListaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CereMaterialLista' in table 'Link_NormaCompusa_Variante'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Variante.CereMaterialListaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codNormaCompusa() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Variante.codNormaCompusaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Variante.codNormaCompusaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codVarianta() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Variante.codVariantaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Variante.codVariantaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Variante.PozitieColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Variante.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sirCalcul() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_NormaCompusa_Variante.sirCalculColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sirCalcul' in table 'Link_NormaCompusa_Variante' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Variante.sirCalculColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NormaCompusaRow() As NormaCompusaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_NormaCompusa_Variante____NormaCompusa")),NormaCompusaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_NormaCompusa_Variante____NormaCompusa"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VarianteRow() As VarianteRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_NormaCompusa_Variante____Variante")),VarianteRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_NormaCompusa_Variante____Variante"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableLink_NormaCompusa_Variante.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableLink_NormaCompusa_Variante.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCereMaterialListaNull() As Boolean
            Return Me.IsNull(Me.tableLink_NormaCompusa_Variante.CereMaterialListaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCereMaterialListaNull()
            Me(Me.tableLink_NormaCompusa_Variante.CereMaterialListaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssirCalculNull() As Boolean
            Return Me.IsNull(Me.tableLink_NormaCompusa_Variante.sirCalculColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsirCalculNull()
            Me(Me.tableLink_NormaCompusa_Variante.sirCalculColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named Datarow class.
    '''</summary>
    Public Class Link_NormaCompusa_MaterialRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_NormaCompusa_Material As Link_NormaCompusa_MaterialDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_NormaCompusa_Material = CType(Me.Table,Link_NormaCompusa_MaterialDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_NormaCompusa_Material.CantitateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_NormaCompusa_Material' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Material.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodMaterial() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Material.CodMaterialColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Material.CodMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodNormaCompusa() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Material.CodNormaCompusaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Material.CodNormaCompusaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Material.PozitieColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Material.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialTehnologicRow() As MaterialTehnologicRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_NormaCompusa_Material____MaterialTehnologic")),MaterialTehnologicRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_NormaCompusa_Material____MaterialTehnologic"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NormaCompusaRow() As NormaCompusaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_NormaCompusa_Material____NormaCompusa")),NormaCompusaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_NormaCompusa_Material____NormaCompusa"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableLink_NormaCompusa_Material.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableLink_NormaCompusa_Material.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named Datarow class.
    '''</summary>
    Public Class Link_NormaCompusa_ManoperaRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_NormaCompusa_Manopera As Link_NormaCompusa_ManoperaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_NormaCompusa_Manopera = CType(Me.Table,Link_NormaCompusa_ManoperaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_NormaCompusa_Manopera.CantitateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_NormaCompusa_Manopera' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Manopera.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codManopera() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Manopera.codManoperaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Manopera.codManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codNormaCompusa() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Manopera.codNormaCompusaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Manopera.codNormaCompusaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Manopera.PozitieColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Manopera.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ManoperaRow() As ManoperaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_NormaCompusa_Manopera____Manopera")),ManoperaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_NormaCompusa_Manopera____Manopera"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NormaCompusaRow() As NormaCompusaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_NormaCompusa_Manopera____NormaCompusa")),NormaCompusaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_NormaCompusa_Manopera____NormaCompusa"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableLink_NormaCompusa_Manopera.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableLink_NormaCompusa_Manopera.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named Datarow class.
    '''</summary>
    Partial Public Class Link_NormaCompusa_UtilajRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_NormaCompusa_Utilaj As Link_NormaCompusa_UtilajDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_NormaCompusa_Utilaj = CType(Me.Table,Link_NormaCompusa_UtilajDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As String
            Get
                Try 
                    Return CType(Me(Me.tableLink_NormaCompusa_Utilaj.CantitateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_NormaCompusa_Utilaj' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Utilaj.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codNormaCompusa() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Utilaj.codNormaCompusaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Utilaj.codNormaCompusaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codUtilaj() As Long
            Get
                Return CType(Me(Me.tableLink_NormaCompusa_Utilaj.codUtilajColumn),Long)
            End Get
            Set
                Me(Me.tableLink_NormaCompusa_Utilaj.codUtilajColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
