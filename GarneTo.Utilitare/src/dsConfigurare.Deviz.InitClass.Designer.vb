Option Strict Off
Option Explicit On

Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of DevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnCheltDirManopera = MyBase.Columns("CheltDirManopera")
            Me.columnCheltDirMaterial = MyBase.Columns("CheltDirMaterial")
            Me.columnCheltDirTransport = MyBase.Columns("CheltDirTransport")
            Me.columnCheltDirUtilaj = MyBase.Columns("CheltDirUtilaj")
            Me.columnCheltDirUtilajElectric = MyBase.Columns("CheltDirUtilajElectric")
            Me.columnCheltDirUtilajTermic = MyBase.Columns("CheltDirUtilajTermic")
            Me.columncodDeviz = MyBase.Columns("codDeviz")
            Me.columncodDictionar = MyBase.Columns("codDictionar")
            Me.columncodPretInitial = MyBase.Columns("codPretInitial")
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columncodStructura = MyBase.Columns("codStructura")
            Me.columncodSubContractant = MyBase.Columns("codSubContractant")
            Me.columnCorpDevizSalvat = MyBase.Columns("CorpDevizSalvat")
            Me.columnCuloareAfisata = MyBase.Columns("CuloareAfisata")
            Me.columnCursEuro = MyBase.Columns("CursEuro")
            Me.columnData = MyBase.Columns("Data")
            Me.columnDataCalcul = MyBase.Columns("DataCalcul")
            Me.columnDataCurs = MyBase.Columns("DataCurs")
            Me.columnDataEnergie = MyBase.Columns("DataEnergie")
            Me.columnDataInceput = MyBase.Columns("DataInceput")
            Me.columnDataInceputCalculPret = MyBase.Columns("DataInceputCalculPret")
            Me.columnDataIndiceTotal = MyBase.Columns("DataIndiceTotal")
            Me.columnDataPretCarburant = MyBase.Columns("DataPretCarburant")
            Me.columnDataSalariuMediu = MyBase.Columns("DataSalariuMediu")
            Me.columnDataSfarsit = MyBase.Columns("DataSfarsit")
            Me.columnDataSfarsitCalculPret = MyBase.Columns("DataSfarsitCalculPret")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnGreutateMateriale = MyBase.Columns("GreutateMateriale")
            Me.columnIndexManoperaArticol = MyBase.Columns("IndexManoperaArticol")
            Me.columnIndexMaterialArticol = MyBase.Columns("IndexMaterialArticol")
            Me.columnIndexTransportArticol = MyBase.Columns("IndexTransportArticol")
            Me.columnIndexUtilajArticol = MyBase.Columns("IndexUtilajArticol")
            Me.columnMaterialBeneficiar = MyBase.Columns("MaterialBeneficiar")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnOreManopera = MyBase.Columns("OreManopera")
            Me.columnPretCarburant = MyBase.Columns("PretCarburant")
            Me.columnPretEnergie = MyBase.Columns("PretEnergie")
            Me.columnReadOnly = MyBase.Columns("ReadOnly")
            Me.columnReprezentativ = MyBase.Columns("Reprezentativ")
            Me.columnSalariuMediu = MyBase.Columns("SalariuMediu")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnSporMan = MyBase.Columns("SporMan")
            Me.columnSporManoperaArticol = MyBase.Columns("SporManoperaArticol")
            Me.columnSporMat = MyBase.Columns("SporMat")
            Me.columnSporMaterialArticol = MyBase.Columns("SporMaterialArticol")
            Me.columnSporTra = MyBase.Columns("SporTra")
            Me.columnSporTransportArticol = MyBase.Columns("SporTransportArticol")
            Me.columnSporUti = MyBase.Columns("SporUti")
            Me.columnSporUtilajArticol = MyBase.Columns("SporUtilajArticol")
            Me.columnTipColectie = MyBase.Columns("TipColectie")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnValoare = MyBase.Columns("Valoare")
            Me.columnValoareActuala = MyBase.Columns("ValoareActuala")
            Me.columnValoareCalculata = MyBase.Columns("ValoareCalculata")
            Me.columnValoareEstimata = MyBase.Columns("ValoareEstimata")
            Me.columnValoareEstimataManopera = MyBase.Columns("ValoareEstimataManopera")
            Me.columnValoareEstimataMaterial = MyBase.Columns("ValoareEstimataMaterial")
            Me.columnValoareEstimataTransport = MyBase.Columns("ValoareEstimataTransport")
            Me.columnValoareEstimataUtilaj = MyBase.Columns("ValoareEstimataUtilaj")
            Me.columnValoareIndiceTotal = MyBase.Columns("ValoareIndiceTotal")
            Me.columnValoareIndiceTotalCarburant = MyBase.Columns("ValoareIndiceTotalCarburant")
            Me.columnValoareIndiceTotalEnergie = MyBase.Columns("ValoareIndiceTotalEnergie")
            Me.columnValoareRecapitulatie = MyBase.Columns("ValoareRecapitulatie")
            Me.columnBeneficiar = MyBase.Columns("Beneficiar")
            Me.columnWBS = MyBase.Columns("WBS")
            Me.columnTIP_WBS = MyBase.Columns("TIP_WBS")
            Me.columnWBS_Obiect = MyBase.Columns("WBS_Obiect")
            Me.columnWBS_Deviz = MyBase.Columns("WBS_Deviz")
            Me.columnDictionar = MyBase.Columns("Dictionar")
            Me.columntitluProiect = MyBase.Columns("titluProiect")
            Me.columnnrProiect = MyBase.Columns("nrProiect")
            Me.columntitluPlansa = MyBase.Columns("titluPlansa")
            Me.columnnrPlansa = MyBase.Columns("nrPlansa")
            Me.columnFaza = MyBase.Columns("Faza")
            Me.columnDenBeneficiar = MyBase.Columns("DenBeneficiar")
            Me.columnDenExecutant = MyBase.Columns("DenExecutant")
            Me.columnDenSubcontractant = MyBase.Columns("DenSubcontractant")
            Me.columnDenProiectant = MyBase.Columns("DenProiectant")
            Me.columnRecapitulatie = MyBase.Columns("Recapitulatie")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnTva = MyBase.Columns("Tva")
            Me.columnTipMaterialBeneficiar = MyBase.Columns("TipMaterialBeneficiar")
            Me.columnnrProiect1 = MyBase.Columns("nrProiect1")
            Me.columnnrPlansa1 = MyBase.Columns("nrPlansa1")
            Me.columnTipMaterialBeneficiar1 = MyBase.Columns("TipMaterialBeneficiar1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCantitate = New Global.System.Data.DataColumn("Cantitate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitate)
            Me.columnCheltDirManopera = New Global.System.Data.DataColumn("CheltDirManopera", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirManopera)
            Me.columnCheltDirMaterial = New Global.System.Data.DataColumn("CheltDirMaterial", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirMaterial)
            Me.columnCheltDirTransport = New Global.System.Data.DataColumn("CheltDirTransport", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirTransport)
            Me.columnCheltDirUtilaj = New Global.System.Data.DataColumn("CheltDirUtilaj", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirUtilaj)
            Me.columnCheltDirUtilajElectric = New Global.System.Data.DataColumn("CheltDirUtilajElectric", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirUtilajElectric)
            Me.columnCheltDirUtilajTermic = New Global.System.Data.DataColumn("CheltDirUtilajTermic", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltDirUtilajTermic)
            Me.columncodDeviz = New Global.System.Data.DataColumn("codDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDeviz)
            Me.columncodDictionar = New Global.System.Data.DataColumn("codDictionar", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodDictionar)
            Me.columncodPretInitial = New Global.System.Data.DataColumn("codPretInitial", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretInitial)
            Me.columncodRecapitulatie = New Global.System.Data.DataColumn("codRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatie)
            Me.columncodStructura = New Global.System.Data.DataColumn("codStructura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodStructura)
            Me.columncodSubContractant = New Global.System.Data.DataColumn("codSubContractant", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodSubContractant)
            Me.columnCorpDevizSalvat = New Global.System.Data.DataColumn("CorpDevizSalvat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorpDevizSalvat)
            Me.columnCuloareAfisata = New Global.System.Data.DataColumn("CuloareAfisata", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuloareAfisata)
            Me.columnCursEuro = New Global.System.Data.DataColumn("CursEuro", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuro)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnDataCalcul = New Global.System.Data.DataColumn("DataCalcul", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCalcul)
            Me.columnDataCurs = New Global.System.Data.DataColumn("DataCurs", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCurs)
            Me.columnDataEnergie = New Global.System.Data.DataColumn("DataEnergie", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataEnergie)
            Me.columnDataInceput = New Global.System.Data.DataColumn("DataInceput", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInceput)
            Me.columnDataInceputCalculPret = New Global.System.Data.DataColumn("DataInceputCalculPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInceputCalculPret)
            Me.columnDataIndiceTotal = New Global.System.Data.DataColumn("DataIndiceTotal", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataIndiceTotal)
            Me.columnDataPretCarburant = New Global.System.Data.DataColumn("DataPretCarburant", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPretCarburant)
            Me.columnDataSalariuMediu = New Global.System.Data.DataColumn("DataSalariuMediu", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSalariuMediu)
            Me.columnDataSfarsit = New Global.System.Data.DataColumn("DataSfarsit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSfarsit)
            Me.columnDataSfarsitCalculPret = New Global.System.Data.DataColumn("DataSfarsitCalculPret", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSfarsitCalculPret)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnGreutateMateriale = New Global.System.Data.DataColumn("GreutateMateriale", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateMateriale)
            Me.columnIndexManoperaArticol = New Global.System.Data.DataColumn("IndexManoperaArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexManoperaArticol)
            Me.columnIndexMaterialArticol = New Global.System.Data.DataColumn("IndexMaterialArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexMaterialArticol)
            Me.columnIndexTransportArticol = New Global.System.Data.DataColumn("IndexTransportArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexTransportArticol)
            Me.columnIndexUtilajArticol = New Global.System.Data.DataColumn("IndexUtilajArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndexUtilajArticol)
            Me.columnMaterialBeneficiar = New Global.System.Data.DataColumn("MaterialBeneficiar", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterialBeneficiar)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnOreManopera = New Global.System.Data.DataColumn("OreManopera", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreManopera)
            Me.columnPretCarburant = New Global.System.Data.DataColumn("PretCarburant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretCarburant)
            Me.columnPretEnergie = New Global.System.Data.DataColumn("PretEnergie", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretEnergie)
            Me.columnReadOnly = New Global.System.Data.DataColumn("ReadOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnReadOnly.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ReadOnlyColumn")
            Me.columnReadOnly.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnReadOnly")
            Me.columnReadOnly.ExtendedProperties.Add("Generator_UserColumnName", "ReadOnly")
            MyBase.Columns.Add(Me.columnReadOnly)
            Me.columnReprezentativ = New Global.System.Data.DataColumn("Reprezentativ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReprezentativ)
            Me.columnSalariuMediu = New Global.System.Data.DataColumn("SalariuMediu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalariuMediu)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnSporMan = New Global.System.Data.DataColumn("SporMan", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMan)
            Me.columnSporManoperaArticol = New Global.System.Data.DataColumn("SporManoperaArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporManoperaArticol)
            Me.columnSporMat = New Global.System.Data.DataColumn("SporMat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMat)
            Me.columnSporMaterialArticol = New Global.System.Data.DataColumn("SporMaterialArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMaterialArticol)
            Me.columnSporTra = New Global.System.Data.DataColumn("SporTra", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporTra)
            Me.columnSporTransportArticol = New Global.System.Data.DataColumn("SporTransportArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporTransportArticol)
            Me.columnSporUti = New Global.System.Data.DataColumn("SporUti", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporUti)
            Me.columnSporUtilajArticol = New Global.System.Data.DataColumn("SporUtilajArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporUtilajArticol)
            Me.columnTipColectie = New Global.System.Data.DataColumn("TipColectie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipColectie)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnValoare = New Global.System.Data.DataColumn("Valoare", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoare)
            Me.columnValoareActuala = New Global.System.Data.DataColumn("ValoareActuala", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareActuala)
            Me.columnValoareCalculata = New Global.System.Data.DataColumn("ValoareCalculata", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareCalculata)
            Me.columnValoareEstimata = New Global.System.Data.DataColumn("ValoareEstimata", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEstimata)
            Me.columnValoareEstimataManopera = New Global.System.Data.DataColumn("ValoareEstimataManopera", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEstimataManopera)
            Me.columnValoareEstimataMaterial = New Global.System.Data.DataColumn("ValoareEstimataMaterial", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEstimataMaterial)
            Me.columnValoareEstimataTransport = New Global.System.Data.DataColumn("ValoareEstimataTransport", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEstimataTransport)
            Me.columnValoareEstimataUtilaj = New Global.System.Data.DataColumn("ValoareEstimataUtilaj", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareEstimataUtilaj)
            Me.columnValoareIndiceTotal = New Global.System.Data.DataColumn("ValoareIndiceTotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIndiceTotal)
            Me.columnValoareIndiceTotalCarburant = New Global.System.Data.DataColumn("ValoareIndiceTotalCarburant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIndiceTotalCarburant)
            Me.columnValoareIndiceTotalEnergie = New Global.System.Data.DataColumn("ValoareIndiceTotalEnergie", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareIndiceTotalEnergie)
            Me.columnValoareRecapitulatie = New Global.System.Data.DataColumn("ValoareRecapitulatie", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoareRecapitulatie)
            Me.columnBeneficiar = New Global.System.Data.DataColumn("Beneficiar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBeneficiar)
            Me.columnWBS = New Global.System.Data.DataColumn("WBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBS)
            Me.columnTIP_WBS = New Global.System.Data.DataColumn("TIP_WBS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIP_WBS)
            Me.columnWBS_Obiect = New Global.System.Data.DataColumn("WBS_Obiect", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBS_Obiect)
            Me.columnWBS_Deviz = New Global.System.Data.DataColumn("WBS_Deviz", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWBS_Deviz)
            Me.columnDictionar = New Global.System.Data.DataColumn("Dictionar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDictionar)
            Me.columntitluProiect = New Global.System.Data.DataColumn("titluProiect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitluProiect)
            Me.columnnrProiect = New Global.System.Data.DataColumn("nrProiect", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrProiect)
            Me.columntitluPlansa = New Global.System.Data.DataColumn("titluPlansa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntitluPlansa)
            Me.columnnrPlansa = New Global.System.Data.DataColumn("nrPlansa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrPlansa)
            Me.columnFaza = New Global.System.Data.DataColumn("Faza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaza)
            Me.columnDenBeneficiar = New Global.System.Data.DataColumn("DenBeneficiar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenBeneficiar)
            Me.columnDenExecutant = New Global.System.Data.DataColumn("DenExecutant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenExecutant)
            Me.columnDenSubcontractant = New Global.System.Data.DataColumn("DenSubcontractant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenSubcontractant)
            Me.columnDenProiectant = New Global.System.Data.DataColumn("DenProiectant", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenProiectant)
            Me.columnRecapitulatie = New Global.System.Data.DataColumn("Recapitulatie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitulatie)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnTva = New Global.System.Data.DataColumn("Tva", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTva)
            Me.columnTipMaterialBeneficiar = New Global.System.Data.DataColumn("TipMaterialBeneficiar", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipMaterialBeneficiar)
            Me.columnnrProiect1 = New Global.System.Data.DataColumn("nrProiect1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrProiect1)
            Me.columnnrPlansa1 = New Global.System.Data.DataColumn("nrPlansa1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrPlansa1)
            Me.columnTipMaterialBeneficiar1 = New Global.System.Data.DataColumn("TipMaterialBeneficiar1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipMaterialBeneficiar1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodDeviz}, true))
            Me.columncodDeviz.AllowDBNull = false
            Me.columncodDeviz.Unique = true
            Me.columnCuloareAfisata.MaxLength = 2147483647
            Me.columnDenumire.MaxLength = 2147483647
            Me.columnMoneda.MaxLength = 2147483647
            Me.columnSimbol.MaxLength = 2147483647
            Me.columnUM.MaxLength = 2147483647
            Me.columnBeneficiar.MaxLength = 2147483647
            Me.columnWBS.MaxLength = 255
            Me.columnDictionar.MaxLength = 255
            Me.columntitluProiect.MaxLength = 2147483647
            Me.columntitluPlansa.MaxLength = 2147483647
            Me.columnFaza.MaxLength = 2147483647
            Me.columnDenBeneficiar.MaxLength = 2147483647
            Me.columnDenExecutant.MaxLength = 2147483647
            Me.columnDenSubcontractant.MaxLength = 2147483647
            Me.columnDenProiectant.MaxLength = 2147483647
            Me.columnRecapitulatie.MaxLength = 2147483647
            Me.columnnrProiect1.Caption = "nrProiect"
            Me.columnnrProiect1.MaxLength = 2147483647
            Me.columnnrPlansa1.Caption = "nrPlansa"
            Me.columnnrPlansa1.MaxLength = 2147483647
            Me.columnTipMaterialBeneficiar1.Caption = "TipMaterialBeneficiar"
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
        
    End Class
    
End Class
