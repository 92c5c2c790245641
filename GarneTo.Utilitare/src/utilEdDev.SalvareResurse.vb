Imports System.Data
Imports System.Data.SqlClient
Imports FormatareControale.Optim
Imports SpreadsheetGear
Imports SpreadsheetGear.Windows.Forms
Imports System.Linq

Partial Public Class utilEdDev

    ''' <summary>
    ''' Salveaza un material in baza de date din tabelul ResursaDecont in tabelul MaterialTehnologic
    ''' </summary>
    ''' <param name="cnn">Conexiunea catre baza de date</param>
    ''' <param name="codDecont">Codul decontului</param>
    ''' <param name="codDeviz">Codul devizului pe obiect</param>
    ''' <param name="codResursa">Codul materialului din tabelul ResursaDecont/Resursa</param>
    ''' <returns>codul resursei de tipul Material in tabelul ResursaDecont/Resursa</returns>
    ''' <remarks></remarks>
    Private Shared Function SalvareMaterial( _
     ByRef cnn As SqlConnection, _
     ByVal codDecont As Long, _
     ByVal codDeviz As Long, _
     ByVal codResursa As Long, _
     ByVal tipSalvare As tipSalvare) As Long

        ' A codDecont of 0 means the resource belongs to an estimate and is read from Resursa. Any
        ' other value reads ResursaDecont, also filtered by that settlement.
        Dim tabela As String
        Dim clauza As String
        If codDecont = 0 Then
            tabela = "Resursa"
            clauza = ""
        Else
            tabela = "ResursaDecont"
            clauza = " AND codDecont=" & codDecont
        End If
        Dim da As New SqlDataAdapter("", cnn)
        Dim dt As New DataTable
        da.SelectCommand.CommandText = _
         "   SELECT * " & vbCrLf & _
         "   FROM " & tabela & vbCrLf & _
         "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
        da.Fill(dt)
        Dim codSursa As Long
        For Each drSel As DataRow In dt.Select()
            codSursa = getLongValue(drSel("codSursa"))
            'trebuie sa verificam daca suntem in cazul unei salvari ca sau daca el nu exista deja
            Dim sSQL As String = "SELECT COUNT(codMaterial) FROM MaterialTehnologic WHERE codMaterial=" & codSursa

            ' A "save as" always creates a new catalog entry. Otherwise an entry is created only
            ' when codSursa does not match an existing catalog row, so a link that is already
            ' valid is kept.
            If tipSalvare = utilEdDev.tipSalvare.salvareCa OrElse getLongValue(utilDB.executeScalar(sSQL, cnn)) = 0 Then

                Dim cmd As SqlCommand = utilDB.createSProcCommand("addMaterialTehnologicNou", cnn)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@codMaterial", New clsGetCod("MaterialTehnologic", "codMaterial", cnn).getCod)
                cmd.Parameters.AddWithValue("@Denumire", drSel("Denumire"))
                cmd.Parameters.AddWithValue("@Pret449", CSng(drSel("Pret449")))
                cmd.Parameters.AddWithValue("@Moneda", drSel("Moneda"))
                cmd.Parameters.AddWithValue("@Greutate", If(IsDBNull(drSel("Greutate")), DBNull.Value, CObj(CSng(drSel("Greutate")))))
                If IsDBNull(drSel("PretAuto")) OrElse IsDBNull(drSel("Greutate")) Then
                    cmd.Parameters.AddWithValue("@Fraht", DBNull.Value)
                Else
                    ' Freight is the truck price scaled by weight over 1000, for example PretAuto
                    ' 50 and Greutate 2000 give 50 * 2000 / 1000 = 100. If either source value is
                    ' DBNull, freight is stored as DBNull instead.
                    cmd.Parameters.AddWithValue("@Fraht", CSng(drSel("PretAuto")) * CSng(drSel("Greutate")) / 1000)
                End If
                cmd.Parameters.AddWithValue("@MonedaFraht", drSel("MonedaPretAuto"))
                cmd.Parameters.AddWithValue("@codCAEN", getIntegerValue(drSel("codGrup1")))
                cmd.Parameters.AddWithValue("@codCPSA", getIntegerValue(drSel("codGrup2")))
                cmd.Parameters.AddWithValue("@codEx", drSel("Simbol"))
                cmd.Parameters.AddWithValue("@UM", drSel("UM"))
                ' The boolean flag is sent to the procedure as 1 or 0.
                cmd.Parameters.AddWithValue("@Vagonabil", IIf(getBoolValue(drSel("ResursaTransportataSantier")), 1, 0))
                ' The adapter opened and closed the connection itself during Fill, but
                ' ExecuteScalar needs it open. It is closed again here so later calls receive it
                ' closed, as before.
                cmd.Connection.Open()
                ' This runs after the new codes were taken with getCod and before the insert
                ' executes, so the codes it handles are already in the parameters.
                clsGetCod.SalvareCod()
                ' The procedure's scalar result becomes the new catalog code, and it replaces the
                ' code read from the row.
                codSursa = cmd.ExecuteScalar
                cmd.Connection.Close()

                ' This links every row with the same codResursa and codDeviz (and codDecont, for a
                ' settlement) to the new catalog entry, not only the row being copied.
                sSQL = _
                 "   UPDATE " & tabela & vbCrLf & _
                 "   SET codSursa=" & codSursa & vbCrLf & _
                 "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
                Dim rez = utilDB.executeNonQuery(sSQL, cnn)
            End If
        Next
        ' This returns the codSursa of the last row processed. It is 0 when the query finds no
        ' row, because a Long starts at 0.
        Return codSursa
    End Function

    ''' <summary>
    ''' Salveaza o manopera in baza de date din tabelul Resursa in tabelul Manopera
    ''' </summary>
    ''' <param name="codDecont">codul decontului</param>
    ''' <param name="codDeviz">codul devizului pe obiect</param>
    ''' <param name="codResursa">codul resursei de tipul manopera</param>
    ''' <returns>codul resursei de tipul manopera, care a fost salvat in tabelul manopera. In caz de eroare va
    ''' returna 0</returns>
    ''' <remarks></remarks>
    Private Shared Function SalvareManopera( _
     ByRef cnn As SqlConnection, _
     ByVal codDecont As Long, _
     ByVal codDeviz As Long, _
     ByVal codResursa As Long, _
     ByVal tipSalvare As tipSalvare) As Long

        ' This follows the same path as SalvareMaterial: it picks Resursa or ResursaDecont by
        ' codDecont, copies the row to Manopera when needed, and links it back.
        Dim tabela As String
        Dim clauza As String
        If codDecont = 0 Then
            tabela = "Resursa"
            clauza = ""
        Else
            tabela = "ResursaDecont"
            clauza = " AND codDecont=" & codDecont
        End If
        Dim da As New SqlDataAdapter("", cnn)
        Dim dt As New DataTable
        da.SelectCommand.CommandText = _
         "   SELECT * " & vbCrLf & _
         "   FROM " & tabela & vbCrLf & _
         "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
        da.Fill(dt)
        Dim codSursa As Long
        For Each drSel As DataRow In dt.Select()
            codSursa = getLongValue(drSel("codSursa"))
            'trebuie sa verificam daca suntem in cazul unei salvari ca sau daca el nu exista deja
            Dim sSQL As String = "SELECT COUNT(codManopera) FROM Manopera WHERE codManopera=" & codSursa

            ' A "save as" always copies the row. Otherwise the row is copied only when its
            ' codSursa is not already in Manopera.
            If tipSalvare = utilEdDev.tipSalvare.salvareCa OrElse getLongValue(utilDB.executeScalar(sSQL, cnn)) = 0 Then

                Dim cmd As SqlCommand = utilDB.createSProcCommand("addManopera", cnn)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@codManopera", New clsGetCod("Manopera", "codManopera", cnn).getCod)
                ' Each labour entry takes two new codes, one for Manopera and one for its
                ' PretManopera price row.
                cmd.Parameters.AddWithValue("@codPretManopera", New clsGetCod("PretManopera", "codPretManopera", cnn).getCod)
                cmd.Parameters.AddWithValue("@Denumire", drSel("Denumire"))
                cmd.Parameters.AddWithValue("@Pret", CSng(drSel("Pret")))
                cmd.Parameters.AddWithValue("@Moneda", drSel("Moneda"))
                cmd.Parameters.AddWithValue("@codCOR", getIntegerValue(drSel("codGrup1")))
                cmd.Parameters.AddWithValue("@codCOR2", getIntegerValue(drSel("codGrup2")))
                cmd.Parameters.AddWithValue("@codEx", drSel("Simbol"))
                ' The price is dated with today's date, not a date from the source row.
                cmd.Parameters.AddWithValue("@Data", Today)
                cmd.Parameters.AddWithValue("@UM", drSel("UM"))
                cmd.Connection.Open()
                clsGetCod.SalvareCod()
                codSursa = cmd.ExecuteScalar
                cmd.Connection.Close()

                sSQL = _
                 "   UPDATE " & tabela & vbCrLf & _
                 "   SET codSursa=" & codSursa & vbCrLf & _
                 "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
                Dim rez = utilDB.executeNonQuery(sSQL, cnn)
            End If
        Next
        ' This is the code of the last row processed, or 0 when no row matched.
        Return codSursa
    End Function

    ''' <summary>
    ''' Salveaza un utilaj in baza de date din tabelul ResursaDecont in tabelul Utilaj
    ''' </summary>
    ''' <param name="cnn">Conexiunea catre baza de date</param>
    ''' <param name="codDecont">Codul decontului</param>
    ''' <param name="codDeviz">Codul devizului pe obiect</param>
    ''' <param name="codResursa">Codul utilajului din tabelul ResursaDecont/Resursa</param>
    ''' <returns>codul resursei de tipul Utilaj in tabelul ResursaDecont/Resursa</returns>
    ''' <remarks></remarks>
    Private Shared Function SalvareUtilaj( _
     ByRef cnn As SqlConnection, _
     ByVal codDecont As Long, _
     ByVal codDeviz As Long, _
     ByVal codResursa As Long, _
     ByVal tipSalvare As tipSalvare) As Long

        ' This follows the same path as SalvareMaterial, with Utilaj as the target table.
        Dim tabela As String
        Dim clauza As String
        If codDecont = 0 Then
            tabela = "Resursa"
            clauza = ""
        Else
            tabela = "ResursaDecont"
            clauza = " AND codDecont=" & codDecont
        End If
        Dim da As New SqlDataAdapter("", cnn)
        Dim dt As New DataTable
        da.SelectCommand.CommandText = _
         "   SELECT * " & vbCrLf & _
         "   FROM " & tabela & vbCrLf & _
         "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
        da.Fill(dt)
        Dim codSursa As Long
        For Each drSel As DataRow In dt.Select()
            codSursa = getLongValue(drSel("codSursa"))
            'trebuie sa verificam daca suntem in cazul unei salvari ca sau daca el nu exista deja
            Dim sSQL As String = "SELECT COUNT(codUtilaj) FROM Utilaj WHERE codUtilaj=" & codSursa

            If tipSalvare = utilEdDev.tipSalvare.salvareCa OrElse getLongValue(utilDB.executeScalar(sSQL, cnn)) = 0 Then

                Dim cmd As SqlCommand = utilDB.createSProcCommand("addUtilaj", cnn)
                cmd.Parameters.Clear()
                ' Here getCod is called without the connection, unlike the material and labour
                ' helpers.
                cmd.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = New clsGetCod("Utilaj", "codUtilaj").getCod
                cmd.Parameters.Add("@codPretUtilaj", SqlDbType.BigInt).Value = New clsGetCod("PretUtilaj", "codPretUtilaj").getCod
                cmd.Parameters.AddWithValue("@Denumire", drSel("Denumire"))
                cmd.Parameters.AddWithValue("@Pret449", CSng(drSel("Pret449")))
                cmd.Parameters.AddWithValue("@Moneda", drSel("Moneda"))
                cmd.Parameters.AddWithValue("@codEx", drSel("Simbol"))
                cmd.Parameters.AddWithValue("@UM", drSel("UM"))
                cmd.Parameters.AddWithValue("@Tip", drSel("TipUtilaj"))
                cmd.Parameters.AddWithValue("@Data", Today)
                cmd.Parameters.AddWithValue("@Consum", drSel("ConsumCarburant"))
                ' Both currencies are always fixed to "lei", whatever currency the source row
                ' uses.
                cmd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = "lei"
                cmd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = "lei"
                cmd.Connection.Open()
                clsGetCod.SalvareCod()
                codSursa = cmd.ExecuteScalar
                cmd.Connection.Close()

                sSQL = _
                 "   UPDATE " & tabela & vbCrLf & _
                 "   SET codSursa=" & codSursa & vbCrLf & _
                 "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
                Dim rez = utilDB.executeNonQuery(sSQL, cnn)
            End If
        Next
        ' This is the code of the last row processed, or 0 when no row matched.
        Return codSursa
    End Function

    ''' <summary>
    ''' Salveaza un transport in baza de date din tabelul ResursaDecont in tabelul Transport
    ''' </summary>
    ''' <param name="cnn">Conexiunea catre baza de date</param>
    ''' <param name="codDecont">Codul decontului</param>
    ''' <param name="codDeviz">Codul devizului pe obiect</param>
    ''' <param name="codResursa">Codul transportului din tabelul ResursaDecont/Resursa</param>
    ''' <returns>codul resursei de tipul Transport in tabelul ResursaDecont/Resursa</returns>
    ''' <remarks></remarks>
    Private Shared Function SalvareTransport( _
     ByRef cnn As SqlConnection, _
     ByVal codDecont As Long, _
     ByVal codDeviz As Long, _
     ByVal codResursa As Long, _
     ByVal tipSalvare As tipSalvare) As Long

        ' This follows the same path as SalvareMaterial, with Transport as the target table.
        Dim tabela As String
        Dim clauza As String
        If codDecont = 0 Then
            tabela = "Resursa"
            clauza = ""
        Else
            tabela = "ResursaDecont"
            clauza = " AND codDecont=" & codDecont
        End If
        Dim da As New SqlDataAdapter("", cnn)
        Dim dt As New DataTable
        da.SelectCommand.CommandText = _
         "   SELECT * " & vbCrLf & _
         "   FROM " & tabela & vbCrLf & _
         "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
        da.Fill(dt)
        Dim codSursa As Long
        For Each drSel As DataRow In dt.Select()
            codSursa = getLongValue(drSel("codSursa"))
            'trebuie sa verificam daca suntem in cazul unei salvari ca sau daca el nu exista deja
            Dim sSQL As String = "SELECT COUNT(codTransport) FROM Transport WHERE codTransport=" & codSursa

            If tipSalvare = utilEdDev.tipSalvare.salvareCa OrElse getLongValue(utilDB.executeScalar(sSQL, cnn)) = 0 Then

                Dim cmd As SqlCommand = utilDB.createSProcCommand("addTransport", cnn)
                cmd.Parameters.Clear()
                ' As for equipment, both codes are taken without passing the connection.
                cmd.Parameters.Add("@codTransport", SqlDbType.BigInt).Value = New clsGetCod("Transport", "codTransport").getCod
                cmd.Parameters.Add("@codPretTransport", SqlDbType.BigInt).Value = New clsGetCod("PretTransport", "codPretTransport").getCod
                cmd.Parameters.AddWithValue("@Denumire", drSel("Denumire"))
                cmd.Parameters.AddWithValue("@UM", drSel("UM"))
                cmd.Parameters.AddWithValue("@Pret", CSng(drSel("Pret")))
                cmd.Parameters.AddWithValue("@Moneda", drSel("Moneda"))
                cmd.Parameters.AddWithValue("@Data", Today)
                cmd.Parameters.AddWithValue("@codEx", drSel("Simbol"))
                ' Both currencies are always fixed to "lei", whatever currency the source row
                ' uses.
                cmd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = "lei"
                cmd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = "lei"
                cmd.Connection.Open()
                clsGetCod.SalvareCod()
                codSursa = cmd.ExecuteScalar
                cmd.Connection.Close()

                sSQL = _
                 "   UPDATE " & tabela & vbCrLf & _
                 "   SET codSursa=" & codSursa & vbCrLf & _
                 "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
                Dim rez = utilDB.executeNonQuery(sSQL, cnn)
            End If
        Next
        ' This is the code of the last row processed, or 0 when no row matched.
        Return codSursa
    End Function

    ''' <summary>
    ''' Salveaza o lista de resurse in baza de date din tabelul Resursa in tabelul ListaResurse
    ''' </summary>
    ''' <param name="codDecont">codul decontului</param>
    ''' <param name="codDeviz">codul devizului pe obiect</param>
    ''' <param name="codResursa">codul resursei de tipul listaResurse</param>
    ''' <returns>codul resursei de tipul listaResurse, care a fost salvat in tabelul listaResurse.
    ''' In caz de eroare va returna 0</returns>
    ''' <remarks></remarks>
    Private Shared Function SalvareLista( _
     ByRef cnn As SqlConnection, _
     ByVal codDecont As Long, _
     ByVal codDeviz As Long, _
     ByVal codResursa As Long, _
     ByVal tipSalvare As tipSalvare) As Long

        ' This follows the same path as SalvareMaterial, with ListaResurse as the target table.
        ' Only the name and unit are copied.
        Dim tabela As String
        Dim clauza As String
        If codDecont = 0 Then
            tabela = "Resursa"
            clauza = ""
        Else
            tabela = "ResursaDecont"
            clauza = " AND codDecont=" & codDecont
        End If
        Dim da As New SqlDataAdapter("", cnn)
        Dim dt As New DataTable
        da.SelectCommand.CommandText = _
         "   SELECT * " & vbCrLf & _
         "   FROM " & tabela & vbCrLf & _
         "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
        da.Fill(dt)
        Dim codSursa As Long
        For Each drSel As DataRow In dt.Select()
            codSursa = getLongValue(drSel("codSursa"))
            'trebuie sa verificam daca suntem in cazul unei salvari ca sau daca el nu exista deja
            Dim sSQL As String = "SELECT COUNT(codListaResurse) FROM ListaResurse WHERE codListaResurse=" & codSursa

            If tipSalvare = utilEdDev.tipSalvare.salvareCa OrElse getLongValue(utilDB.executeScalar(sSQL, cnn)) = 0 Then

                Dim cmd As SqlCommand = utilDB.createSProcCommand("addListaResurse", cnn)
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@codListaResurse", New clsGetCod("ListaResurse", "codListaResurse", cnn).getCod)
                cmd.Parameters.AddWithValue("@Denumire", drSel("Denumire"))
                cmd.Parameters.AddWithValue("@UM", drSel("UM"))
                cmd.Connection.Open()
                clsGetCod.SalvareCod()
                codSursa = cmd.ExecuteScalar
                cmd.Connection.Close()

                sSQL = _
                 "   UPDATE " & tabela & vbCrLf & _
                 "   SET codSursa=" & codSursa & vbCrLf & _
                 "   WHERE codResursa=" & codResursa & " AND codDeviz=" & codDeviz & clauza
                Dim rez = utilDB.executeNonQuery(sSQL, cnn)
            End If
        Next
        ' This is the code of the last row processed, or 0 when no row matched.
        Return codSursa
    End Function

    ''' <summary>
    ''' This returns the largest Nivel among body rows whose TIP is not 1 to 5. Convert.ToInt32
    ''' rounds a fractional value and throws OverflowException outside the Int32 range. The result
    ''' is then widened to Long.
    ''' </summary>
    Public Shared Function nivelMaxim(ByVal tabelCorpDeviz As DataTable) As Long
        Return Convert.ToInt32(getDecimalValue(tabelCorpDeviz.Compute("MAX(Nivel)", "TIP NOT IN (1,2,3,4,5)")))
    End Function

End Class
