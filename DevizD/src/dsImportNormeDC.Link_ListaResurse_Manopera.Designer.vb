Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportNormeDC
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Link_ListaResurse_UtilajDataTable
        Inherits Global.System.Data.TypedTableBase(Of Link_ListaResurse_UtilajRow)
        
        Private columncodListaResurse As Global.System.Data.DataColumn
        
        Private columncodUtilaj As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnRaport As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Link_ListaResurse_UtilajRowDeleted As Link_ListaResurse_UtilajRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLink_ListaResurse_UtilajRow(ByVal row As Link_ListaResurse_UtilajRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLink_ListaResurse_UtilajRow(ByVal parentListaResurseRowByFK____Link_ListaResurse_Utilaj____ListaResurse As ListaResurseRow, ByVal parentUtilajRowByFK____Link_ListaResurse_Utilaj____Utilaj As UtilajRow, ByVal Pozitie As Long, ByVal Raport As Double, ByVal Tip As Long) As Link_ListaResurse_UtilajRow
            Dim rowLink_ListaResurse_UtilajRow As Link_ListaResurse_UtilajRow = CType(Me.NewRow,Link_ListaResurse_UtilajRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Pozitie, Raport, Tip}
            If (Not (parentListaResurseRowByFK____Link_ListaResurse_Utilaj____ListaResurse) Is Nothing) Then
                columnValuesArray(0) = parentListaResurseRowByFK____Link_ListaResurse_Utilaj____ListaResurse(1)
            End If
            If (Not (parentUtilajRowByFK____Link_ListaResurse_Utilaj____Utilaj) Is Nothing) Then
                columnValuesArray(1) = parentUtilajRowByFK____Link_ListaResurse_Utilaj____Utilaj(1)
            End If
            rowLink_ListaResurse_UtilajRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLink_ListaResurse_UtilajRow)
            Return rowLink_ListaResurse_UtilajRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodListaResursecodUtilaj(ByVal codListaResurse As Long, ByVal codUtilaj As Long) As Link_ListaResurse_UtilajRow
            Return CType(Me.Rows.Find(New Object() {codListaResurse, codUtilaj}),Link_ListaResurse_UtilajRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Link_ListaResurse_UtilajDataTable = CType(MyBase.Clone,Link_ListaResurse_UtilajDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Link_ListaResurse_UtilajDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodListaResurse = MyBase.Columns("codListaResurse")
            Me.columncodUtilaj = MyBase.Columns("codUtilaj")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnRaport = MyBase.Columns("Raport")
            Me.columnTip = MyBase.Columns("Tip")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodListaResurse = New Global.System.Data.DataColumn("codListaResurse", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodListaResurse)
            Me.columncodUtilaj = New Global.System.Data.DataColumn("codUtilaj", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodUtilaj)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnRaport = New Global.System.Data.DataColumn("Raport", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaport)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodListaResurse, Me.columncodUtilaj}, true))
            Me.columncodListaResurse.AllowDBNull = false
            Me.columncodUtilaj.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLink_ListaResurse_UtilajRow() As Link_ListaResurse_UtilajRow
            Return CType(Me.NewRow,Link_ListaResurse_UtilajRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Link_ListaResurse_UtilajRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Link_ListaResurse_UtilajRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Link_ListaResurse_UtilajRowChangedEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_UtilajRowChanged(Me, New Link_ListaResurse_UtilajRowChangeEvent(CType(e.Row,Link_ListaResurse_UtilajRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Link_ListaResurse_UtilajRowChangingEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_UtilajRowChanging(Me, New Link_ListaResurse_UtilajRowChangeEvent(CType(e.Row,Link_ListaResurse_UtilajRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Link_ListaResurse_UtilajRowDeletedEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_UtilajRowDeleted(Me, New Link_ListaResurse_UtilajRowChangeEvent(CType(e.Row,Link_ListaResurse_UtilajRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Link_ListaResurse_UtilajRowDeletingEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_UtilajRowDeleting(Me, New Link_ListaResurse_UtilajRowChangeEvent(CType(e.Row,Link_ListaResurse_UtilajRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLink_ListaResurse_UtilajRow(ByVal row As Link_ListaResurse_UtilajRow)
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
            attribute2.FixedValue = "Link_ListaResurse_UtilajDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Link_ListaResurse_ManoperaDataTable
        Inherits Global.System.Data.TypedTableBase(Of Link_ListaResurse_ManoperaRow)
        
        Private columncodListaResurse As Global.System.Data.DataColumn
        
        Private columncodManopera As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnRaport As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Link_ListaResurse_Manopera"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codListaResurseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodListaResurse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PozitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RaportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Link_ListaResurse_ManoperaRow
            Get
                Return CType(Me.Rows(index),Link_ListaResurse_ManoperaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Link_ListaResurse_ManoperaRowChanging As Link_ListaResurse_ManoperaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Link_ListaResurse_ManoperaRowChanged As Link_ListaResurse_ManoperaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Link_ListaResurse_ManoperaRowDeleting As Link_ListaResurse_ManoperaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Link_ListaResurse_ManoperaRowDeleted As Link_ListaResurse_ManoperaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLink_ListaResurse_ManoperaRow(ByVal row As Link_ListaResurse_ManoperaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLink_ListaResurse_ManoperaRow(ByVal parentListaResurseRowByFK____Link_ListaResurse_Manopera____ListaResurse As ListaResurseRow, ByVal parentManoperaRowByFK____Link_ListaResurse_Manopera____Manopera As ManoperaRow, ByVal Pozitie As Long, ByVal Raport As Double, ByVal Tip As Long) As Link_ListaResurse_ManoperaRow
            Dim rowLink_ListaResurse_ManoperaRow As Link_ListaResurse_ManoperaRow = CType(Me.NewRow,Link_ListaResurse_ManoperaRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Pozitie, Raport, Tip}
            If (Not (parentListaResurseRowByFK____Link_ListaResurse_Manopera____ListaResurse) Is Nothing) Then
                columnValuesArray(0) = parentListaResurseRowByFK____Link_ListaResurse_Manopera____ListaResurse(1)
            End If
            If (Not (parentManoperaRowByFK____Link_ListaResurse_Manopera____Manopera) Is Nothing) Then
                columnValuesArray(1) = parentManoperaRowByFK____Link_ListaResurse_Manopera____Manopera(1)
            End If
            rowLink_ListaResurse_ManoperaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLink_ListaResurse_ManoperaRow)
            Return rowLink_ListaResurse_ManoperaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodListaResursecodManopera(ByVal codListaResurse As Long, ByVal codManopera As Long) As Link_ListaResurse_ManoperaRow
            Return CType(Me.Rows.Find(New Object() {codListaResurse, codManopera}),Link_ListaResurse_ManoperaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Link_ListaResurse_ManoperaDataTable = CType(MyBase.Clone,Link_ListaResurse_ManoperaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Link_ListaResurse_ManoperaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodListaResurse = MyBase.Columns("codListaResurse")
            Me.columncodManopera = MyBase.Columns("codManopera")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnRaport = MyBase.Columns("Raport")
            Me.columnTip = MyBase.Columns("Tip")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodListaResurse = New Global.System.Data.DataColumn("codListaResurse", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodListaResurse)
            Me.columncodManopera = New Global.System.Data.DataColumn("codManopera", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodManopera)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnRaport = New Global.System.Data.DataColumn("Raport", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaport)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodListaResurse, Me.columncodManopera}, true))
            Me.columncodListaResurse.AllowDBNull = false
            Me.columncodManopera.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLink_ListaResurse_ManoperaRow() As Link_ListaResurse_ManoperaRow
            Return CType(Me.NewRow,Link_ListaResurse_ManoperaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Link_ListaResurse_ManoperaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Link_ListaResurse_ManoperaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Link_ListaResurse_ManoperaRowChangedEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_ManoperaRowChanged(Me, New Link_ListaResurse_ManoperaRowChangeEvent(CType(e.Row,Link_ListaResurse_ManoperaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Link_ListaResurse_ManoperaRowChangingEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_ManoperaRowChanging(Me, New Link_ListaResurse_ManoperaRowChangeEvent(CType(e.Row,Link_ListaResurse_ManoperaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Link_ListaResurse_ManoperaRowDeletedEvent) Is Nothing) Then
                RaiseEvent Link_ListaResurse_ManoperaRowDeleted(Me, New Link_ListaResurse_ManoperaRowChangeEvent(CType(e.Row,Link_ListaResurse_ManoperaRow), e.Action))
            End If
        End Sub
    End Class
    
End Class
