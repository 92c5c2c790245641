Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    Partial Public Class XmlCompatibilDataTable
        Inherits Global.System.Data.TypedTableBase(Of XmlCompatibilRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.XmlCompatibilRowDeletingEvent) Is Nothing) Then
                RaiseEvent XmlCompatibilRowDeleting(Me, New XmlCompatibilRowChangeEvent(CType(e.Row,XmlCompatibilRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveXmlCompatibilRow(ByVal row As XmlCompatibilRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsImportNormeDC = New dsImportNormeDC()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "XmlCompatibilDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class IndicatoareRow
        Inherits Global.System.Data.DataRow
        
        Private tableIndicatoare As IndicatoareDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIndicatoare = CType(Me.Table,IndicatoareDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BifaFiltru() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndicatoare.BifaFiltruColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BifaFiltru' in table 'Indicatoare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicatoare.BifaFiltruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codColectie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableIndicatoare.codColectieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codColectie' in table 'Indicatoare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicatoare.codColectieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codIndicator() As Long
            Get
                Return CType(Me(Me.tableIndicatoare.codIndicatorColumn),Long)
            End Get
            Set
                Me(Me.tableIndicatoare.codIndicatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndicatoare.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'Indicatoare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicatoare.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndicatoare.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Simbol' in table 'Indicatoare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicatoare.SimbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codUtilizator() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIndicatoare.codUtilizatorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codUtilizator' in table 'Indicatoare' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndicatoare.codUtilizatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBifaFiltruNull() As Boolean
            Return Me.IsNull(Me.tableIndicatoare.BifaFiltruColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBifaFiltruNull()
            Me(Me.tableIndicatoare.BifaFiltruColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodColectieNull() As Boolean
            Return Me.IsNull(Me.tableIndicatoare.codColectieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodColectieNull()
            Me(Me.tableIndicatoare.codColectieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableIndicatoare.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableIndicatoare.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSimbolNull() As Boolean
            Return Me.IsNull(Me.tableIndicatoare.SimbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSimbolNull()
            Me(Me.tableIndicatoare.SimbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodUtilizatorNull() As Boolean
            Return Me.IsNull(Me.tableIndicatoare.codUtilizatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodUtilizatorNull()
            Me(Me.tableIndicatoare.codUtilizatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetCapitoleRows() As CapitoleRow()
            If (Me.Table.ChildRelations("FK____Capitole____Indicatoare") Is Nothing) Then
                Return New CapitoleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK____Capitole____Indicatoare")),CapitoleRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Link_ListaResurse_MaterialRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_ListaResurse_Material As Link_ListaResurse_MaterialDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_ListaResurse_Material = CType(Me.Table,Link_ListaResurse_MaterialDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codListaResurse() As Long
            Get
                Return CType(Me(Me.tableLink_ListaResurse_Material.codListaResurseColumn),Long)
            End Get
            Set
                Me(Me.tableLink_ListaResurse_Material.codListaResurseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codMaterial() As Long
            Get
                Return CType(Me(Me.tableLink_ListaResurse_Material.codMaterialColumn),Long)
            End Get
            Set
                Me(Me.tableLink_ListaResurse_Material.codMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_ListaResurse_Material.PozitieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pozitie' in table 'Link_ListaResurse_Material' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_ListaResurse_Material.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Raport() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_ListaResurse_Material.RaportColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Raport' in table 'Link_ListaResurse_Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_ListaResurse_Material.RaportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tip() As Long
            Get
                Try 
                    Return CType(Me(Me.tableLink_ListaResurse_Material.TipColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tip' in table 'Link_ListaResurse_Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_ListaResurse_Material.TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ListaResurseRow() As ListaResurseRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_ListaResurse_Material____ListaResurse")),ListaResurseRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_ListaResurse_Material____ListaResurse"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialTehnologicRow() As MaterialTehnologicRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_ListaResurse_Material____MaterialTehnologic")),MaterialTehnologicRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_ListaResurse_Material____MaterialTehnologic"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPozitieNull() As Boolean
            Return Me.IsNull(Me.tableLink_ListaResurse_Material.PozitieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPozitieNull()
            Me(Me.tableLink_ListaResurse_Material.PozitieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRaportNull() As Boolean
            Return Me.IsNull(Me.tableLink_ListaResurse_Material.RaportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRaportNull()
            Me(Me.tableLink_ListaResurse_Material.RaportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tableLink_ListaResurse_Material.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tableLink_ListaResurse_Material.TipColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Link_Variante_MaterialRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_Variante_Material As Link_Variante_MaterialDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_Variante_Material = CType(Me.Table,Link_Variante_MaterialDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_Variante_Material.CantitateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_Variante_Material' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_Variante_Material.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodMaterial() As Long
            Get
                Return CType(Me(Me.tableLink_Variante_Material.CodMaterialColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Variante_Material.CodMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codVarianta() As Long
            Get
                Return CType(Me(Me.tableLink_Variante_Material.codVariantaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Variante_Material.codVariantaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Return CType(Me(Me.tableLink_Variante_Material.PozitieColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Variante_Material.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaterialTehnologicRow() As MaterialTehnologicRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_Variante_Material____MaterialTehnologic")),MaterialTehnologicRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_Variante_Material____MaterialTehnologic"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VarianteRow() As VarianteRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_Variante_Material____Variante")),VarianteRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_Variante_Material____Variante"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableLink_Variante_Material.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableLink_Variante_Material.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Link_Variante_ManoperaRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_Variante_Manopera As Link_Variante_ManoperaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLink_Variante_Manopera = CType(Me.Table,Link_Variante_ManoperaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantitate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLink_Variante_Manopera.CantitateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantitate' in table 'Link_Variante_Manopera' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLink_Variante_Manopera.CantitateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codManopera() As Long
            Get
                Return CType(Me(Me.tableLink_Variante_Manopera.codManoperaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Variante_Manopera.codManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codVarianta() As Long
            Get
                Return CType(Me(Me.tableLink_Variante_Manopera.codVariantaColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Variante_Manopera.codVariantaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pozitie() As Long
            Get
                Return CType(Me(Me.tableLink_Variante_Manopera.PozitieColumn),Long)
            End Get
            Set
                Me(Me.tableLink_Variante_Manopera.PozitieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ManoperaRow() As ManoperaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_Variante_Manopera____Manopera")),ManoperaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_Variante_Manopera____Manopera"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VarianteRow() As VarianteRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK____Link_Variante_Manopera____Variante")),VarianteRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK____Link_Variante_Manopera____Variante"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantitateNull() As Boolean
            Return Me.IsNull(Me.tableLink_Variante_Manopera.CantitateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantitateNull()
            Me(Me.tableLink_Variante_Manopera.CantitateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class Link_Variante_UtilajRow
        Inherits Global.System.Data.DataRow
        
        Private tableLink_Variante_Utilaj As Link_Variante_UtilajDataTable
        
    End Class
    
End Class
