Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ExtendedAttributesDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExtendedAttributesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExtendedAttributesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ExtendedAttributesRowChangedEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributesRowChanged(Me, New ExtendedAttributesRowChangeEvent(CType(e.Row,ExtendedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ExtendedAttributesRowChangingEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributesRowChanging(Me, New ExtendedAttributesRowChangeEvent(CType(e.Row,ExtendedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ExtendedAttributesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributesRowDeleted(Me, New ExtendedAttributesRowChangeEvent(CType(e.Row,ExtendedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ExtendedAttributesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributesRowDeleting(Me, New ExtendedAttributesRowChangeEvent(CType(e.Row,ExtendedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveExtendedAttributesRow(ByVal row As ExtendedAttributesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NewDataSet = New NewDataSet()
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
            attribute2.FixedValue = "ExtendedAttributesDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ExtendedAttributeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFieldID As Global.System.Data.DataColumn
        
        Private columnFieldName As Global.System.Data.DataColumn
        
        Private columnCFType As Global.System.Data.DataColumn
        
        Private columnGuid As Global.System.Data.DataColumn
        
        Private columnElemType As Global.System.Data.DataColumn
        
        Private columnMaxMultiValues As Global.System.Data.DataColumn
        
        Private columnUserDef As Global.System.Data.DataColumn
        
        Private column_Alias As Global.System.Data.DataColumn
        
        Private columnSecondaryPID As Global.System.Data.DataColumn
        
        Private columnAutoRollDown As Global.System.Data.DataColumn
        
        Private columnDefaultGuid As Global.System.Data.DataColumn
        
        Private columnLtuid As Global.System.Data.DataColumn
        
        Private columnPhoneticAlias As Global.System.Data.DataColumn
        
        Private columnRollupType As Global.System.Data.DataColumn
        
        Private columnCalculationType As Global.System.Data.DataColumn
        
        Private columnFormula As Global.System.Data.DataColumn
        
        Private columnRestrictValues As Global.System.Data.DataColumn
        
        Private columnValuelistSortOrder As Global.System.Data.DataColumn
        
        Private columnAppendNewValues As Global.System.Data.DataColumn
        
        Private column_Default As Global.System.Data.DataColumn
        
        Private columnExtendedAttribute_Id As Global.System.Data.DataColumn
        
        Private columnExtendedAttributes_Id As Global.System.Data.DataColumn
        
        Private columnTask_Id As Global.System.Data.DataColumn
        
        Private columnResource_Id As Global.System.Data.DataColumn
        
        Private columnAssignment_Id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ExtendedAttribute"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FieldIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFieldID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FieldNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFieldName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CFTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCFType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ElemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElemType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxMultiValuesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxMultiValues
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _AliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Alias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SecondaryPIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSecondaryPID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutoRollDownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoRollDown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefaultGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LtuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLtuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhoneticAliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhoneticAlias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RollupTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollupType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CalculationTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalculationType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RestrictValuesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRestrictValues
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValuelistSortOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValuelistSortOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AppendNewValuesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppendNewValues
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _DefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Default
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExtendedAttribute_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedAttribute_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExtendedAttributes_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedAttributes_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Task_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTask_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Resource_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResource_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Assignment_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssignment_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExtendedAttributeRow
            Get
                Return CType(Me.Rows(index),ExtendedAttributeRow)
            End Get
        End Property
        
        Public Event ExtendedAttributeRowChanging As ExtendedAttributeRowChangeEventHandler
        
        Public Event ExtendedAttributeRowChanged As ExtendedAttributeRowChangeEventHandler
        
        Public Event ExtendedAttributeRowDeleting As ExtendedAttributeRowChangeEventHandler
        
        Public Event ExtendedAttributeRowDeleted As ExtendedAttributeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddExtendedAttributeRow(ByVal row As ExtendedAttributeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddExtendedAttributeRow( _
                    ByVal FieldID As String,  _
                    ByVal FieldName As String,  _
                    ByVal CFType As Long,  _
                    ByVal Guid As String,  _
                    ByVal ElemType As Long,  _
                    ByVal MaxMultiValues As Long,  _
                    ByVal UserDef As Boolean,  _
                    ByVal _Alias As String,  _
                    ByVal SecondaryPID As String,  _
                    ByVal AutoRollDown As Boolean,  _
                    ByVal DefaultGuid As String,  _
                    ByVal Ltuid As String,  _
                    ByVal PhoneticAlias As String,  _
                    ByVal RollupType As Long,  _
                    ByVal CalculationType As Long,  _
                    ByVal Formula As String,  _
                    ByVal RestrictValues As Boolean,  _
                    ByVal ValuelistSortOrder As Long,  _
                    ByVal AppendNewValues As Boolean,  _
                    ByVal _Default As String,  _
                    ByVal parentExtendedAttributesRowByExtendedAttributes_ExtendedAttribute As ExtendedAttributesRow,  _
                    ByVal parentTaskRowByTask_ExtendedAttribute As TaskRow,  _
                    ByVal parentResourceRowByResource_ExtendedAttribute As ResourceRow,  _
                    ByVal parentAssignmentRowByAssignment_ExtendedAttribute As AssignmentRow) As ExtendedAttributeRow
            Dim rowExtendedAttributeRow As ExtendedAttributeRow = CType(Me.NewRow,ExtendedAttributeRow)
            Dim columnValuesArray() As Object = New Object() {FieldID, FieldName, CFType, Guid, ElemType, MaxMultiValues, UserDef, _Alias, SecondaryPID, AutoRollDown, DefaultGuid, Ltuid, PhoneticAlias, RollupType, CalculationType, Formula, RestrictValues, ValuelistSortOrder, AppendNewValues, _Default, Nothing, Nothing, Nothing, Nothing, Nothing}
            If (Not (parentExtendedAttributesRowByExtendedAttributes_ExtendedAttribute) Is Nothing) Then
                columnValuesArray(21) = parentExtendedAttributesRowByExtendedAttributes_ExtendedAttribute(0)
            End If
            If (Not (parentTaskRowByTask_ExtendedAttribute) Is Nothing) Then
                columnValuesArray(22) = parentTaskRowByTask_ExtendedAttribute(91)
            End If
            If (Not (parentResourceRowByResource_ExtendedAttribute) Is Nothing) Then
                columnValuesArray(23) = parentResourceRowByResource_ExtendedAttribute(65)
            End If
            If (Not (parentAssignmentRowByAssignment_ExtendedAttribute) Is Nothing) Then
                columnValuesArray(24) = parentAssignmentRowByAssignment_ExtendedAttribute(262)
            End If
            rowExtendedAttributeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowExtendedAttributeRow)
            Return rowExtendedAttributeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ExtendedAttributeDataTable = CType(MyBase.Clone,ExtendedAttributeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ExtendedAttributeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFieldID = MyBase.Columns("FieldID")
            Me.columnFieldName = MyBase.Columns("FieldName")
            Me.columnCFType = MyBase.Columns("CFType")
            Me.columnGuid = MyBase.Columns("Guid")
            Me.columnElemType = MyBase.Columns("ElemType")
            Me.columnMaxMultiValues = MyBase.Columns("MaxMultiValues")
            Me.columnUserDef = MyBase.Columns("UserDef")
            Me.column_Alias = MyBase.Columns("Alias")
            Me.columnSecondaryPID = MyBase.Columns("SecondaryPID")
            Me.columnAutoRollDown = MyBase.Columns("AutoRollDown")
            Me.columnDefaultGuid = MyBase.Columns("DefaultGuid")
            Me.columnLtuid = MyBase.Columns("Ltuid")
            Me.columnPhoneticAlias = MyBase.Columns("PhoneticAlias")
            Me.columnRollupType = MyBase.Columns("RollupType")
            Me.columnCalculationType = MyBase.Columns("CalculationType")
            Me.columnFormula = MyBase.Columns("Formula")
            Me.columnRestrictValues = MyBase.Columns("RestrictValues")
            Me.columnValuelistSortOrder = MyBase.Columns("ValuelistSortOrder")
            Me.columnAppendNewValues = MyBase.Columns("AppendNewValues")
            Me.column_Default = MyBase.Columns("Default")
            Me.columnExtendedAttribute_Id = MyBase.Columns("ExtendedAttribute_Id")
            Me.columnExtendedAttributes_Id = MyBase.Columns("ExtendedAttributes_Id")
            Me.columnTask_Id = MyBase.Columns("Task_Id")
            Me.columnResource_Id = MyBase.Columns("Resource_Id")
            Me.columnAssignment_Id = MyBase.Columns("Assignment_Id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFieldID = New Global.System.Data.DataColumn("FieldID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldID)
            Me.columnFieldName = New Global.System.Data.DataColumn("FieldName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldName)
            Me.columnCFType = New Global.System.Data.DataColumn("CFType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCFType)
            Me.columnGuid = New Global.System.Data.DataColumn("Guid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuid)
            Me.columnElemType = New Global.System.Data.DataColumn("ElemType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElemType)
            Me.columnMaxMultiValues = New Global.System.Data.DataColumn("MaxMultiValues", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxMultiValues)
            Me.columnUserDef = New Global.System.Data.DataColumn("UserDef", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserDef)
            Me.column_Alias = New Global.System.Data.DataColumn("Alias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_Alias)
            Me.columnSecondaryPID = New Global.System.Data.DataColumn("SecondaryPID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondaryPID)
            Me.columnAutoRollDown = New Global.System.Data.DataColumn("AutoRollDown", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoRollDown)
            Me.columnDefaultGuid = New Global.System.Data.DataColumn("DefaultGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultGuid)
            Me.columnLtuid = New Global.System.Data.DataColumn("Ltuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLtuid)
            Me.columnPhoneticAlias = New Global.System.Data.DataColumn("PhoneticAlias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoneticAlias)
            Me.columnRollupType = New Global.System.Data.DataColumn("RollupType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRollupType)
            Me.columnCalculationType = New Global.System.Data.DataColumn("CalculationType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalculationType)
            Me.columnFormula = New Global.System.Data.DataColumn("Formula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormula)
            Me.columnRestrictValues = New Global.System.Data.DataColumn("RestrictValues", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestrictValues)
            Me.columnValuelistSortOrder = New Global.System.Data.DataColumn("ValuelistSortOrder", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValuelistSortOrder)
            Me.columnAppendNewValues = New Global.System.Data.DataColumn("AppendNewValues", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppendNewValues)
            Me.column_Default = New Global.System.Data.DataColumn("Default", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_Default)
            Me.columnExtendedAttribute_Id = New Global.System.Data.DataColumn("ExtendedAttribute_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnExtendedAttribute_Id)
            Me.columnExtendedAttributes_Id = New Global.System.Data.DataColumn("ExtendedAttributes_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnExtendedAttributes_Id)
            Me.columnTask_Id = New Global.System.Data.DataColumn("Task_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnTask_Id)
            Me.columnResource_Id = New Global.System.Data.DataColumn("Resource_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnResource_Id)
            Me.columnAssignment_Id = New Global.System.Data.DataColumn("Assignment_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnAssignment_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnExtendedAttribute_Id}, true))
            Me.column_Alias.MaxLength = 50
            Me.columnPhoneticAlias.MaxLength = 50
            Me.columnExtendedAttribute_Id.AutoIncrement = true
            Me.columnExtendedAttribute_Id.AllowDBNull = false
            Me.columnExtendedAttribute_Id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewExtendedAttributeRow() As ExtendedAttributeRow
            Return CType(Me.NewRow,ExtendedAttributeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExtendedAttributeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExtendedAttributeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ExtendedAttributeRowChangedEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributeRowChanged(Me, New ExtendedAttributeRowChangeEvent(CType(e.Row,ExtendedAttributeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ExtendedAttributeRowChangingEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributeRowChanging(Me, New ExtendedAttributeRowChangeEvent(CType(e.Row,ExtendedAttributeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ExtendedAttributeRowDeletedEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributeRowDeleted(Me, New ExtendedAttributeRowChangeEvent(CType(e.Row,ExtendedAttributeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ExtendedAttributeRowDeletingEvent) Is Nothing) Then
                RaiseEvent ExtendedAttributeRowDeleting(Me, New ExtendedAttributeRowChangeEvent(CType(e.Row,ExtendedAttributeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveExtendedAttributeRow(ByVal row As ExtendedAttributeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
