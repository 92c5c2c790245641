Option Strict Off
Option Explicit On

Partial Public Class dsReorganizareActivitati
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetaliiInvObDevDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCodInvestitie As Global.System.Data.DataColumn
        
        Private columnSimbolInvestitie As Global.System.Data.DataColumn
        
        Private columnDenumireInvestitie As Global.System.Data.DataColumn
        
        Private columncodObiect As Global.System.Data.DataColumn
        
        Private columnSimbolObiect As Global.System.Data.DataColumn
        
        Private columnDenumireObiect As Global.System.Data.DataColumn
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        Private columnSimbolDeviz As Global.System.Data.DataColumn
        
        Private columnDenumireDeviz As Global.System.Data.DataColumn
        
        Private columndataInceput As Global.System.Data.DataColumn
        
        Private columndataSfarsit As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnMutat As Global.System.Data.DataColumn
        
        Private columnSelectat As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetaliiInvObDevRowChanging As DetaliiInvObDevRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetaliiInvObDevRowChanged As DetaliiInvObDevRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetaliiInvObDevRowDeleting As DetaliiInvObDevRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetaliiInvObDevRowDeleted As DetaliiInvObDevRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDetaliiInvObDevRow(ByVal CodInvestitie As Long, ByVal SimbolInvestitie As String, ByVal DenumireInvestitie As String, ByVal codObiect As Long, ByVal SimbolObiect As String, ByVal DenumireObiect As String, ByVal codDeviz As Long, ByVal SimbolDeviz As String, ByVal DenumireDeviz As String, ByVal dataInceput As Date, ByVal dataSfarsit As Date, ByVal Cantitate As Double, ByVal UM As String, ByVal Valoare As Double, ByVal Tip As String, ByVal Mutat As Boolean, ByVal Selectat As Boolean) As DetaliiInvObDevRow
            Dim rowDetaliiInvObDevRow As DetaliiInvObDevRow = CType(Me.NewRow,DetaliiInvObDevRow)
            Dim columnValuesArray() As Object = New Object() {CodInvestitie, SimbolInvestitie, DenumireInvestitie, codObiect, SimbolObiect, DenumireObiect, codDeviz, SimbolDeviz, DenumireDeviz, dataInceput, dataSfarsit, Cantitate, UM, Valoare, Tip, Mutat, Selectat}
            rowDetaliiInvObDevRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDetaliiInvObDevRow)
            Return rowDetaliiInvObDevRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetaliiInvObDevDataTable = CType(MyBase.Clone,DetaliiInvObDevDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetaliiInvObDevDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodInvestitie = MyBase.Columns("CodInvestitie")
            Me.columnSimbolInvestitie = MyBase.Columns("SimbolInvestitie")
            Me.columnDenumireInvestitie = MyBase.Columns("DenumireInvestitie")
            Me.columncodObiect = MyBase.Columns("codObiect")
            Me.columnSimbolObiect = MyBase.Columns("SimbolObiect")
            Me.columnDenumireObiect = MyBase.Columns("DenumireObiect")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columnSimbolDeviz = MyBase.Columns("SimbolDeviz")
            Me.columnDenumireDeviz = MyBase.Columns("DenumireDeviz")
            Me.columndataInceput = MyBase.Columns("dataInceput")
            Me.columndataSfarsit = MyBase.Columns("dataSfarsit")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnMutat = MyBase.Columns("Mutat")
            Me.columnSelectat = MyBase.Columns("Selectat")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodInvestitie = New Global.System.Data.DataColumn("CodInvestitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodInvestitie)
            Me.columnSimbolInvestitie = New Global.System.Data.DataColumn("SimbolInvestitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolInvestitie)
            Me.columnDenumireInvestitie = New Global.System.Data.DataColumn("DenumireInvestitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireInvestitie)
            Me.columncodObiect = New Global.System.Data.DataColumn("codObiect", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodObiect)
            Me.columnSimbolObiect = New Global.System.Data.DataColumn("SimbolObiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolObiect)
            Me.columnDenumireObiect = New Global.System.Data.DataColumn("DenumireObiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireObiect)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columnSimbolDeviz = New Global.System.Data.DataColumn("SimbolDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolDeviz)
            Me.columnDenumireDeviz = New Global.System.Data.DataColumn("DenumireDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireDeviz)
            Me.columndataInceput = New Global.System.Data.DataColumn("dataInceput", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndataInceput)
            Me.columndataSfarsit = New Global.System.Data.DataColumn("dataSfarsit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndataSfarsit)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnMutat = New Global.System.Data.DataColumn("Mutat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMutat)
            Me.columnSelectat = New Global.System.Data.DataColumn("Selectat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectat)
            Me.columnDenumireInvestitie.MaxLength = 255
            Me.columnDenumireObiect.MaxLength = 255
            Me.columnDenumireDeviz.MaxLength = 255
            Me.columnUM.MaxLength = 255
            Me.columnTip.MaxLength = 255
            Me.columnMutat.DefaultValue = CType(false,Boolean)
            Me.columnSelectat.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDetaliiInvObDevRow() As DetaliiInvObDevRow
            Return CType(Me.NewRow,DetaliiInvObDevRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetaliiInvObDevRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetaliiInvObDevRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DetaliiInvObDevRowChangedEvent) Is Nothing) Then
                RaiseEvent DetaliiInvObDevRowChanged(Me, New DetaliiInvObDevRowChangeEvent(CType(e.Row,DetaliiInvObDevRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DetaliiInvObDevRowChangingEvent) Is Nothing) Then
                RaiseEvent DetaliiInvObDevRowChanging(Me, New DetaliiInvObDevRowChangeEvent(CType(e.Row,DetaliiInvObDevRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DetaliiInvObDevRowDeletedEvent) Is Nothing) Then
                RaiseEvent DetaliiInvObDevRowDeleted(Me, New DetaliiInvObDevRowChangeEvent(CType(e.Row,DetaliiInvObDevRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DetaliiInvObDevRowDeletingEvent) Is Nothing) Then
                RaiseEvent DetaliiInvObDevRowDeleting(Me, New DetaliiInvObDevRowChangeEvent(CType(e.Row,DetaliiInvObDevRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDetaliiInvObDevRow(ByVal row As DetaliiInvObDevRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReorganizareActivitati = New dsReorganizareActivitati()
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
            attribute2.FixedValue = "DetaliiInvObDevDataTable"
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
    Partial Public Class corpDevizDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnCodDeviz As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnPozitieGrup As Global.System.Data.DataColumn
        
        Private columnProvenienta As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnCodArticol As Global.System.Data.DataColumn
        
        Private columncodResursa As Global.System.Data.DataColumn
        
        Private columnCantitateArticol As Global.System.Data.DataColumn
        
        Private columnCantitateInArticol As Global.System.Data.DataColumn
        
        Private columnSporMat As Global.System.Data.DataColumn
        
        Private columnSporMan As Global.System.Data.DataColumn
        
        Private columnSporUti As Global.System.Data.DataColumn
        
        Private columnSporTr As Global.System.Data.DataColumn
        
        Private columnExplicitat As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnGreutate As Global.System.Data.DataColumn
        
        Private columncodPretresursa As Global.System.Data.DataColumn
        
        Private columnCodPretAuto As Global.System.Data.DataColumn
        
        Private columnPret As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnDistanta As Global.System.Data.DataColumn
        
        Private columnPretAuto As Global.System.Data.DataColumn
        
        Private columnMonedaPretAuto As Global.System.Data.DataColumn
        
        Private columnSporMatDeviz As Global.System.Data.DataColumn
        
        Private columnSporManDeviz As Global.System.Data.DataColumn
        
        Private columnSporUtiDeviz As Global.System.Data.DataColumn
        
        Private columnSporTrDeviz As Global.System.Data.DataColumn
        
        Private columncodRecapitulatie As Global.System.Data.DataColumn
        
        Private columnMonedaLucru As Global.System.Data.DataColumn
        
        Private columnSimbolAfisat As Global.System.Data.DataColumn
        
        Private columnPretUnitarMonedaLucru As Global.System.Data.DataColumn
        
        Private columnCantitateFaraSpor As Global.System.Data.DataColumn
        
        Private columnCantitateCuSpor As Global.System.Data.DataColumn
        
        Private columnPretUnitarMaterialeMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarManoperaMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarUtilajMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarTransportMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarAfisatMonedaLucru As Global.System.Data.DataColumn
        
        Private columnGreutateTotalaMateriale As Global.System.Data.DataColumn
        
        Private columnPretAutoMonedaLucru As Global.System.Data.DataColumn
        
        Private columnTipCorectat As Global.System.Data.DataColumn
        
        Private columnPretUnitarMaterialeArticolMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarManoperaArticolMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarUtilajArticolMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUnitarTransportArticolMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretMaterialeMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretMaterialeCuSporDevizMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretManoperaMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretManoperaCuSporDevizMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUtilajMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUtilajCuSporDevizMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretTransportMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretTransportCuSporDevizMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretTotalMonedaLucru As Global.System.Data.DataColumn
        
        Private columnIndDirMat As Global.System.Data.DataColumn
        
        Private columnIndDirMan As Global.System.Data.DataColumn
        
        Private columnIndDirUti As Global.System.Data.DataColumn
        
        Private columnIndDirTr As Global.System.Data.DataColumn
        
        Private columnCheltIndir As Global.System.Data.DataColumn
        
        Private columnProfit As Global.System.Data.DataColumn
        
        Private columnTVA As Global.System.Data.DataColumn
        
        Private columnPretMaterialeCuRecapitulatieMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretManoperaCuRecapitulatieMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretUtilajCuRecapitulatieMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretTransportCuRecapitulatieMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPretTotalCuRecapitulatieMonedaLucru As Global.System.Data.DataColumn
        
        Private columnPozitieRapoarte As Global.System.Data.DataColumn
        
        Private columnRealizat As Global.System.Data.DataColumn
        
        Private columnNerealizat As Global.System.Data.DataColumn
        
        Private columnPrecedent As Global.System.Data.DataColumn
        
        Private columnCantitateDeviz As Global.System.Data.DataColumn
        
        Private columnUMDeviz As Global.System.Data.DataColumn
        
        Private columnTotalOreManoperaArticol As Global.System.Data.DataColumn
        
        Private columnTotalGreutateMaterialeArticol As Global.System.Data.DataColumn
        
        Private columnCursEuroDeviz As Global.System.Data.DataColumn
        
        Private columnCursEuroObiect As Global.System.Data.DataColumn
        
        Private columnCursEuroInvestitie As Global.System.Data.DataColumn
        
        Private columnPozitieInArticol As Global.System.Data.DataColumn
        
        Private columnMutat As Global.System.Data.DataColumn
        
        Private columnSelectat As Global.System.Data.DataColumn
        
        Private columnTipCorpDeviz As Global.System.Data.DataColumn
        
        Private columnRealizatArticol As Global.System.Data.DataColumn
        
        Private columnRealizatInArticol As Global.System.Data.DataColumn
        
        Private columncodTermen As Global.System.Data.DataColumn
        
        Private columnTermen As Global.System.Data.DataColumn
        
        Private columnCodObiect As Global.System.Data.DataColumn
        
        Private columncodNC As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event corpDevizRowChanging As corpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event corpDevizRowChanged As corpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event corpDevizRowDeleting As corpDevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event corpDevizRowDeleted As corpDevizRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "corpDeviz"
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
        Public ReadOnly Property AutoNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDeviz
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
        Public ReadOnly Property PozitieGrupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitieGrup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProvenientaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvenienta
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodArticolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodArticol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codResursaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodResursa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateArticolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitateArticol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateInArticolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitateInArticol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SporMatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSporMat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SporManColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSporMan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SporUtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSporUti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SporTrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSporTr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExplicitatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExplicitat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SimbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DenumireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumire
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
        Public ReadOnly Property GreutateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGreutate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codPretresursaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodPretresursa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodPretAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodPretAuto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPret
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DistantaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistanta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretAuto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonedaPretAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonedaPretAuto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SporMatDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSporMatDeviz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SporManDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSporManDeviz
            End Get
        End Property
        
    End Class
    
End Class
