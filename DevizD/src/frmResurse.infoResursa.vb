' Duplicates stored resources (material offers, labour, machinery, equipment) as new database
' records. Each info function reads the source row joined to its price row, keeps only the first
' row by descending IndexPretReferinta, prefixes the name with "Copie a " and hands the values to
' the matching add function. Each add function fills a stored-procedure command with keys reserved
' through clsGetCod, calls clsGetCod.SalvareCod only after every getCod, and returns the scalar
' result or -1 after showing a message box. Equipment is copied instead with direct inserts inside
' one transaction. Option Compare Text makes string equality, such as the "termic" test,
' case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Partial Public Class frmResurse
  Inherits System.Windows.Forms.Form

  Private Function infoMaterialOferta(ByVal codMaterial As Integer, Optional ByVal codPartener As Long = -1) As Long
    'functia primeste codul unui material(afisat in gridRez) si va returna o valoare ce poate fi utilizata pt inserarea resursei selectate
    '-1:        eroare
    '0-n:       codul obiectului nou inserat in tabela
    Dim SQLexp As String = String.Empty
    Dim dr As SqlDataReader
    ' Object-typed locals let DBNull values from the reader reach adaugaMaterialOferta untouched;
    ' only the CAEN/CPSA codes and the price are converted there.
    Dim codCAEN As Object = Nothing
    Dim codCPSA As Object = Nothing
    Dim codEx As Object = Nothing
    Dim denumire As Object = Nothing
    Dim UM As Object = Nothing
    Dim pret As Object = Nothing
    Dim moneda As Object = Nothing
    Dim partener As Object = Nothing
    Dim data As Object = Nothing
    Dim dataMax As Object = Nothing
    Dim cmd As SqlClient.SqlCommand

    SQLexp = "SELECT     MaterialOferta.Denumire, MaterialOferta.UM, MaterialOferta.codEx, MaterialOferta.codPartener, " & vbCrLf & _
             "                      Link_MaterialOferta_CPSA.codCAEN, Link_MaterialOferta_CPSA.codCPSA, PretMaterialOferta.Data, " & vbCrLf & _
             vbTab & vbTab & vbTab & vbTab & "PretMaterialOferta.Moneda, PretMaterialOferta.Pret, PretMaterialOferta.DataMax, " & vbCrLf & _
             "                      PretMaterialOferta.IndexPretReferinta" & vbCrLf & _
             "FROM         MaterialOferta INNER JOIN" & vbCrLf & _
             "                      Link_MaterialOferta_CPSA ON MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta INNER JOIN" & vbCrLf & _
             "                      PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
             "WHERE     (MaterialOferta.codMaterialOferta = @codMaterial) order by IndexPretReferinta desc"
    ' The connection is created inline and owned by the command; the outer Finally closes it even
    ' when the inner block rethrows.
    cmd = New SqlClient.SqlCommand(SQLexp, New SqlConnection(utilDB.dataBaseConnectionString))
    cmd.Parameters.AddWithValue("@codMaterial", codMaterial)
    Try
      cmd.Connection.Open()
      dr = cmd.ExecuteReader
      Try
        ' Only the first row is used, so the price with the highest IndexPretReferinta is the one
        ' copied; a material with no CPSA link or no price row yields no row at all, and then no
        ' Return runs and the function yields Long's default 0.
        If (dr.Read = True) Then
          codCAEN = dr("codCAEN")
          codCPSA = dr("codCPSA")
          denumire = "Copie a " & dr("Denumire").ToString
          codEx = dr("codEx")
          UM = dr("UM")
          pret = dr("Pret")
          moneda = dr("Moneda")
          ' The default -1 means keep the source row's partner; any other value replaces it in the
          ' copy.
          If codPartener = -1 Then
            partener = dr("codPartener")
          Else
            partener = codPartener
          End If
          data = dr("data")
          dataMax = dr("dataMax")
          ' This path always passes True for partenerExistent. Returning inside the Try still runs
          ' both Finally blocks, so the reader and connection are closed before the caller sees
          ' the result.
          Return adaugaMaterialOferta(denumire, pret, moneda, codCAEN, codCPSA, codEx, UM, True, partener, data, dataMax)
        End If
      Catch ex As Exception
        Throw ex
      Finally
        dr.Close()
      End Try
    Catch ex As Exception
      Throw ex
    Finally
      cmd.Connection.Close()
    End Try
  End Function

  ''' <summary>
  ''' Inserts a material offer and its price through the adaugaOferta procedure. Exceptions never
  ''' leave this function: they are shown in a message box and the result stays -1.
  ''' </summary>
  Private Function adaugaMaterialOferta(ByVal denumire As Object, ByVal pret As Object, ByVal moneda As Object, ByVal codCAEN As Object, ByVal codCPSA As Object, ByVal codEx As Object, ByVal UM As Object, ByVal partenerExistent As Boolean, ByVal codPartener As Object, ByVal data As Object, ByVal dataMax As Object) As Long
    Dim codMaterial As Long = -1
    Dim cod As clsGetCod
    Dim cmd As SqlCommand = utilDB.createSProcCommand("adaugaOferta")

    Try
      cmd.Parameters.Clear()
      ' IIf maps the Boolean to the bit values 1 and 0.
      cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = IIf(partenerExistent, 1, 0)
      cmd.Parameters.Add("@codPartener", SqlDbType.VarChar, 255).Value = codPartener

      ' A separate clsGetCod is built for each table, here MaterialOferta and at the price block
      ' PretMaterialOferta, and each key is taken before SalvareCod runs.
      cod = New clsGetCod("MaterialOferta", "codMaterialOferta")
      cmd.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = cod.getCod()
      cmd.Parameters.Add("@DenumireOferta", SqlDbType.VarChar, 255).Value = denumire
      ' CInt throws on DBNull or non-numeric text; the Catch then leaves the result at -1.
      cmd.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(codCAEN)
      cmd.Parameters.Add("@codCPSA", SqlDbType.Int).Value = CInt(codCPSA)
      cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = codEx


      cod = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta")
      cmd.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = cod.getCod()
      ' The price is turned into text, normalised by Optim.FormatareNumar and parsed back with
      ' CDbl, so the parse follows the current culture.
      cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(CStr(pret)))
      cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = moneda
      cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = UM
      cmd.Parameters.Add("@DataPret", SqlDbType.DateTime, 255).Value = data
      cmd.Parameters.Add("@dataMax", SqlDbType.DateTime, 255).Value = dataMax
      cmd.Connection.Open()
      ' Runs after the connection opens and after both keys are taken, immediately before the
      ' procedure executes.
      clsGetCod.SalvareCod()
      ' CLng of a missing scalar (no rows) gives 0; a DBNull scalar throws, the assignment is
      ' skipped and -1 is returned.
      codMaterial = CLng(cmd.ExecuteScalar())
    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      cmd.Connection.Close()
    End Try

    Return codMaterial
  End Function
  ''' <summary>
  ''' Same pattern as adaugaMaterialOferta, using the addManopera procedure and keys for Manopera
  ''' and PretManopera; every value arrives as a string.
  ''' </summary>
  Private Function adaugaManopera(ByVal denumire As String, ByVal pret As String, ByVal moneda As String, ByVal data As String, ByVal codCOR1 As String, ByVal codCOR2 As String, ByVal codEx As String, ByVal UM As String) As Long
    Dim codManopera As Long = -1
    Dim cod As clsGetCod

    Dim cmd As SqlCommand = utilDB.createSProcCommand("addManopera")
    Try
      cmd.Parameters.Clear()

      'pt generare numar pt tabela Manopera
      cod = New clsGetCod("Manopera", "codManopera")
      cmd.Parameters.Add("@codManopera", SqlDbType.BigInt).Value = cod.getCod 'ma folosesc de cod
      cod = New clsGetCod("PretManopera", "codPretManopera")
      cmd.Parameters.Add("@codPretManopera", SqlDbType.BigInt).Value = cod.getCod 'ma folosesc de cod

      cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = denumire
      ' An empty or non-numeric COR string makes CLng throw, which ends in the message box and -1.
      cmd.Parameters.Add("@codCOR", SqlDbType.Int).Value = CLng(codCOR1.ToString)
      cmd.Parameters.Add("@codCOR2", SqlDbType.Int).Value = CLng(codCOR2.ToString)
      cmd.Parameters.Add("@UM", SqlDbType.VarChar, 25).Value = UM
      cmd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(pret))
      cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = moneda
      ' The date text is converted when the command executes, so a value the current culture
      ' cannot read fails there and returns -1.
      cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = data
      cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = codEx
      cmd.Connection.Open()
      clsGetCod.SalvareCod()
      codManopera = CLng(cmd.ExecuteScalar())
    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      cmd.Connection.Close()
    End Try
    Return codManopera
  End Function
  ''' <summary>
  ''' Copies a labour entry; unlike the material copy it takes no partner, and a source with no
  ''' matching row falls through to the default 0.
  ''' </summary>
  Private Function infoManopera(ByVal codManopera As Integer) As Long
    Dim SQLexp As String = String.Empty
    Dim cmd As SqlClient.SqlCommand
    Dim dr As SqlDataReader
    Dim codCOR2Real As String = String.Empty
    Dim codCORReal As String = String.Empty
    Dim denumire As String = String.Empty
    Dim UM As String = String.Empty
    Dim codEx As String = String.Empty
    Dim pret As String = String.Empty
    Dim moneda As String = String.Empty
    Dim data As String = String.Empty

    SQLexp = "SELECT     Manopera.Denumire, Manopera.codEx, Link_Manopera_COR.codCOR, Link_Manopera_COR.codCOR2, Manopera.UM, PretManopera.Data, " & vbCrLf & _
             "                      PretManopera.Moneda, PretManopera.Pret" & vbCrLf & _
             "FROM         Manopera INNER JOIN" & vbCrLf & _
             "                      Link_Manopera_COR ON Manopera.codManopera = Link_Manopera_COR.codManopera INNER JOIN" & vbCrLf & _
             "                      PretManopera ON Manopera.codManopera = PretManopera.codManopera" & vbCrLf & _
             "WHERE     (Manopera.codManopera = @codManopera) order by IndexPretReferinta desc"
    cmd = New SqlClient.SqlCommand(SQLexp, New SqlConnection(utilDB.dataBaseConnectionString))
    cmd.Parameters.AddWithValue("@codManopera", codManopera)
    Try
      cmd.Connection.Open()
      dr = cmd.ExecuteReader
      Try
        If (dr.Read = True) Then
          denumire = "Copie a " & dr("Denumire").ToString
          UM = dr("UM").ToString
          ' Both COR codes come from the form's own codCORReal and codCOR2Real, not from the row,
          ' so the copy is filed under the currently selected classification.
          codCORReal = Me.codCORReal.ToString
          codCOR2Real = Me.codCOR2Real.ToString
          codEx = dr("codEx").ToString
          pret = dr("Pret").ToString
          moneda = dr("Moneda").ToString
          ' ToString formats the date in the current culture; adaugaManopera relies on the same
          ' culture to read it back.
          data = dr("Data").ToString
          Return adaugaManopera(denumire, pret, moneda, data, codCORReal, codCOR2Real, codEx, UM)
        End If
      Catch ex As Exception
        Throw ex
      Finally
        dr.Close()
      End Try
    Catch ex As Exception
      Throw ex
    Finally
      cmd.Connection.Close()
    End Try

  End Function

  ''' <summary>
  ''' Shared, so it is callable without a form instance; returns the new machine's code or -1 after
  ''' a message box.
  ''' </summary>
  Friend Shared Function adaugaUtilaj(ByVal denumire As String, ByVal pret As String, ByVal moneda As String, ByVal pretManPeOra As String, ByVal pretManPeOraMoneda As String, ByVal data As String, ByVal tipUtilaj As String, ByVal consum As String, ByVal alteCheltPeOra As String, ByVal alteCheltPeOraMoneda As String, ByVal codEx As String, ByVal UM As String, ByVal codUtilajGrupaReal As String) As Long
    'functia returneaza codul utilaj inserat in tabela utilaje
    '-1:        eroare
    '0-n        cod utilaj
    Dim codUtilaj As Long = -1
    Dim cod As clsGetCod
    Dim cmd As SqlCommand = utilDB.createSProcCommand("addUtilaj")

    Try
      cmd.Parameters.Clear()

      'pt generare numar pt tabela Utilaj
      cod = New clsGetCod("Utilaj", "codUtilaj")
      cmd.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = cod.getCod 'ma folosesc de cod
      cod = New clsGetCod("PretUtilaj", "codPretUtilaj")
      cmd.Parameters.Add("@codPretUtilaj", SqlDbType.BigInt).Value = cod.getCod 'ma folosesc de cod

      cmd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = denumire
      cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = UM
      cmd.Parameters.Add("@Tip", SqlDbType.VarChar, 255).Value = tipUtilaj
      ' Each optional amount is added only when its text is non-empty, so the procedure receives
      ' no parameter at all for a blank consumption, code, labour price, other costs or price.
      If consum <> String.Empty Then cmd.Parameters.Add("@Consum", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(consum))
      If codEx <> String.Empty Then cmd.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = codEx
      If pretManPeOra <> String.Empty Then cmd.Parameters.Add("@PretManopera", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(pretManPeOra))
      ' Currency parameters are always sent, even when the matching amount was skipped.
      cmd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = pretManPeOraMoneda
      If alteCheltPeOra <> String.Empty Then cmd.Parameters.Add("@AlteCheltuieli", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(alteCheltPeOra))
      cmd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = alteCheltPeOraMoneda
      If pret <> String.Empty Then cmd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(pret))
      cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = moneda
      cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = data
      ' The group code arrives as text and is converted to Int when the command executes; a
      ' non-numeric value ends in the message box and -1.
      cmd.Parameters.Add("@codGrupUtilaj", SqlDbType.Int).Value = codUtilajGrupaReal

      cmd.Connection.Open()
      clsGetCod.SalvareCod()
      codUtilaj = CLng(cmd.ExecuteScalar())

    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      cmd.Connection.Close()
    End Try
    Return codUtilaj
  End Function


  ''' <summary>
  ''' Unlike the other copies, errors are not caught here: they propagate to the caller, and
  ''' disposing the uncommitted transaction in Finally rolls back every insert.
  ''' </summary>
  Private Function infoEchipament(ByVal codEchipament As Long, ByVal codPartener As Long) As Long

    Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
    cn.Open()
    Dim tran As SqlTransaction = cn.BeginTransaction
    Try
    ' This clsGetCod overload takes the open connection and transaction, so key reservation takes
    ' part in the same transaction as the inserts.
    Dim codechipamentnou As Long = (New clsGetCod("Echipamente", "codEchipament", cn, tran)).getCod
    ' Arguments give the table, its key column, old and new key, and a column/value pair; here the
    ' copy's codPartener is the given partner, while the link-table call passes an empty column
    ' name.
    Optim.DuplicareLiniiTabel(cn, tran, "Echipamente", "codEchipament", codEchipament, codechipamentnou, "codPartener", codPartener)
    Optim.DuplicareLiniiTabel(cn, tran, "Link_Echipamente_FisaTehnica", "codEchipament", codEchipament, codechipamentnou, "", 0)
    ' Reserves only the first price key; further price rows take consecutive numbers from the
    ' auto-increment column.
    Dim codPretEchipamentNou_min As Long = (New clsGetCod("PretEchipament", "codPretEchipament", cn, tran)).getCod
    Dim dtNou As New DataTable
    ' The column is added before Fill, so each loaded row is numbered as it arrives: with seed 500
    ' and three source prices the copies get 500, 501 and 502.
    Dim colCodNou As New DataColumn("codNou")
    colCodNou.AutoIncrement = True
    colCodNou.AutoIncrementStep = 1
    colCodNou.AutoIncrementSeed = (codPretEchipamentNou_min)

    dtNou.Columns.Add(colCodNou)
    Dim strSQL As String = "SELECT     codPretEchipament, Data, Moneda, Pret" & vbCrLf & _
                 "FROM         PretEchipament" & vbCrLf & _
                 "WHERE     (codEchipament = @codEchipament)"

    Dim cmd As SqlCommand = New SqlCommand(strSQL, cn, tran)
    cmd.Parameters.AddWithValue("@codEchipament", codEchipament)
    Dim da As New SqlDataAdapter(cmd)
    da.Fill(dtNou)
    da.Dispose()

    ' Select with no filter returns every loaded row.
    For Each dr As DataRow In dtNou.Select
      strSQL = "INSERT INTO PretEchipament" & vbCrLf & _
                    "                      (codEchipament, codPretEchipament, Data, Moneda, Pret)" & vbCrLf & _
                    "VALUES     (" & codechipamentnou & "," & dr("codNou").ToString & "," & Optim.DataInString(CDate(dr("Data"))) & ",'" & dr("Moneda").ToString.Replace("'", "''") & "'," & Convert.ToString(dr("Pret"), System.Globalization.CultureInfo.InvariantCulture) & ")"
      utilDB.executeNonQuery(strSQL, cn, tran)
    Next

    ' INSERT ... SELECT gives the new equipment every group membership of the source in one
    ' statement.
    strSQL = "INSERT INTO Link_Echipamente_GrupEchipamente" & vbCrLf & _
"                      (codGrupEchipamente, codEchipamente)" & vbCrLf & _
"SELECT     codGrupEchipamente, " & codechipamentnou & " AS Expr1" & vbCrLf & _
"FROM         Link_Echipamente_GrupEchipamente AS Link_Echipamente_GrupEchipamente_1" & vbCrLf & _
"WHERE     (codEchipamente = " & CStr(codEchipament) & ")"
    utilDB.executeNonQuery(strSQL, cn, tran)


    ' In the example above this is 502, and the larger of it and the equipment key is passed to
    ' SalvareCod before commit.
    Dim codPretEchipamentNou_max As Long = Optim.getLongValue(dtNou.Compute("MAX(codNou)", ""))
    clsGetCod.SalvareCod(Math.Max(codechipamentnou, codPretEchipamentNou_max))
    ' Commit happens only after every insert and the key save have succeeded.
    tran.Commit()
    cn.Close()
    Return codechipamentnou
    Finally
      tran.Dispose()
      cn.Dispose()
    End Try
  End Function

  ''' <summary>
  ''' Copies a machine entry with its first-ranked price; a source without a matching row falls
  ''' through to the default 0.
  ''' </summary>
  Private Function infoUtilaj(ByVal codUtilaj As Integer) As Long
    Dim SQLexp As String = String.Empty
    Dim cmd As SqlClient.SqlCommand
    Dim dr As SqlDataReader
    Dim tipUtilaj As String = String.Empty
    Dim codEx As String = String.Empty
    Dim consum As String = String.Empty
    Dim denumire As String = String.Empty
    Dim UM As String = String.Empty
    Dim pretAlteChelt As String = String.Empty
    Dim pretMan As String = String.Empty
    Dim focev As String = String.Empty
    Dim pretManMoneda As String = String.Empty
    Dim pretAlteCheltMoneda As String = String.Empty
    Dim moneda As String = String.Empty
    Dim pret As String = String.Empty
    Dim data As String = String.Empty
    SQLexp = "SELECT     Utilaj.codEx, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.codUtilaj, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.ConsumCarburant, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.Denumire, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.Pret449, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.pretAlteChelt, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.pretAlteCheltMoneda, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.pretManopera, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.pretManoperaMoneda, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.Tip, " & vbCrLf & _
                  vbTab & vbTab & "Utilaj.UM, " & vbCrLf & _
                  "            PretUtilaj.Data, " & vbCrLf & _
                  vbTab & vbTab & "PretUtilaj.Moneda, " & vbCrLf & _
                  vbTab & vbTab & "PretUtilaj.Pret" & vbCrLf & _
                  "FROM         Utilaj INNER JOIN" & vbCrLf & _
                  "                      PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj" & vbCrLf & _
                  "WHERE     (Utilaj.codUtilaj = @codUtilaj) order by IndexPretReferinta desc"
    cmd = New SqlClient.SqlCommand(SQLexp, New SqlConnection(utilDB.dataBaseConnectionString))
    cmd.Parameters.AddWithValue("@codUtilaj", codUtilaj)
    Try
      cmd.Connection.Open()
      dr = cmd.ExecuteReader
      Try
        If (dr.Read = True) Then
          denumire = "Copie a " & dr("Denumire").ToString
          UM = dr("UM").ToString
          tipUtilaj = dr("Tip").ToString
          codEx = dr("codEx").ToString
          ' Consumption and the other amounts stay text; blank values here make adaugaUtilaj omit
          ' the matching parameters.
          consum = dr("ConsumCarburant").ToString
          focev = CStr(IIf(dr("Tip").ToString = "termic", "litri/ora", "kWh"))
          pretMan = dr("pretManopera").ToString
          pretAlteChelt = dr("pretAlteChelt").ToString
          moneda = dr("Moneda").ToString
          pret = dr("Pret").ToString
          data = dr("Data").ToString
          pretAlteCheltMoneda = dr("pretAlteCheltMoneda").ToString
          pretManMoneda = dr("pretManoperaMoneda").ToString
          ' The group is taken from the form's current codUtilajGrupaReal, not from the source
          ' machine.
          Dim codUtilajGrupaReal As String = Me.codUtilajGrupaReal.ToString
          ' Returning inside the Try still closes the reader and the connection through the two
          ' Finally blocks.
          Return adaugaUtilaj(denumire, pret, moneda, pretMan, pretManMoneda, data, tipUtilaj, consum, pretAlteChelt, pretAlteCheltMoneda, codEx, UM, codUtilajGrupaReal)
        End If
      Catch ex As Exception
        Throw ex
      Finally
        dr.Close()
      End Try
    Catch ex As Exception
      Throw ex
    Finally
      cmd.Connection.Close()
    End Try
  End Function

End Class
