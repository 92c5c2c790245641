Namespace dsConfigurareNewTableAdapters
    
    Partial Public Class ObiecteTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>  _
        Public Overloads Overridable Function Update( _
                    ByVal Cantitate As Global.System.Nullable(Of Double),  _
                    ByVal CheltDirManopera As Global.System.Nullable(Of Double),  _
                    ByVal CheltDirMaterial As Global.System.Nullable(Of Double),  _
                    ByVal CheltDirTransport As Global.System.Nullable(Of Double),  _
                    ByVal CheltDirUtilaj As Global.System.Nullable(Of Double),  _
                    ByVal codDictionar As Global.System.Nullable(Of Long),  _
                    ByVal codParinte As Global.System.Nullable(Of Long),  _
                    ByVal codPretInitial As Global.System.Nullable(Of Long),  _
                    ByVal codRecapitulatie As Global.System.Nullable(Of Long),  _
                    ByVal codSubContractant As Global.System.Nullable(Of Long),  _
                    ByVal CorpDevizSalvat As Global.System.Nullable(Of Boolean),  _
                    ByVal CuLimitareDataCalculPret As Global.System.Nullable(Of Boolean),  _
                    ByVal CuloareAfisata As String,  _
                    ByVal CursEuro As Global.System.Nullable(Of Double),  _
                    ByVal Data As Global.System.Nullable(Of Date),  _
                    ByVal DataCalcul As Global.System.Nullable(Of Date),  _
                    ByVal DataCurs As Global.System.Nullable(Of Date),  _
                    ByVal DataEnergie As Global.System.Nullable(Of Date),  _
                    ByVal DataInceput As Global.System.Nullable(Of Date),  _
                    ByVal DataInceputCalculPret As Global.System.Nullable(Of Date),  _
                    ByVal DataIndiceTotal As Global.System.Nullable(Of Date),  _
                    ByVal DataPretCarburant As Global.System.Nullable(Of Date),  _
                    ByVal DataSalariuMediu As Global.System.Nullable(Of Date),  _
                    ByVal DataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal DataSfarsitCalculPret As Global.System.Nullable(Of Date),  _
                    ByVal Denumire As String,  _
                    ByVal Expanded As Global.System.Nullable(Of Boolean),  _
                    ByVal GreutateMateriale As Global.System.Nullable(Of Double),  _
                    ByVal IndexManoperaArticol As Global.System.Nullable(Of Double),  _
                    ByVal IndexMaterialArticol As Global.System.Nullable(Of Double),  _
                    ByVal IndexTransportArticol As Global.System.Nullable(Of Double),  _
                    ByVal IndexUtilajArticol As Global.System.Nullable(Of Double),  _
                    ByVal MaterialBeneficiar As Global.System.Nullable(Of Double),  _
                    ByVal Moneda As String,  _
                    ByVal Nivel As Global.System.Nullable(Of Long),  _
                    ByVal OreManopera As Global.System.Nullable(Of Double),  _
                    ByVal Pozitie As Global.System.Nullable(Of Long),  _
                    ByVal PretCarburant As Global.System.Nullable(Of Double),  _
                    ByVal PretEnergie As Global.System.Nullable(Of Double),  _
                    ByVal _ReadOnly As Global.System.Nullable(Of Boolean),  _
                    ByVal Reprezentativ As Global.System.Nullable(Of Boolean),  _
                    ByVal SalariuMediu As Global.System.Nullable(Of Double),  _
                    ByVal Simbol As String,  _
                    ByVal SporMan As Global.System.Nullable(Of Double),  _
                    ByVal SporManoperaArticol As Global.System.Nullable(Of Double),  _
                    ByVal SporMat As Global.System.Nullable(Of Double),  _
                    ByVal SporMaterialArticol As Global.System.Nullable(Of Double),  _
                    ByVal SporTra As Global.System.Nullable(Of Double),  _
                    ByVal SporTransportArticol As Global.System.Nullable(Of Double),  _
                    ByVal SporUti As Global.System.Nullable(Of Double),  _
                    ByVal SporUtilajArticol As Global.System.Nullable(Of Double),  _
                    ByVal TipColectie As Global.System.Nullable(Of Long),  _
                    ByVal UM As String,  _
                    ByVal Valoare As Global.System.Nullable(Of Double),  _
                    ByVal ValoareActuala As Global.System.Nullable(Of Double),  _
                    ByVal ValoareCalculata As Global.System.Nullable(Of Double),  _
                    ByVal ValoareEstimata As Global.System.Nullable(Of Double),  _
                    ByVal ValoareEstimataManopera As Global.System.Nullable(Of Double),  _
                    ByVal ValoareEstimataMaterial As Global.System.Nullable(Of Double),  _
                    ByVal ValoareEstimataTransport As Global.System.Nullable(Of Double),  _
                    ByVal ValoareEstimataUtilaj As Global.System.Nullable(Of Double),  _
                    ByVal ValoareIndiceTotal As Global.System.Nullable(Of Double),  _
                    ByVal ValoareIndiceTotalCarburant As Global.System.Nullable(Of Double),  _
                    ByVal ValoareIndiceTotalEnergie As Global.System.Nullable(Of Double),  _
                    ByVal ValoareRecapitulatie As Global.System.Nullable(Of Double),  _
                    ByVal Beneficiar As String,  _
                    ByVal TIP_WBS As Global.System.Nullable(Of Integer),  _
                    ByVal WBS_Obiect As Global.System.Nullable(Of Integer),  _
                    ByVal WBS_Deviz As Global.System.Nullable(Of Integer),  _
                    ByVal WBS As String,  _
                    ByVal titluProiect As String,  _
                    ByVal nrProiect As Global.System.Nullable(Of Long),  _
                    ByVal titluPlansa As String,  _
                    ByVal nrPlansa As Global.System.Nullable(Of Long),  _
                    ByVal Faza As String,  _
                    ByVal codUtilizator As Global.System.Nullable(Of Integer),  _
                    ByVal Tva As Global.System.Nullable(Of Double),  _
                    ByVal Original_Cantitate As Global.System.Nullable(Of Double),  _
                    ByVal Original_CheltDirManopera As Global.System.Nullable(Of Double),  _
                    ByVal Original_CheltDirMaterial As Global.System.Nullable(Of Double),  _
                    ByVal Original_CheltDirTransport As Global.System.Nullable(Of Double),  _
                    ByVal Original_CheltDirUtilaj As Global.System.Nullable(Of Double),  _
                    ByVal Original_codDictionar As Global.System.Nullable(Of Long),  _
                    ByVal Original_codParinte As Global.System.Nullable(Of Long),  _
                    ByVal Original_codPretInitial As Global.System.Nullable(Of Long),  _
                    ByVal Original_codRecapitulatie As Global.System.Nullable(Of Long),  _
                    ByVal Original_codStructura As Long,  _
                    ByVal Original_codSubContractant As Global.System.Nullable(Of Long),  _
                    ByVal Original_CorpDevizSalvat As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_CuLimitareDataCalculPret As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_CursEuro As Global.System.Nullable(Of Double),  _
                    ByVal Original_Data As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataCalcul As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataCurs As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataEnergie As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataInceput As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataInceputCalculPret As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataIndiceTotal As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataPretCarburant As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataSalariuMediu As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal Original_DataSfarsitCalculPret As Global.System.Nullable(Of Date),  _
                    ByVal Original_Expanded As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_GreutateMateriale As Global.System.Nullable(Of Double),  _
                    ByVal Original_IndexManoperaArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_IndexMaterialArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_IndexTransportArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_IndexUtilajArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_MaterialBeneficiar As Global.System.Nullable(Of Double),  _
                    ByVal Original_Nivel As Global.System.Nullable(Of Long),  _
                    ByVal Original_OreManopera As Global.System.Nullable(Of Double),  _
                    ByVal Original_Pozitie As Global.System.Nullable(Of Long),  _
                    ByVal Original_PretCarburant As Global.System.Nullable(Of Double),  _
                    ByVal Original_PretEnergie As Global.System.Nullable(Of Double),  _
                    ByVal Original_ReadOnly As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Reprezentativ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_SalariuMediu As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporMan As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporManoperaArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporMat As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporMaterialArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporTra As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporTransportArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporUti As Global.System.Nullable(Of Double),  _
                    ByVal Original_SporUtilajArticol As Global.System.Nullable(Of Double),  _
                    ByVal Original_TipColectie As Global.System.Nullable(Of Long),  _
                    ByVal Original_Valoare As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareActuala As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareCalculata As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareEstimata As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareEstimataManopera As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareEstimataMaterial As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareEstimataTransport As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareEstimataUtilaj As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareIndiceTotal As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareIndiceTotalCarburant As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareIndiceTotalEnergie As Global.System.Nullable(Of Double),  _
                    ByVal Original_ValoareRecapitulatie As Global.System.Nullable(Of Double),  _
                    ByVal Original_TIP_WBS As Global.System.Nullable(Of Integer),  _
                    ByVal Original_WBS_Obiect As Global.System.Nullable(Of Integer),  _
                    ByVal Original_WBS_Deviz As Global.System.Nullable(Of Integer),  _
                    ByVal Original_WBS As String,  _
                    ByVal Original_nrProiect As Global.System.Nullable(Of Long),  _
                    ByVal Original_nrPlansa As Global.System.Nullable(Of Long),  _
                    ByVal Original_codUtilizator As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Tva As Global.System.Nullable(Of Double)) As Integer
            Return Me.Update(Cantitate, CheltDirManopera, CheltDirMaterial, CheltDirTransport, CheltDirUtilaj, codDictionar, codParinte, codPretInitial, codRecapitulatie, Original_codStructura, codSubContractant, CorpDevizSalvat, CuLimitareDataCalculPret, CuloareAfisata, CursEuro, Data, DataCalcul, DataCurs, DataEnergie, DataInceput, DataInceputCalculPret, DataIndiceTotal, DataPretCarburant, DataSalariuMediu, DataSfarsit, DataSfarsitCalculPret, Denumire, Expanded, GreutateMateriale, IndexManoperaArticol, IndexMaterialArticol, IndexTransportArticol, IndexUtilajArticol, MaterialBeneficiar, Moneda, Nivel, OreManopera, Pozitie, PretCarburant, PretEnergie, _ReadOnly, Reprezentativ, SalariuMediu, Simbol, SporMan, SporManoperaArticol, SporMat, SporMaterialArticol, SporTra, SporTransportArticol, SporUti, SporUtilajArticol, TipColectie, UM, Valoare, ValoareActuala, ValoareCalculata, ValoareEstimata, ValoareEstimataManopera, ValoareEstimataMaterial, ValoareEstimataTransport, ValoareEstimataUtilaj, ValoareIndiceTotal, ValoareIndiceTotalCarburant, ValoareIndiceTotalEnergie, ValoareRecapitulatie, Beneficiar, TIP_WBS, WBS_Obiect, WBS_Deviz, WBS, titluProiect, nrProiect, titluPlansa, nrPlansa, Faza, codUtilizator, Tva, Original_Cantitate, Original_CheltDirManopera, Original_CheltDirMaterial, Original_CheltDirTransport, Original_CheltDirUtilaj, Original_codDictionar, Original_codParinte, Original_codPretInitial, Original_codRecapitulatie, Original_codStructura, Original_codSubContractant, Original_CorpDevizSalvat, Original_CuLimitareDataCalculPret, Original_CursEuro, Original_Data, Original_DataCalcul, Original_DataCurs, Original_DataEnergie, Original_DataInceput, Original_DataInceputCalculPret, Original_DataIndiceTotal, Original_DataPretCarburant, Original_DataSalariuMediu, Original_DataSfarsit, Original_DataSfarsitCalculPret, Original_Expanded, Original_GreutateMateriale, Original_IndexManoperaArticol, Original_IndexMaterialArticol, Original_IndexTransportArticol, Original_IndexUtilajArticol, Original_MaterialBeneficiar, Original_Nivel, Original_OreManopera, Original_Pozitie, Original_PretCarburant, Original_PretEnergie, Original_ReadOnly, Original_Reprezentativ, Original_SalariuMediu, Original_SporMan, Original_SporManoperaArticol, Original_SporMat, Original_SporMaterialArticol, Original_SporTra, Original_SporTransportArticol, Original_SporUti, Original_SporUtilajArticol, Original_TipColectie, Original_Valoare, Original_ValoareActuala, Original_ValoareCalculata, Original_ValoareEstimata, Original_ValoareEstimataManopera, Original_ValoareEstimataMaterial, Original_ValoareEstimataTransport, Original_ValoareEstimataUtilaj, Original_ValoareIndiceTotal, Original_ValoareIndiceTotalCarburant, Original_ValoareIndiceTotalEnergie, Original_ValoareRecapitulatie, Original_TIP_WBS, Original_WBS_Obiect, Original_WBS_Deviz, Original_WBS, Original_nrProiect, Original_nrPlansa, Original_codUtilizator, Original_Tva)
        End Function
    End Class
    
End Namespace
