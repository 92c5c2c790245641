' Base record keyed by codStructura, with file links, shared SQL helpers and a nested result type.
' Instance methods write Link_Structura_Fisier rows on a connection and transaction the caller
' supplies. The shared Editari methods record or remove a source/clone pair through a caller's
' command. getSimbolDenumire picks the first Simbol and Denumire not yet in a table, appending "
' [n]" after stripping any existing numeric suffix.
Imports System.Data.SqlClient

Public Class Structura

#Region "Proprietati"
    ''' <summary>
    ''' Protected so that derived classes such as RaportPartial can fill it directly, as its lazy
    ''' load does.
    ''' </summary>
    Protected _codStructura As Int64
#End Region

#Region "Proprietati Publice"
    Public Property codStructura() As Int64
        Get
            Return _codStructura
        End Get
        Set(ByVal value As Int64)
            _codStructura = value
        End Set
    End Property


#End Region

#Region "Functii Shared"
    Public Shared Function getCodParinte(ByVal codStructura As Int64) As Int64
        Dim sqlQuery As String = "SELECT codParinte FROM Structura WHERE codStructura = " & codStructura
        Return CType(utilDB.executeScalar(sqlQuery), Int64)
    End Function
#End Region

#Region "Proceduri Generale"


    ''' <summary>
    ''' Me.codStructura is bound here to the base property, so on a RaportPartial it uses the raw
    ''' field and does not trigger the lazy load.
    ''' </summary>
    Public Sub addFisier(ByVal codFisier As Int64, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim sqlQuery As String = "INSERT INTO Link_Structura_Fisier (codFisier, codStructura) VALUES (" & codFisier & ", " & Me.codStructura & ")"
        utilDB.executeNonQuery(sqlQuery, cnn, tran)
    End Sub

    Public Sub clearFisiere(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction)
        Dim sqlQuery As String = "DELETE FROM Link_Structura_Fisier WHERE codStructura = " & codStructura
        utilDB.executeNonQuery(sqlQuery, cnn, tran)
    End Sub

#Region "AdaugareInregistrariEditariStructura / StergereInregistrariEditariStructura"
    Public Shared Sub AdaugareInregistrariEditariStructura(ByRef cmm As SqlClient.SqlCommand, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, _
                                           ByVal codInvestitieSursa As Int64, ByVal codInvestitieClona As Int64, _
                                           ByVal tipDuplicare As enum_TipDuplicare, ByVal numeUtilizator As String)

        Dim sqlQ As String
        ' Single quotes in the user name are doubled so the literal stays closed; the enum is
        ' concatenated as its numeric value.
        sqlQ = "INSERT INTO EditariStructuri" & vbCrLf & _
            "                      (codStructura, codStructuraEditare, dataBlocare, numeCalculator, numeUtilizator, TipDuplicare)" & vbCrLf & _
            "VALUES     (" & codInvestitieSursa & "," & codInvestitieClona & ",GETDATE(),'" & My.Computer.Name & "','" & Replace(numeUtilizator, "'", "''") & "', " & tipDuplicare & ")"
        utilDB.executeNonQuery(sqlQ, cmm)

        'inregistrare editari echivalente coduri
        Dim EchivalentecodiRow As dsLista_2012.EchivalenteCoduriRow
        ' Select() with no filter returns every row, so an empty table leaves only the header row
        ' written above.
        For Each EchivalentecodiRow In dtEchivalente.Select
            sqlQ = "INSERT INTO EditariStructuriEchivalenteCoduri" & vbCrLf & _
                "                      (codStructura, codStructuraEditare, Tip, codSursa, codDestinatie, IncrementCod)" & vbCrLf & _
                "VALUES     (" & codInvestitieSursa & "," & codInvestitieClona & "," & EchivalentecodiRow.Tip & "," & EchivalentecodiRow.codSursa & "," & EchivalentecodiRow.codDestinatie & "," & EchivalentecodiRow.IncrementCod & ")"
            utilDB.executeNonQuery(sqlQ, cmm)
        Next

    End Sub

    ''' <summary>
    ''' Deletes only the EditariStructuri row matching source, clone and duplication type; rows in
    ''' EditariStructuriEchivalenteCoduri are left in place.
    ''' </summary>
    Public Shared Sub StergereInregistrariEditariStructura(ByRef cmm As SqlClient.SqlCommand, ByVal codInvestitieSursa As Int64, ByVal codInvestitieClona As Int64, _
                                        ByVal tipDuplicare As enum_TipDuplicare)

        Dim sqlQ As String
        sqlQ = "DELETE FROM EditariStructuri" & vbCrLf & _
        "WHERE     (codStructura = " & codInvestitieSursa & ") AND (codStructuraEditare = " & codInvestitieClona & ") AND TipDuplicare = " & tipDuplicare
        utilDB.executeNonQuery(sqlQ, cmm)

    End Sub
#End Region

    ''' <summary>
    ''' Loads the rows of tabelCautare whose coloanaFK equals codParinteReal, then delegates to the
    ''' DataTable overload. When both cnn and tran are Nothing, it opens its own connection and
    ''' transaction; otherwise it uses the caller's objects.
    ''' </summary>
    Public Shared Function getSimbolDenumire(ByVal tabelCautare As String, ByVal coloanaFK As String, ByVal SimbolParinte As String, ByVal PrefixDenumire As String, ByVal codParinteReal As Int64, _
                                             Optional ByVal cnn As SqlConnection = Nothing, Optional ByVal tran As SqlTransaction = Nothing) As StructuraInfo

        Dim sqlQ As String

        sqlQ = "   SELECT " & tabelCautare & ".* FROM " & tabelCautare & vbCrLf & _
               "   WHERE " & tabelCautare & "." & coloanaFK & "=" & codParinteReal.ToString

        Dim data_out As New DataTable
        Dim deschisInAfara As Boolean = True
        If IsNothing(cnn) AndAlso IsNothing(tran) Then
            deschisInAfara = False
            cnn = New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            tran = cnn.BeginTransaction
        End If

        Try
            Dim cmm As New SqlClient.SqlCommand(sqlQ, cnn, tran)
            cmm.CommandTimeout = cnn.ConnectionTimeout
            Dim dap As New SqlClient.SqlDataAdapter(cmm)
            dap.Fill(data_out)
        Finally
            ' Only a connection opened by this method is closed; a connection the caller supplied
            ' stays open.
            If Not deschisInAfara Then cnn.Close()
        End Try

        Return getSimbolDenumire(data_out, SimbolParinte, PrefixDenumire)
    End Function

    ''' <summary>
    ''' Both loops probe the in-memory rows with DataTable.Select. For example, "A1 [2]" is stripped
    ''' to "A1"; if "A1" and "A1 [1]" already exist, the counter stops at 2 and the result is "A1
    ''' [2]". coloanaFK and valoareFK optionally narrow each probe.
    ''' </summary>
    Public Shared Function getSimbolDenumire(ByVal dt As DataTable, ByVal SimbolParinte As String, ByVal PrefixDenumire As String, Optional ByVal coloanaFK As String = "", Optional valoareFK As Int64 = 0) As StructuraInfo

        Dim output As New StructuraInfo

        Dim Simbol As Int64 = 0
        Dim Denumire As Int64 = 0
        ' Stripping first makes a name that already ends in a counter restart from its bare base
        ' instead of becoming "X [1] [1]".
        SimbolParinte = removeSufix(SimbolParinte)
        PrefixDenumire = removeSufix(PrefixDenumire)

        Dim sqlFiltruSuplimentar As String
        sqlFiltruSuplimentar = String.Empty
        If Not String.IsNullOrEmpty(coloanaFK) Then sqlFiltruSuplimentar = " AND " & coloanaFK & " = " & valoareFK

        'calculul codului
        Do While dt.Select("Simbol = '" & utilDB.OptimizareStrForSql(SimbolParinte, True) & removeZero(Simbol) & "'" & sqlFiltruSuplimentar).Length > 0
            Simbol = Simbol + 1
        Loop
        output.Simbol = SimbolParinte & removeZero(Simbol)

        'calculul denumirii
        Do While dt.Select("Denumire = '" & utilDB.OptimizareStrForSql(PrefixDenumire, True) & removeZero(Denumire) & "'" & sqlFiltruSuplimentar).Length > 0
            Denumire = Denumire + 1
        Loop
        output.Denumire = PrefixDenumire & removeZero(Denumire)

        'calcul UM
        Dim UM As String
        If dt.Columns.Contains("UM") AndAlso dt.Rows.Count > 0 Then
            UM = dt.Rows(dt.Rows.Count - 1)("UM").ToString
        Else
            UM = "buc"
        End If
        ' This block alone decides UM, replacing the value set above: the last row's UM, "buc" for
        ' an empty table, or Nothing when there is no UM column.
        If dt.Columns.Contains("UM") Then
            If dt.Rows.Count > 0 Then
                UM = dt.Rows(dt.Rows.Count - 1)("UM").ToString
            Else
                UM = "buc"
            End If
        Else
            UM = Nothing
        End If

        output.UM = UM

        Return output
    End Function

    ''' <summary>
    ''' Maps 0 to an empty string and any other n to " [n]", so 3 gives " [3]".
    ''' </summary>
    Private Shared Function removeZero(ByVal numar As Int64) As String
        Return IIf(numar = 0, String.Empty, " [" & numar & "]")
    End Function

    ''' <summary>
    ''' Strips a trailing " [n]" only when the text between the last " [" and the final "]" passes
    ''' Validare.isInteger: "Beton [12]" gives "Beton", while "Beton [a]" comes back unchanged.
    ''' </summary>
    Private Shared Function removeSufix(ByVal text As String) As String
        If text.EndsWith("]") AndAlso text.Contains(" [") Then
            Dim intreg As String = String.Empty
            Dim pozStart As Int32
            pozStart = text.LastIndexOf(" [")
            ' Walks backwards from just before "]" to just after " [", prepending each character;
            ' for "X [12]" this builds "12".
            For i As Int32 = text.Length - 2 To pozStart + 2 Step -1
                intreg = text(i) & intreg
            Next
            If Validare.isInteger(intreg) = Validare.RaspunsNumeric.Ok Then
                Return text.Substring(0, pozStart)
            Else
                Return text
            End If
        Else
            Return text
        End If
    End Function

#End Region

#Region "Structura auxiliara"
    Public Class StructuraInfo
        Public Simbol As String

        Public Denumire As String

        Public UM As String
    End Class

    ''' <summary>
    ''' BP and PM implicitly take 0 and 1; this numeric value is what is written into TipDuplicare.
    ''' </summary>
    Public Enum enum_TipDuplicare
        BP
        PM
        curent = 2
        Proiect_PM = 3
    End Enum
#End Region

End Class
