Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of CorpDevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCorpDevizRow() As CorpDevizRow
            Return CType(Me.NewRow,CorpDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CorpDevizRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CorpDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CorpDevizRowChangedEvent) Is Nothing) Then
                RaiseEvent CorpDevizRowChanged(Me, New CorpDevizRowChangeEvent(CType(e.Row,CorpDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CorpDevizRowChangingEvent) Is Nothing) Then
                RaiseEvent CorpDevizRowChanging(Me, New CorpDevizRowChangeEvent(CType(e.Row,CorpDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CorpDevizRowDeletedEvent) Is Nothing) Then
                RaiseEvent CorpDevizRowDeleted(Me, New CorpDevizRowChangeEvent(CType(e.Row,CorpDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CorpDevizRowDeletingEvent) Is Nothing) Then
                RaiseEvent CorpDevizRowDeleting(Me, New CorpDevizRowChangeEvent(CType(e.Row,CorpDevizRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCorpDevizRow(ByVal row As CorpDevizRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsImportSolroRel = New dsImportSolroRel
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CorpDevizDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class CorpDecontDataTable
        Inherits Global.System.Data.TypedTableBase(Of CorpDecontRow)
        
        Private columnDATAINT As Global.System.Data.DataColumn
        
        Private columnNR_CRT As Global.System.Data.DataColumn
        
        Private columnCOD As Global.System.Data.DataColumn
        
        Private columnSIM As Global.System.Data.DataColumn
        
        Private columnCANT As Global.System.Data.DataColumn
        
        Private columnD1 As Global.System.Data.DataColumn
        
        Private columnD2 As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnPUM As Global.System.Data.DataColumn
        
        Private columnPUMA As Global.System.Data.DataColumn
        
        Private columnPUU As Global.System.Data.DataColumn
        
        Private columnFR As Global.System.Data.DataColumn
        
        Private columnGR As Global.System.Data.DataColumn
        
        Private columnPLX1 As Global.System.Data.DataColumn
        
        Private columnMAT1 As Global.System.Data.DataColumn
        
        Private columnLX1 As Global.System.Data.DataColumn
        
        Private columnR1 As Global.System.Data.DataColumn
        
        Private columnPLX2 As Global.System.Data.DataColumn
        
        Private columnMAT2 As Global.System.Data.DataColumn
        
        Private columnLX2 As Global.System.Data.DataColumn
        
        Private columnR2 As Global.System.Data.DataColumn
        
        Private columnPLX3 As Global.System.Data.DataColumn
        
        Private columnMAT3 As Global.System.Data.DataColumn
        
        Private columnLX3 As Global.System.Data.DataColumn
        
        Private columnR3 As Global.System.Data.DataColumn
        
        Private columnPMATOF As Global.System.Data.DataColumn
        
        Private columnPMANOF As Global.System.Data.DataColumn
        
        Private columnPUTIOF As Global.System.Data.DataColumn
        
        Private columnPTRAOF As Global.System.Data.DataColumn
        
        Private columnCRES21 As Global.System.Data.DataColumn
        
        Private columnVRES21 As Global.System.Data.DataColumn
        
        Private columnCRES22 As Global.System.Data.DataColumn
        
        Private columnVRES22 As Global.System.Data.DataColumn
        
        Private columnCRES23 As Global.System.Data.DataColumn
        
        Private columnVRES23 As Global.System.Data.DataColumn
        
        Private columnCRES24 As Global.System.Data.DataColumn
        
        Private columnVRES24 As Global.System.Data.DataColumn
        
        Private columnCRES25 As Global.System.Data.DataColumn
        
        Private columnVRES25 As Global.System.Data.DataColumn
        
        Private columnCRES26 As Global.System.Data.DataColumn
        
        Private columnVRES26 As Global.System.Data.DataColumn
        
        Private columnCRES27 As Global.System.Data.DataColumn
        
        Private columnVRES27 As Global.System.Data.DataColumn
        
        Private columnCRES28 As Global.System.Data.DataColumn
        
        Private columnVRES28 As Global.System.Data.DataColumn
        
        Private columnCRES29 As Global.System.Data.DataColumn
        
        Private columnVRES29 As Global.System.Data.DataColumn
        
        Private columnCRES210 As Global.System.Data.DataColumn
        
        Private columnVRES210 As Global.System.Data.DataColumn
        
        Private columnCRES211 As Global.System.Data.DataColumn
        
        Private columnVRES211 As Global.System.Data.DataColumn
        
        Private columnCRES212 As Global.System.Data.DataColumn
        
        Private columnVRES212 As Global.System.Data.DataColumn
        
        Private columnCRES213 As Global.System.Data.DataColumn
        
        Private columnVRES213 As Global.System.Data.DataColumn
        
        Private columnCRES214 As Global.System.Data.DataColumn
        
        Private columnVRES214 As Global.System.Data.DataColumn
        
        Private columnCRES215 As Global.System.Data.DataColumn
        
        Private columnVRES215 As Global.System.Data.DataColumn
        
        Private columnCRES216 As Global.System.Data.DataColumn
        
        Private columnVRES216 As Global.System.Data.DataColumn
        
        Private columnCRES217 As Global.System.Data.DataColumn
        
        Private columnVRES217 As Global.System.Data.DataColumn
        
        Private columnCRES218 As Global.System.Data.DataColumn
        
        Private columnVRES218 As Global.System.Data.DataColumn
        
        Private columnCRES219 As Global.System.Data.DataColumn
        
        Private columnVRES219 As Global.System.Data.DataColumn
        
        Private columnCRES220 As Global.System.Data.DataColumn
        
        Private columnVRES220 As Global.System.Data.DataColumn
        
        Private columnCRES221 As Global.System.Data.DataColumn
        
        Private columnVRES221 As Global.System.Data.DataColumn
        
        Private columnCRES222 As Global.System.Data.DataColumn
        
        Private columnVRES222 As Global.System.Data.DataColumn
        
        Private columnCRES223 As Global.System.Data.DataColumn
        
        Private columnVRES223 As Global.System.Data.DataColumn
        
        Private columnCRES224 As Global.System.Data.DataColumn
        
        Private columnVRES224 As Global.System.Data.DataColumn
        
        Private columnCRES225 As Global.System.Data.DataColumn
        
        Private columnVRES225 As Global.System.Data.DataColumn
        
        Private columnCRES226 As Global.System.Data.DataColumn
        
        Private columnVRES226 As Global.System.Data.DataColumn
        
        Private columnCRES227 As Global.System.Data.DataColumn
        
        Private columnVRES227 As Global.System.Data.DataColumn
        
        Private columnCRES228 As Global.System.Data.DataColumn
        
        Private columnVRES228 As Global.System.Data.DataColumn
        
        Private columnCRES229 As Global.System.Data.DataColumn
        
        Private columnVRES229 As Global.System.Data.DataColumn
        
        Private columnCRES230 As Global.System.Data.DataColumn
        
        Private columnVRES230 As Global.System.Data.DataColumn
        
        Private columnCRES231 As Global.System.Data.DataColumn
        
        Private columnVRES231 As Global.System.Data.DataColumn
        
        Private columnCRES232 As Global.System.Data.DataColumn
        
        Private columnVRES232 As Global.System.Data.DataColumn
        
        Private columnCRES233 As Global.System.Data.DataColumn
        
        Private columnVRES233 As Global.System.Data.DataColumn
        
        Private columnCRES234 As Global.System.Data.DataColumn
        
        Private columnVRES234 As Global.System.Data.DataColumn
        
        Private columnCRES235 As Global.System.Data.DataColumn
        
        Private columnVRES235 As Global.System.Data.DataColumn
        
        Private columnCRES31 As Global.System.Data.DataColumn
        
        Private columnVRES31 As Global.System.Data.DataColumn
        
        Private columnCRES32 As Global.System.Data.DataColumn
        
        Private columnVRES32 As Global.System.Data.DataColumn
        
        Private columnCRES33 As Global.System.Data.DataColumn
        
        Private columnVRES33 As Global.System.Data.DataColumn
        
        Private columnCRES34 As Global.System.Data.DataColumn
        
        Private columnVRES34 As Global.System.Data.DataColumn
        
        Private columnCRES35 As Global.System.Data.DataColumn
        
        Private columnVRES35 As Global.System.Data.DataColumn
        
        Private columnCRES36 As Global.System.Data.DataColumn
        
        Private columnVRES36 As Global.System.Data.DataColumn
        
        Private columnCRES37 As Global.System.Data.DataColumn
        
        Private columnVRES37 As Global.System.Data.DataColumn
        
        Private columnCRES38 As Global.System.Data.DataColumn
        
        Private columnVRES38 As Global.System.Data.DataColumn
        
        Private columnCRES39 As Global.System.Data.DataColumn
        
        Private columnVRES39 As Global.System.Data.DataColumn
        
        Private columnCRES310 As Global.System.Data.DataColumn
        
        Private columnVRES310 As Global.System.Data.DataColumn
        
        Private columnCRES311 As Global.System.Data.DataColumn
        
        Private columnVRES311 As Global.System.Data.DataColumn
        
        Private columnCRES312 As Global.System.Data.DataColumn
        
        Private columnVRES312 As Global.System.Data.DataColumn
        
        Private columnCRES313 As Global.System.Data.DataColumn
        
        Private columnVRES313 As Global.System.Data.DataColumn
        
        Private columnCRES314 As Global.System.Data.DataColumn
        
        Private columnVRES314 As Global.System.Data.DataColumn
        
        Private columnCRES315 As Global.System.Data.DataColumn
        
        Private columnVRES315 As Global.System.Data.DataColumn
        
        Private columnCRES316 As Global.System.Data.DataColumn
        
        Private columnVRES316 As Global.System.Data.DataColumn
        
        Private columnCRES317 As Global.System.Data.DataColumn
        
        Private columnVRES317 As Global.System.Data.DataColumn
        
        Private columnCRES318 As Global.System.Data.DataColumn
        
        Private columnVRES318 As Global.System.Data.DataColumn
        
        Private columnCRES319 As Global.System.Data.DataColumn
        
        Private columnVRES319 As Global.System.Data.DataColumn
        
        Private columnCRES320 As Global.System.Data.DataColumn
        
        Private columnVRES320 As Global.System.Data.DataColumn
        
        Private columnCRES321 As Global.System.Data.DataColumn
        
        Private columnVRES321 As Global.System.Data.DataColumn
        
        Private columnCRES322 As Global.System.Data.DataColumn
        
        Private columnVRES322 As Global.System.Data.DataColumn
        
        Private columnCRES323 As Global.System.Data.DataColumn
        
        Private columnVRES323 As Global.System.Data.DataColumn
        
        Private columnCRES324 As Global.System.Data.DataColumn
        
        Private columnVRES324 As Global.System.Data.DataColumn
        
        Private columnCRES325 As Global.System.Data.DataColumn
        
        Private columnVRES325 As Global.System.Data.DataColumn
        
        Private columnCRES41 As Global.System.Data.DataColumn
        
        Private columnVRES41 As Global.System.Data.DataColumn
        
        Private columnCRES42 As Global.System.Data.DataColumn
        
        Private columnVRES42 As Global.System.Data.DataColumn
        
        Private columnCRES43 As Global.System.Data.DataColumn
        
        Private columnVRES43 As Global.System.Data.DataColumn
        
        Private columnCRES44 As Global.System.Data.DataColumn
        
        Private columnVRES44 As Global.System.Data.DataColumn
        
        Private columnCRES45 As Global.System.Data.DataColumn
        
        Private columnVRES45 As Global.System.Data.DataColumn
        
        Private columnCRES46 As Global.System.Data.DataColumn
        
        Private columnVRES46 As Global.System.Data.DataColumn
        
        Private columnCRES47 As Global.System.Data.DataColumn
        
        Private columnVRES47 As Global.System.Data.DataColumn
        
        Private columnCRES48 As Global.System.Data.DataColumn
        
        Private columnVRES48 As Global.System.Data.DataColumn
        
        Private columnCRES49 As Global.System.Data.DataColumn
        
        Private columnVRES49 As Global.System.Data.DataColumn
        
        Private columnCRES410 As Global.System.Data.DataColumn
        
        Private columnVRES410 As Global.System.Data.DataColumn
        
        Private columnCRES411 As Global.System.Data.DataColumn
        
        Private columnVRES411 As Global.System.Data.DataColumn
        
        Private columnCRES412 As Global.System.Data.DataColumn
        
        Private columnVRES412 As Global.System.Data.DataColumn
        
        Private columnCRES413 As Global.System.Data.DataColumn
        
        Private columnVRES413 As Global.System.Data.DataColumn
        
        Private columnCRES414 As Global.System.Data.DataColumn
        
        Private columnVRES414 As Global.System.Data.DataColumn
        
        Private columnCRES415 As Global.System.Data.DataColumn
        
        Private columnVRES415 As Global.System.Data.DataColumn
        
        Private columnCRES416 As Global.System.Data.DataColumn
        
        Private columnVRES416 As Global.System.Data.DataColumn
        
        Private columnCRES417 As Global.System.Data.DataColumn
        
        Private columnVRES417 As Global.System.Data.DataColumn
        
        Private columnCRES418 As Global.System.Data.DataColumn
        
        Private columnVRES418 As Global.System.Data.DataColumn
        
        Private columnCRES419 As Global.System.Data.DataColumn
        
        Private columnVRES419 As Global.System.Data.DataColumn
        
        Private columnCRES420 As Global.System.Data.DataColumn
        
        Private columnVRES420 As Global.System.Data.DataColumn
        
        Private columnCRES421 As Global.System.Data.DataColumn
        
        Private columnVRES421 As Global.System.Data.DataColumn
        
        Private columnCRES422 As Global.System.Data.DataColumn
        
        Private columnVRES422 As Global.System.Data.DataColumn
        
        Private columnCRES423 As Global.System.Data.DataColumn
        
        Private columnVRES423 As Global.System.Data.DataColumn
        
        Private columnCRES424 As Global.System.Data.DataColumn
        
        Private columnVRES424 As Global.System.Data.DataColumn
        
        Private columnCRES425 As Global.System.Data.DataColumn
        
        Private columnVRES425 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CorpDecont"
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
        Public ReadOnly Property DATAINTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATAINT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NR_CRTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNR_CRT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SIMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CANTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCANT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PUMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PUUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLX1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLX1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAT1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LX1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLX1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property R1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnR1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLX2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLX2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAT2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LX2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLX2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property R2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnR2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PLX3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLX3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MAT3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAT3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LX3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLX3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property R3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnR3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PMATOFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPMATOF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PMANOFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPMANOF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PUTIOFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUTIOF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PTRAOFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPTRAOF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VRES25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRES25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CRES26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRES26
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDecontRowChanging As CorpDecontRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDecontRowChanged As CorpDecontRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDecontRowDeleting As CorpDecontRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDecontRowDeleted As CorpDecontRowChangeEventHandler
        
    End Class
    
End Class
