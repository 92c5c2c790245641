Option Strict Off
Option Explicit On

Partial Public Class dsLista_2012
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class TransportDataTable
        Inherits Global.System.Data.TypedTableBase(Of TransportRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TransportDataTable = CType(MyBase.Clone(),TransportDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TransportDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelectat = MyBase.Columns("Selectat")
            Me.columnDeSters = MyBase.Columns("DeSters")
            Me.columnNumarResurse = MyBase.Columns("NumarResurse")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumireAlternativa = MyBase.Columns("DenumireAlternativa")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnSemnificativ = MyBase.Columns("Semnificativ")
            Me.columnCantitateFaraSpor = MyBase.Columns("CantitateFaraSpor")
            Me.columnSporConsum = MyBase.Columns("SporConsum")
            Me.columnCantitateCuSpor = MyBase.Columns("CantitateCuSpor")
            Me.columnSursaPret = MyBase.Columns("SursaPret")
            Me.columnDataPretManual = MyBase.Columns("DataPretManual")
            Me.columnStringCalcul = MyBase.Columns("StringCalcul")
            Me.columnDataSetarePret = MyBase.Columns("DataSetarePret")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnSporPret = MyBase.Columns("SporPret")
            Me.columnPretCuSpor = MyBase.Columns("PretCuSpor")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnCursEuro = MyBase.Columns("CursEuro")
            Me.columnDataPret = MyBase.Columns("DataPret")
            Me.columnPretUnitarIn = MyBase.Columns("PretUnitarIn")
            Me.columnPretUnitarIn_BP = MyBase.Columns("PretUnitarIn_BP")
            Me.columnValoareIn = MyBase.Columns("ValoareIn")
            Me.columnPondere = MyBase.Columns("Pondere")
            Me.columnOfertare_TotalOfertat = MyBase.Columns("Ofertare_TotalOfertat")
            Me.columnOfertare_Semnificativ = MyBase.Columns("Ofertare_Semnificativ")
            Me.columnOfertare_SursaPret = MyBase.Columns("Ofertare_SursaPret")
            Me.columnOfertare_StringCalcul = MyBase.Columns("Ofertare_StringCalcul")
            Me.columnOfertare_DataSetarePret = MyBase.Columns("Ofertare_DataSetarePret")
            Me.columnOfertare_Pret = MyBase.Columns("Ofertare_Pret")
            Me.columnOfertare_SporPret = MyBase.Columns("Ofertare_SporPret")
            Me.columnOfertare_PretCuSpor = MyBase.Columns("Ofertare_PretCuSpor")
            Me.columnOfertare_Moneda = MyBase.Columns("Ofertare_Moneda")
            Me.columnOfertare_CursEuro = MyBase.Columns("Ofertare_CursEuro")
            Me.columnOfertare_DataPret = MyBase.Columns("Ofertare_DataPret")
            Me.columnOfertare_PretUnitarIn = MyBase.Columns("Ofertare_PretUnitarIn")
            Me.columnOfertare_ValoareIn = MyBase.Columns("Ofertare_ValoareIn")
            Me.columnOfertare_Pondere = MyBase.Columns("Ofertare_Pondere")
            Me.columnTotalOfertat = MyBase.Columns("TotalOfertat")
            Me.columnRenuntatAnterior = MyBase.Columns("RenuntatAnterior")
            Me.columnRenuntat = MyBase.Columns("Renuntat")
            Me.columnRealizatAnterior = MyBase.Columns("RealizatAnterior")
            Me.columnRealizat = MyBase.Columns("Realizat")
            Me.columnRest = MyBase.Columns("Rest")
            Me.columnTotalAdaugat = MyBase.Columns("TotalAdaugat")
            Me.columnDecontare_StringCalcul = MyBase.Columns("Decontare_StringCalcul")
            Me.columnDecontare_DataSetarePret = MyBase.Columns("Decontare_DataSetarePret")
            Me.columnDecontare_PretOfertare = MyBase.Columns("Decontare_PretOfertare")
            Me.columnDecontare_Pret = MyBase.Columns("Decontare_Pret")
            Me.columnDecontare_SporPret = MyBase.Columns("Decontare_SporPret")
            Me.columnDecontare_PretCuSpor = MyBase.Columns("Decontare_PretCuSpor")
            Me.columnDecontare_Moneda = MyBase.Columns("Decontare_Moneda")
            Me.columnDecontare_CursEuro = MyBase.Columns("Decontare_CursEuro")
            Me.columnDecontare_DataPret = MyBase.Columns("Decontare_DataPret")
            Me.columnDecontare_PretUnitarIn = MyBase.Columns("Decontare_PretUnitarIn")
            Me.columnDecontare_ValoareIn = MyBase.Columns("Decontare_ValoareIn")
            Me.columnDecontare_Pondere = MyBase.Columns("Decontare_Pondere")
            Me.columnDecontare_IndiceActualizare = MyBase.Columns("Decontare_IndiceActualizare")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            Me.columnStringCalcul = New Global.System.Data.DataColumn("StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStringCalcul)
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
            Me.columnOfertare_StringCalcul = New Global.System.Data.DataColumn("Ofertare_StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertare_StringCalcul)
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
            Me.columnDecontare_StringCalcul = New Global.System.Data.DataColumn("Decontare_StringCalcul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_StringCalcul)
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
            Me.columnDecontare_PretUnitarIn = New Global.System.Data.DataColumn("Decontare_PretUnitarIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_PretUnitarIn)
            Me.columnDecontare_ValoareIn = New Global.System.Data.DataColumn("Decontare_ValoareIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_ValoareIn)
            Me.columnDecontare_Pondere = New Global.System.Data.DataColumn("Decontare_Pondere", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_Pondere)
            Me.columnDecontare_IndiceActualizare = New Global.System.Data.DataColumn("Decontare_IndiceActualizare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecontare_IndiceActualizare)
            Me.columnSelectat.Caption = ""
            Me.columnSelectat.DefaultValue = CType(false,Boolean)
            Me.columnDeSters.Caption = ""
            Me.columnDeSters.DefaultValue = CType(false,Boolean)
            Me.columnNumarResurse.Caption = ""
            Me.columnSimbol.Caption = ""
            Me.columnDenumireAlternativa.Caption = ""
            Me.columnUM.Caption = ""
            Me.columnSemnificativ.Caption = ""
            Me.columnCantitateFaraSpor.Caption = ""
            Me.columnSporConsum.Caption = ""
            Me.columnCantitateCuSpor.Caption = ""
            Me.columnSursaPret.Caption = ""
            Me.columnDataPretManual.Caption = ""
            Me.columnStringCalcul.Caption = ""
            Me.columnDataSetarePret.Caption = ""
            Me.columnPret.Caption = ""
            Me.columnSporPret.Caption = ""
            Me.columnPretCuSpor.Caption = ""
            Me.columnMoneda.Caption = ""
            Me.columnCursEuro.Caption = ""
            Me.columnDataPret.Caption = ""
            Me.columnPretUnitarIn.Caption = ""
            Me.columnPretUnitarIn_BP.Caption = ""
            Me.columnValoareIn.Caption = ""
            Me.columnPondere.Caption = ""
            Me.columnOfertare_TotalOfertat.Caption = ""
            Me.columnOfertare_Semnificativ.Caption = ""
            Me.columnOfertare_SursaPret.Caption = ""
            Me.columnOfertare_StringCalcul.Caption = ""
            Me.columnOfertare_DataSetarePret.Caption = ""
            Me.columnOfertare_Pret.Caption = ""
            Me.columnOfertare_SporPret.Caption = ""
            Me.columnOfertare_PretCuSpor.Caption = ""
            Me.columnOfertare_Moneda.Caption = ""
            Me.columnOfertare_CursEuro.Caption = ""
            Me.columnOfertare_DataPret.Caption = ""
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
            Me.columnDecontare_StringCalcul.Caption = ""
            Me.columnDecontare_DataSetarePret.Caption = ""
            Me.columnDecontare_Pret.Caption = ""
            Me.columnDecontare_SporPret.Caption = ""
            Me.columnDecontare_PretCuSpor.Caption = ""
            Me.columnDecontare_Moneda.Caption = ""
            Me.columnDecontare_CursEuro.Caption = ""
            Me.columnDecontare_DataPret.Caption = ""
            Me.columnDecontare_PretUnitarIn.Caption = ""
            Me.columnDecontare_ValoareIn.Caption = ""
            Me.columnDecontare_Pondere.Caption = ""
            Me.columnDecontare_IndiceActualizare.Caption = ""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTransportRow() As TransportRow
            Return CType(Me.NewRow,TransportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TransportRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TransportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TransportRowChanged(Me, New TransportRowChangeEvent(CType(e.Row,TransportRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TransportRowChanging(Me, New TransportRowChangeEvent(CType(e.Row,TransportRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TransportRowDeleted(Me, New TransportRowChangeEvent(CType(e.Row,TransportRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TransportRowDeleting(Me, New TransportRowChangeEvent(CType(e.Row,TransportRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTransportRow(ByVal row As TransportRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            attribute2.FixedValue = "TransportDataTable"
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
    Partial Public Class SetariUtilizatorDataTable
        Inherits Global.System.Data.TypedTableBase(Of SetariUtilizatorRow)
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnNumeRegistru As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SetariUtilizator"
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
        Public ReadOnly Property PozitieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPozitie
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
        Public ReadOnly Property NumeRegistruColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeRegistru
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SetariUtilizatorRow
            Get
                Return CType(Me.Rows(index),SetariUtilizatorRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SetariUtilizatorRowChanging As SetariUtilizatorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SetariUtilizatorRowChanged As SetariUtilizatorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SetariUtilizatorRowDeleting As SetariUtilizatorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SetariUtilizatorRowDeleted As SetariUtilizatorRowChangeEventHandler
        
    End Class
    
End Class
