Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AntetRaportDataTable
        Inherits Global.System.Data.TypedTableBase(Of AntetRaportRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AntetRaportRowDeleting As AntetRaportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AntetRaportRowDeleted As AntetRaportRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddAntetRaportRow(ByVal row As AntetRaportRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAntetRaportRow( _
                    ByVal Executant As String,  _
                    ByVal Beneficiar As String,  _
                    ByVal Proiectant As String,  _
                    ByVal Investitie As String,  _
                    ByVal Obiect As String,  _
                    ByVal Deviz As String,  _
                    ByVal Antemasurator As String,  _
                    ByVal Decont As String,  _
                    ByVal ListaEchipamente As String,  _
                    ByVal Proiect As String,  _
                    ByVal NrProiect As String,  _
                    ByVal Plansa As String,  _
                    ByVal NrPlansa As String,  _
                    ByVal Faza As String,  _
                    ByVal NrFaza As String,  _
                    ByVal CategoriaDeLucrari As String,  _
                    ByVal CPV As String,  _
                    ByVal ValoareOrgSantier As Decimal,  _
                    ByVal MonedaOrgSantier As String,  _
                    ByVal NivelStructuraApelant As Long,  _
                    ByVal TitluRaport As String,  _
                    ByVal TitluSecundarRaport As String,  _
                    ByVal Anexa As String,  _
                    ByVal Conform As String) As AntetRaportRow
            Dim rowAntetRaportRow As AntetRaportRow = CType(Me.NewRow,AntetRaportRow)
            Dim columnValuesArray() As Object = New Object() {Executant, Beneficiar, Proiectant, Investitie, Obiect, Deviz, Antemasurator, Decont, ListaEchipamente, Proiect, NrProiect, Plansa, NrPlansa, Faza, NrFaza, CategoriaDeLucrari, CPV, ValoareOrgSantier, MonedaOrgSantier, NivelStructuraApelant, TitluRaport, TitluSecundarRaport, Anexa, Conform}
            rowAntetRaportRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAntetRaportRow)
            Return rowAntetRaportRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AntetRaportDataTable = CType(MyBase.Clone,AntetRaportDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AntetRaportDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnExecutant = MyBase.Columns("Executant")
            Me.columnBeneficiar = MyBase.Columns("Beneficiar")
            Me.columnProiectant = MyBase.Columns("Proiectant")
            Me.columnInvestitie = MyBase.Columns("Investitie")
            Me.columnObiect = MyBase.Columns("Obiect")
            Me.columnDeviz = MyBase.Columns("Deviz")
            Me.columnAntemasurator = MyBase.Columns("Antemasurator")
            Me.columnDecont = MyBase.Columns("Decont")
            Me.columnListaEchipamente = MyBase.Columns("ListaEchipamente")
            Me.columnProiect = MyBase.Columns("Proiect")
            Me.columnNrProiect = MyBase.Columns("NrProiect")
            Me.columnPlansa = MyBase.Columns("Plansa")
            Me.columnNrPlansa = MyBase.Columns("NrPlansa")
            Me.columnFaza = MyBase.Columns("Faza")
            Me.columnNrFaza = MyBase.Columns("NrFaza")
            Me.columnCategoriaDeLucrari = MyBase.Columns("CategoriaDeLucrari")
            Me.columnCPV = MyBase.Columns("CPV")
            Me.columnValoareOrgSantier = MyBase.Columns("ValoareOrgSantier")
            Me.columnMonedaOrgSantier = MyBase.Columns("MonedaOrgSantier")
            Me.columnNivelStructuraApelant = MyBase.Columns("NivelStructuraApelant")
            Me.columnTitluRaport = MyBase.Columns("TitluRaport")
            Me.columnTitluSecundarRaport = MyBase.Columns("TitluSecundarRaport")
            Me.columnAnexa = MyBase.Columns("Anexa")
            Me.columnConform = MyBase.Columns("Conform")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnExecutant = New Global.System.Data.DataColumn("Executant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExecutant)
            Me.columnBeneficiar = New Global.System.Data.DataColumn("Beneficiar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBeneficiar)
            Me.columnProiectant = New Global.System.Data.DataColumn("Proiectant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProiectant)
            Me.columnInvestitie = New Global.System.Data.DataColumn("Investitie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvestitie)
            Me.columnObiect = New Global.System.Data.DataColumn("Obiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObiect)
            Me.columnDeviz = New Global.System.Data.DataColumn("Deviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeviz)
            Me.columnAntemasurator = New Global.System.Data.DataColumn("Antemasurator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAntemasurator)
            Me.columnDecont = New Global.System.Data.DataColumn("Decont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecont)
            Me.columnListaEchipamente = New Global.System.Data.DataColumn("ListaEchipamente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListaEchipamente)
            Me.columnProiect = New Global.System.Data.DataColumn("Proiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProiect)
            Me.columnNrProiect = New Global.System.Data.DataColumn("NrProiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrProiect)
            Me.columnPlansa = New Global.System.Data.DataColumn("Plansa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlansa)
            Me.columnNrPlansa = New Global.System.Data.DataColumn("NrPlansa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrPlansa)
            Me.columnFaza = New Global.System.Data.DataColumn("Faza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaza)
            Me.columnNrFaza = New Global.System.Data.DataColumn("NrFaza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrFaza)
            Me.columnCategoriaDeLucrari = New Global.System.Data.DataColumn("CategoriaDeLucrari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoriaDeLucrari)
            Me.columnCPV = New Global.System.Data.DataColumn("CPV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV)
            Me.columnValoareOrgSantier = New Global.System.Data.DataColumn("ValoareOrgSantier", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareOrgSantier)
            Me.columnMonedaOrgSantier = New Global.System.Data.DataColumn("MonedaOrgSantier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaOrgSantier)
            Me.columnNivelStructuraApelant = New Global.System.Data.DataColumn("NivelStructuraApelant", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivelStructuraApelant)
            Me.columnTitluRaport = New Global.System.Data.DataColumn("TitluRaport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitluRaport)
            Me.columnTitluSecundarRaport = New Global.System.Data.DataColumn("TitluSecundarRaport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitluSecundarRaport)
            Me.columnAnexa = New Global.System.Data.DataColumn("Anexa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnexa)
            Me.columnConform = New Global.System.Data.DataColumn("Conform", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConform)
            Me.columnAntemasurator.Caption = "Deviz"
            Me.columnDecont.Caption = "Deviz"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAntetRaportRow() As AntetRaportRow
            Return CType(Me.NewRow,AntetRaportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AntetRaportRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AntetRaportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AntetRaportRowChangedEvent) Is Nothing) Then
                RaiseEvent AntetRaportRowChanged(Me, New AntetRaportRowChangeEvent(CType(e.Row,AntetRaportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AntetRaportRowChangingEvent) Is Nothing) Then
                RaiseEvent AntetRaportRowChanging(Me, New AntetRaportRowChangeEvent(CType(e.Row,AntetRaportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AntetRaportRowDeletedEvent) Is Nothing) Then
                RaiseEvent AntetRaportRowDeleted(Me, New AntetRaportRowChangeEvent(CType(e.Row,AntetRaportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AntetRaportRowDeletingEvent) Is Nothing) Then
                RaiseEvent AntetRaportRowDeleting(Me, New AntetRaportRowChangeEvent(CType(e.Row,AntetRaportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAntetRaportRow(ByVal row As AntetRaportRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSRapoarte = New DSRapoarte()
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
            attribute2.FixedValue = "AntetRaportDataTable"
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
    Partial Public Class Tabel_C2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Tabel_C2Row)
        
        Private columnAutoNr As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columncodParinte As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columncodDevizGeneral As Global.System.Data.DataColumn
        
        Private columnNrCrt As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnUltimulEchipament As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnValoareEuro As Global.System.Data.DataColumn
        
        Private columnValoareTVA As Global.System.Data.DataColumn
        
        Private columnValoareCM As Global.System.Data.DataColumn
        
        Private columnValoareEchip As Global.System.Data.DataColumn
        
        Private columnValoareContr As Global.System.Data.DataColumn
        
        Private columnValoareContrCM As Global.System.Data.DataColumn
        
        Private columnValoareContrEchip As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr1 As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr1CM As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr1Echip As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr2 As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr2CM As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr2Echip As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr3 As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr3CM As Global.System.Data.DataColumn
        
        Private columnValoareSubcontr3Echip As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnComentariu As Global.System.Data.DataColumn
        
        Private columnStil As Global.System.Data.DataColumn
        
        Private columnSurpressed As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Tabel_C2"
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
        Public ReadOnly Property TipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codParinteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodParinte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codStructuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodStructura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDevizGeneralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDevizGeneral
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NrCrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNrCrt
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
        Public ReadOnly Property UltimulEchipamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltimulEchipament
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareEuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareEuro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareTVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareTVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareCMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareCM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareEchipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareEchip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareContrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareContr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareContrCMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareContrCM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareContrEchipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareContrEchip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr1CMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr1CM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr1EchipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr1Echip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr2CMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr2CM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr2EchipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr2Echip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr3CMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr3CM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareSubcontr3EchipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareSubcontr3Echip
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
        Public ReadOnly Property ComentariuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComentariu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SurpressedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurpressed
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Tabel_C2Row
            Get
                Return CType(Me.Rows(index),Tabel_C2Row)
            End Get
        End Property
        
    End Class
    
End Class
