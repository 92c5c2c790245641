' Runs follow-up SQL after report options are updated. The constructor keeps copies of the
' SQL-side and XML-side option tables, so later changes by the caller are not seen here. It also
' keeps the command that every statement runs through. ValidareIdentificatorSubsol acts only when
' at least one structure has option 103 set to 'jos' and option 113 is in the XML table but not in
' the SQL table.
Imports GarneTo
Imports GarneTo.Utilitare

Public Class proceduriAfterActualizareOptiuni

    Private _tblOptiuniSQL As New DataTable("OptiuniRap")
    Private _tblOptiuniXML As New DataTable("OptiuniXML")

    Private _cmm As SqlClient.SqlCommand

    Public Sub New(ByVal tblOptiuniSQL As DataTable, ByVal tblOptiuniXML As DataTable, ByVal cmm As SqlClient.SqlCommand)
        Me._tblOptiuniSQL = tblOptiuniSQL.Copy
        Me._tblOptiuniXML = tblOptiuniXML.Copy
        Me._cmm = cmm
    End Sub

    ''' <summary>
    ''' Dublez valorile pentru 'OptiuneIdentificatorSubsol' in sql, iar daca este setat ca si jos
    ''' </summary>
    Public Sub ValidareIdentificatorSubsol()
        Dim ParametruSqlSubsol As Integer
        Dim strSQL As String = ""

        ParametruSqlSubsol = 0
        strSQL = "SELECT count(codOptiune) FROM Link_OptiuniRaportare_Structura WHERE codOptiune=103 AND Valoare='jos'"
        ' A count of zero skips every change below.
        ParametruSqlSubsol = CInt(Utilitare.utilDB.executeScalar(strSQL, _cmm))

        'tabelul cu ColoaneSuplimentare
        If ParametruSqlSubsol > 0 AndAlso Me._tblOptiuniSQL.Select("codOptiune=113").Length = 0 AndAlso Me._tblOptiuniXML.Select("codOptiune=113").Length > 0 Then
            ' For each structure whose option 103 is 'jos', options 2, 3 and 4 are copied as 113,
            ' 114 and 115. GROUP BY with MAX keeps one row per file, option and structure even
            ' when the join matches more than once.
            strSQL = "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) " & _
            "SELECT " & _
            "L1.codFisier" & _
            ", (L1.codOptiune+111) as codOptiune" & _
            ", L1.codStructura" & _
            ", MAX(L1.Valoare) As Valoare " & _
            "FROM Link_OptiuniRaportare_Structura L1 " & _
            "INNER JOIN Link_OptiuniRaportare_Structura L2 ON L1.codStructura=L2.codStructura " & _
            "WHERE L2.codOptiune=103 AND L2.Valoare='jos' AND L1.codOptiune IN (2,3,4)" & _
            "GROUP BY L1.codFisier, L1.codOptiune , L1.codStructura;"
            utilDB.executeNonQuery(strSQL, _cmm)

            ' The same copy maps options 93, 94 and 95 to 116, 117 and 118.
            strSQL = "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) " & _
            "SELECT " & _
            "L1.codFisier" & _
            ", (L1.codOptiune+23) as codOptiune" & _
            ", L1.codStructura" & _
            ", MAX(L1.Valoare) As Valoare " & _
            "FROM Link_OptiuniRaportare_Structura L1 " & _
            "INNER JOIN Link_OptiuniRaportare_Structura L2 ON L1.codStructura=L2.codStructura " & _
            "WHERE L2.codOptiune=103 AND L2.Valoare='jos' AND L1.codOptiune IN (93,94,95) " & _
            "GROUP BY L1.codFisier, L1.codOptiune , L1.codStructura;"
            utilDB.executeNonQuery(strSQL, _cmm)
            ' Option 106 is copied as 119.
            strSQL = "INSERT INTO Link_OptiuniRaportare_Structura (codFisier, codOptiune, codStructura, Valoare) " & _
           "SELECT " & _
           "L1.codFisier" & _
           ", 119 as codOptiune" & _
           ", L1.codStructura" & _
           ", MAX(L1.Valoare) As Valoare " & _
           "FROM Link_OptiuniRaportare_Structura L1 " & _
           "INNER JOIN Link_OptiuniRaportare_Structura L2 ON L1.codStructura=L2.codStructura " & _
           "WHERE L2.codOptiune=103 AND L2.Valoare='jos' AND L1.codOptiune = 106 " & _
           "GROUP BY L1.codFisier, L1.codOptiune , L1.codStructura;"
            utilDB.executeNonQuery(strSQL, _cmm)


            ' This runs after the three inserts, so the copies keep the old values. Options 93 to
            ' 95 and 106 are then set to 'False' on those structures, while options 2 to 4 keep
            ' their values.
            strSQL = "UPDATE L1 SET Valoare='False'" & _
            "FROM Link_OptiuniRaportare_Structura L1 " & _
            "INNER JOIN Link_OptiuniRaportare_Structura L2 ON L1.codStructura=L2.codStructura " & _
            "WHERE L2.codOptiune=103 AND L2.Valoare='jos' AND L1.codOptiune IN (93,94,95,106);"
            utilDB.executeNonQuery(strSQL, _cmm)
        End If

    End Sub
End Class
