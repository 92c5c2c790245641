Namespace pmDataSetTableAdapters
    
    Partial Public Class ActivitateTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal idActivitate As Global.System.Nullable(Of Integer),  _
                    ByVal idSalvare As Global.System.Nullable(Of Short),  _
                    ByVal indexInParent As Global.System.Nullable(Of Integer),  _
                    ByVal simbolActivitate As String,  _
                    ByVal codWindoc As Global.System.Nullable(Of Integer),  _
                    ByVal denumire As String,  _
                    ByVal dataInceput As Global.System.Nullable(Of Date),  _
                    ByVal dataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal durata As Global.System.Nullable(Of Integer),  _
                    ByVal procentIncheiat As Global.System.Nullable(Of Short),  _
                    ByVal codObiect As Global.System.Nullable(Of Integer),  _
                    ByVal critica As Boolean,  _
                    ByVal note As String,  _
                    ByVal nrechipe As Global.System.Nullable(Of Integer),  _
                    ByVal numeric1 As Global.System.Nullable(Of Double),  _
                    ByVal numeric2 As Global.System.Nullable(Of Double),  _
                    ByVal numeric3 As Global.System.Nullable(Of Double),  _
                    ByVal numeric4 As Global.System.Nullable(Of Double),  _
                    ByVal numeric5 As Global.System.Nullable(Of Double),  _
                    ByVal text1 As String,  _
                    ByVal text2 As String,  _
                    ByVal text3 As String,  _
                    ByVal text4 As String,  _
                    ByVal text5 As String,  _
                    ByVal data1 As Global.System.Nullable(Of Date),  _
                    ByVal data2 As Global.System.Nullable(Of Date),  _
                    ByVal data3 As Global.System.Nullable(Of Date),  _
                    ByVal data4 As Global.System.Nullable(Of Date),  _
                    ByVal data5 As Global.System.Nullable(Of Date),  _
                    ByVal durataOre As Global.System.Nullable(Of Double),  _
                    ByVal procentRenuntat As Global.System.Nullable(Of Integer),  _
                    ByVal procentAdaugat As Global.System.Nullable(Of Integer),  _
                    ByVal constrangere As Global.System.Nullable(Of Integer),  _
                    ByVal TipCalcul As Global.System.Nullable(Of Integer),  _
                    ByVal nrMuncitori As Global.System.Nullable(Of Integer),  _
                    ByVal nrOreMan As Global.System.Nullable(Of Double),  _
                    ByVal indice As Global.System.Nullable(Of Double),  _
                    ByVal cantitate As Global.System.Nullable(Of Decimal),  _
                    ByVal um As String,  _
                    ByVal Original_idActivitate As Global.System.Nullable(Of Integer),  _
                    ByVal Original_idSalvare As Global.System.Nullable(Of Short),  _
                    ByVal Original_indexInParent As Global.System.Nullable(Of Integer),  _
                    ByVal Original_simbolActivitate As String,  _
                    ByVal Original_codWindoc As Global.System.Nullable(Of Integer),  _
                    ByVal Original_denumire As String,  _
                    ByVal Original_dataInceput As Global.System.Nullable(Of Date),  _
                    ByVal Original_dataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal Original_durata As Global.System.Nullable(Of Integer),  _
                    ByVal Original_procentIncheiat As Global.System.Nullable(Of Short),  _
                    ByVal Original_codObiect As Global.System.Nullable(Of Integer),  _
                    ByVal Original_critica As Boolean,  _
                    ByVal Original_nrechipe As Global.System.Nullable(Of Integer),  _
                    ByVal Original_numeric1 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric2 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric3 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric4 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric5 As Global.System.Nullable(Of Double),  _
                    ByVal Original_text1 As String,  _
                    ByVal Original_text2 As String,  _
                    ByVal Original_text3 As String,  _
                    ByVal Original_text4 As String,  _
                    ByVal Original_text5 As String,  _
                    ByVal Original_data1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data3 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data4 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data5 As Global.System.Nullable(Of Date),  _
                    ByVal Original_durataOre As Global.System.Nullable(Of Double),  _
                    ByVal Original_procentRenuntat As Global.System.Nullable(Of Integer),  _
                    ByVal Original_procentAdaugat As Global.System.Nullable(Of Integer),  _
                    ByVal Original_constrangere As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TipCalcul As Global.System.Nullable(Of Integer),  _
                    ByVal Original_nrMuncitori As Global.System.Nullable(Of Integer),  _
                    ByVal Original_nrOreMan As Global.System.Nullable(Of Double),  _
                    ByVal Original_indice As Global.System.Nullable(Of Double),  _
                    ByVal Original_cantitate As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_um As String) As Integer
            If (idActivitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(idActivitate.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (idSalvare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(idSalvare.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (indexInParent.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(indexInParent.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (simbolActivitate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(simbolActivitate,String)
            End If
            If (codWindoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(codWindoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (denumire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(denumire,String)
            End If
            If (dataInceput.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(dataInceput.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (dataSfarsit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(dataSfarsit.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (durata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(durata.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (procentIncheiat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(procentIncheiat.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (codObiect.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(codObiect.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(critica,Boolean)
            If (note Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(note,String)
            End If
            If (nrechipe.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(nrechipe.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (numeric1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(numeric1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (numeric2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(numeric2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (numeric3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(numeric3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (numeric4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(numeric4.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (numeric5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(numeric5.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (text1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(text1,String)
            End If
            If (text2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(text2,String)
            End If
            If (text3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(text3,String)
            End If
            If (text4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(text4,String)
            End If
            If (text5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(text5,String)
            End If
            If (data1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(data1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (data2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(data2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (data3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(data3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (data4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(data4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (data5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(data5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (durataOre.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(durataOre.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (procentRenuntat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(procentRenuntat.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (procentAdaugat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(procentAdaugat.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (constrangere.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(constrangere.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (TipCalcul.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(TipCalcul.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (nrMuncitori.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(nrMuncitori.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (nrOreMan.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(nrOreMan.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (indice.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(indice.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (cantitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(cantitate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (um Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(um,String)
            End If
            If (Original_idActivitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_idActivitate.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_idSalvare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_idSalvare.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Original_indexInParent.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_indexInParent.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Original_simbolActivitate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_simbolActivitate,String)
            End If
            If (Original_codWindoc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_codWindoc.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_denumire Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_denumire,String)
            End If
            If (Original_dataInceput.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_dataInceput.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_dataSfarsit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_dataSfarsit.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_durata.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_durata.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Original_procentIncheiat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_procentIncheiat.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_codObiect.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_codObiect.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_critica,Boolean)
            If (Original_nrechipe.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_nrechipe.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_numeric1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_numeric1.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_numeric2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_numeric2.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_numeric3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_numeric3.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_numeric4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_numeric4.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_numeric5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_numeric5.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_text1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_text1,String)
            End If
            If (Original_text2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_text2,String)
            End If
            If (Original_text3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_text3,String)
            End If
            If (Original_text4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_text4,String)
            End If
            If (Original_text5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_text5,String)
            End If
            If (Original_data1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_data1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_data2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_data2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_data3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_data3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_data4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_data4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_data5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_data5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_durataOre.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_durataOre.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_procentRenuntat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_procentRenuntat.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_procentAdaugat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_procentAdaugat.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_constrangere.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_constrangere.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_TipCalcul.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_TipCalcul.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_nrMuncitori.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_nrMuncitori.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_nrOreMan.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_nrOreMan.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_indice.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_indice.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_cantitate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_cantitate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_um Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_um,String)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal indexInParent As Global.System.Nullable(Of Integer),  _
                    ByVal simbolActivitate As String,  _
                    ByVal codWindoc As Global.System.Nullable(Of Integer),  _
                    ByVal denumire As String,  _
                    ByVal dataInceput As Global.System.Nullable(Of Date),  _
                    ByVal dataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal durata As Global.System.Nullable(Of Integer),  _
                    ByVal procentIncheiat As Global.System.Nullable(Of Short),  _
                    ByVal codObiect As Global.System.Nullable(Of Integer),  _
                    ByVal critica As Boolean,  _
                    ByVal note As String,  _
                    ByVal nrechipe As Global.System.Nullable(Of Integer),  _
                    ByVal numeric1 As Global.System.Nullable(Of Double),  _
                    ByVal numeric2 As Global.System.Nullable(Of Double),  _
                    ByVal numeric3 As Global.System.Nullable(Of Double),  _
                    ByVal numeric4 As Global.System.Nullable(Of Double),  _
                    ByVal numeric5 As Global.System.Nullable(Of Double),  _
                    ByVal text1 As String,  _
                    ByVal text2 As String,  _
                    ByVal text3 As String,  _
                    ByVal text4 As String,  _
                    ByVal text5 As String,  _
                    ByVal data1 As Global.System.Nullable(Of Date),  _
                    ByVal data2 As Global.System.Nullable(Of Date),  _
                    ByVal data3 As Global.System.Nullable(Of Date),  _
                    ByVal data4 As Global.System.Nullable(Of Date),  _
                    ByVal data5 As Global.System.Nullable(Of Date),  _
                    ByVal durataOre As Global.System.Nullable(Of Double),  _
                    ByVal procentRenuntat As Global.System.Nullable(Of Integer),  _
                    ByVal procentAdaugat As Global.System.Nullable(Of Integer),  _
                    ByVal constrangere As Global.System.Nullable(Of Integer),  _
                    ByVal TipCalcul As Global.System.Nullable(Of Integer),  _
                    ByVal nrMuncitori As Global.System.Nullable(Of Integer),  _
                    ByVal nrOreMan As Global.System.Nullable(Of Double),  _
                    ByVal indice As Global.System.Nullable(Of Double),  _
                    ByVal cantitate As Global.System.Nullable(Of Decimal),  _
                    ByVal um As String,  _
                    ByVal Original_idActivitate As Global.System.Nullable(Of Integer),  _
                    ByVal Original_idSalvare As Global.System.Nullable(Of Short),  _
                    ByVal Original_indexInParent As Global.System.Nullable(Of Integer),  _
                    ByVal Original_simbolActivitate As String,  _
                    ByVal Original_codWindoc As Global.System.Nullable(Of Integer),  _
                    ByVal Original_denumire As String,  _
                    ByVal Original_dataInceput As Global.System.Nullable(Of Date),  _
                    ByVal Original_dataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal Original_durata As Global.System.Nullable(Of Integer),  _
                    ByVal Original_procentIncheiat As Global.System.Nullable(Of Short),  _
                    ByVal Original_codObiect As Global.System.Nullable(Of Integer),  _
                    ByVal Original_critica As Boolean,  _
                    ByVal Original_nrechipe As Global.System.Nullable(Of Integer),  _
                    ByVal Original_numeric1 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric2 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric3 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric4 As Global.System.Nullable(Of Double),  _
                    ByVal Original_numeric5 As Global.System.Nullable(Of Double),  _
                    ByVal Original_text1 As String,  _
                    ByVal Original_text2 As String,  _
                    ByVal Original_text3 As String,  _
                    ByVal Original_text4 As String,  _
                    ByVal Original_text5 As String,  _
                    ByVal Original_data1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data3 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data4 As Global.System.Nullable(Of Date),  _
                    ByVal Original_data5 As Global.System.Nullable(Of Date),  _
                    ByVal Original_durataOre As Global.System.Nullable(Of Double),  _
                    ByVal Original_procentRenuntat As Global.System.Nullable(Of Integer),  _
                    ByVal Original_procentAdaugat As Global.System.Nullable(Of Integer),  _
                    ByVal Original_constrangere As Global.System.Nullable(Of Integer),  _
                    ByVal Original_TipCalcul As Global.System.Nullable(Of Integer),  _
                    ByVal Original_nrMuncitori As Global.System.Nullable(Of Integer),  _
                    ByVal Original_nrOreMan As Global.System.Nullable(Of Double),  _
                    ByVal Original_indice As Global.System.Nullable(Of Double),  _
                    ByVal Original_cantitate As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_um As String) As Integer
            Return Me.Update(Original_idActivitate, Original_idSalvare, indexInParent, simbolActivitate, codWindoc, denumire, dataInceput, dataSfarsit, durata, procentIncheiat, codObiect, critica, note, nrechipe, numeric1, numeric2, numeric3, numeric4, numeric5, text1, text2, text3, text4, text5, data1, data2, data3, data4, data5, durataOre, procentRenuntat, procentAdaugat, constrangere, TipCalcul, nrMuncitori, nrOreMan, indice, cantitate, um, Original_idActivitate, Original_idSalvare, Original_indexInParent, Original_simbolActivitate, Original_codWindoc, Original_denumire, Original_dataInceput, Original_dataSfarsit, Original_durata, Original_procentIncheiat, Original_codObiect, Original_critica, Original_nrechipe, Original_numeric1, Original_numeric2, Original_numeric3, Original_numeric4, Original_numeric5, Original_text1, Original_text2, Original_text3, Original_text4, Original_text5, Original_data1, Original_data2, Original_data3, Original_data4, Original_data5, Original_durataOre, Original_procentRenuntat, Original_procentAdaugat, Original_constrangere, Original_TipCalcul, Original_nrMuncitori, Original_nrOreMan, Original_indice, Original_cantitate, Original_um)
        End Function
        
    End Class
    
End Namespace
