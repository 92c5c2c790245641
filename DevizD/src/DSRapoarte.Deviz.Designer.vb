Option Strict Off
Option Explicit On

Partial Public Class DSRapoarte
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of DevizRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowChanging As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowChanged As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowDeleting As DevizRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DevizRowDeleted As DevizRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDevizRow(ByVal row As DevizRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDevizRow( _
                    ByVal NumarOrdine As Long,  _
                    ByVal Cantitate As Decimal,  _
                    ByVal CheltDirManopera As Decimal,  _
                    ByVal CheltDirMaterial As Decimal,  _
                    ByVal CheltDirTransport As Decimal,  _
                    ByVal CheltDirUtilaj As Decimal,  _
                    ByVal codDecont As Long,  _
                    ByVal codInvestitie As Long,  _
                    ByVal codObiect As Long,  _
                    ByVal codDeviz As Long,  _
                    ByVal codDevizGeneral As Long,  _
                    ByVal codPretInitial As Long,  _
                    ByVal codRecapitulatie As Long,  _
                    ByVal codStructura As Long,  _
                    ByVal CorpDevizSalvat As Boolean,  _
                    ByVal CuloareAfisata As String,  _
                    ByVal CursEuro As Decimal,  _
                    ByVal Data As Date,  _
                    ByVal DataCalcul As Date,  _
                    ByVal DataCurs As Date,  _
                    ByVal DataInceput As Date,  _
                    ByVal DataSfarsit As Date,  _
                    ByVal Denumire As String,  _
                    ByVal DenumireObiect As String,  _
                    ByVal GreutateMateriale As Decimal,  _
                    ByVal ValoareMaterialBeneficiarInainteRecapSpor As Decimal,  _
                    ByVal ValoareMaterialBeneficiarDupaRecapSpor As Decimal,  _
                    ByVal Moneda As String,  _
                    ByVal OreManopera As Decimal,  _
                    ByVal _ReadOnly As Boolean,  _
                    ByVal Reprezentativ As Boolean,  _
                    ByVal Pozitie As Long,  _
                    ByVal Simbol As String,  _
                    ByVal WBS As String,  _
                    ByVal WBSObiect As String,  _
                    ByVal SporMan As Decimal,  _
                    ByVal SporMat As Decimal,  _
                    ByVal SporTra As Decimal,  _
                    ByVal SporUti As Decimal,  _
                    ByVal UM As String,  _
                    ByVal Valoare As Decimal,  _
                    ByVal ValoareActuala As Decimal,  _
                    ByVal ValoareCalculata As Decimal,  _
                    ByVal ValoareEstimata As Decimal,  _
                    ByVal ValoareRecapitulatie As Decimal,  _
                    ByVal ValoareDirectaTotala As Decimal,  _
                    ByVal DenumireBP As String,  _
                    ByVal TVA As Decimal,  _
                    ByVal ValoarePunct As Decimal,  _
                    ByVal GreutateSantier As Decimal,  _
                    ByVal P91 As Boolean,  _
                    ByVal CantitateDemultiplicatoare As Decimal,  _
                    ByVal ValoareRecapitulatieMaterial As Decimal,  _
                    ByVal ValoareRecapitulatieManopera As Decimal,  _
                    ByVal ValoareRecapitulatieUtilaj As Decimal,  _
                    ByVal ValoareRecapitulatieTransport As Decimal) As DevizRow
            Dim rowDevizRow As DevizRow = CType(Me.NewRow,DevizRow)
            Dim columnValuesArray() As Object = New Object() {NumarOrdine, Cantitate, CheltDirManopera, CheltDirMaterial, CheltDirTransport, CheltDirUtilaj, codDecont, codInvestitie, codObiect, codDeviz, codDevizGeneral, codPretInitial, codRecapitulatie, codStructura, CorpDevizSalvat, CuloareAfisata, CursEuro, Data, DataCalcul, DataCurs, DataInceput, DataSfarsit, Denumire, DenumireObiect, GreutateMateriale, ValoareMaterialBeneficiarInainteRecapSpor, ValoareMaterialBeneficiarDupaRecapSpor, Moneda, OreManopera, _ReadOnly, Reprezentativ, Pozitie, Simbol, WBS, WBSObiect, SporMan, SporMat, SporTra, SporUti, UM, Valoare, ValoareActuala, ValoareCalculata, ValoareEstimata, ValoareRecapitulatie, ValoareDirectaTotala, DenumireBP, TVA, ValoarePunct, GreutateSantier, P91, CantitateDemultiplicatoare, ValoareRecapitulatieMaterial, ValoareRecapitulatieManopera, ValoareRecapitulatieUtilaj, ValoareRecapitulatieTransport}
            rowDevizRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDevizRow)
            Return rowDevizRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DevizDataTable = CType(MyBase.Clone,DevizDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DevizDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNumarOrdine = MyBase.Columns("NumarOrdine")
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnCheltDirManopera = MyBase.Columns("CheltDirManopera")
            Me.columnCheltDirMaterial = MyBase.Columns("CheltDirMaterial")
            Me.columnCheltDirTransport = MyBase.Columns("CheltDirTransport")
            Me.columnCheltDirUtilaj = MyBase.Columns("CheltDirUtilaj")
            Me.columncodDecont = MyBase.Columns("codDecont")
            Me.columncodInvestitie = MyBase.Columns("codInvestitie")
            Me.columncodObiect = MyBase.Columns("codObiect")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columncodDevizGeneral = MyBase.Columns("codDevizGeneral")
            Me.columncodPretInitial = MyBase.Columns("codPretInitial")
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columnCorpDevizSalvat = MyBase.Columns("CorpDevizSalvat")
            Me.columnCuloareAfisata = MyBase.Columns("CuloareAfisata")
            Me.columnCursEuro = MyBase.Columns("CursEuro")
            Me.columnData = MyBase.Columns("Data")
            Me.columnDataCalcul = MyBase.Columns("DataCalcul")
            Me.columnDataCurs = MyBase.Columns("DataCurs")
            Me.columnDataInceput = MyBase.Columns("DataInceput")
            Me.columnDataSfarsit = MyBase.Columns("DataSfarsit")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnDenumireObiect = MyBase.Columns("DenumireObiect")
            Me.columnGreutateMateriale = MyBase.Columns("GreutateMateriale")
            Me.columnValoareMaterialBeneficiarInainteRecapSpor = MyBase.Columns("ValoareMaterialBeneficiarInainteRecapSpor")
            Me.columnValoareMaterialBeneficiarDupaRecapSpor = MyBase.Columns("ValoareMaterialBeneficiarDupaRecapSpor")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnOreManopera = MyBase.Columns("OreManopera")
            Me.columnReadOnly = MyBase.Columns("ReadOnly")
            Me.columnReprezentativ = MyBase.Columns("Reprezentativ")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnWBS = MyBase.Columns("WBS")
            Me.columnWBSObiect = MyBase.Columns("WBSObiect")
            Me.columnSporMan = MyBase.Columns("SporMan")
            Me.columnSporMat = MyBase.Columns("SporMat")
            Me.columnSporTra = MyBase.Columns("SporTra")
            Me.columnSporUti = MyBase.Columns("SporUti")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnValoareActuala = MyBase.Columns("ValoareActuala")
            Me.columnValoareCalculata = MyBase.Columns("ValoareCalculata")
            Me.columnValoareEstimata = MyBase.Columns("ValoareEstimata")
            Me.columnValoareRecapitulatie = MyBase.Columns("ValoareRecapitulatie")
            Me.columnValoareDirectaTotala = MyBase.Columns("ValoareDirectaTotala")
            Me.columnDenumireBP = MyBase.Columns("DenumireBP")
            Me.columnTVA = MyBase.Columns("TVA")
            Me.columnValoarePunct = MyBase.Columns("ValoarePunct")
            Me.columnGreutateSantier = MyBase.Columns("GreutateSantier")
            Me.columnP91 = MyBase.Columns("P91")
            Me.columnCantitateDemultiplicatoare = MyBase.Columns("CantitateDemultiplicatoare")
            Me.columnValoareRecapitulatieMaterial = MyBase.Columns("ValoareRecapitulatieMaterial")
            Me.columnValoareRecapitulatieManopera = MyBase.Columns("ValoareRecapitulatieManopera")
            Me.columnValoareRecapitulatieUtilaj = MyBase.Columns("ValoareRecapitulatieUtilaj")
            Me.columnValoareRecapitulatieTransport = MyBase.Columns("ValoareRecapitulatieTransport")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNumarOrdine = New Global.System.Data.DataColumn("NumarOrdine", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumarOrdine)
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnCheltDirManopera = New Global.System.Data.DataColumn("CheltDirManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirManopera)
            Me.columnCheltDirMaterial = New Global.System.Data.DataColumn("CheltDirMaterial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirMaterial)
            Me.columnCheltDirTransport = New Global.System.Data.DataColumn("CheltDirTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirTransport)
            Me.columnCheltDirUtilaj = New Global.System.Data.DataColumn("CheltDirUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirUtilaj)
            Me.columncodDecont = New Global.System.Data.DataColumn("codDecont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDecont)
            Me.columncodInvestitie = New Global.System.Data.DataColumn("codInvestitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodInvestitie)
            Me.columncodObiect = New Global.System.Data.DataColumn("codObiect", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodObiect)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columncodDevizGeneral = New Global.System.Data.DataColumn("codDevizGeneral", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDevizGeneral)
            Me.columncodPretInitial = New Global.System.Data.DataColumn("codPretInitial", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretInitial)
            Me.columncodRecapitulatie = New Global.System.Data.DataColumn("codRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatie)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columnCorpDevizSalvat = New Global.System.Data.DataColumn("CorpDevizSalvat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorpDevizSalvat)
            Me.columnCuloareAfisata = New Global.System.Data.DataColumn("CuloareAfisata", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuloareAfisata)
            Me.columnCursEuro = New Global.System.Data.DataColumn("CursEuro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuro)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnDataCalcul = New Global.System.Data.DataColumn("DataCalcul", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCalcul)
            Me.columnDataCurs = New Global.System.Data.DataColumn("DataCurs", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCurs)
            Me.columnDataInceput = New Global.System.Data.DataColumn("DataInceput", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInceput)
            Me.columnDataSfarsit = New Global.System.Data.DataColumn("DataSfarsit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSfarsit)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnDenumireObiect = New Global.System.Data.DataColumn("DenumireObiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireObiect)
            Me.columnGreutateMateriale = New Global.System.Data.DataColumn("GreutateMateriale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateMateriale)
            Me.columnValoareMaterialBeneficiarInainteRecapSpor = New Global.System.Data.DataColumn("ValoareMaterialBeneficiarInainteRecapSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMaterialBeneficiarInainteRecapSpor)
            Me.columnValoareMaterialBeneficiarDupaRecapSpor = New Global.System.Data.DataColumn("ValoareMaterialBeneficiarDupaRecapSpor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareMaterialBeneficiarDupaRecapSpor)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnOreManopera = New Global.System.Data.DataColumn("OreManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreManopera)
            Me.columnReadOnly = New Global.System.Data.DataColumn("ReadOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnReadOnly.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ReadOnlyColumn")
            Me.columnReadOnly.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnReadOnly")
            Me.columnReadOnly.ExtendedProperties.Add("Generator_UserColumnName", "ReadOnly")
            MyBase.Columns.Add(Me.columnReadOnly)
            Me.columnReprezentativ = New Global.System.Data.DataColumn("Reprezentativ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReprezentativ)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnWBS = New Global.System.Data.DataColumn("WBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBS)
            Me.columnWBSObiect = New Global.System.Data.DataColumn("WBSObiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBSObiect)
            Me.columnSporMan = New Global.System.Data.DataColumn("SporMan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMan)
            Me.columnSporMat = New Global.System.Data.DataColumn("SporMat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMat)
            Me.columnSporTra = New Global.System.Data.DataColumn("SporTra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporTra)
            Me.columnSporUti = New Global.System.Data.DataColumn("SporUti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporUti)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnValoareActuala = New Global.System.Data.DataColumn("ValoareActuala", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareActuala)
            Me.columnValoareCalculata = New Global.System.Data.DataColumn("ValoareCalculata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareCalculata)
            Me.columnValoareEstimata = New Global.System.Data.DataColumn("ValoareEstimata", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEstimata)
            Me.columnValoareRecapitulatie = New Global.System.Data.DataColumn("ValoareRecapitulatie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapitulatie)
            Me.columnValoareDirectaTotala = New Global.System.Data.DataColumn("ValoareDirectaTotala", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareDirectaTotala)
            Me.columnDenumireBP = New Global.System.Data.DataColumn("DenumireBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumireBP)
            Me.columnTVA = New Global.System.Data.DataColumn("TVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVA)
            Me.columnValoarePunct = New Global.System.Data.DataColumn("ValoarePunct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoarePunct)
            Me.columnGreutateSantier = New Global.System.Data.DataColumn("GreutateSantier", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateSantier)
            Me.columnP91 = New Global.System.Data.DataColumn("P91", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP91)
            Me.columnCantitateDemultiplicatoare = New Global.System.Data.DataColumn("CantitateDemultiplicatoare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateDemultiplicatoare)
            Me.columnValoareRecapitulatieMaterial = New Global.System.Data.DataColumn("ValoareRecapitulatieMaterial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapitulatieMaterial)
            Me.columnValoareRecapitulatieManopera = New Global.System.Data.DataColumn("ValoareRecapitulatieManopera", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapitulatieManopera)
            Me.columnValoareRecapitulatieUtilaj = New Global.System.Data.DataColumn("ValoareRecapitulatieUtilaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapitulatieUtilaj)
            Me.columnValoareRecapitulatieTransport = New Global.System.Data.DataColumn("ValoareRecapitulatieTransport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapitulatieTransport)
            Me.columncodDeviz.AllowDBNull = false
            Me.columnCuloareAfisata.MaxLength = 2147483647
            Me.columnDenumire.MaxLength = 2147483647
            Me.columnValoareMaterialBeneficiarInainteRecapSpor.Caption = "MaterialBeneficiar"
            Me.columnValoareMaterialBeneficiarDupaRecapSpor.Caption = "MaterialBeneficiar"
            Me.columnMoneda.MaxLength = 2147483647
            Me.columnSimbol.MaxLength = 2147483647
            Me.columnUM.MaxLength = 2147483647
            Me.columnValoareDirectaTotala.Caption = "Valoare"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDevizRow() As DevizRow
            Return CType(Me.NewRow,DevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DevizRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DevizRowChanged(Me, New DevizRowChangeEvent(CType(e.Row,DevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DevizRowChanging(Me, New DevizRowChangeEvent(CType(e.Row,DevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DevizRowDeleted(Me, New DevizRowChangeEvent(CType(e.Row,DevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DevizRowDeleting(Me, New DevizRowChangeEvent(CType(e.Row,DevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDevizRow(ByVal row As DevizRow)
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
            attribute2.FixedValue = "DevizDataTable"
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
    
End Class
