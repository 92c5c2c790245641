Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet

    Partial Public Class MaterialDataTable
        Inherits Global.System.Data.TypedTableBase(Of MaterialRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnSelectat = New Global.System.Data.DataColumn("Selectat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectat)
            Me.columnDeSters = New Global.System.Data.DataColumn("DeSters", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeSters)
            Me.columnNumarResurse = New Global.System.Data.DataColumn("NumarResurse", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumarResurse)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumireAlternativa = New Global.System.Data.DataColumn("DenumireAlternativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireAlternativa)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnDenumireGrup1Oferta = New Global.System.Data.DataColumn("DenumireGrup1Oferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireGrup1Oferta)
            Me.columnResursaTransportataSantier = New Global.System.Data.DataColumn("ResursaTransportataSantier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResursaTransportataSantier)
            Me.columnSemnificativ = New Global.System.Data.DataColumn("Semnificativ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSemnificativ)
            Me.columnCantitateFaraSpor = New Global.System.Data.DataColumn("CantitateFaraSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateFaraSpor)
            Me.columnSporConsum = New Global.System.Data.DataColumn("SporConsum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporConsum)
            Me.columnCantitateCuSpor = New Global.System.Data.DataColumn("CantitateCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateCuSpor)
            Me.columnSursaPret = New Global.System.Data.DataColumn("SursaPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSursaPret)
            Me.columnDataPretManual = New Global.System.Data.DataColumn("DataPretManual", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPretManual)
            Me.columnDataSetarePret = New Global.System.Data.DataColumn("DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSetarePret)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnSporPret = New Global.System.Data.DataColumn("SporPret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporPret)
            Me.columnPretCuSpor = New Global.System.Data.DataColumn("PretCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretCuSpor)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnCursEuro = New Global.System.Data.DataColumn("CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuro)
            Me.columnDataPret = New Global.System.Data.DataColumn("DataPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPret)
            Me.columnDenumirePartener = New Global.System.Data.DataColumn("DenumirePartener", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumirePartener)
            Me.columnPretUnitarIn = New Global.System.Data.DataColumn("PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarIn)
            Me.columnPretUnitarIn_BP = New Global.System.Data.DataColumn("PretUnitarIn_BP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarIn_BP)
            Me.columnValoareIn = New Global.System.Data.DataColumn("ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIn)
            Me.columnPondere = New Global.System.Data.DataColumn("Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPondere)
            Me.columnOfertare_TotalOfertat = New Global.System.Data.DataColumn("Ofertare_TotalOfertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_TotalOfertat)
            Me.columnOfertare_Semnificativ = New Global.System.Data.DataColumn("Ofertare_Semnificativ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_Semnificativ)
            Me.columnOfertare_SursaPret = New Global.System.Data.DataColumn("Ofertare_SursaPret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_SursaPret)
            Me.columnOfertare_DataSetarePret = New Global.System.Data.DataColumn("Ofertare_DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_DataSetarePret)
            Me.columnOfertare_Pret = New Global.System.Data.DataColumn("Ofertare_Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_Pret)
            Me.columnOfertare_SporPret = New Global.System.Data.DataColumn("Ofertare_SporPret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_SporPret)
            Me.columnOfertare_PretCuSpor = New Global.System.Data.DataColumn("Ofertare_PretCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_PretCuSpor)
            Me.columnOfertare_Moneda = New Global.System.Data.DataColumn("Ofertare_Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_Moneda)
            Me.columnOfertare_CursEuro = New Global.System.Data.DataColumn("Ofertare_CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_CursEuro)
            Me.columnOfertare_DataPret = New Global.System.Data.DataColumn("Ofertare_DataPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_DataPret)
            Me.columnOfertare_DenumirePartener = New Global.System.Data.DataColumn("Ofertare_DenumirePartener", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_DenumirePartener)
            Me.columnOfertare_PretUnitarIn = New Global.System.Data.DataColumn("Ofertare_PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_PretUnitarIn)
            Me.columnOfertare_ValoareIn = New Global.System.Data.DataColumn("Ofertare_ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_ValoareIn)
            Me.columnOfertare_Pondere = New Global.System.Data.DataColumn("Ofertare_Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_Pondere)
            Me.columnTotalOfertat = New Global.System.Data.DataColumn("TotalOfertat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOfertat)
            Me.columnRenuntatAnterior = New Global.System.Data.DataColumn("RenuntatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntatAnterior)
            Me.columnRenuntat = New Global.System.Data.DataColumn("Renuntat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenuntat)
            Me.columnRealizatAnterior = New Global.System.Data.DataColumn("RealizatAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatAnterior)
            Me.columnRealizat = New Global.System.Data.DataColumn("Realizat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat)
            Me.columnRest = New Global.System.Data.DataColumn("Rest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRest)
            Me.columnTotalAdaugat = New Global.System.Data.DataColumn("TotalAdaugat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalAdaugat)
            Me.columnDecontare_DataSetarePret = New Global.System.Data.DataColumn("Decontare_DataSetarePret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DataSetarePret)
            Me.columnDecontare_PretOfertare = New Global.System.Data.DataColumn("Decontare_PretOfertare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretOfertare)
            Me.columnDecontare_Pret = New Global.System.Data.DataColumn("Decontare_Pret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_Pret)
            Me.columnDecontare_SporPret = New Global.System.Data.DataColumn("Decontare_SporPret", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_SporPret)
            Me.columnDecontare_PretCuSpor = New Global.System.Data.DataColumn("Decontare_PretCuSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretCuSpor)
            Me.columnDecontare_Moneda = New Global.System.Data.DataColumn("Decontare_Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_Moneda)
            Me.columnDecontare_CursEuro = New Global.System.Data.DataColumn("Decontare_CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_CursEuro)
            Me.columnDecontare_DataPret = New Global.System.Data.DataColumn("Decontare_DataPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DataPret)
            Me.columnDecontare_codGrup1 = New Global.System.Data.DataColumn("Decontare_codGrup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_codGrup1)
            Me.columnDecontare_DenumireGrup1 = New Global.System.Data.DataColumn("Decontare_DenumireGrup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DenumireGrup1)
            Me.columnDecontare_IndiceTotalOferta = New Global.System.Data.DataColumn("Decontare_IndiceTotalOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceTotalOferta)
            Me.columnDecontare_IndiceCAENOferta = New Global.System.Data.DataColumn("Decontare_IndiceCAENOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceCAENOferta)
            Me.columnDecontare_IndiceTotalDecont = New Global.System.Data.DataColumn("Decontare_IndiceTotalDecont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceTotalDecont)
            Me.columnDecontare_IndiceCAENDecont = New Global.System.Data.DataColumn("Decontare_IndiceCAENDecont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceCAENDecont)
            Me.columnDecontare_IndiceActualizareCAEN = New Global.System.Data.DataColumn("Decontare_IndiceActualizareCAEN", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceActualizareCAEN)
            Me.columnDecontare_DenumirePartener = New Global.System.Data.DataColumn("Decontare_DenumirePartener", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_DenumirePartener)
            Me.columnDecontare_PretUnitarIn = New Global.System.Data.DataColumn("Decontare_PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretUnitarIn)
            Me.columnDecontare_ValoareIn = New Global.System.Data.DataColumn("Decontare_ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_ValoareIn)
            Me.columnDecontare_Pondere = New Global.System.Data.DataColumn("Decontare_Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_Pondere)
            Me.columnDecontare_IndiceActualizare = New Global.System.Data.DataColumn("Decontare_IndiceActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceActualizare)
            Me.columnSelectat.Caption = ""
            Me.columnSelectat.DefaultValue = CType(false, Boolean)
            Me.columnDeSters.Caption = ""
            Me.columnDeSters.DefaultValue = CType(false, Boolean)
            Me.columnNumarResurse.Caption = ""
            Me.columnSimbol.Caption = ""
            Me.columnDenumireAlternativa.Caption = ""
            Me.columnUM.Caption = ""
            Me.columnDenumireGrup1Oferta.Caption = ""
            Me.columnResursaTransportataSantier.Caption = ""
            Me.columnSemnificativ.Caption = ""
            Me.columnCantitateFaraSpor.Caption = ""
            Me.columnSporConsum.Caption = ""
            Me.columnCantitateCuSpor.Caption = ""
            Me.columnSursaPret.Caption = ""
            Me.columnDataPretManual.Caption = ""
            Me.columnDataSetarePret.Caption = ""
            Me.columnPret.Caption = ""
            Me.columnSporPret.Caption = ""
            Me.columnPretCuSpor.Caption = ""
            Me.columnMoneda.Caption = ""
            Me.columnCursEuro.Caption = ""
            Me.columnDataPret.Caption = ""
            Me.columnDenumirePartener.Caption = ""
            Me.columnPretUnitarIn.Caption = ""
            Me.columnPretUnitarIn_BP.Caption = ""
            Me.columnValoareIn.Caption = ""
            Me.columnPondere.Caption = ""
            Me.columnOfertare_TotalOfertat.Caption = ""
            Me.columnOfertare_Semnificativ.Caption = ""
            Me.columnOfertare_SursaPret.Caption = ""
            Me.columnOfertare_DataSetarePret.Caption = ""
            Me.columnOfertare_Pret.Caption = ""
            Me.columnOfertare_SporPret.Caption = ""
            Me.columnOfertare_PretCuSpor.Caption = ""
            Me.columnOfertare_Moneda.Caption = ""
            Me.columnOfertare_CursEuro.Caption = ""
            Me.columnOfertare_DataPret.Caption = ""
            Me.columnOfertare_DenumirePartener.Caption = ""
            Me.columnOfertare_PretUnitarIn.Caption = ""
            Me.columnOfertare_ValoareIn.Caption = ""
            Me.columnOfertare_Pondere.Caption = ""
            Me.columnTotalOfertat.Caption = ""
            Me.columnRenuntatAnterior.Caption = ""
            Me.columnRenuntat.Caption = ""
            Me.columnRealizatAnterior.Caption = ""
            Me.columnRealizat.Caption = ""
            Me.columnRest.Caption = ""
            Me.columnTotalAdaugat.Caption = ""
            Me.columnDecontare_DataSetarePret.Caption = ""
            Me.columnDecontare_Pret.Caption = ""
            Me.columnDecontare_SporPret.Caption = ""
            Me.columnDecontare_PretCuSpor.Caption = ""
            Me.columnDecontare_Moneda.Caption = ""
            Me.columnDecontare_CursEuro.Caption = ""
            Me.columnDecontare_DataPret.Caption = ""
            Me.columnDecontare_codGrup1.Caption = ""
            Me.columnDecontare_DenumireGrup1.Caption = ""
            Me.columnDecontare_IndiceTotalOferta.Caption = ""
            Me.columnDecontare_IndiceCAENOferta.Caption = ""
            Me.columnDecontare_IndiceTotalDecont.Caption = ""
            Me.columnDecontare_IndiceCAENDecont.Caption = ""
            Me.columnDecontare_IndiceActualizareCAEN.Caption = ""
            Me.columnDecontare_DenumirePartener.Caption = ""
            Me.columnDecontare_PretUnitarIn.Caption = ""
            Me.columnDecontare_ValoareIn.Caption = ""
            Me.columnDecontare_Pondere.Caption = ""
            Me.columnDecontare_IndiceActualizare.Caption = ""
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewMaterialRow() As MaterialRow
            Return CType(Me.NewRow, MaterialRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MaterialRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MaterialRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MaterialRowChangedEvent) Is Nothing) Then
                RaiseEvent MaterialRowChanged(Me, New MaterialRowChangeEvent(CType(e.Row, MaterialRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MaterialRowChangingEvent) Is Nothing) Then
                RaiseEvent MaterialRowChanging(Me, New MaterialRowChangeEvent(CType(e.Row, MaterialRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MaterialRowDeletedEvent) Is Nothing) Then
                RaiseEvent MaterialRowDeleted(Me, New MaterialRowChangeEvent(CType(e.Row, MaterialRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MaterialRowDeletingEvent) Is Nothing) Then
                RaiseEvent MaterialRowDeleting(Me, New MaterialRowChangeEvent(CType(e.Row, MaterialRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveMaterialRow(ByVal row As MaterialRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsLista_2012 = New dsLista_2012()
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
            attribute2.FixedValue = "MaterialDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function

        Private Sub MaterialDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.ResursaTransportataSantierColumn.ColumnName) Then
            End If
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class MeniuListaResDataTable
        Inherits Global.System.Data.TypedTableBase(Of MeniuListaResRow)

        Private columnPozitie As Global.System.Data.DataColumn

        Private columnDenumireColoana As Global.System.Data.DataColumn

        Private columnGrupColoane As Global.System.Data.DataColumn

        Private columnAgregare As Global.System.Data.DataColumn

        Private columnSalvare As Global.System.Data.DataColumn

        Private columnPozitieExpresie As Global.System.Data.DataColumn

        Private columnColoanaBazaDate As Global.System.Data.DataColumn

        Private columnDataPropertyName As Global.System.Data.DataColumn

        Private columnFormat As Global.System.Data.DataColumn

        Private columnText As Global.System.Data.DataColumn

        Private columnOferta As Global.System.Data.DataColumn

        Private columnNeactualizat As Global.System.Data.DataColumn

        Private columnActualizatCAEN As Global.System.Data.DataColumn

        Private columnActualizatPolinomial As Global.System.Data.DataColumn

        Private columnActualizatEuro As Global.System.Data.DataColumn

        Private columnAchizitie As Global.System.Data.DataColumn

        Private columnVizibilConfigurareStandard As Global.System.Data.DataColumn

        Private columnVizibilConfigurareUtilizator As Global.System.Data.DataColumn

        Private columnPozitieConfigurareStandard As Global.System.Data.DataColumn

        Private columnPozitieConfigurareUtilizator As Global.System.Data.DataColumn

        Private columnSelectatGrid As Global.System.Data.DataColumn

        Private columnDataColumn1 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "MeniuListaRes"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PozitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DenumireColoanaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDenumireColoana
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GrupColoaneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrupColoane
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AgregareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgregare
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SalvareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalvare
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PozitieExpresieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitieExpresie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ColoanaBazaDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColoanaBazaDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DataPropertyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataPropertyName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnText
            End Get
        End Property

    End Class

End Class
