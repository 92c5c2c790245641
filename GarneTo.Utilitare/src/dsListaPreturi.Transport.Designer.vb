Option Strict Off
Option Explicit On

Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UtilajDataTable
        Inherits Global.System.Data.TypedTableBase(Of UtilajRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodResursaNou = New Global.System.Data.DataColumn("codResursaNou", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodResursaNou)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodResursa)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodStructura)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTip)
            Me.columnConsumCarburant = New Global.System.Data.DataColumn("ConsumCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnConsumCarburant)
            Me.columnCod = New Global.System.Data.DataColumn("Cod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCod)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDenumire)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUM)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCantitate)
            Me.columnCantitateSporita = New Global.System.Data.DataColumn("CantitateSporita", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCantitateSporita)
            Me.columnStringCalcul = New Global.System.Data.DataColumn("StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStringCalcul)
            Me.columnPretUnitar = New Global.System.Data.DataColumn("PretUnitar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretUnitar)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMoneda)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnData)
            Me.columnFurnizor = New Global.System.Data.DataColumn("Furnizor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFurnizor)
            Me.columnPretUnitarIn = New Global.System.Data.DataColumn("PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretUnitarIn)
            Me.columnValoareIn = New Global.System.Data.DataColumn("ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnValoareIn)
            Me.columnPondere = New Global.System.Data.DataColumn("Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPondere)
            Me.columnDataSetarePret = New Global.System.Data.DataColumn("DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDataSetarePret)
            Me.columncodPartener = New Global.System.Data.DataColumn("codPartener", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodPartener)
            Me.columnPret449 = New Global.System.Data.DataColumn("Pret449", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPret449)
            Me.columnPretCarburant = New Global.System.Data.DataColumn("PretCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretCarburant)
            Me.columnMonedaCarburant = New Global.System.Data.DataColumn("MonedaCarburant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaCarburant)
            Me.columnSimbolOferta = New Global.System.Data.DataColumn("SimbolOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSimbolOferta)
            Me.columnSursaPret = New Global.System.Data.DataColumn("SursaPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSursaPret)
            Me.columnTipUtilaj = New Global.System.Data.DataColumn("TipUtilaj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTipUtilaj)
            Me.columncodSursa = New Global.System.Data.DataColumn("codSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodSursa)
            Me.columnDenumireOferta = New Global.System.Data.DataColumn("DenumireOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDenumireOferta)
            Me.columnUMOferta = New Global.System.Data.DataColumn("UMOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUMOferta)
            Me.columnCantitateRealizata = New Global.System.Data.DataColumn("CantitateRealizata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCantitateRealizata)
            Me.columnCantitateSuplimentara = New Global.System.Data.DataColumn("CantitateSuplimentara", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCantitateSuplimentara)
            Me.columnCantitateRenuntata = New Global.System.Data.DataColumn("CantitateRenuntata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCantitateRenuntata)
            Me.columnCoeficientRevizuire = New Global.System.Data.DataColumn("CoeficientRevizuire", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCoeficientRevizuire)
            Me.columnStringCalculDecontare = New Global.System.Data.DataColumn("StringCalculDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStringCalculDecontare)
            Me.columnPretUnitarDecontare = New Global.System.Data.DataColumn("PretUnitarDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretUnitarDecontare)
            Me.columnMonedaDecontare = New Global.System.Data.DataColumn("MonedaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaDecontare)
            Me.columnDataDecontare = New Global.System.Data.DataColumn("DataDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDataDecontare)
            Me.columnFurnizorDecontare = New Global.System.Data.DataColumn("FurnizorDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFurnizorDecontare)
            Me.columnPretUnitarInDecontare = New Global.System.Data.DataColumn("PretUnitarInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretUnitarInDecontare)
            Me.columnValoareInDecontare = New Global.System.Data.DataColumn("ValoareInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnValoareInDecontare)
            Me.columncodPartenerDecontare = New Global.System.Data.DataColumn("codPartenerDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodPartenerDecontare)
            Me.columnProcentActualizare = New Global.System.Data.DataColumn("ProcentActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnProcentActualizare)
            Me.columnPretUtilajNou = New Global.System.Data.DataColumn("PretUtilajNou", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretUtilajNou)
            Me.columnIndexPretReferinta = New Global.System.Data.DataColumn("IndexPretReferinta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIndexPretReferinta)
            Me.columncodPretSursa = New Global.System.Data.DataColumn("codPretSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodPretSursa)
            Me.columnProvenientaResursa = New Global.System.Data.DataColumn("ProvenientaResursa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnProvenientaResursa)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNotaSubsol)
            Me.columnPretManopera = New Global.System.Data.DataColumn("PretManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretManopera)
            Me.columnMonedaPretManopera = New Global.System.Data.DataColumn("MonedaPretManopera", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaPretManopera)
            Me.columnAlteCheltuieli = New Global.System.Data.DataColumn("AlteCheltuieli", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAlteCheltuieli)
            Me.columnMonedaAlteCheltuieli = New Global.System.Data.DataColumn("MonedaAlteCheltuieli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaAlteCheltuieli)
            Me.columnIndex3 = New Global.System.Data.DataColumn("Index3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIndex3)
            Me.columnDataSetarePretDecontare = New Global.System.Data.DataColumn("DataSetarePretDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDataSetarePretDecontare)
            Me.columncodPretSursaDecontare = New Global.System.Data.DataColumn("codPretSursaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncodPretSursaDecontare)
            Me.columnIndexPretReferintaDecontare = New Global.System.Data.DataColumn("IndexPretReferintaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIndexPretReferintaDecontare)
            Me.columnSursaPretDecontare = New Global.System.Data.DataColumn("SursaPretDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSursaPretDecontare)
            Me.columnSpor3 = New Global.System.Data.DataColumn("Spor3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSpor3)
            Me.columnPretManoperaDecontare = New Global.System.Data.DataColumn("PretManoperaDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretManoperaDecontare)
            Me.columnMonedaPretManoperaDecontare = New Global.System.Data.DataColumn("MonedaPretManoperaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaPretManoperaDecontare)
            Me.columnAlteCheltuieliDecontare = New Global.System.Data.DataColumn("AlteCheltuieliDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAlteCheltuieliDecontare)
            Me.columnMonedaAlteCheltuieliDecontare = New Global.System.Data.DataColumn("MonedaAlteCheltuieliDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaAlteCheltuieliDecontare)
            Me.columnPretCarburantDecontare = New Global.System.Data.DataColumn("PretCarburantDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPretCarburantDecontare)
            Me.columnMonedaCarburantDecontare = New Global.System.Data.DataColumn("MonedaCarburantDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMonedaCarburantDecontare)
            Me.columnConsumCarburantDecontare = New Global.System.Data.DataColumn("ConsumCarburantDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnConsumCarburantDecontare)
            Me.columnDenumireOfertaDecontare = New Global.System.Data.DataColumn("DenumireOfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDenumireOfertaDecontare)
            Me.columnSimbolOfertaDecontare = New Global.System.Data.DataColumn("SimbolOfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSimbolOfertaDecontare)
            Me.columnTipPretAfisat = New Global.System.Data.DataColumn("TipPretAfisat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTipPretAfisat)
            Me.columnUMOfertaDecontare = New Global.System.Data.DataColumn("UMOfertaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUMOfertaDecontare)
            Me.columncodResursa.AllowDBNull = false
            Me.columnCod.MaxLength = Integer.MaxValue
            Me.columnDenumire.MaxLength = Integer.MaxValue
            Me.columnDenumireAlternativa.MaxLength = Integer.MaxValue
            Me.columnUM.MaxLength = Integer.MaxValue
            Me.columnStringCalcul.MaxLength = 255
            Me.columnMoneda.MaxLength = Integer.MaxValue
            Me.columnFurnizor.MaxLength = 255
            Me.columnPretUnitarIn.Caption = "Furnizor"
            Me.columnMonedaCarburant.MaxLength = 255
            Me.columnSimbolOferta.MaxLength = 255
            Me.columnSursaPret.MaxLength = 255
            Me.columnTipUtilaj.MaxLength = 250
            Me.columnDenumireOferta.MaxLength = 255
            Me.columnUMOferta.MaxLength = 250
            Me.columnFurnizorDecontare.MaxLength = 250
            Me.columnProvenientaResursa.MaxLength = 255
            Me.columnNotaSubsol.MaxLength = 255
            Me.columnMonedaPretManopera.MaxLength = 255
            Me.columnMonedaAlteCheltuieli.MaxLength = 255
            Me.columnPretManoperaDecontare.Caption = "PretManopera"
            Me.columnMonedaPretManoperaDecontare.Caption = "MonedaPretManopera"
            Me.columnMonedaPretManoperaDecontare.MaxLength = 255
            Me.columnAlteCheltuieliDecontare.Caption = "AlteCheltuieli"
            Me.columnMonedaAlteCheltuieliDecontare.Caption = "MonedaAlteCheltuieli"
            Me.columnMonedaAlteCheltuieliDecontare.MaxLength = 255
            Me.columnMonedaCarburantDecontare.Caption = "MonedaPretCarburantDecontare"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUtilajRow() As UtilajRow
            Return CType(Me.NewRow,UtilajRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UtilajRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UtilajRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UtilajRowChanged(Me, New UtilajRowChangeEvent(CType(e.Row,UtilajRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UtilajRowChanging(Me, New UtilajRowChangeEvent(CType(e.Row,UtilajRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UtilajRowDeleted(Me, New UtilajRowChangeEvent(CType(e.Row,UtilajRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UtilajRowDeleting(Me, New UtilajRowChangeEvent(CType(e.Row,UtilajRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUtilajRow(ByVal row As UtilajRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsListaPreturi = New dsListaPreturi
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
            attribute2.FixedValue = "UtilajDataTable"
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
    Partial Public Class TransportDataTable
        Inherits Global.System.Data.TypedTableBase(Of TransportRow)
        
        Private columncodResursaNou As Global.System.Data.DataColumn
        
        Private columncodResursa As Global.System.Data.DataColumn
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columnTip As Global.System.Data.DataColumn
        
        Private columnConsumCarburant As Global.System.Data.DataColumn
        
        Private columnCod As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnDenumireAlternativa As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnCantitateSporita As Global.System.Data.DataColumn
        
        Private columnStringCalcul As Global.System.Data.DataColumn
        
        Private columnPretUnitar As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnPretUnitarIn As Global.System.Data.DataColumn
        
        Private columnValoareIn As Global.System.Data.DataColumn
        
        Private columnPondere As Global.System.Data.DataColumn
        
        Private columnDataSetarePret As Global.System.Data.DataColumn
        
        Private columnPret449 As Global.System.Data.DataColumn
        
        Private columnPretCarburant As Global.System.Data.DataColumn
        
        Private columnMonedaCarburant As Global.System.Data.DataColumn
        
        Private columnSursaPret As Global.System.Data.DataColumn
        
        Private columncodSursa As Global.System.Data.DataColumn
        
        Private columnCantitateRealizata As Global.System.Data.DataColumn
        
        Private columnCantitateSuplimentara As Global.System.Data.DataColumn
        
        Private columnCantitateRenuntata As Global.System.Data.DataColumn
        
        Private columnCoeficientRevizuire As Global.System.Data.DataColumn
        
        Private columnStringCalculDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitarDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaDecontare As Global.System.Data.DataColumn
        
        Private columnDataDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitarInDecontare As Global.System.Data.DataColumn
        
        Private columnValoareInDecontare As Global.System.Data.DataColumn
        
        Private columnProcentActualizare As Global.System.Data.DataColumn
        
        Private columnIndexPretReferinta As Global.System.Data.DataColumn
        
        Private columncodPretSursa As Global.System.Data.DataColumn
        
        Private columnProvenientaResursa As Global.System.Data.DataColumn
        
        Private columnNotaSubsol As Global.System.Data.DataColumn
        
        Private columnPretManopera As Global.System.Data.DataColumn
        
        Private columnMonedaPretManopera As Global.System.Data.DataColumn
        
        Private columnAlteCheltuieli As Global.System.Data.DataColumn
        
        Private columnDataSetarePretDecontare As Global.System.Data.DataColumn
        
        Private columnSursaPretDecontare As Global.System.Data.DataColumn
        
        Private columnIndexPretReferintaDecontare As Global.System.Data.DataColumn
        
        Private columncodPretSursaDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaAlteCheltuieli As Global.System.Data.DataColumn
        
        Private columnPretManoperaDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaPretManoperaDecontare As Global.System.Data.DataColumn
        
        Private columnAlteCheltuieliDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaAlteCheltuieliDecontare As Global.System.Data.DataColumn
        
        Private columnPretCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnConsumCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnCapacitateFraht As Global.System.Data.DataColumn
        
        Private columnPretFraht As Global.System.Data.DataColumn
        
        Private columnTipPretAfisat As Global.System.Data.DataColumn
        
        Private columnPretFrahtDecontare As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Transport"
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
        Public ReadOnly Property codResursaNouColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodResursaNou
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
        Public ReadOnly Property codStructuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodStructura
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
        Public ReadOnly Property ConsumCarburantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsumCarburant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod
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
        Public ReadOnly Property DenumireAlternativaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireAlternativa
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
        Public ReadOnly Property CantitateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantitateSporitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantitateSporita
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TransportRowChanging As TransportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TransportRowChanged As TransportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TransportRowDeleting As TransportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TransportRowDeleted As TransportRowChangeEventHandler
        
    End Class
    
End Class
