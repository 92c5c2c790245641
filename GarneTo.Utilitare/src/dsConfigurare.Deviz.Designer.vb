Option Strict Off
Option Explicit On

Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResursaDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResursaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columncodGrup1 = New Global.System.Data.DataColumn("codGrup1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup1)
            Me.columncodGrup1Oferta = New Global.System.Data.DataColumn("codGrup1Oferta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup1Oferta)
            Me.columncodGrup2 = New Global.System.Data.DataColumn("codGrup2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup2)
            Me.columncodGrup2Oferta = New Global.System.Data.DataColumn("codGrup2Oferta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup2Oferta)
            Me.columncodPartener = New Global.System.Data.DataColumn("codPartener", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPartener)
            Me.columncodPretSursa = New Global.System.Data.DataColumn("codPretSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretSursa)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursa)
            Me.columncodSursa = New Global.System.Data.DataColumn("codSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodSursa)
            Me.columnConsumCarburant = New Global.System.Data.DataColumn("ConsumCarburant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumCarburant)
            Me.columnDataPret = New Global.System.Data.DataColumn("DataPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPret)
            Me.columnDataPretAuto = New Global.System.Data.DataColumn("DataPretAuto", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPretAuto)
            Me.columnDataSetarePret = New Global.System.Data.DataColumn("DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSetarePret)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnDenumireAuto = New Global.System.Data.DataColumn("DenumireAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAuto)
            Me.columnDenumireGrup1 = New Global.System.Data.DataColumn("DenumireGrup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1)
            Me.columnDenumireGrup1Oferta = New Global.System.Data.DataColumn("DenumireGrup1Oferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1Oferta)
            Me.columnDenumireGrup2 = New Global.System.Data.DataColumn("DenumireGrup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2)
            Me.columnDenumireGrup2Oferta = New Global.System.Data.DataColumn("DenumireGrup2Oferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2Oferta)
            Me.columnDenumireOferta = New Global.System.Data.DataColumn("DenumireOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireOferta)
            Me.columnDenumirePartener = New Global.System.Data.DataColumn("DenumirePartener", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumirePartener)
            Me.columnDistantaAuto = New Global.System.Data.DataColumn("DistantaAuto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistantaAuto)
            Me.columnGreutate = New Global.System.Data.DataColumn("Greutate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutate)
            Me.columnIndexPretReferinta = New Global.System.Data.DataColumn("IndexPretReferinta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexPretReferinta)
            Me.columnIndiceCAENOferta = New Global.System.Data.DataColumn("IndiceCAENOferta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiceCAENOferta)
            Me.columnIndiceTotalOferta = New Global.System.Data.DataColumn("IndiceTotalOferta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiceTotalOferta)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnMonedaCarburant = New Global.System.Data.DataColumn("MonedaCarburant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaCarburant)
            Me.columnMonedaPretAuto = New Global.System.Data.DataColumn("MonedaPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaPretAuto)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaSubsol)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnPret449 = New Global.System.Data.DataColumn("Pret449", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret449)
            Me.columnPretAuto = New Global.System.Data.DataColumn("PretAuto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAuto)
            Me.columnPretCarburant = New Global.System.Data.DataColumn("PretCarburant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretCarburant)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnSimbolOferta = New Global.System.Data.DataColumn("SimbolOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolOferta)
            Me.columnSursaPret = New Global.System.Data.DataColumn("SursaPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursaPret)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnTipAuto = New Global.System.Data.DataColumn("TipAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipAuto)
            Me.columnTipUtilaj = New Global.System.Data.DataColumn("TipUtilaj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipUtilaj)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnUMOferta = New Global.System.Data.DataColumn("UMOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMOferta)
            Me.columnVitezaAuto = New Global.System.Data.DataColumn("VitezaAuto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVitezaAuto)
            Me.columncodBazaPret = New Global.System.Data.DataColumn("codBazaPret", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodBazaPret)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodDeviz, Me.columncodResursa}, true))
            Me.columncodDeviz.AllowDBNull = false
            Me.columncodResursa.AllowDBNull = false
            Me.columnDenumire.MaxLength = 2147483647
            Me.columnDenumireAlternativa.MaxLength = 2147483647
            Me.columnDenumireAuto.MaxLength = 2147483647
            Me.columnDenumireGrup1.MaxLength = 2147483647
            Me.columnDenumireGrup1Oferta.MaxLength = 2147483647
            Me.columnDenumireGrup2.MaxLength = 2147483647
            Me.columnDenumireGrup2Oferta.MaxLength = 2147483647
            Me.columnDenumireOferta.MaxLength = 2147483647
            Me.columnDenumirePartener.MaxLength = 2147483647
            Me.columnMoneda.MaxLength = 2147483647
            Me.columnMonedaCarburant.MaxLength = 2147483647
            Me.columnMonedaPretAuto.MaxLength = 2147483647
            Me.columnNotaSubsol.MaxLength = 255
            Me.columnSimbol.MaxLength = 2147483647
            Me.columnSimbolOferta.MaxLength = 2147483647
            Me.columnSursaPret.MaxLength = 2147483647
            Me.columnTipAuto.MaxLength = 2147483647
            Me.columnTipUtilaj.MaxLength = 2147483647
            Me.columnUM.MaxLength = 2147483647
            Me.columnUMOferta.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewResursaRow() As ResursaRow
            Return CType(Me.NewRow,ResursaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResursaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResursaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ResursaRowChanged(Me, New ResursaRowChangeEvent(CType(e.Row,ResursaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ResursaRowChanging(Me, New ResursaRowChangeEvent(CType(e.Row,ResursaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ResursaRowDeleted(Me, New ResursaRowChangeEvent(CType(e.Row,ResursaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ResursaRowDeleting(Me, New ResursaRowChangeEvent(CType(e.Row,ResursaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveResursaRow(ByVal row As ResursaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsConfigurare = New dsConfigurare()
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
            attribute2.FixedValue = "ResursaDataTable"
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
    Partial Public Class DevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of DevizRow)
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnCheltDirManopera As Global.System.Data.DataColumn
        
        Private columnCheltDirMaterial As Global.System.Data.DataColumn
        
        Private columnCheltDirTransport As Global.System.Data.DataColumn
        
        Private columnCheltDirUtilaj As Global.System.Data.DataColumn
        
        Private columnCheltDirUtilajElectric As Global.System.Data.DataColumn
        
        Private columnCheltDirUtilajTermic As Global.System.Data.DataColumn
        
        Private columncodDeviz As Global.System.Data.DataColumn
        
        Private columncodDictionar As Global.System.Data.DataColumn
        
        Private columncodPretInitial As Global.System.Data.DataColumn
        
        Private columncodRecapitulatie As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columncodSubContractant As Global.System.Data.DataColumn
        
        Private columnCorpDevizSalvat As Global.System.Data.DataColumn
        
        Private columnCuloareAfisata As Global.System.Data.DataColumn
        
        Private columnCursEuro As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnDataCalcul As Global.System.Data.DataColumn
        
        Private columnDataCurs As Global.System.Data.DataColumn
        
        Private columnDataEnergie As Global.System.Data.DataColumn
        
        Private columnDataInceput As Global.System.Data.DataColumn
        
        Private columnDataInceputCalculPret As Global.System.Data.DataColumn
        
        Private columnDataIndiceTotal As Global.System.Data.DataColumn
        
        Private columnDataPretCarburant As Global.System.Data.DataColumn
        
        Private columnDataSalariuMediu As Global.System.Data.DataColumn
        
        Private columnDataSfarsit As Global.System.Data.DataColumn
        
        Private columnDataSfarsitCalculPret As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnGreutateMateriale As Global.System.Data.DataColumn
        
        Private columnIndexManoperaArticol As Global.System.Data.DataColumn
        
        Private columnIndexMaterialArticol As Global.System.Data.DataColumn
        
        Private columnIndexTransportArticol As Global.System.Data.DataColumn
        
        Private columnIndexUtilajArticol As Global.System.Data.DataColumn
        
        Private columnMaterialBeneficiar As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnOreManopera As Global.System.Data.DataColumn
        
        Private columnPretCarburant As Global.System.Data.DataColumn
        
        Private columnPretEnergie As Global.System.Data.DataColumn
        
        Private columnReadOnly As Global.System.Data.DataColumn
        
        Private columnReprezentativ As Global.System.Data.DataColumn
        
        Private columnSalariuMediu As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnSporMan As Global.System.Data.DataColumn
        
        Private columnSporManoperaArticol As Global.System.Data.DataColumn
        
        Private columnSporMat As Global.System.Data.DataColumn
        
        Private columnSporMaterialArticol As Global.System.Data.DataColumn
        
        Private columnSporTra As Global.System.Data.DataColumn
        
        Private columnSporTransportArticol As Global.System.Data.DataColumn
        
        Private columnSporUti As Global.System.Data.DataColumn
        
        Private columnSporUtilajArticol As Global.System.Data.DataColumn
        
        Private columnTipColectie As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnValoare As Global.System.Data.DataColumn
        
        Private columnValoareActuala As Global.System.Data.DataColumn
        
        Private columnValoareCalculata As Global.System.Data.DataColumn
        
        Private columnValoareEstimata As Global.System.Data.DataColumn
        
        Private columnValoareEstimataManopera As Global.System.Data.DataColumn
        
        Private columnValoareEstimataMaterial As Global.System.Data.DataColumn
        
        Private columnValoareEstimataTransport As Global.System.Data.DataColumn
        
        Private columnValoareEstimataUtilaj As Global.System.Data.DataColumn
        
        Private columnValoareIndiceTotal As Global.System.Data.DataColumn
        
        Private columnValoareIndiceTotalCarburant As Global.System.Data.DataColumn
        
        Private columnValoareIndiceTotalEnergie As Global.System.Data.DataColumn
        
        Private columnValoareRecapitulatie As Global.System.Data.DataColumn
        
        Private columnBeneficiar As Global.System.Data.DataColumn
        
        Private columnWBS As Global.System.Data.DataColumn
        
        Private columnTIP_WBS As Global.System.Data.DataColumn
        
        Private columnWBS_Obiect As Global.System.Data.DataColumn
        
        Private columnWBS_Deviz As Global.System.Data.DataColumn
        
        Private columnDictionar As Global.System.Data.DataColumn
        
        Private columntitluProiect As Global.System.Data.DataColumn
        
        Private columnnrProiect As Global.System.Data.DataColumn
        
        Private columntitluPlansa As Global.System.Data.DataColumn
        
        Private columnnrPlansa As Global.System.Data.DataColumn
        
        Private columnFaza As Global.System.Data.DataColumn
        
        Private columnDenBeneficiar As Global.System.Data.DataColumn
        
        Private columnDenExecutant As Global.System.Data.DataColumn
        
        Private columnDenSubcontractant As Global.System.Data.DataColumn
        
        Private columnDenProiectant As Global.System.Data.DataColumn
        
        Private columnRecapitulatie As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnTva As Global.System.Data.DataColumn
        
        Private columnTipMaterialBeneficiar As Global.System.Data.DataColumn
        
        Private columnnrProiect1 As Global.System.Data.DataColumn
        
        Private columnnrPlansa1 As Global.System.Data.DataColumn
        
        Private columnTipMaterialBeneficiar1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Deviz"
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
        Public ReadOnly Property CantitateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheltDirManoperaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheltDirManopera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheltDirMaterialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheltDirMaterial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheltDirTransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheltDirTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheltDirUtilajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheltDirUtilaj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheltDirUtilajElectricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheltDirUtilajElectric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CheltDirUtilajTermicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheltDirUtilajTermic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDevizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDeviz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codDictionarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodDictionar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codPretInitialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodPretInitial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codRecapitulatieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodRecapitulatie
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
        Public ReadOnly Property codSubContractantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodSubContractant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CorpDevizSalvatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorpDevizSalvat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CuloareAfisataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuloareAfisata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CursEuroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCursEuro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataCalculColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCalcul
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataCursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCurs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataEnergieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataEnergie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataInceputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInceput
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataInceputCalculPretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInceputCalculPret
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowChanging As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowChanged As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowDeleting As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowDeleted As DevizRowChangeEventHandler
        
    End Class
    
End Class
