Option Strict Off
Option Explicit On

Partial Public Class dsListaPreturi
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ManoperaDataTable
        Inherits Global.System.Data.TypedTableBase(Of ManoperaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodResursaNou = MyBase.Columns("codResursaNou")
            Me.columncodResursa = MyBase.Columns("codResursa")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnConsumCarburant = MyBase.Columns("ConsumCarburant")
            Me.columnCod = MyBase.Columns("Cod")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnCantitateSporita = MyBase.Columns("CantitateSporita")
            Me.columnPretUnitar = MyBase.Columns("PretUnitar")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnData = MyBase.Columns("Data")
            Me.columnDataSetarePret = MyBase.Columns("DataSetarePret")
            Me.columnPretUnitarIn = MyBase.Columns("PretUnitarIn")
            Me.columnValoareIn = MyBase.Columns("ValoareIn")
            Me.columnPondere = MyBase.Columns("Pondere")
            Me.columncodGrup1 = MyBase.Columns("codGrup1")
            Me.columnDenumireGrup1 = MyBase.Columns("DenumireGrup1")
            Me.columncodGrup2 = MyBase.Columns("codGrup2")
            Me.columnDenumireGrup2 = MyBase.Columns("DenumireGrup2")
            Me.columnPret449 = MyBase.Columns("Pret449")
            Me.columnSursaPret = MyBase.Columns("SursaPret")
            Me.columncodSursa = MyBase.Columns("codSursa")
            Me.columnCantitateRealizata = MyBase.Columns("CantitateRealizata")
            Me.columnCantitateSuplimentara = MyBase.Columns("CantitateSuplimentara")
            Me.columnCantitateRenuntata = MyBase.Columns("CantitateRenuntata")
            Me.columnCoeficientRevizuire = MyBase.Columns("CoeficientRevizuire")
            Me.columnPretUnitarDecontare = MyBase.Columns("PretUnitarDecontare")
            Me.columnMonedaDecontare = MyBase.Columns("MonedaDecontare")
            Me.columnDataDecontare = MyBase.Columns("DataDecontare")
            Me.columnPretUnitarInDecontare = MyBase.Columns("PretUnitarInDecontare")
            Me.columnValoareInDecontare = MyBase.Columns("ValoareInDecontare")
            Me.columnProcentActualizare = MyBase.Columns("ProcentActualizare")
            Me.columnPretManoperaNou = MyBase.Columns("PretManoperaNou")
            Me.columnIndexPretReferinta = MyBase.Columns("IndexPretReferinta")
            Me.columnProvenientaResursa = MyBase.Columns("ProvenientaResursa")
            Me.columncodBazaPret = MyBase.Columns("codBazaPret")
            Me.columnNotaSubsol = MyBase.Columns("NotaSubsol")
            Me.columnIndex2 = MyBase.Columns("Index2")
            Me.columnDataSetarePretDecontare = MyBase.Columns("DataSetarePretDecontare")
            Me.columnSursaPretDecontare = MyBase.Columns("SursaPretDecontare")
            Me.columnIndexPretReferintaDecontare = MyBase.Columns("IndexPretReferintaDecontare")
            Me.columncodPretSursaDecontare = MyBase.Columns("codPretSursaDecontare")
            Me.columnTipPretAfisat = MyBase.Columns("TipPretAfisat")
            Me.columnSpor2 = MyBase.Columns("Spor2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodResursaNou = New Global.System.Data.DataColumn("codResursaNou", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursaNou)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursa)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnConsumCarburant = New Global.System.Data.DataColumn("ConsumCarburant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsumCarburant)
            Me.columnCod = New Global.System.Data.DataColumn("Cod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnCantitateSporita = New Global.System.Data.DataColumn("CantitateSporita", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateSporita)
            Me.columnPretUnitar = New Global.System.Data.DataColumn("PretUnitar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitar)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnDataSetarePret = New Global.System.Data.DataColumn("DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSetarePret)
            Me.columnPretUnitarIn = New Global.System.Data.DataColumn("PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarIn)
            Me.columnValoareIn = New Global.System.Data.DataColumn("ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIn)
            Me.columnPondere = New Global.System.Data.DataColumn("Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPondere)
            Me.columncodGrup1 = New Global.System.Data.DataColumn("codGrup1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup1)
            Me.columnDenumireGrup1 = New Global.System.Data.DataColumn("DenumireGrup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1)
            Me.columncodGrup2 = New Global.System.Data.DataColumn("codGrup2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodGrup2)
            Me.columnDenumireGrup2 = New Global.System.Data.DataColumn("DenumireGrup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup2)
            Me.columnPret449 = New Global.System.Data.DataColumn("Pret449", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret449)
            Me.columnSursaPret = New Global.System.Data.DataColumn("SursaPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursaPret)
            Me.columncodSursa = New Global.System.Data.DataColumn("codSursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodSursa)
            Me.columnCantitateRealizata = New Global.System.Data.DataColumn("CantitateRealizata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateRealizata)
            Me.columnCantitateSuplimentara = New Global.System.Data.DataColumn("CantitateSuplimentara", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateSuplimentara)
            Me.columnCantitateRenuntata = New Global.System.Data.DataColumn("CantitateRenuntata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateRenuntata)
            Me.columnCoeficientRevizuire = New Global.System.Data.DataColumn("CoeficientRevizuire", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoeficientRevizuire)
            Me.columnPretUnitarDecontare = New Global.System.Data.DataColumn("PretUnitarDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarDecontare)
            Me.columnMonedaDecontare = New Global.System.Data.DataColumn("MonedaDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaDecontare)
            Me.columnDataDecontare = New Global.System.Data.DataColumn("DataDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDecontare)
            Me.columnPretUnitarInDecontare = New Global.System.Data.DataColumn("PretUnitarInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarInDecontare)
            Me.columnValoareInDecontare = New Global.System.Data.DataColumn("ValoareInDecontare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareInDecontare)
            Me.columnProcentActualizare = New Global.System.Data.DataColumn("ProcentActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentActualizare)
            Me.columnPretManoperaNou = New Global.System.Data.DataColumn("PretManoperaNou", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManoperaNou)
            Me.columnIndexPretReferinta = New Global.System.Data.DataColumn("IndexPretReferinta", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexPretReferinta)
            Me.columnProvenientaResursa = New Global.System.Data.DataColumn("ProvenientaResursa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvenientaResursa)
            Me.columncodBazaPret = New Global.System.Data.DataColumn("codBazaPret", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodBazaPret)
            Me.columnNotaSubsol = New Global.System.Data.DataColumn("NotaSubsol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotaSubsol)
            Me.columnIndex2 = New Global.System.Data.DataColumn("Index2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex2)
            Me.columnDataSetarePretDecontare = New Global.System.Data.DataColumn("DataSetarePretDecontare", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSetarePretDecontare)
            Me.columnSursaPretDecontare = New Global.System.Data.DataColumn("SursaPretDecontare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursaPretDecontare)
            Me.columnIndexPretReferintaDecontare = New Global.System.Data.DataColumn("IndexPretReferintaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexPretReferintaDecontare)
            Me.columncodPretSursaDecontare = New Global.System.Data.DataColumn("codPretSursaDecontare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretSursaDecontare)
            Me.columnTipPretAfisat = New Global.System.Data.DataColumn("TipPretAfisat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipPretAfisat)
            Me.columnSpor2 = New Global.System.Data.DataColumn("Spor2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpor2)
            Me.columncodResursa.AllowDBNull = false
            Me.columnCod.MaxLength = 2147483647
            Me.columnDenumire.MaxLength = 2147483647
            Me.columnDenumireAlternativa.MaxLength = 2147483647
            Me.columnUM.MaxLength = 2147483647
            Me.columnMoneda.MaxLength = 2147483647
            Me.columnDenumireGrup1.MaxLength = 255
            Me.columnDenumireGrup2.MaxLength = 255
            Me.columnSursaPret.MaxLength = 255
            Me.columnProvenientaResursa.MaxLength = 255
            Me.columnNotaSubsol.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewManoperaRow() As ManoperaRow
            Return CType(Me.NewRow,ManoperaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ManoperaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ManoperaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ManoperaRowChangedEvent) Is Nothing) Then
                RaiseEvent ManoperaRowChanged(Me, New ManoperaRowChangeEvent(CType(e.Row,ManoperaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ManoperaRowChangingEvent) Is Nothing) Then
                RaiseEvent ManoperaRowChanging(Me, New ManoperaRowChangeEvent(CType(e.Row,ManoperaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ManoperaRowDeletedEvent) Is Nothing) Then
                RaiseEvent ManoperaRowDeleted(Me, New ManoperaRowChangeEvent(CType(e.Row,ManoperaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ManoperaRowDeletingEvent) Is Nothing) Then
                RaiseEvent ManoperaRowDeleting(Me, New ManoperaRowChangeEvent(CType(e.Row,ManoperaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveManoperaRow(ByVal row As ManoperaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsListaPreturi = New dsListaPreturi()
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
            attribute2.FixedValue = "ManoperaDataTable"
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
    Partial Public Class UtilajDataTable
        Inherits Global.System.Data.TypedTableBase(Of UtilajRow)
        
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
        
        Private columnFurnizor As Global.System.Data.DataColumn
        
        Private columnPretUnitarIn As Global.System.Data.DataColumn
        
        Private columnValoareIn As Global.System.Data.DataColumn
        
        Private columnPondere As Global.System.Data.DataColumn
        
        Private columnDataSetarePret As Global.System.Data.DataColumn
        
        Private columncodPartener As Global.System.Data.DataColumn
        
        Private columnPret449 As Global.System.Data.DataColumn
        
        Private columnPretCarburant As Global.System.Data.DataColumn
        
        Private columnMonedaCarburant As Global.System.Data.DataColumn
        
        Private columnSimbolOferta As Global.System.Data.DataColumn
        
        Private columnSursaPret As Global.System.Data.DataColumn
        
        Private columnTipUtilaj As Global.System.Data.DataColumn
        
        Private columncodSursa As Global.System.Data.DataColumn
        
        Private columnDenumireOferta As Global.System.Data.DataColumn
        
        Private columnUMOferta As Global.System.Data.DataColumn
        
        Private columnCantitateRealizata As Global.System.Data.DataColumn
        
        Private columnCantitateSuplimentara As Global.System.Data.DataColumn
        
        Private columnCantitateRenuntata As Global.System.Data.DataColumn
        
        Private columnCoeficientRevizuire As Global.System.Data.DataColumn
        
        Private columnStringCalculDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitarDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaDecontare As Global.System.Data.DataColumn
        
        Private columnDataDecontare As Global.System.Data.DataColumn
        
        Private columnFurnizorDecontare As Global.System.Data.DataColumn
        
        Private columnPretUnitarInDecontare As Global.System.Data.DataColumn
        
        Private columnValoareInDecontare As Global.System.Data.DataColumn
        
        Private columncodPartenerDecontare As Global.System.Data.DataColumn
        
        Private columnProcentActualizare As Global.System.Data.DataColumn
        
        Private columnPretUtilajNou As Global.System.Data.DataColumn
        
        Private columnIndexPretReferinta As Global.System.Data.DataColumn
        
        Private columncodPretSursa As Global.System.Data.DataColumn
        
        Private columnProvenientaResursa As Global.System.Data.DataColumn
        
        Private columnNotaSubsol As Global.System.Data.DataColumn
        
        Private columnPretManopera As Global.System.Data.DataColumn
        
        Private columnMonedaPretManopera As Global.System.Data.DataColumn
        
        Private columnAlteCheltuieli As Global.System.Data.DataColumn
        
        Private columnMonedaAlteCheltuieli As Global.System.Data.DataColumn
        
        Private columnIndex3 As Global.System.Data.DataColumn
        
        Private columnDataSetarePretDecontare As Global.System.Data.DataColumn
        
        Private columncodPretSursaDecontare As Global.System.Data.DataColumn
        
        Private columnIndexPretReferintaDecontare As Global.System.Data.DataColumn
        
        Private columnSursaPretDecontare As Global.System.Data.DataColumn
        
        Private columnSpor3 As Global.System.Data.DataColumn
        
        Private columnPretManoperaDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaPretManoperaDecontare As Global.System.Data.DataColumn
        
        Private columnAlteCheltuieliDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaAlteCheltuieliDecontare As Global.System.Data.DataColumn
        
        Private columnPretCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnMonedaCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnConsumCarburantDecontare As Global.System.Data.DataColumn
        
        Private columnDenumireOfertaDecontare As Global.System.Data.DataColumn
        
        Private columnSimbolOfertaDecontare As Global.System.Data.DataColumn
        
        Private columnTipPretAfisat As Global.System.Data.DataColumn
        
        Private columnUMOfertaDecontare As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Utilaj"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StringCalculColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStringCalcul
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PretUnitarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPretUnitar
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
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FurnizorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurnizor
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Event UtilajRowChanging As UtilajRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Event UtilajRowChanged As UtilajRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Event UtilajRowDeleting As UtilajRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Event UtilajRowDeleted As UtilajRowChangeEventHandler
        
    End Class
    
End Class
