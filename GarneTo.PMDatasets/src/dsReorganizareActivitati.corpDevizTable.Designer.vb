Option Strict Off
Option Explicit On

Partial Public Class dsReorganizareActivitati
    Inherits Global.System.Data.DataSet
    
    Partial Public Class corpDevizDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As corpDevizDataTable = CType(MyBase.Clone,corpDevizDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New corpDevizDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAutoNr = MyBase.Columns("AutoNr")
            Me.columnCodDeviz = MyBase.Columns("CodDeviz")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnPozitieGrup = MyBase.Columns("PozitieGrup")
            Me.columnProvenienta = MyBase.Columns("Provenienta")
            Me.columnTip = MyBase.Columns("Tip")
            Me.columnCodArticol = MyBase.Columns("CodArticol")
            Me.columncodResursa = MyBase.Columns("codResursa")
            Me.columnCantitateArticol = MyBase.Columns("CantitateArticol")
            Me.columnCantitateInArticol = MyBase.Columns("CantitateInArticol")
            Me.columnSporMat = MyBase.Columns("SporMat")
            Me.columnSporMan = MyBase.Columns("SporMan")
            Me.columnSporUti = MyBase.Columns("SporUti")
            Me.columnSporTr = MyBase.Columns("SporTr")
            Me.columnExplicitat = MyBase.Columns("Explicitat")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnGreutate = MyBase.Columns("Greutate")
            Me.columncodPretresursa = MyBase.Columns("codPretresursa")
            Me.columnCodPretAuto = MyBase.Columns("CodPretAuto")
            Me.columnPret = MyBase.Columns("Pret")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnDistanta = MyBase.Columns("Distanta")
            Me.columnPretAuto = MyBase.Columns("PretAuto")
            Me.columnMonedaPretAuto = MyBase.Columns("MonedaPretAuto")
            Me.columnSporMatDeviz = MyBase.Columns("SporMatDeviz")
            Me.columnSporManDeviz = MyBase.Columns("SporManDeviz")
            Me.columnSporUtiDeviz = MyBase.Columns("SporUtiDeviz")
            Me.columnSporTrDeviz = MyBase.Columns("SporTrDeviz")
            Me.columncodRecapitulatie = MyBase.Columns("codRecapitulatie")
            Me.columnMonedaLucru = MyBase.Columns("MonedaLucru")
            Me.columnSimbolAfisat = MyBase.Columns("SimbolAfisat")
            Me.columnPretUnitarMonedaLucru = MyBase.Columns("PretUnitarMonedaLucru")
            Me.columnCantitateFaraSpor = MyBase.Columns("CantitateFaraSpor")
            Me.columnCantitateCuSpor = MyBase.Columns("CantitateCuSpor")
            Me.columnPretUnitarMaterialeMonedaLucru = MyBase.Columns("PretUnitarMaterialeMonedaLucru")
            Me.columnPretUnitarManoperaMonedaLucru = MyBase.Columns("PretUnitarManoperaMonedaLucru")
            Me.columnPretUnitarUtilajMonedaLucru = MyBase.Columns("PretUnitarUtilajMonedaLucru")
            Me.columnPretUnitarTransportMonedaLucru = MyBase.Columns("PretUnitarTransportMonedaLucru")
            Me.columnPretUnitarAfisatMonedaLucru = MyBase.Columns("PretUnitarAfisatMonedaLucru")
            Me.columnGreutateTotalaMateriale = MyBase.Columns("GreutateTotalaMateriale")
            Me.columnPretAutoMonedaLucru = MyBase.Columns("PretAutoMonedaLucru")
            Me.columnTipCorectat = MyBase.Columns("TipCorectat")
            Me.columnPretUnitarMaterialeArticolMonedaLucru = MyBase.Columns("PretUnitarMaterialeArticolMonedaLucru")
            Me.columnPretUnitarManoperaArticolMonedaLucru = MyBase.Columns("PretUnitarManoperaArticolMonedaLucru")
            Me.columnPretUnitarUtilajArticolMonedaLucru = MyBase.Columns("PretUnitarUtilajArticolMonedaLucru")
            Me.columnPretUnitarTransportArticolMonedaLucru = MyBase.Columns("PretUnitarTransportArticolMonedaLucru")
            Me.columnPretMaterialeMonedaLucru = MyBase.Columns("PretMaterialeMonedaLucru")
            Me.columnPretMaterialeCuSporDevizMonedaLucru = MyBase.Columns("PretMaterialeCuSporDevizMonedaLucru")
            Me.columnPretManoperaMonedaLucru = MyBase.Columns("PretManoperaMonedaLucru")
            Me.columnPretManoperaCuSporDevizMonedaLucru = MyBase.Columns("PretManoperaCuSporDevizMonedaLucru")
            Me.columnPretUtilajMonedaLucru = MyBase.Columns("PretUtilajMonedaLucru")
            Me.columnPretUtilajCuSporDevizMonedaLucru = MyBase.Columns("PretUtilajCuSporDevizMonedaLucru")
            Me.columnPretTransportMonedaLucru = MyBase.Columns("PretTransportMonedaLucru")
            Me.columnPretTransportCuSporDevizMonedaLucru = MyBase.Columns("PretTransportCuSporDevizMonedaLucru")
            Me.columnPretTotalMonedaLucru = MyBase.Columns("PretTotalMonedaLucru")
            Me.columnIndDirMat = MyBase.Columns("IndDirMat")
            Me.columnIndDirMan = MyBase.Columns("IndDirMan")
            Me.columnIndDirUti = MyBase.Columns("IndDirUti")
            Me.columnIndDirTr = MyBase.Columns("IndDirTr")
            Me.columnCheltIndir = MyBase.Columns("CheltIndir")
            Me.columnProfit = MyBase.Columns("Profit")
            Me.columnTVA = MyBase.Columns("TVA")
            Me.columnPretMaterialeCuRecapitulatieMonedaLucru = MyBase.Columns("PretMaterialeCuRecapitulatieMonedaLucru")
            Me.columnPretManoperaCuRecapitulatieMonedaLucru = MyBase.Columns("PretManoperaCuRecapitulatieMonedaLucru")
            Me.columnPretUtilajCuRecapitulatieMonedaLucru = MyBase.Columns("PretUtilajCuRecapitulatieMonedaLucru")
            Me.columnPretTransportCuRecapitulatieMonedaLucru = MyBase.Columns("PretTransportCuRecapitulatieMonedaLucru")
            Me.columnPretTotalCuRecapitulatieMonedaLucru = MyBase.Columns("PretTotalCuRecapitulatieMonedaLucru")
            Me.columnPozitieRapoarte = MyBase.Columns("PozitieRapoarte")
            Me.columnRealizat = MyBase.Columns("Realizat")
            Me.columnNerealizat = MyBase.Columns("Nerealizat")
            Me.columnPrecedent = MyBase.Columns("Precedent")
            Me.columnCantitateDeviz = MyBase.Columns("CantitateDeviz")
            Me.columnUMDeviz = MyBase.Columns("UMDeviz")
            Me.columnTotalOreManoperaArticol = MyBase.Columns("TotalOreManoperaArticol")
            Me.columnTotalGreutateMaterialeArticol = MyBase.Columns("TotalGreutateMaterialeArticol")
            Me.columnCursEuroDeviz = MyBase.Columns("CursEuroDeviz")
            Me.columnCursEuroObiect = MyBase.Columns("CursEuroObiect")
            Me.columnCursEuroInvestitie = MyBase.Columns("CursEuroInvestitie")
            Me.columnPozitieInArticol = MyBase.Columns("PozitieInArticol")
            Me.columnMutat = MyBase.Columns("Mutat")
            Me.columnSelectat = MyBase.Columns("Selectat")
            Me.columnTipCorpDeviz = MyBase.Columns("TipCorpDeviz")
            Me.columnRealizatArticol = MyBase.Columns("RealizatArticol")
            Me.columnRealizatInArticol = MyBase.Columns("RealizatInArticol")
            Me.columncodTermen = MyBase.Columns("codTermen")
            Me.columnTermen = MyBase.Columns("Termen")
            Me.columnCodObiect = MyBase.Columns("CodObiect")
            Me.columncodNC = MyBase.Columns("codNC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAutoNr = New Global.System.Data.DataColumn("AutoNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNr)
            Me.columnCodDeviz = New Global.System.Data.DataColumn("CodDeviz", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDeviz)
            Me.columnPozitie = New Global.System.Data.DataColumn("Pozitie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitie)
            Me.columnPozitieGrup = New Global.System.Data.DataColumn("PozitieGrup", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieGrup)
            Me.columnProvenienta = New Global.System.Data.DataColumn("Provenienta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvenienta)
            Me.columnTip = New Global.System.Data.DataColumn("Tip", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTip)
            Me.columnCodArticol = New Global.System.Data.DataColumn("CodArticol", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodArticol)
            Me.columncodResursa = New Global.System.Data.DataColumn("codResursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodResursa)
            Me.columnCantitateArticol = New Global.System.Data.DataColumn("CantitateArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateArticol)
            Me.columnCantitateInArticol = New Global.System.Data.DataColumn("CantitateInArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateInArticol)
            Me.columnSporMat = New Global.System.Data.DataColumn("SporMat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMat)
            Me.columnSporMan = New Global.System.Data.DataColumn("SporMan", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMan)
            Me.columnSporUti = New Global.System.Data.DataColumn("SporUti", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporUti)
            Me.columnSporTr = New Global.System.Data.DataColumn("SporTr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporTr)
            Me.columnExplicitat = New Global.System.Data.DataColumn("Explicitat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExplicitat)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnDenumire = New Global.System.Data.DataColumn("Denumire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDenumire)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnGreutate = New Global.System.Data.DataColumn("Greutate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutate)
            Me.columncodPretresursa = New Global.System.Data.DataColumn("codPretresursa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodPretresursa)
            Me.columnCodPretAuto = New Global.System.Data.DataColumn("CodPretAuto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodPretAuto)
            Me.columnPret = New Global.System.Data.DataColumn("Pret", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPret)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnDistanta = New Global.System.Data.DataColumn("Distanta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistanta)
            Me.columnPretAuto = New Global.System.Data.DataColumn("PretAuto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAuto)
            Me.columnMonedaPretAuto = New Global.System.Data.DataColumn("MonedaPretAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaPretAuto)
            Me.columnSporMatDeviz = New Global.System.Data.DataColumn("SporMatDeviz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporMatDeviz)
            Me.columnSporManDeviz = New Global.System.Data.DataColumn("SporManDeviz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporManDeviz)
            Me.columnSporUtiDeviz = New Global.System.Data.DataColumn("SporUtiDeviz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporUtiDeviz)
            Me.columnSporTrDeviz = New Global.System.Data.DataColumn("SporTrDeviz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSporTrDeviz)
            Me.columncodRecapitulatie = New Global.System.Data.DataColumn("codRecapitulatie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodRecapitulatie)
            Me.columnMonedaLucru = New Global.System.Data.DataColumn("MonedaLucru", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonedaLucru)
            Me.columnSimbolAfisat = New Global.System.Data.DataColumn("SimbolAfisat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbolAfisat)
            Me.columnPretUnitarMonedaLucru = New Global.System.Data.DataColumn("PretUnitarMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarMonedaLucru)
            Me.columnCantitateFaraSpor = New Global.System.Data.DataColumn("CantitateFaraSpor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateFaraSpor)
            Me.columnCantitateCuSpor = New Global.System.Data.DataColumn("CantitateCuSpor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateCuSpor)
            Me.columnPretUnitarMaterialeMonedaLucru = New Global.System.Data.DataColumn("PretUnitarMaterialeMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarMaterialeMonedaLucru)
            Me.columnPretUnitarManoperaMonedaLucru = New Global.System.Data.DataColumn("PretUnitarManoperaMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarManoperaMonedaLucru)
            Me.columnPretUnitarUtilajMonedaLucru = New Global.System.Data.DataColumn("PretUnitarUtilajMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarUtilajMonedaLucru)
            Me.columnPretUnitarTransportMonedaLucru = New Global.System.Data.DataColumn("PretUnitarTransportMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarTransportMonedaLucru)
            Me.columnPretUnitarAfisatMonedaLucru = New Global.System.Data.DataColumn("PretUnitarAfisatMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarAfisatMonedaLucru)
            Me.columnGreutateTotalaMateriale = New Global.System.Data.DataColumn("GreutateTotalaMateriale", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGreutateTotalaMateriale)
            Me.columnPretAutoMonedaLucru = New Global.System.Data.DataColumn("PretAutoMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretAutoMonedaLucru)
            Me.columnTipCorectat = New Global.System.Data.DataColumn("TipCorectat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipCorectat)
            Me.columnPretUnitarMaterialeArticolMonedaLucru = New Global.System.Data.DataColumn("PretUnitarMaterialeArticolMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarMaterialeArticolMonedaLucru)
            Me.columnPretUnitarManoperaArticolMonedaLucru = New Global.System.Data.DataColumn("PretUnitarManoperaArticolMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarManoperaArticolMonedaLucru)
            Me.columnPretUnitarUtilajArticolMonedaLucru = New Global.System.Data.DataColumn("PretUnitarUtilajArticolMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarUtilajArticolMonedaLucru)
            Me.columnPretUnitarTransportArticolMonedaLucru = New Global.System.Data.DataColumn("PretUnitarTransportArticolMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUnitarTransportArticolMonedaLucru)
            Me.columnPretMaterialeMonedaLucru = New Global.System.Data.DataColumn("PretMaterialeMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretMaterialeMonedaLucru)
            Me.columnPretMaterialeCuSporDevizMonedaLucru = New Global.System.Data.DataColumn("PretMaterialeCuSporDevizMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretMaterialeCuSporDevizMonedaLucru)
            Me.columnPretManoperaMonedaLucru = New Global.System.Data.DataColumn("PretManoperaMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManoperaMonedaLucru)
            Me.columnPretManoperaCuSporDevizMonedaLucru = New Global.System.Data.DataColumn("PretManoperaCuSporDevizMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManoperaCuSporDevizMonedaLucru)
            Me.columnPretUtilajMonedaLucru = New Global.System.Data.DataColumn("PretUtilajMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUtilajMonedaLucru)
            Me.columnPretUtilajCuSporDevizMonedaLucru = New Global.System.Data.DataColumn("PretUtilajCuSporDevizMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUtilajCuSporDevizMonedaLucru)
            Me.columnPretTransportMonedaLucru = New Global.System.Data.DataColumn("PretTransportMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTransportMonedaLucru)
            Me.columnPretTransportCuSporDevizMonedaLucru = New Global.System.Data.DataColumn("PretTransportCuSporDevizMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTransportCuSporDevizMonedaLucru)
            Me.columnPretTotalMonedaLucru = New Global.System.Data.DataColumn("PretTotalMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotalMonedaLucru)
            Me.columnIndDirMat = New Global.System.Data.DataColumn("IndDirMat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirMat)
            Me.columnIndDirMan = New Global.System.Data.DataColumn("IndDirMan", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirMan)
            Me.columnIndDirUti = New Global.System.Data.DataColumn("IndDirUti", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirUti)
            Me.columnIndDirTr = New Global.System.Data.DataColumn("IndDirTr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndDirTr)
            Me.columnCheltIndir = New Global.System.Data.DataColumn("CheltIndir", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheltIndir)
            Me.columnProfit = New Global.System.Data.DataColumn("Profit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfit)
            Me.columnTVA = New Global.System.Data.DataColumn("TVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTVA)
            Me.columnPretMaterialeCuRecapitulatieMonedaLucru = New Global.System.Data.DataColumn("PretMaterialeCuRecapitulatieMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretMaterialeCuRecapitulatieMonedaLucru)
            Me.columnPretManoperaCuRecapitulatieMonedaLucru = New Global.System.Data.DataColumn("PretManoperaCuRecapitulatieMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretManoperaCuRecapitulatieMonedaLucru)
            Me.columnPretUtilajCuRecapitulatieMonedaLucru = New Global.System.Data.DataColumn("PretUtilajCuRecapitulatieMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretUtilajCuRecapitulatieMonedaLucru)
            Me.columnPretTransportCuRecapitulatieMonedaLucru = New Global.System.Data.DataColumn("PretTransportCuRecapitulatieMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTransportCuRecapitulatieMonedaLucru)
            Me.columnPretTotalCuRecapitulatieMonedaLucru = New Global.System.Data.DataColumn("PretTotalCuRecapitulatieMonedaLucru", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPretTotalCuRecapitulatieMonedaLucru)
            Me.columnPozitieRapoarte = New Global.System.Data.DataColumn("PozitieRapoarte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieRapoarte)
            Me.columnRealizat = New Global.System.Data.DataColumn("Realizat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizat)
            Me.columnNerealizat = New Global.System.Data.DataColumn("Nerealizat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNerealizat)
            Me.columnPrecedent = New Global.System.Data.DataColumn("Precedent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecedent)
            Me.columnCantitateDeviz = New Global.System.Data.DataColumn("CantitateDeviz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantitateDeviz)
            Me.columnUMDeviz = New Global.System.Data.DataColumn("UMDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMDeviz)
            Me.columnTotalOreManoperaArticol = New Global.System.Data.DataColumn("TotalOreManoperaArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOreManoperaArticol)
            Me.columnTotalGreutateMaterialeArticol = New Global.System.Data.DataColumn("TotalGreutateMaterialeArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalGreutateMaterialeArticol)
            Me.columnCursEuroDeviz = New Global.System.Data.DataColumn("CursEuroDeviz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroDeviz)
            Me.columnCursEuroObiect = New Global.System.Data.DataColumn("CursEuroObiect", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroObiect)
            Me.columnCursEuroInvestitie = New Global.System.Data.DataColumn("CursEuroInvestitie", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCursEuroInvestitie)
            Me.columnPozitieInArticol = New Global.System.Data.DataColumn("PozitieInArticol", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPozitieInArticol)
            Me.columnMutat = New Global.System.Data.DataColumn("Mutat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMutat)
            Me.columnSelectat = New Global.System.Data.DataColumn("Selectat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectat)
            Me.columnTipCorpDeviz = New Global.System.Data.DataColumn("TipCorpDeviz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipCorpDeviz)
            Me.columnRealizatArticol = New Global.System.Data.DataColumn("RealizatArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatArticol)
            Me.columnRealizatInArticol = New Global.System.Data.DataColumn("RealizatInArticol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealizatInArticol)
            Me.columncodTermen = New Global.System.Data.DataColumn("codTermen", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodTermen)
            Me.columnTermen = New Global.System.Data.DataColumn("Termen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTermen)
            Me.columnCodObiect = New Global.System.Data.DataColumn("CodObiect", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodObiect)
            Me.columncodNC = New Global.System.Data.DataColumn("codNC", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodNC)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAutoNr}, true))
            Me.columnAutoNr.AllowDBNull = false
            Me.columnAutoNr.Unique = true
            Me.columnProvenienta.MaxLength = 255
            Me.columnSimbol.MaxLength = 255
            Me.columnDenumire.MaxLength = 255
            Me.columnUM.MaxLength = 255
            Me.columnMoneda.MaxLength = 255
            Me.columnMonedaPretAuto.MaxLength = 255
            Me.columnMonedaLucru.MaxLength = 255
            Me.columnSimbolAfisat.MaxLength = 255
            Me.columnPozitieRapoarte.MaxLength = 255
            Me.columnUMDeviz.MaxLength = 255
            Me.columnMutat.DefaultValue = false
            Me.columnSelectat.DefaultValue = false
            Me.columnTermen.MaxLength = 255
            Me.columncodNC.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewcorpDevizRow() As corpDevizRow
            Return CType(Me.NewRow,corpDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New corpDevizRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(corpDevizRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent corpDevizRowChanged(Me, New corpDevizRowChangeEvent(CType(e.Row,corpDevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent corpDevizRowChanging(Me, New corpDevizRowChangeEvent(CType(e.Row,corpDevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent corpDevizRowDeleted(Me, New corpDevizRowChangeEvent(CType(e.Row,corpDevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent corpDevizRowDeleting(Me, New corpDevizRowChangeEvent(CType(e.Row,corpDevizRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovecorpDevizRow(ByVal row As corpDevizRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
