' Keeps the alternative names (DenumireAlternativa) of resources and resource groups in a
' structure's estimates in step with dictionary terms, in both directions.
' sincronizareDictionarStructura copies predefined dictionary terms onto Resursa and GrupResursa
' rows, or resets the alternative names to the base names when the dictionary code is 0.
' sincronizareStructuraDictionar goes the other way: it reads the alternative names and records
' each in its per-type term table as the predefined term for its source and dictionary. Both
' methods first resolve the estimate codes and place them in SQL IN lists. The getSQLDictionar
' functions return SELECTs with one shared column shape, so they can be combined with UNION ALL
' and filtered by an appended WHERE on D.codDictionar. Every statement runs through utilDB on the
' caller's connection and transaction.
Imports System.Data.SqlClient

Public Class utilDictionar

    Public Shared Sub sincronizareDictionarStructura(ByVal codStructura As Long, ByVal codDictionar As Long, ByVal cuPropagare As Boolean, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)
        Dim sql As String = ""
        ' executeScalar yields the first codDeviz found for the structure, or nothing when the
        ' structure has no estimate row of its own.
        sql = "SELECT codDeviz FROM Deviz WHERE codStructura=" & codStructura.ToString


        Dim codDevizGasit As Object = utilDB.executeScalar(sql, cnn, tran)
        Dim codDeviz As String = ""
        ' Without a direct estimate, work is done only when propagation is requested; otherwise
        ' control jumps to the end and nothing is changed.
        If IsDBNull(codDevizGasit) OrElse codDevizGasit Is Nothing Then
            If cuPropagare = False Then
                GoTo finalizare
            End If
            ' The returned string is inserted verbatim into "IN (…)", so it must be a
            ' comma-separated list of estimate codes.
            codDeviz = UtilInv.getCoduriDeviz(codStructura.ToString, cnn, tran)
        Else
            codDeviz = codDevizGasit.ToString
        End If
        ' An empty code list would produce "IN ()", so the method stops here.
        If codDeviz = "" Then
            Exit Sub
        End If
        If codDictionar <> 0 Then
            ' The five resource kinds are unioned into one dictionary set; their Tip literals 1–5
            ' are what the next statements compare with Resursa.Tip.
            Dim SQLDictionar As String = getSQLDictionarMateriale() & vbCrLf & _
                                        "WHERE D.codDictionar=" & codDictionar & vbCrLf & _
                                        "UNION ALL" & vbCrLf & _
                                        getSQLDictionarManopera() & vbCrLf & _
                                        "WHERE D.codDictionar=" & codDictionar & vbCrLf & _
                                        "UNION ALL " & vbCrLf & _
                                        getSQLDictionarUtilaj() & vbCrLf & _
                                        "WHERE D.codDictionar=" & codDictionar & vbCrLf & _
                                        "UNION ALL " & vbCrLf & _
                                        getSQLDictionarTransport() & vbCrLf & _
                                        "WHERE D.codDictionar=" & codDictionar & vbCrLf & _
                                        "UNION ALL " & vbCrLf & _
                                        getSQLDictionarListaResurse() & vbCrLf & _
                                        "WHERE D.codDictionar=" & codDictionar
            ' Resources match terms by trimmed symbol and by type, and only terms marked
            ' Predefinit=1 are applied.
            sql = "UPDATE Resursa SET DenumireAlternativa = Dictionar.Denumire " & vbCrLf & _
            "FROM Resursa INNER JOIN (" & SQLDictionar & ") AS Dictionar ON " & vbCrLf & _
            "   LTRIM(RTRIM(Resursa.Simbol)) = LTRIM(RTRIM(Dictionar.SimbolResursa)) AND Resursa.Tip = Dictionar.Tip " & vbCrLf & _
            "WHERE codDeviz IN (" & codDeviz & ") AND Dictionar.Predefinit=1"
            Dim i As Integer = utilDB.executeNonQuery(sql, cnn, tran)
            ' Groups of type 'D' take the predefined term of the resource linked to them through
            ' Link_GrupResursa_Resursa, matched on estimate, position and group code.
            sql = "UPDATE GrupResursa SET DenumireAlternativa = Dictionar.Denumire " & vbCrLf & _
                    "FROM Resursa INNER JOIN (" & SQLDictionar & ") AS Dictionar ON " & vbCrLf & _
                    "   LTRIM(RTRIM(Resursa.Simbol)) = LTRIM(RTRIM(Dictionar.SimbolResursa)) AND Resursa.Tip = Dictionar.Tip " & vbCrLf & _
                    "   INNER JOIN Link_GrupResursa_Resursa ON Resursa.codResursa = Link_GrupResursa_Resursa.codResursa " & vbCrLf & _
                    "   AND Resursa.codDeviz = Link_GrupResursa_Resursa.codDeviz " & vbCrLf & _
                    "   INNER JOIN GrupResursa ON GrupResursa.codDeviz = Link_GrupResursa_Resursa.codDeviz " & vbCrLf & _
                    "   AND GrupResursa.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz " & vbCrLf & _
                    "   AND GrupResursa.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa " & _
                    "WHERE GrupResursa.codDeviz IN (" & codDeviz & ") AND GrupResursa.Tip='D' AND Dictionar.Predefinit = 1"
            utilDB.executeNonQuery(sql, cnn, tran)

            ' Variant groups ('A') match on symbol alone, because the variant query carries Tip 0
            ' rather than a group type.
            sql = "UPDATE GrupResursa SET DenumireAlternativa = Dictionar.Denumire " & vbCrLf & _
                    "FROM GrupResursa INNER JOIN (" & getSQLDictionarVariante() & " WHERE D.codDictionar=" & codDictionar & ") " & vbCrLf & _
                    "   AS Dictionar ON LTRIM(RTRIM(GrupResursa.Simbol)) = LTRIM(RTRIM(Dictionar.SimbolResursa)) " & vbCrLf & _
                    "WHERE GrupResursa.codDeviz IN (" & codDeviz & ") AND GrupResursa.Tip='A' AND Dictionar.Predefinit = 1"
            i = utilDB.executeNonQuery(sql, cnn, tran)

            ' Compound-norm groups ('NC') are matched the same way, by trimmed symbol only.
            sql = "UPDATE GrupResursa SET DenumireAlternativa = Dictionar.Denumire " & vbCrLf & _
                    "FROM GrupResursa INNER JOIN (" & getSQLDictionarNormaCompusa() & " WHERE D.codDictionar=" & codDictionar & ") " & vbCrLf & _
                    "   AS Dictionar ON LTRIM(RTRIM(GrupResursa.Simbol)) = LTRIM(RTRIM(Dictionar.SimbolResursa)) " & vbCrLf & _
                    "WHERE GrupResursa.codDeviz IN (" & codDeviz & ") AND GrupResursa.Tip='NC' AND Dictionar.Predefinit = 1"
            utilDB.executeNonQuery(sql, cnn, tran)
        Else
            ' Dictionary code 0 resets every resource's alternative name to its own Denumire.
            sql = "UPDATE Resursa SET DenumireAlternativa = Denumire " & vbCrLf & _
                    "FROM Resursa " & vbCrLf & _
                    "WHERE codDeviz IN (" & codDeviz & ") "
            utilDB.executeNonQuery(sql, cnn, tran)
            ' 'D' groups take the base name of their linked resource, mirroring the dictionary
            ' branch above.
            sql = "UPDATE GrupResursa SET DenumireAlternativa = Resursa.Denumire " & vbCrLf & _
                    "FROM Resursa INNER JOIN Link_GrupResursa_Resursa ON Resursa.codResursa = Link_GrupResursa_Resursa.codResursa " & vbCrLf & _
                    "   AND Resursa.codDeviz = Link_GrupResursa_Resursa.codDeviz " & vbCrLf & _
                    "   INNER JOIN GrupResursa ON GrupResursa.codDeviz = Link_GrupResursa_Resursa.codDeviz " & vbCrLf & _
                    "   AND GrupResursa.PozitieInDeviz = Link_GrupResursa_Resursa.PozitieInDeviz " & vbCrLf & _
                    "   AND GrupResursa.codGrupResursa = Link_GrupResursa_Resursa.codGrupResursa " & _
                    "WHERE GrupResursa.codDeviz IN (" & codDeviz & ") AND GrupResursa.Tip='D' "
            utilDB.executeNonQuery(sql, cnn, tran)
            ' All other group types fall back to their own Denumire.
            sql = "UPDATE GrupResursa SET DenumireAlternativa = Denumire " & vbCrLf & _
                    "FROM GrupResursa " & vbCrLf & _
                    "WHERE GrupResursa.codDeviz IN (" & codDeviz & ") AND GrupResursa.Tip<>'D'"
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
' Jump target for the early exit when there is no estimate and no propagation.
finalizare:
    End Sub
    Public Shared Sub sincronizareStructuraDictionar(ByVal codStructura As Long, ByVal codDictionar As Long, ByVal cuPropagare As Boolean, ByVal cnn As SqlConnection, ByVal tran As SqlTransaction)
        Dim sql As String = ""
        sql = "SELECT codDeviz FROM Deviz WHERE codStructura=" & codStructura.ToString


        Dim codDevizGasit As Object = utilDB.executeScalar(sql, cnn, tran)
        Dim codDeviz As String = ""
        If IsDBNull(codDevizGasit) OrElse codDevizGasit Is Nothing Then
            If cuPropagare = False Then
                GoTo finalizare
            End If
            codDeviz = UtilInv.getCoduriDeviz(codStructura.ToString, cnn, tran)
        Else
            codDeviz = codDevizGasit.ToString
        End If
        If codDeviz = "" Then
            Exit Sub
        End If

        ' Collects the non-empty alternative names that have a source record (codSursa<>0) from
        ' resources and from 'A'/'NC' groups. Tip is cast to varchar so that the numeric resource
        ' types and the textual group types can share one column. DISTINCT applies only to the
        ' Resursa part of the UNION ALL.
        sql = "SELECT DISTINCT codSursa, DenumireAlternativa, CAST(Tip AS varchar) AS Tip FROM Resursa WHERE codDeviz IN (" & codDeviz & ") AND codSursa<>0 AND DenumireAlternativa IS NOT NULL AND DenumireAlternativa<>''" & vbCrLf & _
                "UNION ALL " & vbCrLf & _
                "SELECT codSursa, DenumireAlternativa, Tip FROM GrupResursa WHERE codSursa<>0 AND DenumireAlternativa IS NOT NULL AND DenumireAlternativa<>'' AND (Tip='A' OR Tip='NC') AND codDeviz IN (" & codDeviz & ")"

        Dim da As New SqlDataAdapter
        Dim cmd As New SqlCommand(sql, cnn, tran)
        ' The query uses the connection's timeout value as its command timeout.
        cmd.CommandTimeout = cnn.ConnectionTimeout
        da.SelectCommand = cmd
        Dim dt As New DataTable
        da.Fill(dt)
        Dim drAlternativa As DataRow
        Dim numeTabel As String, tipCod As String, tipSursa As String, codTermen As Long
        Dim tip As String, denumireAlternativa As String

        Dim codNou As Long

        For Each drAlternativa In dt.Select
            tip = drAlternativa("Tip").ToString
            tipCod = ""
            numeTabel = ""
            tipSursa = ""
            ' For each type, tipCod receives the term table, numeTabel that table's key column and
            ' tipSursa the column linking a term to its source record; for example, Tip "3" maps
            ' to TermeniUtilaj, codTermenUtilaj and codUtilaj.
            Select Case tip
                Case "1"
                    tipCod = "TermeniMaterial"
                    numeTabel = "codTermenMaterial"
                    tipSursa = "codMaterial"
                Case "2"
                    tipCod = "TermeniManopera"
                    numeTabel = "codTermenManopera"
                    tipSursa = "codManopera"

                Case "3"
                    tipCod = "TermeniUtilaj"
                    numeTabel = "codTermenUtilaj"
                    tipSursa = "codUtilaj"

                Case "4"
                    tipCod = "TermeniTransport"
                    numeTabel = "codTermenTransport"
                    tipSursa = "codTransport"

                Case "5"
                    tipCod = "TermeniListaResurse"
                    numeTabel = "codTermenListaResurse"
                    tipSursa = "codListaResurse"

                Case "A"
                    tipCod = "TermeniVariante"
                    numeTabel = "codTermenVarianta"
                    tipSursa = "codVarianta"
                Case "NC"
                    tipCod = "TermeniNormaCompusa"
                    numeTabel = "codTermenNormaCompusa"
                    tipSursa = "codNormaCompusa"
            End Select
            ' Single quotes are doubled so that the name can sit inside the quoted SQL literals
            ' below.
            denumireAlternativa = drAlternativa("DenumireAlternativa").ToString.Replace("'", "''")

            'verificare daca exista deja
            sql = "SELECT COUNT(*) FROM " & tipCod & " WHERE Denumire='" & denumireAlternativa & "' AND " & tipSursa & "=" & drAlternativa("codSursa").ToString & " AND codDictionar=" & codDictionar
            ' A term with the same name, source and dictionary already exists, so it is reused
            ' rather than inserted again.
            If CInt(utilDB.executeScalar(sql, cnn, tran)) > 0 Then
                'deja exista

                sql = "SELECT " & numeTabel & " FROM " & tipCod & " WHERE Denumire='" & denumireAlternativa & "' AND " & tipSursa & "=" & drAlternativa("codSursa").ToString & " AND codDictionar=" & codDictionar
                ' If several identical terms exist, executeScalar returns the key of the first
                ' one.
                codTermen = CLng(utilDB.executeScalar(sql, cnn, tran))

                ' Clearing Predefinit for every term of this source in the dictionary before
                ' setting it on the found term leaves only that term predefined.
                sql = "UPDATE " & tipCod & " SET Predefinit = 0 WHERE " & tipSursa & "=" & drAlternativa("codSursa").ToString & " AND codDictionar=" & codDictionar
                utilDB.executeNonQuery(sql, cnn, tran)
                sql = "UPDATE " & tipCod & " SET Predefinit = 1 WHERE " & numeTabel & "=" & codTermen
                utilDB.executeNonQuery(sql, cnn, tran)


            Else
                'implicit nu exista
                Dim getCodTermen As New clsGetCod(tipCod, numeTabel, cnn, tran)
                ' The key for the new term comes from clsGetCod.getCodMax for this term table and
                ' key column.
                codNou = getCodTermen.getCodMax()
                'setare celelalte ca nefiind predefinite 

                ' numai daca nu exista implicitul
                sql = "SELECT COUNT(*) FROM " & tipCod & " WHERE " & tipSursa & "=" & drAlternativa("codSursa").ToString & " AND codDictionar=" & codDictionar
                ' Any existing terms for the same source and dictionary lose the predefined flag,
                ' so the inserted term becomes the only predefined one.
                If CInt(utilDB.executeScalar(sql, cnn, tran)) > 0 Then
                    sql = "UPDATE " & tipCod & " SET Predefinit = 0 WHERE " & tipSursa & "=" & drAlternativa("codSursa").ToString & " AND codDictionar=" & codDictionar
                    utilDB.executeNonQuery(sql, cnn, tran)
                End If
                ' The new term is inserted already marked Predefinit=1.
                sql = "INSERT INTO " & tipCod & " (" & numeTabel & ", " & tipSursa & ", codDictionar, Denumire, Predefinit)" & vbCrLf & _
                      "VALUES (" & codNou & ", " & drAlternativa("codSursa").ToString & ", " & codDictionar & ", '" & denumireAlternativa & "', 1)"
                utilDB.executeNonQuery(sql, cnn, tran)
            End If


        Next
finalizare:
    End Sub


    ''' <summary>
    ''' Materials carry Tip 1. The LEFT JOIN keeps terms whose symbol matches no material, leaving
    ''' Resursa null. The INNER JOIN on Dictionar drops terms that have no dictionary. The statement
    ''' has no WHERE clause, so callers can append the D.codDictionar filter.
    ''' </summary>
    Public Shared Function getSQLDictionarMateriale() As String
        Return "SELECT TM.codDictionar, TM.codExMaterial AS SimbolResursa, " & vbCrLf & _
                        "   TM.codTermenMaterial AS codTermen, TM.Denumire, MT.Denumire AS Resursa, " & vbCrLf & _
                        "   " & 1L & " AS Tip, D.denumire AS Dictionar, ISNULL(TM.Predefinit,0) AS Predefinit " & vbCrLf & _
                        "FROM TermeniMaterial TM LEFT JOIN MaterialTehnologic MT ON " & vbCrLf & _
                        "   LTRIM(RTRIM(TM.codExMaterial)) = LTRIM(RTRIM(MT.codEx)) INNER JOiN Dictionar D ON TM.codDictionar = D.codDictionar"
    End Function
    ''' <summary>
    ''' Labour terms use Tip 2 and the same column shape, so they can be combined by UNION ALL with
    ''' the other kinds.
    ''' </summary>
    Public Shared Function getSQLDictionarManopera() As String
        Return "SELECT TM.codDictionar, TM.codExManopera AS SimbolResursa, " & vbCrLf & _
                       "   TM.codTermenManopera AS codTermen, TM.Denumire, M.Denumire AS Resursa, " & vbCrLf & _
                       "   " & 2L & " AS Tip, D.denumire AS Dictionar,  ISNULL(Predefinit,0) AS Predefinit " & vbCrLf & _
                       "FROM TermeniManopera TM LEFT JOIN Manopera M ON LTRIM(RTRIM(TM.codExManopera)) = LTRIM(RTRIM(M.codEx)) " & vbCrLf & _
                       "   INNER JOiN Dictionar D ON TM.codDictionar = D.codDictionar"
    End Function
    ''' <summary>
    ''' Equipment terms use Tip 3.
    ''' </summary>
    Public Shared Function getSQLDictionarUtilaj() As String
        Return "SELECT TU.codDictionar, TU.codExUtilaj AS SimbolResursa, " & vbCrLf & _
                        "   TU.codTermenUtilaj AS codTermen, TU.Denumire, U.Denumire AS Resursa, " & vbCrLf & _
                        "   " & 3L & " AS Tip, D.denumire AS Dictionar, ISNULL(Predefinit,0) AS Predefinit " & vbCrLf & _
                        "FROM TermeniUtilaj TU LEFT JOIN Utilaj U ON LTRIM(RTRIM(TU.codExUtilaj)) = LTRIM(RTRIM(U.codEx)) " & vbCrLf & _
                        "   INNER JOiN Dictionar D ON TU.codDictionar = D.codDictionar"
    End Function
    ''' <summary>
    ''' Transport terms use Tip 4.
    ''' </summary>
    Public Shared Function getSQLDictionarTransport() As String
        Return "SELECT TT.codDictionar, TT.codExTransport AS SimbolResursa, " & vbCrLf & _
                        "   TT.codTermenTransport AS codTermen, TT.Denumire, T.Denumire AS Resursa, " & vbCrLf & _
                        "   " & 4L & " AS Tip, D.denumire AS Dictionar,ISNULL(Predefinit,0) AS Predefinit " & vbCrLf & _
                        "FROM TermeniTransport TT LEFT JOIN Transport T ON LTRIM(RTRIM(TT.codExTransport)) = LTRIM(RTRIM(T.codEx)) " & vbCrLf & _
                        "   INNER JOiN Dictionar D ON TT.codDictionar = D.codDictionar"
    End Function
    ''' <summary>
    ''' Variant terms use Tip 0. Callers match them to GrupResursa by symbol only.
    ''' </summary>
    Public Shared Function getSQLDictionarVariante() As String
        Return "SELECT TV.codDictionar, TV.SimbolVarianta AS SimbolResursa, " & vbCrLf & _
                        "   TV.codTermenVarianta AS codTermen, TV.Denumire, V.Denumire AS Resursa, " & vbCrLf & _
                        "   " & 0L & " AS Tip, D.denumire AS Dictionar, ISNULL(Predefinit,0) AS Predefinit " & vbCrLf & _
                        "FROM TermeniVariante TV LEFT JOIN Variante V ON LTRIM(RTRIM(TV.SimbolVarianta)) = LTRIM(RTRIM(V.Simbol)) " & vbCrLf & _
                        "   INNER JOiN Dictionar D ON TV.codDictionar = D.codDictionar"
    End Function
    ''' <summary>
    ''' Compound-norm terms use Tip 10, which matches no Resursa.Tip compared with above, so callers
    ''' join them to 'NC' groups by symbol alone.
    ''' </summary>
    Public Shared Function getSQLDictionarNormaCompusa() As String
        Return "SELECT TNC.codDictionar, TNC.SimbolNormaCompusa AS SimbolResursa, " & vbCrLf & _
                        "   TNC.codTermenNormaCompusa AS codTermen, TNC.Denumire, NC.Denumire AS Resursa, " & vbCrLf & _
                        "   " & 10L & " AS Tip, D.denumire AS Dictionar, ISNULL(Predefinit,0) AS Predefinit " & vbCrLf & _
                        "FROM TermeniNormaCompusa TNC LEFT JOIN NormaCompusa NC ON RTRIM(LTRIM(TNC.SimbolNormaCompusa)) = LTRIM(RTRIM(NC.Simbol)) " & vbCrLf & _
                        "   INNER JOiN Dictionar D ON TNC.codDictionar = D.codDictionar"
    End Function
    ''' <summary>
    ''' Resource-list terms use Tip 5, the last of the five kinds unioned when dictionary names are
    ''' pushed onto resources.
    ''' </summary>
    Public Shared Function getSQLDictionarListaResurse() As String
        Return "SELECT TLR.codDictionar, TLR.codExListaResurse AS SimbolResursa, " & vbCrLf & _
                        "   TLR.codTermenListaResurse AS codTermen, TLR.Denumire, LR.Denumire AS Resursa, " & vbCrLf & _
                        "   " & 5L & " AS Tip, D.denumire AS Dictionar, ISNULL(Predefinit,0) AS Predefinit " & vbCrLf & _
                        "FROM TermeniListaResurse TLR LEFT JOIN ListaResurse LR ON LTRIM(RTRIM(TLR.codExListaResurse)) = LTRIM(RTRIM(LR.codEx)) " & vbCrLf & _
                        "   INNER JOiN Dictionar D ON TLR.codDictionar = D.codDictionar"
    End Function

End Class
