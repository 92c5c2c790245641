Option Strict Off
Option Explicit On

Namespace pmDataSetTableAdapters
    
    Partial Public Class ActivitateTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal idActivitate As Global.System.Nullable(Of Integer), ByVal idSalvare As Global.System.Nullable(Of Short), ByVal indexInParent As Global.System.Nullable(Of Integer), ByVal simbolActivitate As String, ByVal codWindoc As Global.System.Nullable(Of Integer), ByVal denumire As String, ByVal dataInceput As Global.System.Nullable(Of Date), ByVal dataSfarsit As Global.System.Nullable(Of Date), ByVal durata As Global.System.Nullable(Of Integer), ByVal procentIncheiat As Global.System.Nullable(Of Short), ByVal codObiect As Global.System.Nullable(Of Integer), ByVal critica As Boolean, ByVal note As String, ByVal nrechipe As Global.System.Nullable(Of Integer), ByVal numeric1 As Global.System.Nullable(Of Double), ByVal numeric2 As Global.System.Nullable(Of Double), ByVal numeric3 As Global.System.Nullable(Of Double), ByVal numeric4 As Global.System.Nullable(Of Double), ByVal numeric5 As Global.System.Nullable(Of Double), ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal data1 As Global.System.Nullable(Of Date), ByVal data2 As Global.System.Nullable(Of Date), ByVal data3 As Global.System.Nullable(Of Date), ByVal data4 As Global.System.Nullable(Of Date), ByVal data5 As Global.System.Nullable(Of Date), ByVal durataOre As Global.System.Nullable(Of Double), ByVal procentRenuntat As Global.System.Nullable(Of Integer), ByVal procentAdaugat As Global.System.Nullable(Of Integer), ByVal constrangere As Global.System.Nullable(Of Integer), ByVal TipCalcul As Global.System.Nullable(Of Integer), ByVal nrMuncitori As Global.System.Nullable(Of Integer), ByVal nrOreMan As Global.System.Nullable(Of Double), ByVal indice As Global.System.Nullable(Of Double), ByVal cantitate As Global.System.Nullable(Of Decimal), ByVal um As String) As Integer
            If (idActivitate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(idActivitate.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (idSalvare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(idSalvare.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (indexInParent.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(indexInParent.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (simbolActivitate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(simbolActivitate,String)
            End If
            If (codWindoc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(codWindoc.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (denumire Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(denumire,String)
            End If
            If (dataInceput.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(dataInceput.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (dataSfarsit.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(dataSfarsit.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (durata.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(durata.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (procentIncheiat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(procentIncheiat.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (codObiect.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(codObiect.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(critica,Boolean)
            If (note Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(note,String)
            End If
            If (nrechipe.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(nrechipe.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (numeric1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(numeric1.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (numeric2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(numeric2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (numeric3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(numeric3.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (numeric4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(numeric4.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (numeric5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(numeric5.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (text1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(text1,String)
            End If
            If (text2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(text2,String)
            End If
            If (text3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(text3,String)
            End If
            If (text4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(text4,String)
            End If
            If (text5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(text5,String)
            End If
            If (data1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(data1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (data2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(data2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (data3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(data3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (data4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(data4.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (data5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(data5.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (durataOre.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(durataOre.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (procentRenuntat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(procentRenuntat.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (procentAdaugat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(procentAdaugat.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (constrangere.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(constrangere.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (TipCalcul.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(TipCalcul.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (nrMuncitori.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(nrMuncitori.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (nrOreMan.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(nrOreMan.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (indice.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(indice.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (cantitate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(cantitate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (um Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(um,String)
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
