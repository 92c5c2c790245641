' Renumbers the rows of one table whose code lies strictly between 50000000 and 100000000 into a
' consecutive block starting at codStart, and carries each new code into the columns of other
' tables that hold the old one. A scratch table, xxxCoduriUnice, maps each old code (codCurent) to
' a zero-based sequence number (codAuto), and every UPDATE adds codStart to that number. All
' statements run on the same connection and transaction. Constraints on linking tables are
' switched off before the rewrite and back on after it, and the scratch table is dropped at the
' end. The return value is where the next table's block should start.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class updateDBClient
    ''' <summary>
    ''' Functia updateaza codurile unice pentru insert-urile din DevizD (codurile #4# sunt generate ignorand manageri merge-uri la sincronizarea dintre client-DevizD si server-DevizD)
    ''' </summary>
    ''' <param name="codStart">cod start pentru coduri unice</param>
    ''' <param name="tabela">KeyValuePair numeTabela - numeCampCod</param>
    ''' <param name="cnn">Connection</param>
    ''' <param name="tran">Transaction</param>
    ''' <returns>cod Start pentru apelul urmator</returns>
    Private Shared Function updateazaCoduri(ByVal codStart As Long, ByVal tabela As KeyValuePair(Of String, String), ByVal cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction) As Long

        Dim cmd As String
        ' Both bounds are exclusive, so codes of exactly 50000000 or 100000000, and all codes
        ' outside the band, keep their values.
        Dim zCondNormale As String = " WHERE " & tabela.Value & " > 50000000 AND " & tabela.Value & " < 100000000"
        ' Because of Option Compare Text, these Case matches ignore letter case, so "structura"
        ' also takes this branch; keys not listed here get no constraint changes.
        Select Case tabela.Key
            Case "Structura"
                cmd = "ALTER TABLE Link_DevizGeneralStructura_Structura NOCHECK CONSTRAINT ALL"
                utilDB.executeNonQuery(cmd, cnn, tran)
                cmd = "ALTER TABLE Link_DosarRaportare_Structura NOCHECK CONSTRAINT ALL"
                utilDB.executeNonQuery(cmd, cnn, tran)
            Case "Articole"
                cmd = "ALTER TABLE NormaCompusa NOCHECK CONSTRAINT ALL"
                utilDB.executeNonQuery(cmd, cnn, tran)
            Case "GrupResursa"
                cmd = "ALTER TABLE GrupResursaParinti NOCHECK CONSTRAINT [FK____GrupResursa____GrupResursaParinti]"
                utilDB.executeNonQuery(cmd, cnn, tran)
        End Select

        ' Any error from dropping a leftover scratch table, such as the table not existing, is
        ' swallowed so that a fresh mapping can always be built.
        Try
            cmd = "DROP TABLE xxxCoduriUnice"
            utilDB.executeNonQuery(cmd, cnn, tran)
        Catch ex As Exception

        End Try

        ' IDENTITY(0,1) numbers the copied rows 0, 1, 2 and so on, so the first renumbered row
        ' gets exactly codStart.
        cmd = "CREATE TABLE xxxCoduriUnice (" & vbCrLf & _
                 "   [codAuto]     [bigint] IDENTITY(0,1) NOT NULL," & vbCrLf & _
                 "   [codCurent]   [bigint] NOT NULL" & vbCrLf & _
               ") ON [PRIMARY]"
        utilDB.executeNonQuery(cmd, cnn, tran)

        ' Only the old codes are copied, and there is no ORDER BY, so which old code gets which
        ' sequence number is not fixed.
        cmd = "INSERT INTO xxxCoduriUnice (codCurent) SELECT " & tabela.Value & " FROM " & tabela.Key & zCondNormale
        utilDB.executeNonQuery(cmd, cnn, tran)

        ' The join matches on the old code, so each row in the band gets codAuto + codStart; for
        ' example, with codStart 1000, old codes 50000123, 50000456 and 50000789 become 1000, 1001
        ' and 1002 in some order.
        cmd = "UPDATE    " & tabela.Key & vbCrLf & _
            "SET       " & tabela.Value & " = xC.codAuto + " & codStart & vbCrLf & _
            "FROM      " & tabela.Key & " S INNER JOIN xxxCoduriUnice xC ON S." & tabela.Value & "=xC.codCurent"

        utilDB.executeNonQuery(cmd, cnn, tran)

        ' Referencing columns are rewritten after the main table but still join on codCurent,
        ' which keeps the old values, so they get the same new codes as the rows they point to.
        Select Case tabela.Key
            Case "Structura"
                ' Parent links inside Structura point at codes of the same table, so they are
                ' remapped with the same mapping.
                cmd = " UPDATE    Structura" & vbCrLf & _
                " SET       codParinte = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      Structura S INNER JOIN xxxCoduriUnice xC ON S.codParinte=xC.codCurent "
                utilDB.executeNonQuery(cmd, cnn, tran)

                cmd = " UPDATE    Link_DevizGeneralStructura_Structura" & vbCrLf & _
                " SET       codStructura_Deviz = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      Link_DevizGeneralStructura_Structura L INNER JOIN xxxCoduriUnice xC ON L.codStructura_Deviz=xC.codCurent "
                utilDB.executeNonQuery(cmd, cnn, tran)

                cmd = " UPDATE    Link_DosarRaportare_Structura" & vbCrLf & _
                " SET       codStructura = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      Link_DosarRaportare_Structura L INNER JOIN xxxCoduriUnice xC ON L.codStructura=xC.codCurent "
                utilDB.executeNonQuery(cmd, cnn, tran)

                ' codInvestitie in the comparison tables holds Structura codes, so it is shifted
                ' the same way.
                cmd = " UPDATE    ComparativInvestitiiRaport" & vbCrLf & _
                " SET       codInvestitie = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiRaport C INNER JOIN xxxCoduriUnice xC ON C.codInvestitie=xC.codCurent "
                utilDB.executeNonQuery(cmd, cnn, tran)

                ' Several UPDATE statements are sent as one batch separated by semicolons, and all
                ' of them reuse the same mapping.
                cmd = " UPDATE    ComparativInvestitiiEchivalenteArticoleDeviz" & vbCrLf & _
                " SET         codInvestitie = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteArticoleDeviz E INNER JOIN xxxCoduriUnice xC ON E.codInvestitie=xC.codCurent; " & vbCrLf & _
                " UPDATE    ComparativInvestitiiEchivalenteDevize" & vbCrLf & _
                " SET         codInvestitie = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteDevize E INNER JOIN xxxCoduriUnice xC ON E.codInvestitie=xC.codCurent; " & vbCrLf & _
                " UPDATE    ComparativInvestitiiEchivalenteDevize" & vbCrLf & _
                " SET         codStructura = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteDevize E INNER JOIN xxxCoduriUnice xC ON E.codStructura=xC.codCurent; " & vbCrLf & _
                " UPDATE    ComparativInvestitiiEchivalenteResurse" & vbCrLf & _
                " SET         codInvestitie = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteResurse E INNER JOIN xxxCoduriUnice xC ON E.codInvestitie=xC.codCurent; " & vbCrLf & _
                " UPDATE    ComparativInvestitiiEchivalenteReteta" & vbCrLf & _
                " SET         codInvestitie = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteReteta E INNER JOIN xxxCoduriUnice xC ON E.codInvestitie=xC.codCurent; "

                utilDB.executeNonQuery(cmd, cnn, tran)

                ' Constraints are turned back on only after every referencing column has its new
                ' value, and with CHECK without WITH CHECK the existing rows are not re-validated.
                cmd = "ALTER TABLE Link_DevizGeneralStructura_Structura CHECK CONSTRAINT ALL"
                utilDB.executeNonQuery(cmd, cnn, tran)
                cmd = "ALTER TABLE Link_DosarRaportare_Structura CHECK CONSTRAINT ALL"
                utilDB.executeNonQuery(cmd, cnn, tran)
            Case "Articole"
                ' Composite norms referencing renumbered Articole rows follow the new article
                ' codes.
                cmd = " UPDATE    NormaCompusa" & vbCrLf & _
                " SET       codArticol = xC.codAuto + " & codStart & vbCrLf & _
                " FROM NormaCompusa N INNER JOIN xxxCoduriUnice xC ON N.codArticol=xC.codCurent "
                utilDB.executeNonQuery(cmd, cnn, tran)
                cmd = "ALTER TABLE NormaCompusa CHECK CONSTRAINT ALL"
                utilDB.executeNonQuery(cmd, cnn, tran)
            Case "GrupResursa"
                ' Only the single named foreign key was disabled for this table, and it is
                ' re-enabled after the parent codes are remapped.
                cmd = " UPDATE    GrupResursaParinti" & vbCrLf & _
                " SET       codParinte = xC.codAuto + " & codStart & vbCrLf & _
                " FROM GrupResursaParinti G INNER JOIN xxxCoduriUnice xC ON G.codParinte=xC.codCurent "
                utilDB.executeNonQuery(cmd, cnn, tran)

                cmd = " UPDATE    ComparativInvestitiiEchivalenteArticoleDeviz" & vbCrLf & _
                " SET         codGrupResursa = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteArticoleDeviz E INNER JOIN xxxCoduriUnice xC ON E.codGrupResursa=xC.codCurent; " & vbCrLf & _
                " UPDATE    ComparativInvestitiiEchivalenteReteta" & vbCrLf & _
                " SET         codGrupResursa = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteReteta E INNER JOIN xxxCoduriUnice xC ON E.codGrupResursa=xC.codCurent; "

                utilDB.executeNonQuery(cmd, cnn, tran)

                cmd = "ALTER TABLE GrupResursaParinti CHECK CONSTRAINT [FK____GrupResursa____GrupResursaParinti]"
                utilDB.executeNonQuery(cmd, cnn, tran)
            Case "Resursa"
                ' Resursa has no constraint toggling; only the two comparison tables are remapped.
                cmd = " UPDATE    ComparativInvestitiiEchivalenteResurse" & vbCrLf & _
                " SET         codResursa = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteResurse E INNER JOIN xxxCoduriUnice xC ON E.codResursa=xC.codCurent; " & vbCrLf & _
                " UPDATE    ComparativInvestitiiEchivalenteReteta" & vbCrLf & _
                " SET         codResursa = xC.codAuto + " & codStart & vbCrLf & _
                " FROM      ComparativInvestitiiEchivalenteReteta E INNER JOIN xxxCoduriUnice xC ON E.codResursa=xC.codCurent; "

                utilDB.executeNonQuery(cmd, cnn, tran)
        End Select

        Dim nextCodStart As Long = 0
        'calculez maximul pentru a returna nextCodStart pentru iteratia urmatoare
        cmd = "SELECT ISNULL(MAX(codAuto), -1) FROM xxxCoduriUnice"
        nextCodStart = Optim.getLongValue(utilDB.executeScalar(cmd, cnn, tran))
        ' With three mapped rows, MAX is 2, so the next start is 2 + 1000 + 1 = 1003; with none,
        ' codStart is returned unchanged, so no numbers are skipped.
        If nextCodStart >= 0 Then
            nextCodStart += codStart + 1
        Else
            nextCodStart = codStart
        End If

        ' Any drop failure is ignored here too, so the computed start is still returned.
        Try
            cmd = "DROP TABLE xxxCoduriUnice"
            utilDB.executeNonQuery(cmd, cnn, tran)
        Catch ex As Exception

        End Try

        ' Callers chaining several tables should pass this value as the next codStart to keep the
        ' blocks from overlapping.
        Return nextCodStart
    End Function
End Class
