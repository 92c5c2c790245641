Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class STLCRDataTable
        Inherits Global.System.Data.TypedTableBase(Of STLCRRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event STLCRRowChanging As STLCRRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event STLCRRowChanged As STLCRRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event STLCRRowDeleting As STLCRRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event STLCRRowDeleted As STLCRRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSTLCRRow(ByVal row As STLCRRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSTLCRRow( _
                    ByVal EXTRAS As Boolean,  _
                    ByVal COD As String,  _
                    ByVal DENI As String,  _
                    ByVal DATAINTI As String,  _
                    ByVal DENO As String,  _
                    ByVal DATAINTO As String,  _
                    ByVal DEND As String,  _
                    ByVal DATAINTD As String,  _
                    ByVal DEN As String,  _
                    ByVal DATAINT As String,  _
                    ByVal CANT As Double,  _
                    ByVal UM As String,  _
                    ByVal CATLUC As String,  _
                    ByVal REMUN As String,  _
                    ByVal TIPPU As String,  _
                    ByVal TIPKACT As String,  _
                    ByVal VALMAT As Double,  _
                    ByVal VALMAN As Double,  _
                    ByVal VALUTI As Double,  _
                    ByVal VALTRA As Double,  _
                    ByVal VALA As Double,  _
                    ByVal VALC As Double,  _
                    ByVal VALM As Double,  _
                    ByVal VALI As Double,  _
                    ByVal VALTOT As Double) As STLCRRow
            Dim rowSTLCRRow As STLCRRow = CType(Me.NewRow,STLCRRow)
            Dim columnValuesArray() As Object = New Object() {EXTRAS, COD, DENI, DATAINTI, DENO, DATAINTO, DEND, DATAINTD, DEN, DATAINT, CANT, UM, CATLUC, REMUN, TIPPU, TIPKACT, VALMAT, VALMAN, VALUTI, VALTRA, VALA, VALC, VALM, VALI, VALTOT}
            rowSTLCRRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSTLCRRow)
            Return rowSTLCRRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByDATAINT(ByVal DATAINT As String) As STLCRRow
            Return CType(Me.Rows.Find(New Object() {DATAINT}),STLCRRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As STLCRDataTable = CType(MyBase.Clone,STLCRDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New STLCRDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEXTRAS = MyBase.Columns("EXTRAS")
            Me.columnCOD = MyBase.Columns("COD")
            Me.columnDENI = MyBase.Columns("DENI")
            Me.columnDATAINTI = MyBase.Columns("DATAINTI")
            Me.columnDENO = MyBase.Columns("DENO")
            Me.columnDATAINTO = MyBase.Columns("DATAINTO")
            Me.columnDEND = MyBase.Columns("DEND")
            Me.columnDATAINTD = MyBase.Columns("DATAINTD")
            Me.columnDEN = MyBase.Columns("DEN")
            Me.columnDATAINT = MyBase.Columns("DATAINT")
            Me.columnCANT = MyBase.Columns("CANT")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnCATLUC = MyBase.Columns("CATLUC")
            Me.columnREMUN = MyBase.Columns("REMUN")
            Me.columnTIPPU = MyBase.Columns("TIPPU")
            Me.columnTIPKACT = MyBase.Columns("TIPKACT")
            Me.columnVALMAT = MyBase.Columns("VALMAT")
            Me.columnVALMAN = MyBase.Columns("VALMAN")
            Me.columnVALUTI = MyBase.Columns("VALUTI")
            Me.columnVALTRA = MyBase.Columns("VALTRA")
            Me.columnVALA = MyBase.Columns("VALA")
            Me.columnVALC = MyBase.Columns("VALC")
            Me.columnVALM = MyBase.Columns("VALM")
            Me.columnVALI = MyBase.Columns("VALI")
            Me.columnVALTOT = MyBase.Columns("VALTOT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEXTRAS = New Global.System.Data.DataColumn("EXTRAS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRAS)
            Me.columnCOD = New Global.System.Data.DataColumn("COD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOD)
            Me.columnDENI = New Global.System.Data.DataColumn("DENI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDENI)
            Me.columnDATAINTI = New Global.System.Data.DataColumn("DATAINTI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATAINTI)
            Me.columnDENO = New Global.System.Data.DataColumn("DENO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDENO)
            Me.columnDATAINTO = New Global.System.Data.DataColumn("DATAINTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATAINTO)
            Me.columnDEND = New Global.System.Data.DataColumn("DEND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEND)
            Me.columnDATAINTD = New Global.System.Data.DataColumn("DATAINTD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATAINTD)
            Me.columnDEN = New Global.System.Data.DataColumn("DEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEN)
            Me.columnDATAINT = New Global.System.Data.DataColumn("DATAINT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATAINT)
            Me.columnCANT = New Global.System.Data.DataColumn("CANT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANT)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnCATLUC = New Global.System.Data.DataColumn("CATLUC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCATLUC)
            Me.columnREMUN = New Global.System.Data.DataColumn("REMUN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMUN)
            Me.columnTIPPU = New Global.System.Data.DataColumn("TIPPU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPPU)
            Me.columnTIPKACT = New Global.System.Data.DataColumn("TIPKACT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPKACT)
            Me.columnVALMAT = New Global.System.Data.DataColumn("VALMAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALMAT)
            Me.columnVALMAN = New Global.System.Data.DataColumn("VALMAN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALMAN)
            Me.columnVALUTI = New Global.System.Data.DataColumn("VALUTI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALUTI)
            Me.columnVALTRA = New Global.System.Data.DataColumn("VALTRA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALTRA)
            Me.columnVALA = New Global.System.Data.DataColumn("VALA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALA)
            Me.columnVALC = New Global.System.Data.DataColumn("VALC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALC)
            Me.columnVALM = New Global.System.Data.DataColumn("VALM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALM)
            Me.columnVALI = New Global.System.Data.DataColumn("VALI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALI)
            Me.columnVALTOT = New Global.System.Data.DataColumn("VALTOT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVALTOT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDATAINT}, true))
            Me.columnCOD.MaxLength = 13
            Me.columnDENI.MaxLength = 30
            Me.columnDATAINTI.MaxLength = 8
            Me.columnDENO.MaxLength = 30
            Me.columnDATAINTO.MaxLength = 8
            Me.columnDEND.MaxLength = 30
            Me.columnDATAINTD.MaxLength = 8
            Me.columnDEN.MaxLength = 30
            Me.columnDATAINT.AllowDBNull = false
            Me.columnDATAINT.Unique = true
            Me.columnDATAINT.MaxLength = 8
            Me.columnUM.MaxLength = 7
            Me.columnCATLUC.MaxLength = 4
            Me.columnREMUN.MaxLength = 1
            Me.columnTIPPU.MaxLength = 10
            Me.columnTIPKACT.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSTLCRRow() As STLCRRow
            Return CType(Me.NewRow,STLCRRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New STLCRRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(STLCRRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.STLCRRowChangedEvent) Is Nothing) Then
                RaiseEvent STLCRRowChanged(Me, New STLCRRowChangeEvent(CType(e.Row,STLCRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.STLCRRowChangingEvent) Is Nothing) Then
                RaiseEvent STLCRRowChanging(Me, New STLCRRowChangeEvent(CType(e.Row,STLCRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.STLCRRowDeletedEvent) Is Nothing) Then
                RaiseEvent STLCRRowDeleted(Me, New STLCRRowChangeEvent(CType(e.Row,STLCRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.STLCRRowDeletingEvent) Is Nothing) Then
                RaiseEvent STLCRRowDeleting(Me, New STLCRRowChangeEvent(CType(e.Row,STLCRRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSTLCRRow(ByVal row As STLCRRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsImportSolroRel = New dsImportSolroRel()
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
            attribute2.FixedValue = "STLCRDataTable"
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
    Partial Public Class CorpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of CorpDevizRow)
        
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDevizRowChanging As CorpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDevizRowChanged As CorpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDevizRowDeleting As CorpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CorpDevizRowDeleted As CorpDevizRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CorpDeviz"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
