Option Strict Off
Option Explicit On

Namespace dsConfigurareNewTableAdapters
    
    Partial Public Class DevizeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Cantitate As Global.System.Nullable(Of Double), ByVal CheltDirManopera As Global.System.Nullable(Of Double), ByVal CheltDirMaterial As Global.System.Nullable(Of Double), ByVal CheltDirTransport As Global.System.Nullable(Of Double), ByVal CheltDirUtilaj As Global.System.Nullable(Of Double), ByVal codDictionar As Global.System.Nullable(Of Long), ByVal codParinte As Global.System.Nullable(Of Long), ByVal codPretInitial As Global.System.Nullable(Of Long), ByVal codRecapitulatie As Global.System.Nullable(Of Long), ByVal codStructura As Long, ByVal codSubContractant As Global.System.Nullable(Of Long), ByVal CorpDevizSalvat As Global.System.Nullable(Of Boolean), ByVal CuLimitareDataCalculPret As Global.System.Nullable(Of Boolean), ByVal CuloareAfisata As String, ByVal CursEuro As Global.System.Nullable(Of Double), ByVal Data As Global.System.Nullable(Of Date), ByVal DataCalcul As Global.System.Nullable(Of Date), ByVal DataCurs As Global.System.Nullable(Of Date), ByVal DataEnergie As Global.System.Nullable(Of Date), ByVal DataInceput As Global.System.Nullable(Of Date), ByVal DataInceputCalculPret As Global.System.Nullable(Of Date), ByVal DataIndiceTotal As Global.System.Nullable(Of Date), ByVal DataPretCarburant As Global.System.Nullable(Of Date), ByVal DataSalariuMediu As Global.System.Nullable(Of Date), ByVal DataSfarsit As Global.System.Nullable(Of Date), ByVal DataSfarsitCalculPret As Global.System.Nullable(Of Date), ByVal Denumire As String, ByVal Expanded As Global.System.Nullable(Of Boolean), ByVal GreutateMateriale As Global.System.Nullable(Of Double), ByVal IndexManoperaArticol As Global.System.Nullable(Of Double), ByVal IndexMaterialArticol As Global.System.Nullable(Of Double), ByVal IndexTransportArticol As Global.System.Nullable(Of Double), ByVal IndexUtilajArticol As Global.System.Nullable(Of Double), ByVal MaterialBeneficiar As Global.System.Nullable(Of Double), ByVal Moneda As String, ByVal Nivel As Global.System.Nullable(Of Long), ByVal OreManopera As Global.System.Nullable(Of Double), ByVal Pozitie As Global.System.Nullable(Of Long), ByVal PretCarburant As Global.System.Nullable(Of Double), ByVal PretEnergie As Global.System.Nullable(Of Double), ByVal _ReadOnly As Global.System.Nullable(Of Boolean), ByVal Reprezentativ As Global.System.Nullable(Of Boolean), ByVal SalariuMediu As Global.System.Nullable(Of Double), ByVal Simbol As String, ByVal SporMan As Global.System.Nullable(Of Double), ByVal SporManoperaArticol As Global.System.Nullable(Of Double), ByVal SporMat As Global.System.Nullable(Of Double), ByVal SporMaterialArticol As Global.System.Nullable(Of Double), ByVal SporTra As Global.System.Nullable(Of Double), ByVal SporTransportArticol As Global.System.Nullable(Of Double), ByVal SporUti As Global.System.Nullable(Of Double), ByVal SporUtilajArticol As Global.System.Nullable(Of Double), ByVal TipColectie As Global.System.Nullable(Of Long), ByVal UM As String, ByVal Valoare As Global.System.Nullable(Of Double), ByVal ValoareActuala As Global.System.Nullable(Of Double), ByVal ValoareCalculata As Global.System.Nullable(Of Double), ByVal ValoareEstimata As Global.System.Nullable(Of Double), ByVal ValoareEstimataManopera As Global.System.Nullable(Of Double), ByVal ValoareEstimataMaterial As Global.System.Nullable(Of Double), ByVal ValoareEstimataTransport As Global.System.Nullable(Of Double), ByVal ValoareEstimataUtilaj As Global.System.Nullable(Of Double), ByVal ValoareIndiceTotal As Global.System.Nullable(Of Double), ByVal ValoareIndiceTotalCarburant As Global.System.Nullable(Of Double), ByVal ValoareIndiceTotalEnergie As Global.System.Nullable(Of Double), ByVal ValoareRecapitulatie As Global.System.Nullable(Of Double), ByVal Beneficiar As String, ByVal TIP_WBS As Global.System.Nullable(Of Integer), ByVal WBS_Obiect As Global.System.Nullable(Of Integer), ByVal WBS_Deviz As Global.System.Nullable(Of Integer), ByVal WBS As String, ByVal titluProiect As String, ByVal nrProiect As Global.System.Nullable(Of Long), ByVal titluPlansa As String, ByVal nrPlansa As Global.System.Nullable(Of Long), ByVal Faza As String, ByVal codUtilizator As Global.System.Nullable(Of Integer), ByVal Tva As Global.System.Nullable(Of Double), ByVal Original_Cantitate As Global.System.Nullable(Of Double), ByVal Original_CheltDirManopera As Global.System.Nullable(Of Double), ByVal Original_CheltDirMaterial As Global.System.Nullable(Of Double), ByVal Original_CheltDirTransport As Global.System.Nullable(Of Double), ByVal Original_CheltDirUtilaj As Global.System.Nullable(Of Double), ByVal Original_codDictionar As Global.System.Nullable(Of Long), ByVal Original_codParinte As Global.System.Nullable(Of Long), ByVal Original_codPretInitial As Global.System.Nullable(Of Long), ByVal Original_codRecapitulatie As Global.System.Nullable(Of Long), ByVal Original_codStructura As Long, ByVal Original_codSubContractant As Global.System.Nullable(Of Long), ByVal Original_CorpDevizSalvat As Global.System.Nullable(Of Boolean), ByVal Original_CuLimitareDataCalculPret As Global.System.Nullable(Of Boolean), ByVal Original_CursEuro As Global.System.Nullable(Of Double), ByVal Original_Data As Global.System.Nullable(Of Date), ByVal Original_DataCalcul As Global.System.Nullable(Of Date), ByVal Original_DataCurs As Global.System.Nullable(Of Date), ByVal Original_DataEnergie As Global.System.Nullable(Of Date), ByVal Original_DataInceput As Global.System.Nullable(Of Date), ByVal Original_DataInceputCalculPret As Global.System.Nullable(Of Date), ByVal Original_DataIndiceTotal As Global.System.Nullable(Of Date), ByVal Original_DataPretCarburant As Global.System.Nullable(Of Date), ByVal Original_DataSalariuMediu As Global.System.Nullable(Of Date), ByVal Original_DataSfarsit As Global.System.Nullable(Of Date), ByVal Original_DataSfarsitCalculPret As Global.System.Nullable(Of Date), ByVal Original_Expanded As Global.System.Nullable(Of Boolean), ByVal Original_GreutateMateriale As Global.System.Nullable(Of Double), ByVal Original_IndexManoperaArticol As Global.System.Nullable(Of Double), ByVal Original_IndexMaterialArticol As Global.System.Nullable(Of Double), ByVal Original_IndexTransportArticol As Global.System.Nullable(Of Double), ByVal Original_IndexUtilajArticol As Global.System.Nullable(Of Double), ByVal Original_MaterialBeneficiar As Global.System.Nullable(Of Double), ByVal Original_Nivel As Global.System.Nullable(Of Long), ByVal Original_OreManopera As Global.System.Nullable(Of Double), ByVal Original_Pozitie As Global.System.Nullable(Of Long), ByVal Original_PretCarburant As Global.System.Nullable(Of Double), ByVal Original_PretEnergie As Global.System.Nullable(Of Double), ByVal Original_ReadOnly As Global.System.Nullable(Of Boolean), ByVal Original_Reprezentativ As Global.System.Nullable(Of Boolean), ByVal Original_SalariuMediu As Global.System.Nullable(Of Double), ByVal Original_SporMan As Global.System.Nullable(Of Double), ByVal Original_SporManoperaArticol As Global.System.Nullable(Of Double), ByVal Original_SporMat As Global.System.Nullable(Of Double), ByVal Original_SporMaterialArticol As Global.System.Nullable(Of Double), ByVal Original_SporTra As Global.System.Nullable(Of Double), ByVal Original_SporTransportArticol As Global.System.Nullable(Of Double), ByVal Original_SporUti As Global.System.Nullable(Of Double), ByVal Original_SporUtilajArticol As Global.System.Nullable(Of Double), ByVal Original_TipColectie As Global.System.Nullable(Of Long), ByVal Original_Valoare As Global.System.Nullable(Of Double), ByVal Original_ValoareActuala As Global.System.Nullable(Of Double), ByVal Original_ValoareCalculata As Global.System.Nullable(Of Double), ByVal Original_ValoareEstimata As Global.System.Nullable(Of Double), ByVal Original_ValoareEstimataManopera As Global.System.Nullable(Of Double), ByVal Original_ValoareEstimataMaterial As Global.System.Nullable(Of Double), ByVal Original_ValoareEstimataTransport As Global.System.Nullable(Of Double), ByVal Original_ValoareEstimataUtilaj As Global.System.Nullable(Of Double), ByVal Original_ValoareIndiceTotal As Global.System.Nullable(Of Double), ByVal Original_ValoareIndiceTotalCarburant As Global.System.Nullable(Of Double), ByVal Original_ValoareIndiceTotalEnergie As Global.System.Nullable(Of Double), ByVal Original_ValoareRecapitulatie As Global.System.Nullable(Of Double), ByVal Original_TIP_WBS As Global.System.Nullable(Of Integer), ByVal Original_WBS_Obiect As Global.System.Nullable(Of Integer), ByVal Original_WBS_Deviz As Global.System.Nullable(Of Integer), ByVal Original_WBS As String, ByVal Original_nrProiect As Global.System.Nullable(Of Long), ByVal Original_nrPlansa As Global.System.Nullable(Of Long), ByVal Original_codUtilizator As Global.System.Nullable(Of Integer), ByVal Original_Tva As Global.System.Nullable(Of Double)) As Integer
            If (Cantitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Cantitate.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CheltDirManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(CheltDirManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CheltDirMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CheltDirMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (CheltDirTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(CheltDirTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (CheltDirUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(CheltDirUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (codDictionar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(codDictionar.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (codParinte.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(codParinte.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (codPretInitial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(codPretInitial.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (codRecapitulatie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(codRecapitulatie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(codStructura,Long)
            If (codSubContractant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(codSubContractant.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (CorpDevizSalvat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(CorpDevizSalvat.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (CuLimitareDataCalculPret.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(CuLimitareDataCalculPret.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (CuloareAfisata Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(CuloareAfisata,String)
            End If
            If (CursEuro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(CursEuro.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Data.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Data.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (DataCalcul.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(DataCalcul.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (DataCurs.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(DataCurs.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (DataEnergie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(DataEnergie.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (DataInceput.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(DataInceput.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (DataInceputCalculPret.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(DataInceputCalculPret.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (DataIndiceTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(DataIndiceTotal.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (DataPretCarburant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(DataPretCarburant.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (DataSalariuMediu.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(DataSalariuMediu.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (DataSfarsit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(DataSfarsit.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (DataSfarsitCalculPret.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(DataSfarsitCalculPret.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Denumire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Denumire,String)
            End If
            If (Expanded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Expanded.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (GreutateMateriale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(GreutateMateriale.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IndexManoperaArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(IndexManoperaArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (IndexMaterialArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(IndexMaterialArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (IndexTransportArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(IndexTransportArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (IndexUtilajArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(IndexUtilajArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (MaterialBeneficiar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(MaterialBeneficiar.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Moneda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Moneda,String)
            End If
            If (Nivel.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Nivel.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (OreManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(OreManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Pozitie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Pozitie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (PretCarburant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(PretCarburant.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (PretEnergie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(PretEnergie.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (_ReadOnly.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(_ReadOnly.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Reprezentativ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Reprezentativ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (SalariuMediu.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(SalariuMediu.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Simbol Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Simbol,String)
            End If
            If (SporMan.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(SporMan.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (SporManoperaArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(SporManoperaArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (SporMat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(SporMat.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (SporMaterialArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(SporMaterialArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (SporTra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(SporTra.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (SporTransportArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(SporTransportArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (SporUti.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(SporUti.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (SporUtilajArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(SporUtilajArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (TipColectie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(TipColectie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (UM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(UM,String)
            End If
            If (Valoare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Valoare.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ValoareActuala.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(ValoareActuala.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ValoareCalculata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(ValoareCalculata.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(ValoareEstimata.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(ValoareEstimataManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(ValoareEstimataMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(ValoareEstimataTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(ValoareEstimataUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ValoareIndiceTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(ValoareIndiceTotal.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ValoareIndiceTotalCarburant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(ValoareIndiceTotalCarburant.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (ValoareIndiceTotalEnergie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(ValoareIndiceTotalEnergie.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ValoareRecapitulatie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ValoareRecapitulatie.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Beneficiar Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Beneficiar,String)
            End If
            If (TIP_WBS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(TIP_WBS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (WBS_Obiect.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(WBS_Obiect.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (WBS_Deviz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(WBS_Deviz.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (WBS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(WBS,String)
            End If
            If (titluProiect Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(titluProiect,String)
            End If
            If (nrProiect.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(nrProiect.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (titluPlansa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(titluPlansa,String)
            End If
            If (nrPlansa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(nrPlansa.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Faza Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Faza,String)
            End If
            If (codUtilizator.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(codUtilizator.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Tva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Tva.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Original_Cantitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_Cantitate.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Original_CheltDirManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_CheltDirManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_CheltDirMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_CheltDirMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_CheltDirTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_CheltDirTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Original_CheltDirUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_CheltDirUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Original_codDictionar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_codDictionar.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Original_codParinte.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_codParinte.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_codPretInitial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_codPretInitial.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Original_codRecapitulatie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_codRecapitulatie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_codStructura,Long)
            If (Original_codSubContractant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_codSubContractant.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_CorpDevizSalvat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_CorpDevizSalvat.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_CuLimitareDataCalculPret.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_CuLimitareDataCalculPret.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_CursEuro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_CursEuro.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_Data.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_Data.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_DataCalcul.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_DataCalcul.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_DataCurs.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_DataCurs.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_DataEnergie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_DataEnergie.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_DataInceput.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_DataInceput.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_DataInceputCalculPret.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_DataInceputCalculPret.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_DataIndiceTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_DataIndiceTotal.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_DataPretCarburant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_DataPretCarburant.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_DataSalariuMediu.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_DataSalariuMediu.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_DataSfarsit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_DataSfarsit.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_DataSfarsitCalculPret.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_DataSfarsitCalculPret.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_Expanded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_Expanded.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_GreutateMateriale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_GreutateMateriale.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexManoperaArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_IndexManoperaArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexMaterialArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_IndexMaterialArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexTransportArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_IndexTransportArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_IndexUtilajArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_IndexUtilajArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_MaterialBeneficiar.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_MaterialBeneficiar.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_Nivel.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_Nivel.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_OreManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_OreManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_Pozitie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_Pozitie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_PretCarburant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_PretCarburant.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_PretEnergie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_PretEnergie.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_ReadOnly.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_ReadOnly.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_Reprezentativ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_Reprezentativ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_SalariuMediu.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_SalariuMediu.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_SporMan.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_SporMan.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_SporManoperaArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_SporManoperaArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_SporMat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_SporMat.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_SporMaterialArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_SporMaterialArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_SporTra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_SporTra.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_SporTransportArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_SporTransportArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_SporUti.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_SporUti.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_SporUtilajArticol.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_SporUtilajArticol.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_TipColectie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_TipColectie.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_Valoare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_Valoare.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareActuala.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_ValoareActuala.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareCalculata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_ValoareCalculata.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareEstimata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_ValoareEstimata.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareEstimataManopera.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_ValoareEstimataManopera.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareEstimataMaterial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_ValoareEstimataMaterial.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareEstimataTransport.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_ValoareEstimataTransport.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareEstimataUtilaj.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_ValoareEstimataUtilaj.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareIndiceTotal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_ValoareIndiceTotal.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareIndiceTotalCarburant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_ValoareIndiceTotalCarburant.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareIndiceTotalEnergie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_ValoareIndiceTotalEnergie.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_ValoareRecapitulatie.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_ValoareRecapitulatie.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (Original_TIP_WBS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_TIP_WBS.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_WBS_Obiect.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_WBS_Obiect.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Original_WBS_Deviz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_WBS_Deviz.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (Original_WBS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_WBS,String)
            End If
            If (Original_nrProiect.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_nrProiect.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Original_nrPlansa.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_nrPlansa.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Original_codUtilizator.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_codUtilizator.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Original_Tva.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_Tva.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
