Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsMeniuInvestitii
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizeSituatiiPlataDataTable
        Inherits Global.System.Data.TypedTableBase(Of DevizeSituatiiPlataRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodParinte = MyBase.Columns("codParinte")
            Me.columncodStructuraDecont = MyBase.Columns("codStructuraDecont")
            Me.columnNrCrt = MyBase.Columns("NrCrt")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnculoareFont = MyBase.Columns("culoareFont")
            Me.columnDevizeOfertate = MyBase.Columns("DevizeOfertate")
            Me.columnAtasatDecont = MyBase.Columns("AtasatDecont")
            Me.columnRecapitulatiaDeviz = MyBase.Columns("RecapitulatiaDeviz")
            Me.columnTVADeviz = MyBase.Columns("TVADeviz")
            Me.columnCursEuroDeviz = MyBase.Columns("CursEuroDeviz")
            Me.columnDataCursDeviz = MyBase.Columns("DataCursDeviz")
            Me.columnSchimbatRecapitulatiaDecont = MyBase.Columns("SchimbatRecapitulatiaDecont")
            Me.columnRecapitulatiaDecont = MyBase.Columns("RecapitulatiaDecont")
            Me.columnTVADecont = MyBase.Columns("TVADecont")
            Me.columnCursEuroDecont = MyBase.Columns("CursEuroDecont")
            Me.columnDataCursDecont = MyBase.Columns("DataCursDecont")
            Me.columnTipActualizare = MyBase.Columns("TipActualizare")
            Me.columnOfertat = MyBase.Columns("Ofertat")
            Me.columnRenuntatAnterior = MyBase.Columns("RenuntatAnterior")
            Me.columnProcentRenuntatAnterior = MyBase.Columns("ProcentRenuntatAnterior")
            Me.columnRenuntat = MyBase.Columns("Renuntat")
            Me.columnProcentRenuntat = MyBase.Columns("ProcentRenuntat")
            Me.columnRealizatAnterior = MyBase.Columns("RealizatAnterior")
            Me.columnProcentRealizatAnterior = MyBase.Columns("ProcentRealizatAnterior")
            Me.columnRealizat = MyBase.Columns("Realizat")
            Me.columnProcentRealizat = MyBase.Columns("ProcentRealizat")
            Me.columnAdaugat = MyBase.Columns("Adaugat")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnProcentRest = MyBase.Columns("ProcentRest")
            Me.columnRestEstimat = MyBase.Columns("RestEstimat")
            Me.columnProcentRestEstimat = MyBase.Columns("ProcentRestEstimat")
            Me.columnRealizatEstimat = MyBase.Columns("RealizatEstimat")
            Me.columnProcentRealizatEstimat = MyBase.Columns("ProcentRealizatEstimat")
            Me.columnRealizatRest = MyBase.Columns("RealizatRest")
            Me.columnRealizatDeloc = MyBase.Columns("RealizatDeloc")
            Me.columnTipDecont = MyBase.Columns("TipDecont")
            Me.columncodRecapitulatieDecont = MyBase.Columns("codRecapitulatieDecont")
            Me.columncodRecapitulatieDeviz = MyBase.Columns("codRecapitulatieDeviz")
            Me.columnAltiParametriiDecont = MyBase.Columns("AltiParametriiDecont")
            Me.columnNecesarSetareCantitatiDecontateArticol = MyBase.Columns("NecesarSetareCantitatiDecontateArticol")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columncodParinte = New Global.System.Data.DataColumn("codParinte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodParinte)
            Me.columncodStructuraDecont = New Global.System.Data.DataColumn("codStructuraDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructuraDecont)
            Me.columnNrCrt = New Global.System.Data.DataColumn("NrCrt", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNrCrt)
            Me.columnNivel = New Global.System.Data.DataColumn("Nivel", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivel)
            Me.columnculoareFont = New Global.System.Data.DataColumn("culoareFont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnculoareFont)
            Me.columnDevizeOfertate = New Global.System.Data.DataColumn("DevizeOfertate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDevizeOfertate)
            Me.columnAtasatDecont = New Global.System.Data.DataColumn("AtasatDecont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtasatDecont)
            Me.columnRecapitulatiaDeviz = New Global.System.Data.DataColumn("RecapitulatiaDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitulatiaDeviz)
            Me.columnTVADeviz = New Global.System.Data.DataColumn("TVADeviz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVADeviz)
            Me.columnCursEuroDeviz = New Global.System.Data.DataColumn("CursEuroDeviz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroDeviz)
            Me.columnDataCursDeviz = New Global.System.Data.DataColumn("DataCursDeviz", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCursDeviz)
            Me.columnSchimbatRecapitulatiaDecont = New Global.System.Data.DataColumn("SchimbatRecapitulatiaDecont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchimbatRecapitulatiaDecont)
            Me.columnRecapitulatiaDecont = New Global.System.Data.DataColumn("RecapitulatiaDecont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitulatiaDecont)
            Me.columnTVADecont = New Global.System.Data.DataColumn("TVADecont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVADecont)
            Me.columnCursEuroDecont = New Global.System.Data.DataColumn("CursEuroDecont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroDecont)
            Me.columnDataCursDecont = New Global.System.Data.DataColumn("DataCursDecont", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCursDecont)
            Me.columnTipActualizare = New Global.System.Data.DataColumn("TipActualizare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipActualizare)
            Me.columnOfertat = New Global.System.Data.DataColumn("Ofertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertat)
            Me.columnRenuntatAnterior = New Global.System.Data.DataColumn("RenuntatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnterior)
            Me.columnProcentRenuntatAnterior = New Global.System.Data.DataColumn("ProcentRenuntatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRenuntatAnterior)
            Me.columnRenuntat = New Global.System.Data.DataColumn("Renuntat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat)
            Me.columnProcentRenuntat = New Global.System.Data.DataColumn("ProcentRenuntat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRenuntat)
            Me.columnRealizatAnterior = New Global.System.Data.DataColumn("RealizatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnterior)
            Me.columnProcentRealizatAnterior = New Global.System.Data.DataColumn("ProcentRealizatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRealizatAnterior)
            Me.columnRealizat = New Global.System.Data.DataColumn("Realizat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat)
            Me.columnProcentRealizat = New Global.System.Data.DataColumn("ProcentRealizat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRealizat)
            Me.columnAdaugat = New Global.System.Data.DataColumn("Adaugat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdaugat)
            Me.columnRest = New Global.System.Data.DataColumn("Rest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRest)
            Me.columnProcentRest = New Global.System.Data.DataColumn("ProcentRest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRest)
            Me.columnRestEstimat = New Global.System.Data.DataColumn("RestEstimat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRestEstimat)
            Me.columnProcentRestEstimat = New Global.System.Data.DataColumn("ProcentRestEstimat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRestEstimat)
            Me.columnRealizatEstimat = New Global.System.Data.DataColumn("RealizatEstimat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatEstimat)
            Me.columnProcentRealizatEstimat = New Global.System.Data.DataColumn("ProcentRealizatEstimat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcentRealizatEstimat)
            Me.columnRealizatRest = New Global.System.Data.DataColumn("RealizatRest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatRest)
            Me.columnRealizatDeloc = New Global.System.Data.DataColumn("RealizatDeloc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatDeloc)
            Me.columnTipDecont = New Global.System.Data.DataColumn("TipDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipDecont)
            Me.columncodRecapitulatieDecont = New Global.System.Data.DataColumn("codRecapitulatieDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatieDecont)
            Me.columncodRecapitulatieDeviz = New Global.System.Data.DataColumn("codRecapitulatieDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatieDeviz)
            Me.columnAltiParametriiDecont = New Global.System.Data.DataColumn("AltiParametriiDecont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltiParametriiDecont)
            Me.columnNecesarSetareCantitatiDecontateArticol = New Global.System.Data.DataColumn("NecesarSetareCantitatiDecontateArticol", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNecesarSetareCantitatiDecontateArticol)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodStructura}, true))
            Me.columncodStructura.AllowDBNull = false
            Me.columncodStructura.Unique = true
            Me.columncodStructuraDecont.Caption = "codParinte"
            Me.columnAtasatDecont.Caption = ""
            Me.columnRecapitulatiaDeviz.Caption = "Recapitulatie Deviz"
            Me.columnTVADeviz.Caption = "TVA Deviz"
            Me.columnCursEuroDeviz.Caption = "Curs Euro Deviz"
            Me.columnDataCursDeviz.Caption = "Data Curs Deviz"
            Me.columnRecapitulatiaDecont.Caption = "Recapitulatia Decont"
            Me.columnTVADecont.Caption = "TVA Decont"
            Me.columnCursEuroDecont.Caption = "Curs Euro Decont"
            Me.columnDataCursDecont.Caption = "Data Curs Decont"
            Me.columnTipActualizare.Caption = "Tip Actualizare"
            Me.columnProcentRenuntatAnterior.Caption = "RenuntatAnterior"
            Me.columnProcentRenuntat.Caption = "Renuntat"
            Me.columnProcentRealizatAnterior.Caption = "RealizatAnterior"
            Me.columnProcentRealizat.Caption = "Realizat"
            Me.columnProcentRest.Caption = "Realizat"
            Me.columnProcentRealizatEstimat.Caption = "Realizat Procentual"
            Me.columnRealizatRest.Caption = "Realizat Rest"
            Me.columnRealizatDeloc.Caption = "Realizat Deloc"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDevizeSituatiiPlataRow() As DevizeSituatiiPlataRow
            Return CType(Me.NewRow,DevizeSituatiiPlataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DevizeSituatiiPlataRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DevizeSituatiiPlataRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DevizeSituatiiPlataRowChangedEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowChanged(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DevizeSituatiiPlataRowChangingEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowChanging(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DevizeSituatiiPlataRowDeletedEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowDeleted(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DevizeSituatiiPlataRowDeletingEvent) Is Nothing) Then
                RaiseEvent DevizeSituatiiPlataRowDeleting(Me, New DevizeSituatiiPlataRowChangeEvent(CType(e.Row,DevizeSituatiiPlataRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDevizeSituatiiPlataRow(ByVal row As DevizeSituatiiPlataRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMeniuInvestitii = New dsMeniuInvestitii()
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
            attribute2.FixedValue = "DevizeSituatiiPlataDataTable"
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
    Partial Public Class CeluleSelectateDataTable
        Inherits Global.System.Data.TypedTableBase(Of CeluleSelectateRow)
        
        Private columncodStructura As Global.System.Data.DataColumn
        
        Private columnrowIndex As Global.System.Data.DataColumn
        
        Private columnNivel As Global.System.Data.DataColumn
        
        Private columnColoana As Global.System.Data.DataColumn
        
        Private columnLevel As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CeluleSelectate"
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
        Public ReadOnly Property codStructuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodStructura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rowIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrowIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NivelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNivel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ColoanaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColoana
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevel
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CeluleSelectateRow
            Get
                Return CType(Me.Rows(index),CeluleSelectateRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CeluleSelectateRowChanging As CeluleSelectateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CeluleSelectateRowChanged As CeluleSelectateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CeluleSelectateRowDeleting As CeluleSelectateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CeluleSelectateRowDeleted As CeluleSelectateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCeluleSelectateRow(ByVal row As CeluleSelectateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCeluleSelectateRow(ByVal codStructura As Long, ByVal rowIndex As Integer, ByVal Nivel As Long, ByVal Coloana As String, ByVal Level As Integer) As CeluleSelectateRow
            Dim rowCeluleSelectateRow As CeluleSelectateRow = CType(Me.NewRow,CeluleSelectateRow)
            Dim columnValuesArray() As Object = New Object() {codStructura, rowIndex, Nivel, Coloana, Level}
            rowCeluleSelectateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCeluleSelectateRow)
            Return rowCeluleSelectateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodStructura(ByVal codStructura As Long) As CeluleSelectateRow
            Return CType(Me.Rows.Find(New Object() {codStructura}),CeluleSelectateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CeluleSelectateDataTable = CType(MyBase.Clone,CeluleSelectateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CeluleSelectateDataTable()
        End Function
        
    End Class
    
End Class
