' UtilInv collects comma-separated lists of numeric codes from the Structura, Deviz, Decont and
' link tables by splicing the incoming code lists into SQL IN(...) clauses. Structures form a tree
' through codParinte: getCoduriStructuriParinte climbs it recursively, and getCoduriSubStructuri
' descends it one level per query. Those results are then fed into the Deviz and Decont lookups.
' Several lookups either open their own connection from utilDB.dataBaseConnectionString or reuse a
' caller's SqlCommand or connection and transaction, so they can run inside the caller's
' transaction. Results are joined with ", " and have the leading separator removed, unless a flag
' keeps it so the caller can append the result to its own list.
Imports System.Data.SqlClient
Imports PMClase.DefinitiiProiecte

Partial Public Class UtilInv

    ''' <summary>
    ''' One instance is shared by every caller of the class; WithEvents lets Handles clauses bind to
    ''' its events.
    ''' </summary>
    Friend Shared WithEvents dsConf As New dsConfigurare

#Region "Constante"
    ''' <summary>
    ''' These fragments use the plain "Structura." prefix, so that getCoduriSubStructuri, when given
    ''' one as conditie, can rewrite the prefix to its Structura_n aliases.
    ''' </summary>
    Private Shared _ConditieColectieGarneTo As String = "Structura.codStructura IN(50, 51, 52)"
    ''' <summary>
    ''' The numbers are concatenated as text, so the fragment reads "Structura.Nivel&lt;100 AND
    ''' Structura.TipColectie IN(12, 13)".
    ''' </summary>
    Private Shared _ConditieColectieSabloane As String = "Structura.Nivel<" & 100L & " AND " & _
        "Structura.TipColectie IN(" & 12 & ", " & 13 & ")"

    ''' <summary>
    ''' Unlike the collection condition above, this one tests the row's parent, not the row's own
    ''' code.
    ''' </summary>
    Private Shared _ConditieInvestitieBlocatGarneTo As String = "Structura.codParinte IN(50, 51, 52)"

    ''' <summary>
    ''' True when the concatenated user list is longer than one character plus "codUtilizator_". For
    ''' example, with codUtilizator 7 the right side is 1+2=3, so "_7_" (length 3) fails and "_7_9_"
    ''' (length 5) passes. With a NULL codUtilizator the right side is 1, so any list longer than
    ''' one character passes.
    ''' </summary>
    Private Shared _ConditieInvestitieBlocat As String = "LEN(Structura.coduriUseriCuDreptConcatenati)>LEN('_')+LEN(CASE WHEN Structura.codUtilizator IS NULL THEN '' ELSE CAST(Structura.codUtilizator AS VARCHAR(MAX))+'_' END)"
    Private Shared _ConditieInvestitieFinalizat As String = "Structura.Finalizat=CAST(1 AS BIT)"

    Private Shared _IncrementPozitieMinimaStructura As Long = 10000
#End Region

    ''' <summary>
    ''' Advances a letter sequence the way spreadsheet columns count: "a"→"b", "az"→"ba", "z"→"aa".
    ''' The result is upper case when mari is set. Any last character below 'z' in ordinal order is
    ''' bumped to the next code point.
    ''' </summary>
    Shared Function IncrementLitere(ByRef str As String, ByVal mari As Boolean) As String
        ' str is ByRef, so the caller's variable is lowercased in place. Lowercasing also makes
        ' "Z" reach the carry branch the same way "z" does.
        If Not String.IsNullOrEmpty(str) Then str = str.ToLower
        Dim rez, lit As String
        Dim poz As Char
        lit = "a"
        ' An empty or Nothing input starts the sequence at its first letter.
        If String.IsNullOrEmpty(str) Then
            If mari Then
                Return "A"
            End If
            Return "a"
        End If
        ' Only the last character is incremented; the prefix in rez is either kept or carried
        ' into.
        poz = CChar(str.Substring(str.Length - 1, 1))
        rez = ""

        If str.Length > 1 Then
            rez = str.Substring(0, str.Length - 1)
        End If

        ' Below 'z' there is no carry, e.g. "ab" gives poz 'c' and lit "ac".
        If poz < "z"c Then
            poz = Convert.ToChar(Convert.ToInt32(poz) + 1)
            lit = rez & poz
        Else
            ' Carry: the prefix is incremented recursively and the last position restarts at "a".
            ' For "az" the recursion turns "a" into "b", so the result is "ba". With an empty
            ' prefix, "z" becomes "" → "a", then "aa".
            If mari Then
                Return IncrementLitere(rez, mari) & "A"
            Else
                Return IncrementLitere(rez, mari) & "a"
            End If
        End If
        If mari Then
            Return lit.ToUpper
        Else
            Return lit
        End If
    End Function

    ''' <summary>
    ''' Returns every ancestor code of the listed structures, nearest ancestor last on each branch.
    ''' Example: 30 has parent 20, whose parent 10 is a root. Then call(10) gives "", call(20)
    ''' builds ", , 10" → "10", and call(30) builds ", 10, 20" → "10, 20". Ancestors shared by
    ''' several inputs are repeated. An empty input returns "".
    ''' </summary>
    Shared Function getCoduriStructuriParinte(ByVal coduriStructuri As String, Optional ByVal cmm As SqlCommand = Nothing) As String
        getCoduriStructuriParinte = ""
        If coduriStructuri.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr, strFin As String
            selStr = "SELECT * FROM Structura WHERE codStructura IN(" & coduriStructuri & ")"
            If IsNothing(cmm) Then
                dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Else
                ' Overwriting CommandText lets the lookup run on the caller's connection and
                ' transaction. Afterwards the caller's cmm holds the last query issued, including
                ' those from the recursive calls.
                cmm.CommandText = selStr
                dadaptor = New SqlDataAdapter(cmm)
            End If
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            Dim drow As DataRow
            For Each drow In dt.Select
                If Not IsDBNull(drow("codParinte")) Then
                    ' The recursion returns "" at a root, which leaves the ", , " run that the
                    ' loop below collapses.
                    strFin = getCoduriStructuriParinte(drow("codParinte").ToString, cmm)
                    getCoduriStructuriParinte = getCoduriStructuriParinte & ", " & strFin & ", " & drow("codParinte").ToString
                End If
            Next
            ' Repeated until none remain, because a single Replace can leave a new ", , " where
            ' empty results were chained.
            While getCoduriStructuriParinte.Contains(", , ")
                getCoduriStructuriParinte = getCoduriStructuriParinte.Replace(", , ", ", ")
            End While
            If getCoduriStructuriParinte.Length > 0 Then
                getCoduriStructuriParinte = getCoduriStructuriParinte.Substring(2)
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the direct children of codInvestitie whose Nivel lies strictly between 100 and 1000,
    ''' running inside the caller's connection and transaction.
    ''' </summary>
    Shared Function getCoduriObiecte(ByVal codInvestitie As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As String
        Dim dadaptor As SqlDataAdapter
        Dim dt As DataTable
        Dim strrez As String = ""
        dadaptor = New SqlDataAdapter("SELECT codStructura FROM Structura WHERE " _
        & "Nivel>" & 100L & " AND Nivel<" & 1000L & " " _
        & "AND codParinte=" & codInvestitie.ToString, cnn)
        ' SqlClient rejects a command on a connection with a pending local transaction unless the
        ' command is enlisted in it, so the transaction must be set before Fill.
        dadaptor.SelectCommand.Transaction = tran
        dt = New DataTable
        dadaptor.Fill(dt)
        Dim drow As DataRow
        For Each drow In dt.Select
            If Not IsDBNull(drow("codStructura")) Then
                strrez = strrez & ", " & drow("codStructura").ToString
            End If
        Next
        While strrez.Contains(", , ")
            strrez = strrez.Replace(", , ", ", ")
        End While
        If strrez.Length > 0 Then
            strrez = strrez.Substring(2)
        End If
        Return strrez
    End Function
    'cauta codurile tuturor obiectelor care au ca parinte codInvestitie
    Shared Function getCoduriObiecte(ByVal codInvestitie As Long) As String
        Dim dadaptor As SqlDataAdapter
        Dim dt As DataTable
        Dim strrez As String = ""
        dadaptor = New SqlDataAdapter("SELECT codStructura FROM Structura WHERE " _
        & "Nivel>" & 100L & " AND Nivel<" & 1000L & " " _
        & "AND codParinte=" & codInvestitie.ToString, utilDB.dataBaseConnectionString)
        dt = New DataTable
        dadaptor.Fill(dt)
        Dim drow As DataRow
        For Each drow In dt.Select
            If Not IsDBNull(drow("codStructura")) Then
                strrez = strrez & ", " & drow("codStructura").ToString
            End If
        Next
        While strrez.Contains(", , ")
            strrez = strrez.Replace(", , ", ", ")
        End While
        If strrez.Length > 0 Then
            strrez = strrez.Substring(2)
        End If
        Return strrez
    End Function

    ''' <summary>
    ''' Returns codStructura itself, then its children, and, only when the caller passes nivel =
    ''' 100, its grandchildren. Example: 5 has children 6 and 7, and 7 has child 8. With nivel 100
    ''' the result is "5, 6, 7, 8"; otherwise it is "5, 6, 7". nivel comes from the caller and is
    ''' not read from the database.
    ''' </summary>
    Shared Function getCoduriStructuriFoldereInclusivSelectia(ByVal codStructura As Long, ByVal nivel As Long) As String
        Dim dadaptor As SqlDataAdapter
        Dim dt As DataTable
        Dim strrez As String = ""
        dadaptor = New SqlDataAdapter("SELECT codStructura FROM Structura WHERE codParinte IN(" & codStructura & ")", utilDB.dataBaseConnectionString)
        dt = New DataTable
        dadaptor.Fill(dt)
        ' Because the selection is always added, strrez is never empty and the Substring below
        ' always runs.
        strrez = strrez & ", " & codStructura
        Dim coduri As String = ""
        For Each drow In dt.Select
            coduri = coduri & ", " & drow(0).ToString
            strrez = strrez & ", " & drow(0).ToString
        Next
        dt.Clear()
        ' coduri is only non-empty when children exist, which keeps the second IN() list from
        ' being empty.
        If nivel = 100 AndAlso coduri.Length > 0 Then
            coduri = coduri.Substring(2)
            Dim dt2 As DataTable
            Dim dadaptor2 As SqlDataAdapter
            dt2 = New DataTable
            dadaptor2 = New SqlDataAdapter("SELECT codStructura FROM Structura WHERE codParinte IN(" & coduri & ")", utilDB.dataBaseConnectionString)
            dadaptor2.Fill(dt2)
            For Each drow In dt2.Select
                strrez = strrez & ", " & drow(0).ToString
            Next
            dt2.Clear()
        End If
        If strrez.Length > 0 Then
            strrez = strrez.Substring(2)
        End If
        Return (strrez)
    End Function

    ''' <summary>
    ''' Direct children of all listed structures, with no level filter; an empty input returns ""
    ''' without querying.
    ''' </summary>
    Shared Function getCoduriInvestitii(ByVal coduriStructuri As String) As String
        getCoduriInvestitii = ""
        If coduriStructuri.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT codStructura FROM Structura WHERE codParinte IN(" & coduriStructuri & ")"

            dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                getCoduriInvestitii = getCoduriInvestitii & ", " & drow(0).ToString
            Next
            If getCoduriInvestitii.Length > 0 Then
                getCoduriInvestitii = getCoduriInvestitii.Substring(2)
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the structures among codStructura and all its ancestors whose Nivel is exactly 100;
    ''' GROUP BY removes duplicates.
    ''' </summary>
    Shared Function getCoduriInvestitiiDinSubstructura(ByVal codStructura As String, Optional ByVal cmm As SqlCommand = Nothing) As String
        Dim strrez As String = ""
        Dim coduriParinte As String = getCoduriStructuriParinte(codStructura, cmm)
        ' The separator is added only when ancestors were found, so the IN list never starts with
        ' a comma.
        If coduriParinte.Length > 0 Then
            coduriParinte += ", "
        End If
        coduriParinte += codStructura
        If coduriParinte.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = " SELECT codStructura FROM Structura  WHERE codStructura IN (" & coduriParinte & ") AND Nivel=100 GROUP BY codStructura"
            If IsNothing(cmm) Then
                dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Else
                cmm.CommandText = selStr
                dadaptor = New SqlDataAdapter(cmm)
            End If

            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                strrez = strrez & ", " & drow(0).ToString
            Next
            If strrez.Length > 0 Then
                strrez = strrez.Substring(2)
            End If
        End If
        Return (strrez)
    End Function

    ''' <summary>
    ''' Intoarce elementele si partile componente
    ''' </summary>
    ''' <param name="coduriStructuri">Codurile structurilor</param>
    ''' <returns>O lista de coduri separate cu virgula</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriSubStructuri(ByVal coduriStructuri As String, Optional ByVal incepeCuVirgula As Boolean = False, Optional ByVal cuConditie As Boolean = False, Optional ByRef conditie As String = "") As String
        Dim rez As String = ""
        If Not String.IsNullOrEmpty(coduriStructuri) Then
            Dim cnn As New SqlConnection
            cnn.ConnectionString = utilDB.dataBaseConnectionString
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                rez = getCoduriSubStructuri(coduriStructuri, cnn, tran, incepeCuVirgula, cuConditie, conditie)
                tran.Rollback()
            Finally
                cnn.Close()
            End Try
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Borrows the connection and transaction of cmm but builds its own commands, so unlike the
    ''' other cmm-based lookups it leaves cmm.CommandText untouched.
    ''' </summary>
    Public Shared Function getCoduriSubStructuri(ByVal coduriStructuri As String, ByRef cmm As SqlCommand, Optional ByVal incepeCuVirgula As Boolean = False, Optional ByVal cuConditie As Boolean = False, Optional ByRef conditie As String = "") As String
        Dim rez As String = ""
        If Not String.IsNullOrEmpty(coduriStructuri) Then
            Dim cnn As SqlConnection = cmm.Connection
            Dim tran As SqlTransaction = cmm.Transaction
            rez = getCoduriSubStructuri(coduriStructuri, cnn, tran, incepeCuVirgula, cuConditie, conditie)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Walks down the tree one depth per query. Pass n selects Structura_n from a chain of n+1
    ''' self-joins whose top row is a child of an input code, so pass 0 yields children, pass 1
    ''' grandchildren, and so on. The walk stops at the first pass that returns no rows. Codes come
    ''' out grouped by depth, shallowest first.
    ''' </summary>
    Shared Function getCoduriSubStructuri(ByVal coduriStructuri As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, Optional ByVal incepeCuVirgula As Boolean = False, Optional ByVal cuConditie As Boolean = False, Optional ByRef conditie As String = "") As String
        Dim rez As String = ""
        If coduriStructuri.Length > 0 Then
            Dim n As Integer = 0
            Dim cmd As SqlCommand, dadaptor As SqlDataAdapter
            Dim selStr, fromStr, whereStr, cs1 As String
            fromStr = "FROM Structura AS Structura_0"
            whereStr = "WHERE Structura_0.codParinte IN(" & coduriStructuri & ")"
            While True
                selStr = "SELECT Structura_" & n & ".codStructura AS codStructura " & fromStr & " " & whereStr
                ' The condition is applied only to the deepest alias of the current pass. A pass
                ' where every row fails the condition also ends the walk, so deeper descendants
                ' below it are not reached.
                If cuConditie AndAlso conditie.ToLower.IndexOf("structura.") > -1 Then
                    selStr &= vbCrLf & " AND (" & vbCrLf & conditie.Replace("Structura.", "Structura_" & n & ".") & ")"
                ElseIf cuConditie AndAlso conditie.ToLower.IndexOf("structura.") = -1 AndAlso conditie.ToLower.IndexOf("nivel") > -1 Then
                    selStr &= vbCrLf & " AND (" & vbCrLf & conditie.Replace("Nivel", "Structura_" & n & ".Nivel") & ")"
                End If
                cmd = New SqlCommand(selStr, cnn, tran)
                ' ConnectionTimeout is in seconds, as CommandTimeout expects.
                cmd.CommandTimeout = cnn.ConnectionTimeout
                dadaptor = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                dadaptor.Fill(dt)
                If dt.Rows.Count = 0 Then
                    Exit While
                End If
                For Each drow In dt.Select
                    rez = rez & ", " & drow(0).ToString
                Next
                n += 1
                cs1 = fromStr
                ' After pass 1 the FROM clause reads "Structura AS Structura_0 INNER JOIN
                ' Structura AS Structura_1 ON Structura_0.codStructura = Structura_1.codParinte",
                ' and each pass adds one more join to that chain.
                fromStr = cs1 & " INNER JOIN Structura AS Structura_" & n & " ON Structura_" & n - 1 & ".codStructura = Structura_" & n & ".codParinte"
            End While
        End If
        ' With incepeCuVirgula the leading ", " stays, so callers such as getCoduriDeviz can write
        ' coduriStructuri & result and get a valid list.
        If Not incepeCuVirgula Then
            Optim.stergeVirgulaInitiala(rez)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' filtru is spliced in after AND as raw SQL and must be a boolean expression over Structura
    ''' columns, such as one of the fragments above. coduriStructuri must be non-empty, or IN() is
    ''' invalid SQL.
    ''' </summary>
    Shared Function getCoduriStructuriFiltrate(ByVal coduriStructuri As String, ByVal filtru As String, ByVal incepeCuVirgula As Boolean) As String
        getCoduriStructuriFiltrate = String.Empty
        Dim selStr As String = "SELECT     codStructura" & vbCrLf & _
        "FROM         Structura" & vbCrLf & _
        "WHERE     codStructura IN (" & coduriStructuri & ")" _
         & " AND " & filtru
        Dim dt As New DataTable
        utilDB.FillDataTable(selStr, dt)
        For Each drow In dt.Select
            getCoduriStructuriFiltrate = getCoduriStructuriFiltrate & ", " & drow(0).ToString
        Next
        dt.Dispose()
        If Not incepeCuVirgula Then
            Optim.stergeVirgulaInitiala(getCoduriStructuriFiltrate)
        End If
    End Function

    ''' <summary>
    ''' Only Deviz rows attached directly to the listed structures; descendants are not included.
    ''' </summary>
    Shared Function getCoduriDevizDirecte(ByVal coduriStructuriDeviz As String) As String
        Dim rez As String = ""
        If coduriStructuriDeviz.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT CodDeviz FROM Deviz WHERE codStructura IN (" & coduriStructuriDeviz & ")"
            dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                rez = rez & ", " & drow(0).ToString
            Next
        End If
        If rez.Length > 0 Then
            rez = rez.Substring(2)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Intoarce codurile tuturor devizelor, inclusiv cele de la subsectiuni.
    ''' </summary>
    ''' <param name="coduriStructuri"> lista de coduri ale structurilor.</param>
    ''' <returns>O lista de coduri separate cu virgula.</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriDeviz(ByVal coduriStructuri As String) As String
        Dim rez As String = ""
        If coduriStructuri.Length > 0 Then
            Dim coduriStructuriDeviz As String = coduriStructuri & getCoduriSubStructuri(coduriStructuri, True)
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT CodDeviz FROM Deviz WHERE codStructura IN (" & coduriStructuriDeviz & ")"
            dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                rez = rez & ", " & drow(0).ToString
            Next

        End If
        If rez.Length > 0 Then
            rez = rez.Substring(2)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Intoarce lista de coduri ale devizelor
    ''' </summary>
    ''' <param name="coduriStructuri">lista de coduri ale structurilor</param>
    ''' <param name="cnn">conexiunea la baza de date</param>
    ''' <param name="tran">transactia</param>
    ''' <returns>O lista de coduri separate cu virgula.</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriDeviz(ByVal coduriStructuri As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As String
        Dim rez As String = ""
        If coduriStructuri.Length > 0 Then
            Dim coduriStructuriDeviz As String
            coduriStructuriDeviz = coduriStructuri & getCoduriSubStructuri(coduriStructuri, cnn, tran, True)
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT CodDeviz FROM Deviz WHERE codStructura IN(" & coduriStructuriDeviz & ")"
            dadaptor = New SqlDataAdapter
            dadaptor.SelectCommand = New SqlCommand(selStr, cnn, tran)
            dadaptor.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                rez = rez & ", " & drow(0).ToString
            Next
        End If
        If rez.Length > 0 Then
            rez = rez.Substring(2)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Reuses the caller's command object, so cmm leaves with this query as its CommandText and
    ''' with its CommandTimeout set to the connection timeout.
    ''' </summary>
    Shared Function getCoduriDeviz(ByVal coduriStructuri As String, ByVal cmm As SqlCommand) As String
        Dim rez As String = ""
        If coduriStructuri.Length > 0 Then
            Dim coduriStructuriDeviz As String
            coduriStructuriDeviz = coduriStructuri & getCoduriSubStructuri(coduriStructuri, cmm, True)
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT CodDeviz FROM Deviz WHERE codStructura IN(" & coduriStructuriDeviz & ")"
            dadaptor = New SqlDataAdapter
            dadaptor.SelectCommand = cmm
            dadaptor.SelectCommand.CommandText = selStr
            dadaptor.SelectCommand.CommandTimeout = cmm.Connection.ConnectionTimeout
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                rez = rez & ", " & drow(0).ToString
            Next
        End If
        If rez.Length > 0 Then
            rez = rez.Substring(2)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Intoarce codurile deconturilor din data precizata care au devizele date.
    ''' </summary>
    ''' <param name="coduriDevize">lista de coduri ale devizelor.</param>
    ''' <param name="dataDecont"> data deconturilor.</param>
    ''' <param name="cnn"> conexiunea la baza de date.</param>
    ''' <returns>O lista de coduri separate cu virgula.</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriDeconturi(ByVal coduriDevize As String, ByVal dataDecont As Date, ByVal cnn As SqlConnection) As String
        getCoduriDeconturi = ""

        If coduriDevize.Length > 0 Then


            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = " SELECT D.codDecont FROM Link_Decont_Deviz L INNER JOIN " & _
           "                         Decont D ON L.codDecont=D.codDecont " & _
           " WHERE L.codDeviz IN(" & coduriDevize & ")" & _
           "        AND (Year(D.Data) = " & Year(dataDecont).ToString & ") AND (MONTH(D.Data) = " & Month(dataDecont).ToString & ") AND (DAY(D.Data) = " & Microsoft.VisualBasic.Day(dataDecont).ToString & ") GROUP BY D.codDecont"
            dadaptor = New SqlDataAdapter
            dadaptor.SelectCommand = New SqlCommand(selStr, cnn)
            dadaptor.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
            Dim dt As New DataTable
            dadaptor.Fill(dt)

            For Each drow In dt.Select
                getCoduriDeconturi = getCoduriDeconturi & ", " & drow(0).ToString
            Next
        End If
        If getCoduriDeconturi.Length > 0 Then
            getCoduriDeconturi = getCoduriDeconturi.Substring(2)
        End If
    End Function

    ''' <summary>
    ''' Intoarce lista de coduri ale deconturilor
    ''' </summary>
    ''' <param name="coduriDevize">lista de coduri ale devizelor</param>
    ''' <param name="cnn">conexiunea la baza de date</param>
    ''' <param name="tran">transactia</param>
    ''' <returns>O lista de coduri separate cu virgula</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriDeconturi(ByVal coduriDevize As String, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction) As String
        getCoduriDeconturi = ""
        If coduriDevize.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT CodDecont FROM Link_Decont_Deviz WHERE codDeviz IN(" & coduriDevize & ")"
            dadaptor = New SqlDataAdapter
            dadaptor.SelectCommand = New SqlCommand(selStr, cnn, tran)
            dadaptor.SelectCommand.CommandTimeout = cnn.ConnectionTimeout

            Dim dt As New DataTable
            dadaptor.Fill(dt)

            For Each drow In dt.Select
                getCoduriDeconturi = getCoduriDeconturi & ", " & drow(0).ToString
            Next
        End If
        If getCoduriDeconturi.Length > 0 Then
            getCoduriDeconturi = getCoduriDeconturi.Substring(2)
        End If
    End Function


    ''' <summary>
    ''' Intoarce codurile tuturor devizelor corespunzatoare deconturilor cu codurile precizate
    ''' </summary>
    ''' <param name="coduriDecont">lista de coduri ale deconturilor.</param>
    ''' <returns>O lista de coduri separate cu virgula.</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriDevizDinDecont(ByVal coduriDecont As String) As String
        getCoduriDevizDinDecont = ""
        If coduriDecont.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            selStr = "SELECT CodDeviz FROM Link_Decont_Deviz WHERE codDecont IN(" & coduriDecont & ")"
            dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                getCoduriDevizDinDecont = getCoduriDevizDinDecont & ", " & drow(0).ToString
            Next
        End If
        If getCoduriDevizDinDecont.Length > 0 Then
            getCoduriDevizDinDecont = getCoduriDevizDinDecont.Substring(2)
        End If
    End Function


    ''' <summary>
    ''' Intoarce codurile structurilor care care se incadreaza in raportul partial.
    ''' </summary>
    ''' <param name="codRaportPartial">Codul raportului partial</param>
    ''' <returns>O lista de coduri separate cu virgula.</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriStructuriDinRaportPartial(ByVal codRaportPartial As Long) As String
        Dim dadaptor As SqlDataAdapter
        Dim selStr As String
        Dim dt As DataTable
        getCoduriStructuriDinRaportPartial = ""
        selStr = "SELECT codStructura FROM Link_RaportPartial_Structura WHERE codRaportPartial=" & codRaportPartial
        dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
        dt = New DataTable
        dadaptor.Fill(dt)
        For Each drow In dt.Select
            getCoduriStructuriDinRaportPartial = getCoduriStructuriDinRaportPartial & ", " & drow(0).ToString
        Next
        If getCoduriStructuriDinRaportPartial.Length > 0 Then
            getCoduriStructuriDinRaportPartial = getCoduriStructuriDinRaportPartial.Substring(2)
        End If
    End Function

    ''' <summary>
    ''' Intoarce codurile devizelor care apartin unui raport partial dat
    ''' </summary>
    ''' <param name="codRaportPartial">Codul raportului partial</param>
    ''' <returns>O lista de coduri separate cu virgula.</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriDevizDinRaportPartial(ByVal codRaportPartial As Long) As String
        getCoduriDevizDinRaportPartial = ""
        Return getCoduriDeviz(getCoduriStructuriDinRaportPartial(codRaportPartial))
    End Function

    ''' <summary>
    ''' Intoarce codul structurii pe care se afla proiectul (deviz, invoice) dat prin codDeviz
    ''' </summary>
    ''' <param name="codDeviz">Codul proiectului</param>
    ''' <param name="cmm">Comanda pentru interogarea bazei de date</param>
    ''' <returns>Codul structurii proiectului</returns>
    ''' <remarks></remarks>
    Shared Function getCodStructuraDeviz(ByVal codDeviz As Long, Optional ByVal cmm As SqlCommand = Nothing) As Long
        Dim selStr As String = "SELECT codStructura FROM Deviz WHERE codDeviz =" & codDeviz
        If IsNothing(cmm) Then
            Return Optim.getLongValue(utilDB.executeScalar(selStr))
        Else
            Return Optim.getLongValue(utilDB.executeScalar(selStr, cmm))
        End If
    End Function

    ''' <summary>
    ''' Intoarce lista codurilor elementelor care au proiecte incepand cu lista codurilor elementelor data.
    ''' </summary>
    ''' <param name="coduriStructuri">Codurile structurilor</param>
    ''' <param name="cmm">Comanda pentru interogarea bazei de date</param>
    ''' <returns>O lista de coduri separate cu virgula</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriStructuriDeviz(ByVal coduriStructuri As String, Optional ByVal cmm As SqlCommand = Nothing) As String
        Dim rez As String = ""
        If coduriStructuri.Length > 0 Then
            Dim coduriParinte As String
            If IsNothing(cmm) Then
                coduriParinte = coduriStructuri & getCoduriSubStructuri(coduriStructuri, True)
            Else
                coduriParinte = coduriStructuri & getCoduriSubStructuri(coduriStructuri, cmm.Connection, cmm.Transaction, True)
            End If
            rez = getCoduriStructuriDeviz(coduriParinte, False, cmm)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' Intoarce codurile structurilor care au proiecte care contin devize cu codurile date.
    ''' </summary>
    ''' <param name="coduriDevize">Codurile devizelor</param>
    ''' <param name="cmm">Comanda pentru interogarea bazei de date</param>
    ''' <returns>O lista de coduri separate cu virgula</returns>
    ''' <remarks></remarks>
    Shared Function getCoduriStructuriDevizDinDeviz(ByVal coduriDevize As String, Optional ByVal cmm As SqlCommand = Nothing) As String
        ' Here the input holds Deviz codes, and the output is the structures those devize sit on.
        Return getCoduriStructuriDeviz(coduriDevize, True, cmm)
    End Function

    ''' <summary>
    ''' dinDeviz chooses which Deviz column the IN list filters, while the output column is always
    ''' codStructura.
    ''' </summary>
    Shared Function getCoduriStructuriDeviz(ByVal coduriElemente As String, ByVal dinDeviz As Boolean, Optional ByVal cmm As SqlCommand = Nothing) As String
        Dim rez As String = ""
        If coduriElemente.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            Dim conditieDeviz As String
            If dinDeviz Then
                conditieDeviz = "codDeviz"
            Else
                conditieDeviz = "codStructura"
            End If
            selStr = "SELECT codStructura FROM Deviz WHERE " & conditieDeviz & " IN(" & coduriElemente & ")"
            If IsNothing(cmm) Then
                dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Else
                cmm.CommandText = selStr
                dadaptor = New SqlDataAdapter(cmm)
            End If
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                rez = rez & ", " & drow(0).ToString
            Next
        End If
        Optim.stergeVirgulaInitiala(rez)
        Return rez
    End Function


    ''' <summary>
    ''' Decont counterpart of getCoduriStructuriDeviz: subtree expansion first, then one
    ''' codStructura per matching Decont row.
    ''' </summary>
    Shared Function getCoduriStructuriDecont(ByVal coduriStructuri As String, Optional ByVal cmm As SqlCommand = Nothing) As String
        Dim rez As String = ""
        If coduriStructuri.Length > 0 Then
            Dim coduriParinte As String
            If IsNothing(cmm) Then
                coduriParinte = coduriStructuri & getCoduriSubStructuri(coduriStructuri, True)
            Else
                coduriParinte = coduriStructuri & getCoduriSubStructuri(coduriStructuri, cmm.Connection, cmm.Transaction, True)
            End If
            rez = getCoduriStructuriDecont(coduriParinte, False, cmm)
        End If
        Return rez
    End Function

    ''' <summary>
    ''' The input holds Decont codes; the structures they belong to are returned.
    ''' </summary>
    Shared Function getCoduriStructuriDecontDinDecont(ByVal coduriDeconte As String, Optional ByVal cmm As SqlCommand = Nothing) As String
        Return getCoduriStructuriDecont(coduriDeconte, True, cmm)
    End Function

    ''' <summary>
    ''' dinDecont chooses whether the list filters Decont.codDecont or Decont.codStructura; the
    ''' output is always codStructura.
    ''' </summary>
    Shared Function getCoduriStructuriDecont(ByVal coduriElemente As String, ByVal dinDecont As Boolean, Optional ByVal cmm As SqlCommand = Nothing) As String
        Dim rez As String = ""
        If coduriElemente.Length > 0 Then
            Dim dadaptor As SqlDataAdapter
            Dim selStr As String
            Dim conditieDecont As String
            If dinDecont Then
                conditieDecont = "codDecont"
            Else
                conditieDecont = "codStructura"
            End If
            selStr = "SELECT codStructura FROM Decont WHERE " & conditieDecont & " IN(" & coduriElemente & ")"
            If IsNothing(cmm) Then
                dadaptor = New SqlDataAdapter(selStr, utilDB.dataBaseConnectionString)
            Else
                cmm.CommandText = selStr
                dadaptor = New SqlDataAdapter(cmm)
            End If
            Dim dt As New DataTable
            dadaptor.Fill(dt)
            For Each drow In dt.Select
                rez = rez & ", " & drow(0).ToString
            Next
        End If
        Optim.stergeVirgulaInitiala(rez)
        Return rez
    End Function


    ''' <summary>
    ''' Structura.Nivel values inside an investment: the investment itself and the estimate keep
    ''' their enum_NivelStructuri numbers, the parts of the investment lie in the structure range.
    ''' </summary>
    Public Enum enum_prLclInvestitie As Long
        Investitie = enum_NivelStructuri.Investitie
        ''' <summary>
        ''' Values 101 to 121 run consecutively and all lie strictly between 100 and 1000, the Nivel
        ''' range getCoduriObiecte selects.
        ''' </summary>
        Principal = 101
        Obiect = 102
        Nivel_componenta = 103
        R_principal = 104
        R_Obiect = 105
        Decont_principal = 106
        Decont_component = 107
        Lucrari = 108
        Utilaje = 109
        Instalatii_si_montaj = 110
        Montaj_utilaje_tehnologice = 111
        Dotari = 112
        Alte_cheltuieli_investitii = 113
        Cheltuieli_dobanda_creditului = 114
        Refacere_amplasament = 115
        Contingente_imprevazute = 116
        Beneficiar = 117
        TVA = 118
        Cap_3 = 119
        SPV = 120
        Fara_Tip = 121
        Deviz = enum_NivelStructuri.Deviz
        ''' <summary>
        ''' These three lie above 1000, so rows at these levels are outside getCoduriObiecte's
        ''' range.
        ''' </summary>
        SDDeviz = 1872
        SDCentralizator = 1873
        SDComparativ = 1874
        Comparativ = enum_NivelStructuri.ComparativInvestitii
        Raport = enum_NivelStructuri.Raport
    End Enum

End Class
