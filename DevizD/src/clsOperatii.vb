Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' The account checks behind the log-in (Utilizatori.GetInfoUser, frmLoginApp, frmContNou):
''' the user name and password as Utilizatori keeps them (coded with Utilizatori.criptare), the
''' user's row, and his security groups and restrictions.
''' </summary>
Public Class clsOperatii

    ''' <summary>
    ''' True when Utilizatori holds the user with exactly this password; codUtilizator gets his
    ''' idUtilizator. Both values come coded, as they stand in the table.
    ''' </summary>
    Public Shared Function VerificaUserParola(ByVal numeUser As String, ByVal parola As String, ByRef codUtilizator As Integer) As Boolean
        Dim sql As String = "SELECT     idUtilizator, Parola" & vbCrLf & _
        "FROM         Utilizatori" & vbCrLf & _
        "WHERE     ([User] = @User)"
        Dim dt As New DataTable
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim sa As New SqlDataAdapter(sql, cn)
            sa.SelectCommand.Parameters.AddWithValue("@User", If(numeUser, String.Empty))
            sa.Fill(dt)
        End Using
        For Each dr As DataRow In dt.Rows
            ' The coded password is compared as written: the column's collation ignores case,
            ' base64 does not.
            If String.Equals(Optim.getStringValue(dr("Parola")), parola, StringComparison.Ordinal) Then
                codUtilizator = CInt(dr("idUtilizator"))
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The user's security groups (idGrupSecuritate -> Nume) and his restrictions: the rights
    ''' that every one of his groups carries (ID -> DreptAcces), as frmAdminConturi shows them.
    ''' </summary>
    Public Shared Sub IntoarceInfoSecuritate(ByVal codUtilizator As Integer, ByRef grupuriSecuritate As Hashtable, ByRef drepturiAcces As Hashtable)
        grupuriSecuritate = New Hashtable
        drepturiAcces = New Hashtable

        Dim sqlGrupuri As String = "SELECT     GrupuriSecuritate.idGrupSecuritate, GrupuriSecuritate.Nume" & vbCrLf & _
        "FROM         GrupuriSecuritateAtribuite INNER JOIN" & vbCrLf & _
        "                      GrupuriSecuritate ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = GrupuriSecuritate.idGrupSecuritate" & vbCrLf & _
        "WHERE     (GrupuriSecuritateAtribuite.IdUtilizator = @IdUtilizator)"
        Dim sqlDrepturi As String = "SELECT     DrepturiAcces.ID, DrepturiAcces.DreptAcces" & vbCrLf & _
        "FROM         DrepturiAcces INNER JOIN" & vbCrLf & _
        "                      DrepturiAccesAtribuite ON DrepturiAccesAtribuite.IdDrepturiAcces = DrepturiAcces.ID INNER JOIN" & vbCrLf & _
        "                      GrupuriSecuritateAtribuite ON DrepturiAccesAtribuite.IdGrupuriSecuritate = GrupuriSecuritateAtribuite.IdGrupuriSecuritate" & vbCrLf & _
        "WHERE     (GrupuriSecuritateAtribuite.IdUtilizator = @IdUtilizator)" & vbCrLf & _
        "GROUP BY DrepturiAcces.ID, DrepturiAcces.DreptAcces" & vbCrLf & _
        "HAVING      (COUNT(DrepturiAccesAtribuite.IdGrupuriSecuritate) = @NumarGrupuri)"

        Dim dtGrupuri As New DataTable
        Dim dtDrepturi As New DataTable
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim sa As New SqlDataAdapter(sqlGrupuri, cn)
            sa.SelectCommand.Parameters.AddWithValue("@IdUtilizator", codUtilizator)
            sa.Fill(dtGrupuri)

            sa = New SqlDataAdapter(sqlDrepturi, cn)
            sa.SelectCommand.Parameters.AddWithValue("@IdUtilizator", codUtilizator)
            sa.SelectCommand.Parameters.AddWithValue("@NumarGrupuri", dtGrupuri.Rows.Count)
            sa.Fill(dtDrepturi)
        End Using

        For Each dr As DataRow In dtGrupuri.Rows
            grupuriSecuritate(CInt(dr("idGrupSecuritate"))) = Optim.getStringValue(dr("Nume"))
        Next
        For Each dr As DataRow In dtDrepturi.Rows
            drepturiAcces(CInt(dr("ID"))) = Optim.getStringValue(dr("DreptAcces"))
        Next
    End Sub

    ''' <summary>The user's row of Utilizatori, column name -> value ("User", "Parola", "Nume", ...).</summary>
    Public Shared Sub IntoarceInfoUser(ByVal codUtilizator As Integer, ByRef infoUser As Hashtable)
        infoUser = New Hashtable
        Dim dt As New DataTable
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim sa As New SqlDataAdapter("SELECT * FROM Utilizatori WHERE (idUtilizator = @idUtilizator)", cn)
            sa.SelectCommand.Parameters.AddWithValue("@idUtilizator", codUtilizator)
            sa.Fill(dt)
        End Using
        If dt.Rows.Count = 0 Then Return
        For Each col As DataColumn In dt.Columns
            infoUser(col.ColumnName) = dt.Rows(0)(col)
        Next
    End Sub

End Class
