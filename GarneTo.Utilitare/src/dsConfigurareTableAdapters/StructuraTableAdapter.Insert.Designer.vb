Namespace dsConfigurareTableAdapters
    
    Partial Public Class StructuraTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Cantitate As Global.System.Nullable(Of Double), ByVal CheltDirManopera As Global.System.Nullable(Of Double), ByVal CheltDirMaterial As Global.System.Nullable(Of Double), ByVal CheltDirTransport As Global.System.Nullable(Of Double), ByVal CheltDirUtilaj As Global.System.Nullable(Of Double), ByVal codDictionar As Global.System.Nullable(Of Long), ByVal codParinte As Global.System.Nullable(Of Long), ByVal codPretInitial As Global.System.Nullable(Of Long), ByVal codRecapitulatie As Global.System.Nullable(Of Long), ByVal codStructura As Long, ByVal codSubContractant As Global.System.Nullable(Of Long), ByVal CorpDevizSalvat As Global.System.Nullable(Of Boolean), ByVal CuLimitareDataCalculPret As Global.System.Nullable(Of Boolean), ByVal CuloareAfisata As String, ByVal CursEuro As Global.System.Nullable(Of Double), ByVal Data As Global.System.Nullable(Of Date), _
                    ByVal DataCalcul As Global.System.Nullable(Of Date), ByVal DataCurs As Global.System.Nullable(Of Date), ByVal DataEnergie As Global.System.Nullable(Of Date), ByVal DataInceput As Global.System.Nullable(Of Date), ByVal DataInceputCalculPret As Global.System.Nullable(Of Date), ByVal DataIndiceTotal As Global.System.Nullable(Of Date), ByVal DataPretCarburant As Global.System.Nullable(Of Date), ByVal DataSalariuMediu As Global.System.Nullable(Of Date), ByVal DataSfarsit As Global.System.Nullable(Of Date), ByVal DataSfarsitCalculPret As Global.System.Nullable(Of Date), ByVal Denumire As String, ByVal Expanded As Global.System.Nullable(Of Boolean), ByVal GreutateMateriale As Global.System.Nullable(Of Double), ByVal IndexManoperaArticol As Global.System.Nullable(Of Double), ByVal IndexMaterialArticol As Global.System.Nullable(Of Double), ByVal IndexTransportArticol As Global.System.Nullable(Of Double), _
                    ByVal IndexUtilajArticol As Global.System.Nullable(Of Double), ByVal MaterialBeneficiar As Global.System.Nullable(Of Double), ByVal Moneda As String, ByVal Nivel As Global.System.Nullable(Of Long), ByVal OreManopera As Global.System.Nullable(Of Double), ByVal Pozitie As Global.System.Nullable(Of Long), ByVal PretCarburant As Global.System.Nullable(Of Double), ByVal PretEnergie As Global.System.Nullable(Of Double), ByVal _ReadOnly As Global.System.Nullable(Of Boolean), ByVal Reprezentativ As Global.System.Nullable(Of Boolean), ByVal SalariuMediu As Global.System.Nullable(Of Double), ByVal Simbol As String, ByVal SporMan As Global.System.Nullable(Of Double), ByVal SporManoperaArticol As Global.System.Nullable(Of Double), ByVal SporMat As Global.System.Nullable(Of Double), ByVal SporMaterialArticol As Global.System.Nullable(Of Double), ByVal SporTra As Global.System.Nullable(Of Double), ByVal SporTransportArticol As Global.System.Nullable(Of Double), ByVal SporUti As Global.System.Nullable(Of Double), ByVal SporUtilajArticol As Global.System.Nullable(Of Double), ByVal TipColectie As Global.System.Nullable(Of Long), ByVal UM As String, ByVal Valoare As Global.System.Nullable(Of Double), ByVal ValoareActuala As Global.System.Nullable(Of Double), ByVal ValoareCalculata As Global.System.Nullable(Of Double), ByVal ValoareEstimata As Global.System.Nullable(Of Double), _
                    ByVal ValoareEstimataManopera As Global.System.Nullable(Of Double), ByVal ValoareEstimataMaterial As Global.System.Nullable(Of Double), ByVal ValoareEstimataTransport As Global.System.Nullable(Of Double), ByVal ValoareEstimataUtilaj As Global.System.Nullable(Of Double), ByVal ValoareIndiceTotal As Global.System.Nullable(Of Double), ByVal ValoareIndiceTotalCarburant As Global.System.Nullable(Of Double), ByVal ValoareIndiceTotalEnergie As Global.System.Nullable(Of Double), ByVal ValoareRecapitulatie As Global.System.Nullable(Of Double), ByVal Beneficiar As String, ByVal TIP_WBS As Global.System.Nullable(Of Integer), ByVal WBS_Obiect As Global.System.Nullable(Of Integer), ByVal WBS_Deviz As Global.System.Nullable(Of Integer), ByVal WBS As String, ByVal titluProiect As String, ByVal nrProiect As String, ByVal titluPlansa As String, ByVal nrPlansa As String, ByVal Faza As String, ByVal codUtilizator As Global.System.Nullable(Of Integer), ByVal Tva As Global.System.Nullable(Of Double), ByVal TipMaterialBeneficiar As Global.System.Nullable(Of Integer)) As Integer
            If (Cantitate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Cantitate.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CheltDirManopera.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CheltDirManopera.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CheltDirMaterial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CheltDirMaterial.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (CheltDirTransport.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(CheltDirTransport.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (CheltDirUtilaj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(CheltDirUtilaj.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (codDictionar.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(codDictionar.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (codParinte.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(codParinte.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (codPretInitial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(codPretInitial.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (codRecapitulatie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(codRecapitulatie.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(codStructura,Long)
            If (codSubContractant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(codSubContractant.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (CorpDevizSalvat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(CorpDevizSalvat.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (CuLimitareDataCalculPret.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(CuLimitareDataCalculPret.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (CuloareAfisata Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(CuloareAfisata,String)
            End If
            If (CursEuro.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(CursEuro.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Data.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Data.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (DataCalcul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(DataCalcul.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (DataCurs.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(DataCurs.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (DataEnergie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(DataEnergie.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (DataInceput.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(DataInceput.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (DataInceputCalculPret.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(DataInceputCalculPret.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (DataIndiceTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(DataIndiceTotal.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (DataPretCarburant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(DataPretCarburant.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (DataSalariuMediu.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(DataSalariuMediu.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (DataSfarsit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(DataSfarsit.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (DataSfarsitCalculPret.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(DataSfarsitCalculPret.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Denumire Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Denumire,String)
            End If
            If (Expanded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Expanded.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (GreutateMateriale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(GreutateMateriale.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (IndexManoperaArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(IndexManoperaArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (IndexMaterialArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(IndexMaterialArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (IndexTransportArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(IndexTransportArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (IndexUtilajArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(IndexUtilajArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (MaterialBeneficiar.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(MaterialBeneficiar.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Moneda Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Moneda,String)
            End If
            If (Nivel.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Nivel.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (OreManopera.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(OreManopera.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Pozitie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Pozitie.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (PretCarburant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(PretCarburant.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (PretEnergie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PretEnergie.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (_ReadOnly.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(_ReadOnly.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Reprezentativ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Reprezentativ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (SalariuMediu.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(SalariuMediu.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Simbol Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Simbol,String)
            End If
            If (SporMan.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(SporMan.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (SporManoperaArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(SporManoperaArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (SporMat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(SporMat.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (SporMaterialArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(SporMaterialArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (SporTra.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(SporTra.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (SporTransportArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(SporTransportArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (SporUti.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(SporUti.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (SporUtilajArticol.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(SporUtilajArticol.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (TipColectie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(TipColectie.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (UM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(UM,String)
            End If
            If (Valoare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Valoare.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ValoareActuala.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ValoareActuala.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ValoareCalculata.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ValoareCalculata.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimata.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ValoareEstimata.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataManopera.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ValoareEstimataManopera.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataMaterial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ValoareEstimataMaterial.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataTransport.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(ValoareEstimataTransport.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (ValoareEstimataUtilaj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(ValoareEstimataUtilaj.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ValoareIndiceTotal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ValoareIndiceTotal.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ValoareIndiceTotalCarburant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(ValoareIndiceTotalCarburant.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (ValoareIndiceTotalEnergie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ValoareIndiceTotalEnergie.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ValoareRecapitulatie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ValoareRecapitulatie.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Beneficiar Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Beneficiar,String)
            End If
            If (TIP_WBS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(TIP_WBS.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (WBS_Obiect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(WBS_Obiect.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (WBS_Deviz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(WBS_Deviz.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (WBS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(WBS,String)
            End If
            If (titluProiect Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(titluProiect,String)
            End If
            If (nrProiect Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(nrProiect,String)
            End If
            If (titluPlansa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(titluPlansa,String)
            End If
            If (nrPlansa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(nrPlansa,String)
            End If
            If (Faza Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Faza,String)
            End If
            If (codUtilizator.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(codUtilizator.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Tva.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(Tva.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (TipMaterialBeneficiar.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(TipMaterialBeneficiar.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
