' Fills the parameters of two OleDb commands taken from CommandCollection and runs each with
' ExecuteNonQuery: DeleteQuery uses index 1 and InsertQuery uses index 3. Each returns the number
' of rows the database reports as affected. Arguments are copied into the command strictly by
' position. An empty Nullable or a Nothing value string becomes DBNull.Value, while a Nothing in
' any required String or Object argument raises ArgumentNullException before the database is
' reached. Both methods open the command's connection only if it is not already open, and close it
' afterwards only if it was closed at the start. CommandCollection and its connection must
' therefore be set up before either method is called.
Option Strict Off
Option Explicit On

Namespace pmDataSetTableAdapters
    
    Partial Public Class ActivitateTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' DeleteQuery takes 70 arguments. The first two are Integer keys. After them, odd
        ''' positions (Param3 to Param69) are required String arguments, and even positions are
        ''' value arguments. Five of the value arguments (Param58, Param60, Param66, Param68,
        ''' Param70) are untyped Object and also required. Argument k lands in Parameters(k - 1), so
        ''' Param3 fills Parameters(2) and Param70 fills Parameters(69). The DataObjectMethod
        ''' attribute lists this as a non-default Delete method for data-source designers.
        ''' DebuggerNonUserCode makes the debugger step over it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery( _
                    ByVal idActivitate As Integer,  _
                    ByVal idSalvare As Integer,  _
                    ByVal Param3 As String,  _
                    ByVal indexInParent As Global.System.Nullable(Of Integer),  _
                    ByVal Param5 As String,  _
                    ByVal simbolActivitate As String,  _
                    ByVal Param7 As String,  _
                    ByVal codWindoc As Global.System.Nullable(Of Integer),  _
                    ByVal Param9 As String,  _
                    ByVal denumire As String,  _
                    ByVal Param11 As String,  _
                    ByVal dataInceput As Global.System.Nullable(Of Date),  _
                    ByVal Param13 As String,  _
                    ByVal dataSfarsit As Global.System.Nullable(Of Date),  _
                    ByVal Param15 As String,  _
                    ByVal durata As Global.System.Nullable(Of Integer),  _
                    ByVal Param17 As String,  _
                    ByVal procentIncheiat As Global.System.Nullable(Of Integer),  _
                    ByVal Param19 As String,  _
                    ByVal codObiect As Global.System.Nullable(Of Integer),  _
                    ByVal Param21 As String,  _
                    ByVal critica As Global.System.Nullable(Of Boolean),  _
                    ByVal Param23 As String,  _
                    ByVal nrechipe As Global.System.Nullable(Of Integer),  _
                    ByVal Param25 As String,  _
                    ByVal numeric1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Param27 As String,  _
                    ByVal numeric2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Param29 As String,  _
                    ByVal numeric3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Param31 As String,  _
                    ByVal numeric4 As Global.System.Nullable(Of Decimal),  _
                    ByVal Param33 As String,  _
                    ByVal numeric5 As Global.System.Nullable(Of Decimal),  _
                    ByVal Param35 As String,  _
                    ByVal text1 As String,  _
                    ByVal Param37 As String,  _
                    ByVal text2 As String,  _
                    ByVal Param39 As String,  _
                    ByVal text3 As String,  _
                    ByVal Param41 As String,  _
                    ByVal text4 As String,  _
                    ByVal Param43 As String,  _
                    ByVal text5 As String,  _
                    ByVal Param45 As String,  _
                    ByVal data1 As Global.System.Nullable(Of Date),  _
                    ByVal Param47 As String,  _
                    ByVal data2 As Global.System.Nullable(Of Date),  _
                    ByVal Param49 As String,  _
                    ByVal data3 As Global.System.Nullable(Of Date),  _
                    ByVal Param51 As String,  _
                    ByVal data4 As Global.System.Nullable(Of Date),  _
                    ByVal Param53 As String,  _
                    ByVal data5 As Global.System.Nullable(Of Date),  _
                    ByVal Param55 As String,  _
                    ByVal durataOre As Global.System.Nullable(Of Decimal),  _
                    ByVal Param57 As String,  _
                    ByVal Param58 As Object,  _
                    ByVal Param59 As String,  _
                    ByVal Param60 As Object,  _
                    ByVal Param61 As String,  _
                    ByVal constrangere As Global.System.Nullable(Of Integer),  _
                    ByVal Param63 As String,  _
                    ByVal TipCalcul As Global.System.Nullable(Of Integer),  _
                    ByVal Param65 As String,  _
                    ByVal Param66 As Object,  _
                    ByVal Param67 As String,  _
                    ByVal Param68 As Object,  _
                    ByVal Param69 As String,  _
                    ByVal Param70 As Object) As Integer
            ' The command is fetched by index, so its parameter collection must already hold at
            ' least 70 entries in the order assigned below. OleDb matches parameters to
            ' placeholders by position rather than by name, so a shifted index would put a value
            ' into the wrong placeholder. The same command object serves every call. Since all 70
            ' parameters are assigned before execution, no value from an earlier call reaches the
            ' database.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            ' Both keys are plain Integer, so they can never be Nothing and are always sent as
            ' given. The CType to Integer is a no-op here.
            command.Parameters(0).Value = CType(idActivitate,Integer)
            command.Parameters(1).Value = CType(idSalvare,Integer)
            ' Each ParamN String is mandatory, and Nothing throws ArgumentNullException naming
            ' that argument. Parameters already assigned in this call stay on the command but are
            ' never executed, because the method leaves before ExecuteNonQuery. An empty string ""
            ' is not Nothing and is passed through unchanged.
            If (Param3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param3")
            Else
                command.Parameters(2).Value = CType(Param3,String)
            End If
            ' An empty Nullable is sent as DBNull.Value, which is how ADO.NET represents a
            ' database NULL. For example, indexInParent = Nothing gives Parameters(3) =
            ' DBNull.Value, while indexInParent = 5 gives 5.
            If (indexInParent.HasValue = true) Then
                command.Parameters(3).Value = CType(indexInParent.Value,Integer)
            Else
                command.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' The same check applies to every odd-numbered ParamN up to Param69, and the exception
            ' names the exact argument. A Nothing Param5 reports "Param5" and stops before
            ' simbolActivitate is examined.
            If (Param5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param5")
            Else
                command.Parameters(4).Value = CType(Param5,String)
            End If
            ' String value arguments, unlike the ParamN strings, are optional: Nothing becomes
            ' DBNull.Value, and any other string, including "", is sent as is. Exactly six string
            ' value arguments get this treatment here: simbolActivitate, denumire and text1
            ' through text5.
            If (simbolActivitate Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(simbolActivitate,String)
            End If
            If (Param7 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param7")
            Else
                command.Parameters(6).Value = CType(Param7,String)
            End If
            ' HasValue alone decides between the Integer and DBNull.Value. A codWindoc of 0 is
            ' therefore sent as 0, never as NULL.
            If (codWindoc.HasValue = true) Then
                command.Parameters(7).Value = CType(codWindoc.Value,Integer)
            Else
                command.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Param9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param9")
            Else
                command.Parameters(8).Value = CType(Param9,String)
            End If
            ' denumire is the tenth argument, so it fills Parameters(9).
            If (denumire Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(denumire,String)
            End If
            If (Param11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param11")
            Else
                command.Parameters(10).Value = CType(Param11,String)
            End If
            ' Dates are passed as Date values with no rounding or time-zone handling. An empty
            ' dataInceput becomes DBNull.Value.
            If (dataInceput.HasValue = true) Then
                command.Parameters(11).Value = CType(dataInceput.Value,Date)
            Else
                command.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Param13 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param13")
            Else
                command.Parameters(12).Value = CType(Param13,String)
            End If
            ' dataSfarsit is filled independently of dataInceput. Nothing here checks that the
            ' start precedes the end, so any such rule must be enforced by the caller or the
            ' database.
            If (dataSfarsit.HasValue = true) Then
                command.Parameters(13).Value = CType(dataSfarsit.Value,Date)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Param15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param15")
            Else
                command.Parameters(14).Value = CType(Param15,String)
            End If
            ' durata is an Integer. The Decimal durataOre further down is filled on its own;
            ' neither value is derived from the other.
            If (durata.HasValue = true) Then
                command.Parameters(15).Value = CType(durata.Value,Integer)
            Else
                command.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Param17 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param17")
            Else
                command.Parameters(16).Value = CType(Param17,String)
            End If
            ' procentIncheiat is not range-checked, so a value such as 150 or -1 reaches the
            ' database unchanged.
            If (procentIncheiat.HasValue = true) Then
                command.Parameters(17).Value = CType(procentIncheiat.Value,Integer)
            Else
                command.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Param19 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param19")
            Else
                command.Parameters(18).Value = CType(Param19,String)
            End If
            ' codObiect fills Parameters(19), the twentieth argument.
            If (codObiect.HasValue = true) Then
                command.Parameters(19).Value = CType(codObiect.Value,Integer)
            Else
                command.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Param21 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param21")
            Else
                command.Parameters(20).Value = CType(Param21,String)
            End If
            ' critica is three-way: True, False or, when empty, DBNull.Value.
            If (critica.HasValue = true) Then
                command.Parameters(21).Value = CType(critica.Value,Boolean)
            Else
                command.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Param23 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param23")
            Else
                command.Parameters(22).Value = CType(Param23,String)
            End If
            ' nrechipe follows the same Nullable Integer pattern and fills Parameters(23).
            If (nrechipe.HasValue = true) Then
                command.Parameters(23).Value = CType(nrechipe.Value,Integer)
            Else
                command.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Param25 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param25")
            Else
                command.Parameters(24).Value = CType(Param25,String)
            End If
            ' numeric1 through numeric5 are Decimal and fill Parameters 25, 27, 29, 31 and 33.
            ' Each goes through the same HasValue test.
            If (numeric1.HasValue = true) Then
                command.Parameters(25).Value = CType(numeric1.Value,Decimal)
            Else
                command.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Param27 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param27")
            Else
                command.Parameters(26).Value = CType(Param27,String)
            End If
            If (numeric2.HasValue = true) Then
                command.Parameters(27).Value = CType(numeric2.Value,Decimal)
            Else
                command.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Param29 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param29")
            Else
                command.Parameters(28).Value = CType(Param29,String)
            End If
            If (numeric3.HasValue = true) Then
                command.Parameters(29).Value = CType(numeric3.Value,Decimal)
            Else
                command.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Param31 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param31")
            Else
                command.Parameters(30).Value = CType(Param31,String)
            End If
            If (numeric4.HasValue = true) Then
                command.Parameters(31).Value = CType(numeric4.Value,Decimal)
            Else
                command.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Param33 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param33")
            Else
                command.Parameters(32).Value = CType(Param33,String)
            End If
            If (numeric5.HasValue = true) Then
                command.Parameters(33).Value = CType(numeric5.Value,Decimal)
            Else
                command.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Param35 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param35")
            Else
                command.Parameters(34).Value = CType(Param35,String)
            End If
            ' text1 is the 36th argument and fills Parameters(35). text2 through text5 follow at
            ' odd indexes 37 to 43.
            If (text1 Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(text1,String)
            End If
            If (Param37 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param37")
            Else
                command.Parameters(36).Value = CType(Param37,String)
            End If
            If (text2 Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(text2,String)
            End If
            If (Param39 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param39")
            Else
                command.Parameters(38).Value = CType(Param39,String)
            End If
            If (text3 Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(text3,String)
            End If
            If (Param41 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param41")
            Else
                command.Parameters(40).Value = CType(Param41,String)
            End If
            If (text4 Is Nothing) Then
                command.Parameters(41).Value = Global.System.DBNull.Value
            Else
                command.Parameters(41).Value = CType(text4,String)
            End If
            If (Param43 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param43")
            Else
                command.Parameters(42).Value = CType(Param43,String)
            End If
            If (text5 Is Nothing) Then
                command.Parameters(43).Value = Global.System.DBNull.Value
            Else
                command.Parameters(43).Value = CType(text5,String)
            End If
            If (Param45 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param45")
            Else
                command.Parameters(44).Value = CType(Param45,String)
            End If
            ' data1 through data5 fill Parameters 45, 47, 49, 51 and 53, each as a Date or
            ' DBNull.Value.
            If (data1.HasValue = true) Then
                command.Parameters(45).Value = CType(data1.Value,Date)
            Else
                command.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Param47 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param47")
            Else
                command.Parameters(46).Value = CType(Param47,String)
            End If
            If (data2.HasValue = true) Then
                command.Parameters(47).Value = CType(data2.Value,Date)
            Else
                command.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Param49 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param49")
            Else
                command.Parameters(48).Value = CType(Param49,String)
            End If
            If (data3.HasValue = true) Then
                command.Parameters(49).Value = CType(data3.Value,Date)
            Else
                command.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Param51 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param51")
            Else
                command.Parameters(50).Value = CType(Param51,String)
            End If
            If (data4.HasValue = true) Then
                command.Parameters(51).Value = CType(data4.Value,Date)
            Else
                command.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Param53 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param53")
            Else
                command.Parameters(52).Value = CType(Param53,String)
            End If
            If (data5.HasValue = true) Then
                command.Parameters(53).Value = CType(data5.Value,Date)
            Else
                command.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Param55 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param55")
            Else
                command.Parameters(54).Value = CType(Param55,String)
            End If
            ' durataOre keeps its Decimal fraction; for example, 2.5 is sent as 2.5 rather than
            ' being rounded like an Integer would be.
            If (durataOre.HasValue = true) Then
                command.Parameters(55).Value = CType(durataOre.Value,Decimal)
            Else
                command.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Param57 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param57")
            Else
                command.Parameters(56).Value = CType(Param57,String)
            End If
            ' Object arguments are required like the ParamN strings, but only Nothing is rejected.
            ' A caller can still send a database NULL by passing DBNull.Value, which is an object
            ' and passes the check. The object is stored as given, since CType to Object performs
            ' no conversion.
            If (Param58 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param58")
            Else
                command.Parameters(57).Value = CType(Param58,Object)
            End If
            If (Param59 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param59")
            Else
                command.Parameters(58).Value = CType(Param59,String)
            End If
            If (Param60 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param60")
            Else
                command.Parameters(59).Value = CType(Param60,Object)
            End If
            If (Param61 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param61")
            Else
                command.Parameters(60).Value = CType(Param61,String)
            End If
            ' constrangere and TipCalcul return to the Nullable Integer pattern, filling
            ' Parameters(61) and Parameters(63).
            If (constrangere.HasValue = true) Then
                command.Parameters(61).Value = CType(constrangere.Value,Integer)
            Else
                command.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Param63 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param63")
            Else
                command.Parameters(62).Value = CType(Param63,String)
            End If
            If (TipCalcul.HasValue = true) Then
                command.Parameters(63).Value = CType(TipCalcul.Value,Integer)
            Else
                command.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Param65 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param65")
            Else
                command.Parameters(64).Value = CType(Param65,String)
            End If
            If (Param66 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param66")
            Else
                command.Parameters(65).Value = CType(Param66,Object)
            End If
            If (Param67 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param67")
            Else
                command.Parameters(66).Value = CType(Param67,String)
            End If
            If (Param68 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param68")
            Else
                command.Parameters(67).Value = CType(Param68,Object)
            End If
            If (Param69 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param69")
            Else
                command.Parameters(68).Value = CType(Param69,String)
            End If
            ' Param70 is the last argument and fills Parameters(69), the highest index used. The
            ' command therefore needs at least 70 parameters.
            If (Param70 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param70")
            Else
                command.Parameters(69).Value = CType(Param70,Object)
            End If
            ' The state is captured before any opening so the Finally block can tell whether this
            ' call is the one that opened the connection.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' ConnectionState is a flags enumeration, so the Open bit is tested with And rather
            ' than by equality. A connection whose state includes Open, for example Open together
            ' with Executing, is not opened a second time.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            ' returnValue is assigned only inside the Try. If ExecuteNonQuery throws, the
            ' exception propagates and the Return is never reached.
            Dim returnValue As Integer
            Try 
                ' ExecuteNonQuery returns the count of affected rows. Database errors, such as a
                ' constraint violation, surface here as exceptions after the Finally block has
                ' run.
                returnValue = command.ExecuteNonQuery
            Finally
                ' Only a connection that was Closed on entry is closed here. Because this sits in
                ' Finally, it is closed even when execution fails. A caller that opened the
                ' connection beforehand, for example to run several calls in a row, finds it still
                ' open afterwards.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' The count is returned as the provider reports it, e.g. 0 when nothing matched or 1
            ' when a single row was affected.
            Return returnValue
        End Function
        
        ''' <summary>
        ''' InsertQuery takes 39 String arguments that map one-to-one onto Parameters(0) through
        ''' Parameters(38) of the command at index 3. Only the first, um, may be Nothing. Param2
        ''' through Param39 are required, and any Nothing throws ArgumentNullException before the
        ''' connection is touched. It carries no DataObjectMethod attribute, so data-source
        ''' designers do not list it among the adapter's Insert methods. It returns the
        ''' ExecuteNonQuery count.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function InsertQuery( _
                    ByVal um As String,  _
                    ByVal Param2 As String,  _
                    ByVal Param3 As String,  _
                    ByVal Param4 As String,  _
                    ByVal Param5 As String,  _
                    ByVal Param6 As String,  _
                    ByVal Param7 As String,  _
                    ByVal Param8 As String,  _
                    ByVal Param9 As String,  _
                    ByVal Param10 As String,  _
                    ByVal Param11 As String,  _
                    ByVal Param12 As String,  _
                    ByVal Param13 As String,  _
                    ByVal Param14 As String,  _
                    ByVal Param15 As String,  _
                    ByVal Param16 As String,  _
                    ByVal Param17 As String,  _
                    ByVal Param18 As String,  _
                    ByVal Param19 As String,  _
                    ByVal Param20 As String,  _
                    ByVal Param21 As String,  _
                    ByVal Param22 As String,  _
                    ByVal Param23 As String,  _
                    ByVal Param24 As String,  _
                    ByVal Param25 As String,  _
                    ByVal Param26 As String,  _
                    ByVal Param27 As String,  _
                    ByVal Param28 As String,  _
                    ByVal Param29 As String,  _
                    ByVal Param30 As String,  _
                    ByVal Param31 As String,  _
                    ByVal Param32 As String,  _
                    ByVal Param33 As String,  _
                    ByVal Param34 As String,  _
                    ByVal Param35 As String,  _
                    ByVal Param36 As String,  _
                    ByVal Param37 As String,  _
                    ByVal Param38 As String,  _
                    ByVal Param39 As String) As Integer
            ' The command at index 3 must hold at least 39 parameters in the order assigned below.
            ' The reused object is overwritten in full on every call, so parameter values from
            ' DeleteQuery or an earlier InsertQuery never leak into this one.
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(3)
            ' um is the only optional argument, and Nothing becomes DBNull.Value. An empty string
            ' "" is still sent as an empty string, not as NULL.
            If (um Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(um,String)
            End If
            ' Each ParamN goes to Parameters(N - 1), so Param2 fills Parameters(1) and Param20
            ' fills Parameters(19). The checks run in argument order, so the first Nothing found
            ' is the one named in the exception.
            If (Param2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param2")
            Else
                command.Parameters(1).Value = CType(Param2,String)
            End If
            If (Param3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param3")
            Else
                command.Parameters(2).Value = CType(Param3,String)
            End If
            If (Param4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param4")
            Else
                command.Parameters(3).Value = CType(Param4,String)
            End If
            If (Param5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param5")
            Else
                command.Parameters(4).Value = CType(Param5,String)
            End If
            If (Param6 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param6")
            Else
                command.Parameters(5).Value = CType(Param6,String)
            End If
            If (Param7 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param7")
            Else
                command.Parameters(6).Value = CType(Param7,String)
            End If
            If (Param8 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param8")
            Else
                command.Parameters(7).Value = CType(Param8,String)
            End If
            If (Param9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param9")
            Else
                command.Parameters(8).Value = CType(Param9,String)
            End If
            ' Param10 fills Parameters(9). Even an empty string is accepted, since only Nothing is
            ' refused.
            If (Param10 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param10")
            Else
                command.Parameters(9).Value = CType(Param10,String)
            End If
            If (Param11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param11")
            Else
                command.Parameters(10).Value = CType(Param11,String)
            End If
            If (Param12 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param12")
            Else
                command.Parameters(11).Value = CType(Param12,String)
            End If
            If (Param13 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param13")
            Else
                command.Parameters(12).Value = CType(Param13,String)
            End If
            If (Param14 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param14")
            Else
                command.Parameters(13).Value = CType(Param14,String)
            End If
            If (Param15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param15")
            Else
                command.Parameters(14).Value = CType(Param15,String)
            End If
            If (Param16 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param16")
            Else
                command.Parameters(15).Value = CType(Param16,String)
            End If
            If (Param17 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param17")
            Else
                command.Parameters(16).Value = CType(Param17,String)
            End If
            If (Param18 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param18")
            Else
                command.Parameters(17).Value = CType(Param18,String)
            End If
            If (Param19 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param19")
            Else
                command.Parameters(18).Value = CType(Param19,String)
            End If
            If (Param20 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param20")
            Else
                command.Parameters(19).Value = CType(Param20,String)
            End If
            ' Param21 fills Parameters(20). No length or format check is made on any of these
            ' strings, so an over-long value reaches the provider unchanged.
            If (Param21 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param21")
            Else
                command.Parameters(20).Value = CType(Param21,String)
            End If
            If (Param22 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param22")
            Else
                command.Parameters(21).Value = CType(Param22,String)
            End If
            If (Param23 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param23")
            Else
                command.Parameters(22).Value = CType(Param23,String)
            End If
            If (Param24 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param24")
            Else
                command.Parameters(23).Value = CType(Param24,String)
            End If
            If (Param25 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param25")
            Else
                command.Parameters(24).Value = CType(Param25,String)
            End If
            If (Param26 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param26")
            Else
                command.Parameters(25).Value = CType(Param26,String)
            End If
            If (Param27 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param27")
            Else
                command.Parameters(26).Value = CType(Param27,String)
            End If
            If (Param28 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param28")
            Else
                command.Parameters(27).Value = CType(Param28,String)
            End If
            If (Param29 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param29")
            Else
                command.Parameters(28).Value = CType(Param29,String)
            End If
            If (Param30 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param30")
            Else
                command.Parameters(29).Value = CType(Param30,String)
            End If
            ' Param31 fills Parameters(30). Its check is the same as for every other required
            ' argument in this method.
            If (Param31 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param31")
            Else
                command.Parameters(30).Value = CType(Param31,String)
            End If
            If (Param32 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param32")
            Else
                command.Parameters(31).Value = CType(Param32,String)
            End If
            If (Param33 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param33")
            Else
                command.Parameters(32).Value = CType(Param33,String)
            End If
            If (Param34 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param34")
            Else
                command.Parameters(33).Value = CType(Param34,String)
            End If
            If (Param35 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param35")
            Else
                command.Parameters(34).Value = CType(Param35,String)
            End If
            If (Param36 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param36")
            Else
                command.Parameters(35).Value = CType(Param36,String)
            End If
            If (Param37 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param37")
            Else
                command.Parameters(36).Value = CType(Param37,String)
            End If
            If (Param38 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param38")
            Else
                command.Parameters(37).Value = CType(Param38,String)
            End If
            ' Param39 is the last argument and fills Parameters(38), the highest index this
            ' command needs.
            If (Param39 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param39")
            Else
                command.Parameters(38).Value = CType(Param39,String)
            End If
            ' As in DeleteQuery, the entry state is recorded first so that only a connection
            ' opened by this call is closed again.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            ' The bitwise And against Open leaves an already open connection alone, so calling
            ' Open twice on it cannot throw.
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            ' returnValue holds ExecuteNonQuery's count and is set only if execution succeeds.
            Dim returnValue As Integer
            Try 
                ' Any provider error propagates to the caller, and the Finally below still runs
                ' first.
                returnValue = command.ExecuteNonQuery
            Finally
                ' The connection is closed only when it was Closed on entry, so a connection the
                ' caller opened stays open after both success and failure.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            ' The affected-row count is passed back unchanged, e.g. 1 after a single-row insert.
            Return returnValue
        End Function
        
    End Class
    
End Namespace
