Partial Public Class dsConfigurare
    Inherits Global.System.Data.DataSet
    
    Partial Public Class StructuraDataTable
        Inherits Global.System.Data.TypedTableBase(Of StructuraRow)
        
        Private columnCantitate As Global.System.Data.DataColumn
        
        Private columnCheltDirManopera As Global.System.Data.DataColumn
        
        Private columnCheltDirMaterial As Global.System.Data.DataColumn
        
        Private columnCheltDirTransport As Global.System.Data.DataColumn
        
        Private columnCheltDirUtilaj As Global.System.Data.DataColumn
        
        Private columncodDictionar As Global.System.Data.DataColumn
        
        Private columncodParinte As Global.System.Data.DataColumn
        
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
        
        Private columnDataInceput As Global.System.Data.DataColumn
        
        Private columnDataInceputCalculPret As Global.System.Data.DataColumn
        
        Private columnDataSfarsit As Global.System.Data.DataColumn
        
        Private columnDataSfarsitCalculPret As Global.System.Data.DataColumn
        
        Private columnDenumire As Global.System.Data.DataColumn
        
        Private columnExpanded As Global.System.Data.DataColumn
        
        Private columnGreutateMateriale As Global.System.Data.DataColumn
        
        Private columnIndexManoperaArticol As Global.System.Data.DataColumn
        
        Private columnIndexMaterialArticol As Global.System.Data.DataColumn
        
        Private columnIndexTransportArticol As Global.System.Data.DataColumn
        
        Private columnIndexUtilajArticol As Global.System.Data.DataColumn
        
        Private columnMaterialBeneficiar As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnNivel As Global.System.Data.DataColumn
        
        Private columnOreManopera As Global.System.Data.DataColumn
        
        Private columnPozitie As Global.System.Data.DataColumn
        
        Private columnReadOnly As Global.System.Data.DataColumn
        
        Private columnReprezentativ As Global.System.Data.DataColumn
        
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
        
        Private columnValoareRecapitulatie As Global.System.Data.DataColumn
        
        Private columnBeneficiar As Global.System.Data.DataColumn
        
        Private columnTIP_WBS As Global.System.Data.DataColumn
        
        Private columnWBS_Obiect As Global.System.Data.DataColumn
        
        Private columnWBS_Deviz As Global.System.Data.DataColumn
        
        Private columnWBS As Global.System.Data.DataColumn
        
        Private columnCuLimitareDataCalculPret As Global.System.Data.DataColumn
        
        Private columnDataEnergie As Global.System.Data.DataColumn
        
        Private columnDataIndiceTotal As Global.System.Data.DataColumn
        
        Private columnDataPretCarburant As Global.System.Data.DataColumn
        
        Private columnDataSalariuMediu As Global.System.Data.DataColumn
        
        Private columnPretCarburant As Global.System.Data.DataColumn
        
        Private columnPretEnergie As Global.System.Data.DataColumn
        
        Private columnSalariuMediu As Global.System.Data.DataColumn
        
        Private columnValoareIndiceTotal As Global.System.Data.DataColumn
        
        Private columnValoareIndiceTotalCarburant As Global.System.Data.DataColumn
        
        Private columnValoareIndiceTotalEnergie As Global.System.Data.DataColumn
        
        Private columntitluProiect As Global.System.Data.DataColumn
        
        Private columnnrProiect As Global.System.Data.DataColumn
        
        Private columntitluPlansa As Global.System.Data.DataColumn
        
        Private columnnrPlansa As Global.System.Data.DataColumn
        
        Private columnFaza As Global.System.Data.DataColumn
        
        Private columncodUtilizator As Global.System.Data.DataColumn
        
        Private columnTva As Global.System.Data.DataColumn
        
        Private columnTipMaterialBeneficiar As Global.System.Data.DataColumn
        
        Private columnnrProiect1 As Global.System.Data.DataColumn
        
        Private columnnrPlansa1 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraRowChanging As StructuraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraRowChanged As StructuraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraRowDeleting As StructuraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event StructuraRowDeleted As StructuraRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddStructuraRow(ByVal row As StructuraRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddStructuraRow( _
                    ByVal Cantitate As Double,  _
                    ByVal CheltDirManopera As Double,  _
                    ByVal CheltDirMaterial As Double,  _
                    ByVal CheltDirTransport As Double,  _
                    ByVal CheltDirUtilaj As Double,  _
                    ByVal codDictionar As Long,  _
                    ByVal codParinte As Long,  _
                    ByVal codPretInitial As Long,  _
                    ByVal codRecapitulatie As Long,  _
                    ByVal codStructura As Long,  _
                    ByVal codSubContractant As Long,  _
                    ByVal CorpDevizSalvat As Boolean,  _
                    ByVal CuloareAfisata As String,  _
                    ByVal CursEuro As Double,  _
                    ByVal Data As Date,  _
                    ByVal DataCalcul As Date,  _
                    ByVal DataCurs As Date,  _
                    ByVal DataInceput As Date,  _
                    ByVal DataInceputCalculPret As Date,  _
                    ByVal DataSfarsit As Date,  _
                    ByVal DataSfarsitCalculPret As Date,  _
                    ByVal Denumire As String,  _
                    ByVal Expanded As Boolean,  _
                    ByVal GreutateMateriale As Double,  _
                    ByVal IndexManoperaArticol As Double,  _
                    ByVal IndexMaterialArticol As Double,  _
                    ByVal IndexTransportArticol As Double,  _
                    ByVal IndexUtilajArticol As Double,  _
                    ByVal MaterialBeneficiar As Double,  _
                    ByVal Moneda As String,  _
                    ByVal Nivel As Long,  _
                    ByVal OreManopera As Double,  _
                    ByVal Pozitie As Long,  _
                    ByVal _ReadOnly As Boolean,  _
                    ByVal Reprezentativ As Boolean,  _
                    ByVal Simbol As String,  _
                    ByVal SporMan As Double,  _
                    ByVal SporManoperaArticol As Double,  _
                    ByVal SporMat As Double,  _
                    ByVal SporMaterialArticol As Double,  _
                    ByVal SporTra As Double,  _
                    ByVal SporTransportArticol As Double,  _
                    ByVal SporUti As Double,  _
                    ByVal SporUtilajArticol As Double,  _
                    ByVal TipColectie As Long,  _
                    ByVal UM As String,  _
                    ByVal Valoare As Double,  _
                    ByVal ValoareActuala As Double,  _
                    ByVal ValoareCalculata As Double,  _
                    ByVal ValoareEstimata As Double,  _
                    ByVal ValoareEstimataManopera As Double,  _
                    ByVal ValoareEstimataMaterial As Double,  _
                    ByVal ValoareEstimataTransport As Double,  _
                    ByVal ValoareEstimataUtilaj As Double,  _
                    ByVal ValoareRecapitulatie As Double,  _
                    ByVal Beneficiar As String,  _
                    ByVal TIP_WBS As Integer,  _
                    ByVal WBS_Obiect As Integer,  _
                    ByVal WBS_Deviz As Integer,  _
                    ByVal WBS As String,  _
                    ByVal CuLimitareDataCalculPret As Boolean,  _
                    ByVal DataEnergie As Date,  _
                    ByVal DataIndiceTotal As Date,  _
                    ByVal DataPretCarburant As Date,  _
                    ByVal DataSalariuMediu As Date,  _
                    ByVal PretCarburant As Double,  _
                    ByVal PretEnergie As Double,  _
                    ByVal SalariuMediu As Double,  _
                    ByVal ValoareIndiceTotal As Double,  _
                    ByVal ValoareIndiceTotalCarburant As Double,  _
                    ByVal ValoareIndiceTotalEnergie As Double,  _
                    ByVal titluProiect As String,  _
                    ByVal nrProiect As Long,  _
                    ByVal titluPlansa As String,  _
                    ByVal nrPlansa As Long,  _
                    ByVal Faza As String,  _
                    ByVal codUtilizator As Integer,  _
                    ByVal Tva As Double,  _
                    ByVal TipMaterialBeneficiar As Integer,  _
                    ByVal nrProiect1 As String,  _
                    ByVal nrPlansa1 As String) As StructuraRow
            Dim rowStructuraRow As StructuraRow = CType(Me.NewRow,StructuraRow)
            Dim columnValuesArray() As Object = New Object() {Cantitate, CheltDirManopera, CheltDirMaterial, CheltDirTransport, CheltDirUtilaj, codDictionar, codParinte, codPretInitial, codRecapitulatie, codStructura, codSubContractant, CorpDevizSalvat, CuloareAfisata, CursEuro, Data, DataCalcul, DataCurs, DataInceput, DataInceputCalculPret, DataSfarsit, DataSfarsitCalculPret, Denumire, Expanded, GreutateMateriale, IndexManoperaArticol, IndexMaterialArticol, IndexTransportArticol, IndexUtilajArticol, MaterialBeneficiar, Moneda, Nivel, OreManopera, Pozitie, _ReadOnly, Reprezentativ, Simbol, SporMan, SporManoperaArticol, SporMat, SporMaterialArticol, SporTra, SporTransportArticol, SporUti, SporUtilajArticol, TipColectie, UM, Valoare, ValoareActuala, ValoareCalculata, ValoareEstimata, ValoareEstimataManopera, ValoareEstimataMaterial, ValoareEstimataTransport, ValoareEstimataUtilaj, ValoareRecapitulatie, Beneficiar, TIP_WBS, WBS_Obiect, WBS_Deviz, WBS, CuLimitareDataCalculPret, DataEnergie, DataIndiceTotal, DataPretCarburant, DataSalariuMediu, PretCarburant, PretEnergie, SalariuMediu, ValoareIndiceTotal, ValoareIndiceTotalCarburant, ValoareIndiceTotalEnergie, titluProiect, nrProiect, titluPlansa, nrPlansa, Faza, codUtilizator, Tva, TipMaterialBeneficiar, nrProiect1, nrPlansa1}
            rowStructuraRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStructuraRow)
            Return rowStructuraRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodStructura(ByVal codStructura As Long) As StructuraRow
            Return CType(Me.Rows.Find(New Object() {codStructura}),StructuraRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StructuraDataTable = CType(MyBase.Clone,StructuraDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StructuraDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCantitate = MyBase.Columns("Cantitate")
            Me.columnCheltDirManopera = MyBase.Columns("CheltDirManopera")
            Me.columnCheltDirMaterial = MyBase.Columns("CheltDirMaterial")
            Me.columnCheltDirTransport = MyBase.Columns("CheltDirTransport")
            Me.columnCheltDirUtilaj = MyBase.Columns("CheltDirUtilaj")
            Me.columncodDictionar = MyBase.Columns("codDictionar")
            Me.columncodParinte = MyBase.Columns("codParinte")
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
            Me.columnDataInceput = MyBase.Columns("DataInceput")
            Me.columnDataInceputCalculPret = MyBase.Columns("DataInceputCalculPret")
            Me.columnDataSfarsit = MyBase.Columns("DataSfarsit")
            Me.columnDataSfarsitCalculPret = MyBase.Columns("DataSfarsitCalculPret")
            Me.columnDenumire = MyBase.Columns("Denumire")
            Me.columnExpanded = MyBase.Columns("Expanded")
            Me.columnGreutateMateriale = MyBase.Columns("GreutateMateriale")
            Me.columnIndexManoperaArticol = MyBase.Columns("IndexManoperaArticol")
            Me.columnIndexMaterialArticol = MyBase.Columns("IndexMaterialArticol")
            Me.columnIndexTransportArticol = MyBase.Columns("IndexTransportArticol")
            Me.columnIndexUtilajArticol = MyBase.Columns("IndexUtilajArticol")
            Me.columnMaterialBeneficiar = MyBase.Columns("MaterialBeneficiar")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnNivel = MyBase.Columns("Nivel")
            Me.columnOreManopera = MyBase.Columns("OreManopera")
            Me.columnPozitie = MyBase.Columns("Pozitie")
            Me.columnReadOnly = MyBase.Columns("ReadOnly")
            Me.columnReprezentativ = MyBase.Columns("Reprezentativ")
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
            Me.columnValoareRecapitulatie = MyBase.Columns("ValoareRecapitulatie")
            Me.columnBeneficiar = MyBase.Columns("Beneficiar")
            Me.columnTIP_WBS = MyBase.Columns("TIP_WBS")
            Me.columnWBS_Obiect = MyBase.Columns("WBS_Obiect")
            Me.columnWBS_Deviz = MyBase.Columns("WBS_Deviz")
            Me.columnWBS = MyBase.Columns("WBS")
            Me.columnCuLimitareDataCalculPret = MyBase.Columns("CuLimitareDataCalculPret")
            Me.columnDataEnergie = MyBase.Columns("DataEnergie")
            Me.columnDataIndiceTotal = MyBase.Columns("DataIndiceTotal")
            Me.columnDataPretCarburant = MyBase.Columns("DataPretCarburant")
            Me.columnDataSalariuMediu = MyBase.Columns("DataSalariuMediu")
            Me.columnPretCarburant = MyBase.Columns("PretCarburant")
            Me.columnPretEnergie = MyBase.Columns("PretEnergie")
            Me.columnSalariuMediu = MyBase.Columns("SalariuMediu")
            Me.columnValoareIndiceTotal = MyBase.Columns("ValoareIndiceTotal")
            Me.columnValoareIndiceTotalCarburant = MyBase.Columns("ValoareIndiceTotalCarburant")
            Me.columnValoareIndiceTotalEnergie = MyBase.Columns("ValoareIndiceTotalEnergie")
            Me.columntitluProiect = MyBase.Columns("titluProiect")
            Me.columnnrProiect = MyBase.Columns("nrProiect")
            Me.columntitluPlansa = MyBase.Columns("titluPlansa")
            Me.columnnrPlansa = MyBase.Columns("nrPlansa")
            Me.columnFaza = MyBase.Columns("Faza")
            Me.columncodUtilizator = MyBase.Columns("codUtilizator")
            Me.columnTva = MyBase.Columns("Tva")
            Me.columnTipMaterialBeneficiar = MyBase.Columns("TipMaterialBeneficiar")
            Me.columnnrProiect1 = MyBase.Columns("nrProiect1")
            Me.columnnrPlansa1 = MyBase.Columns("nrPlansa1")
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As StructuraRow
            Get
                Return CType(Me.Rows(index),StructuraRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareIndiceTotalCarburantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareIndiceTotalCarburant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoareIndiceTotalEnergieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoareIndiceTotalEnergie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property titluProiectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitluProiect
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nrProiectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrProiect
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property titluPlansaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntitluPlansa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nrPlansaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrPlansa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FazaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codUtilizatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodUtilizator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipMaterialBeneficiarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipMaterialBeneficiar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nrProiect1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrProiect1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nrPlansa1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrPlansa1
            End Get
        End Property
    End Class
    
End Class
