Option Strict Off
Option Explicit On

Partial Public Class dsIndiciRecapitulatii
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IndiciCoeficientiDataTable
        Inherits Global.System.Data.TypedTableBase(Of IndiciCoeficientiRow)
        
        Private columnCodRecapitulatie As Global.System.Data.DataColumn
        
        Private columnCodIndice As Global.System.Data.DataColumn
        
        Private columnNivel As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnTipValoare As Global.System.Data.DataColumn
        
        Private columnAplicatMaterial As Global.System.Data.DataColumn
        
        Private columnAplicatManopera As Global.System.Data.DataColumn
        
        Private columnAplicatUtilaj As Global.System.Data.DataColumn
        
        Private columnAplicatTransport As Global.System.Data.DataColumn
        
        Private columnAplicatGreutateMaterial As Global.System.Data.DataColumn
        
        Private columnAplicatOreManopera As Global.System.Data.DataColumn
        
        '''<summary>
        '''Occurs when the Row changing event is raised.
        '''</summary>
        Public Event IndiciCoeficientiRowChanging As IndiciCoeficientiRowChangeEventHandler
        
        '''<summary>
        '''Occurs when the Row changed event is raised.
        '''</summary>
        Public Event IndiciCoeficientiRowChanged As IndiciCoeficientiRowChangeEventHandler
        
        '''<summary>
        '''Occurs when the Row deleting event is raised.
        '''</summary>
        Public Event IndiciCoeficientiRowDeleting As IndiciCoeficientiRowChangeEventHandler
        
        '''<summary>
        '''Occurs when the Row deleted event is raised.
        '''</summary>
        Public Event IndiciCoeficientiRowDeleted As IndiciCoeficientiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IndiciCoeficientiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodRecapitulatie = MyBase.Columns("CodRecapitulatie")
            Me.columnCodIndice = MyBase.Columns("CodIndice")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnTipValoare = MyBase.Columns("TipValoare")
            Me.columnAplicatMaterial = MyBase.Columns("AplicatMaterial")
            Me.columnAplicatManopera = MyBase.Columns("AplicatManopera")
            Me.columnAplicatUtilaj = MyBase.Columns("AplicatUtilaj")
            Me.columnAplicatTransport = MyBase.Columns("AplicatTransport")
            Me.columnAplicatGreutateMaterial = MyBase.Columns("AplicatGreutateMaterial")
            Me.columnAplicatOreManopera = MyBase.Columns("AplicatOreManopera")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodRecapitulatie = New Global.System.Data.DataColumn("CodRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecapitulatie)
            Me.columnCodIndice = New Global.System.Data.DataColumn("CodIndice", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodIndice)
            Me.columnNivel = New Global.System.Data.DataColumn("Nivel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivel)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnTipValoare = New Global.System.Data.DataColumn("TipValoare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipValoare)
            Me.columnAplicatMaterial = New Global.System.Data.DataColumn("AplicatMaterial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatMaterial)
            Me.columnAplicatManopera = New Global.System.Data.DataColumn("AplicatManopera", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatManopera)
            Me.columnAplicatUtilaj = New Global.System.Data.DataColumn("AplicatUtilaj", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatUtilaj)
            Me.columnAplicatTransport = New Global.System.Data.DataColumn("AplicatTransport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatTransport)
            Me.columnAplicatGreutateMaterial = New Global.System.Data.DataColumn("AplicatGreutateMaterial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatGreutateMaterial)
            Me.columnAplicatOreManopera = New Global.System.Data.DataColumn("AplicatOreManopera", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAplicatOreManopera)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNivel, Me.columnCodIndice, Me.columnCodRecapitulatie}, true))
            Me.columnCodRecapitulatie.AllowDBNull = false
            Me.columnCodIndice.AllowDBNull = false
            Me.columnNivel.AllowDBNull = false
            Me.columnTipValoare.Caption = "Tip"
            Me.columnAplicatMaterial.Caption = "Material"
            Me.columnAplicatManopera.Caption = "Manopera"
            Me.columnAplicatUtilaj.Caption = "Utilaj"
            Me.columnAplicatTransport.Caption = "Transport"
            Me.columnAplicatGreutateMaterial.Caption = "Greutate"
            Me.columnAplicatOreManopera.Caption = "OreManopera"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewIndiciCoeficientiRow() As IndiciCoeficientiRow
            Return CType(Me.NewRow,IndiciCoeficientiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IndiciCoeficientiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IndiciCoeficientiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent IndiciCoeficientiRowChanged(Me, New IndiciCoeficientiRowChangeEvent(CType(e.Row,IndiciCoeficientiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent IndiciCoeficientiRowChanging(Me, New IndiciCoeficientiRowChangeEvent(CType(e.Row,IndiciCoeficientiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent IndiciCoeficientiRowDeleted(Me, New IndiciCoeficientiRowChangeEvent(CType(e.Row,IndiciCoeficientiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent IndiciCoeficientiRowDeleting(Me, New IndiciCoeficientiRowChangeEvent(CType(e.Row,IndiciCoeficientiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveIndiciCoeficientiRow(ByVal row As IndiciCoeficientiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsIndiciRecapitulatii = New dsIndiciRecapitulatii()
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
            attribute2.FixedValue = "IndiciCoeficientiDataTable"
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
    Public Class IndiciRecapitulatiiRow
        Inherits Global.System.Data.DataRow
        
        Private tableIndiciRecapitulatii As IndiciRecapitulatiiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIndiciRecapitulatii = CType(Me.Table,IndiciRecapitulatiiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodIndice() As Long
            Get
                Return CType(Me(Me.tableIndiciRecapitulatii.CodIndiceColumn),Long)
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.CodIndiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codCategorie() As Long
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.codCategorieColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codCategorie' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.codCategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tip() As UShort
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.TipColumn),UShort)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tip' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.TipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denumire() As String
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.DenumireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Denumire' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.DenumireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valoare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.ValoareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Valoare' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.ValoareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Material() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.MaterialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Material' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.MaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Manopera() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.ManoperaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manopera' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.ManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utilaj() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.UtilajColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Utilaj' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.UtilajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Transport() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.TransportColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GreutateMaterial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.GreutateMaterialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GreutateMaterial' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.GreutateMaterialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OreManopera() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIndiciRecapitulatii.OreManoperaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OreManopera' in table 'IndiciRecapitulatii' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIndiciRecapitulatii.OreManoperaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscodCategorieNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.codCategorieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcodCategorieNull()
            Me(Me.tableIndiciRecapitulatii.codCategorieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.TipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipNull()
            Me(Me.tableIndiciRecapitulatii.TipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDenumireNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.DenumireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDenumireNull()
            Me(Me.tableIndiciRecapitulatii.DenumireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoareNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.ValoareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoareNull()
            Me(Me.tableIndiciRecapitulatii.ValoareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaterialNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.MaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaterialNull()
            Me(Me.tableIndiciRecapitulatii.MaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsManoperaNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.ManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetManoperaNull()
            Me(Me.tableIndiciRecapitulatii.ManoperaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtilajNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.UtilajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtilajNull()
            Me(Me.tableIndiciRecapitulatii.UtilajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTransportNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.TransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTransportNull()
            Me(Me.tableIndiciRecapitulatii.TransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGreutateMaterialNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.GreutateMaterialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGreutateMaterialNull()
            Me(Me.tableIndiciRecapitulatii.GreutateMaterialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOreManoperaNull() As Boolean
            Return Me.IsNull(Me.tableIndiciRecapitulatii.OreManoperaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOreManoperaNull()
            Me(Me.tableIndiciRecapitulatii.OreManoperaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CoeficientiRecapitulatieRow
        Inherits Global.System.Data.DataRow
        
        Private tableCoeficientiRecapitulatie As CoeficientiRecapitulatieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCoeficientiRecapitulatie = CType(Me.Table,CoeficientiRecapitulatieDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codRecapitulatie() As Long
            Get
                Return CType(Me(Me.tableCoeficientiRecapitulatie.codRecapitulatieColumn),Long)
            End Get
            Set
                Me(Me.tableCoeficientiRecapitulatie.codRecapitulatieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodIndice() As Long
            Get
                Return CType(Me(Me.tableCoeficientiRecapitulatie.CodIndiceColumn),Long)
            End Get
            Set
                Me(Me.tableCoeficientiRecapitulatie.CodIndiceColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
