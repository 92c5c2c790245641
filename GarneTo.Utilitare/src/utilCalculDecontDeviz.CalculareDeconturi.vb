' Recalculates quantities and decont totals in the database by building T-SQL statements and
' running each through utilDB.executeNonQuery on a command supplied or created for the caller's
' connection. Code lists arrive as comma-separated strings that are pasted into IN(...) clauses,
' so they must already be valid SQL lists. SetareCantitateCuSpor pushes quantities with and
' without spor into Link_GrupResursa_Resursa and then totals them per deviz and resource into
' Resursa through a session temp table. updateMaterialeVagonabile sets the
' ResursaTransportataSantier flag on material resources. CalculareDeconturi runs two helper
' calculations, then writes realized plus added values from Link_Decont_Deviz into Structura and
' back into the link rows.
Imports GarneTo.Pontaj

Partial Public Class utilCalculDecontDeviz

    ''' <summary>
    ''' Quantities come from the derived table built by utilEdDev.getSQLSCorpDeviz, filtered to Tip
    ''' 1 to 5. Each row's spor is picked by Tip: Tip 1 to 4 use SporDB1 to SporDB4, and Tip 5 and
    ''' NULL spor count as 0. Statement order matters, because the Resursa totals are built from a
    ''' temp table that must be created, used and dropped in sequence on the same session.
    ''' </summary>
    Public Shared Sub SetareCantitateCuSpor(ByRef cmm As SqlClient.SqlCommand, ByVal coduriDeviz As String)
       
        
        ' A local # temp table lives for the session of cmm's connection, so every statement below
        ' must run on the same command.
        Dim tmp As String = "#TabelTemporarBazaDePret"
        'updateaza cant. fara spor
        Dim tmpO As Object
        Dim sql As String
        Dim sqlSCorpDeviz As String
        ' The same subquery text is embedded twice, once for the link update and once for the
        ' aggregation, so both read an identical row set.
        sqlSCorpDeviz = utilEdDev.getSQLSCorpDeviz(coduriDeviz, "", "0", "")


        ' Worked example: Cantitate 10 with Tip 2 and SporDB2 5 gives CantitateFaraSpor 10 and
        ' CantitateCuSpor 10*(1+5/100) = 10.5; a NULL Cantitate becomes 0 in both.
        sql = "   UPDATE LGRR" & vbCrLf & _
              "   SET CantitateFaraSpor=ISNULL(CD.Cantitate,0)" & vbCrLf & _
              "       , CantitateCuSpor=ISNULL(CD.Cantitate,0)*(1+ISNULL(CASE CD.Tip WHEN 1 THEN CD.SporDB1 WHEN 2 THEN CD.SporDB2 WHEN 3 THEN CD.SporDB3 WHEN 4 THEN CD.SporDB4 ELSE 0 END,0)/100)" & vbCrLf & _
              "   FROM Link_GrupResursa_Resursa LGRR" & vbCrLf & _
              "       INNER JOIN (" & sqlSCorpDeviz & ") AS CD" & vbCrLf & _
              "            ON LGRR.codDeviz        =CD.codDeviz        " & vbCrLf & _
              "           AND LGRR.PozitieInDeviz  =CD.PozitieInDeviz  " & vbCrLf & _
              "           AND LGRR.codGrupResursa  =CD.codGrupResursa  " & vbCrLf & _
              "           AND LGRR.PozitieInArticol=CD.PozitieInArticol" & vbCrLf & _
              "           AND LGRR.codResursa=CD.codResursa" & vbCrLf & _
              "   WHERE CD.Tip IN (1,2,3,4,5)"
        tmpO = utilDB.executeNonQuery(sql, cmm)

        'STEP 1: se obtine cantitatea 

        sql = "   SELECT CD.codDeviz" & vbCrLf & _
              "       , CD.codResursa" & vbCrLf & _
              "       , SUM(CD.Cantitate) AS CantitateFaraSpor" & vbCrLf & _
              "       , SUM(ISNULL(CD.Cantitate,0)*(1+ISNULL(CASE CD.Tip WHEN 1 THEN CD.SporDB1 WHEN 2 THEN CD.SporDB2 WHEN 3 THEN CD.SporDB3 WHEN 4 THEN CD.SporDB4 ELSE 0 END,0)/100)) AS CantitateCuSpor" & vbCrLf & _
              "   INTO " & tmp & vbCrLf & _
              "   FROM (" & sqlSCorpDeviz & ") AS CD" & vbCrLf & _
              "   WHERE CD.Tip IN (1,2,3,4,5)" & vbCrLf & _
              "   GROUP BY CD.codDeviz, CD.codResursa"
        ' SELECT ... INTO creates the temp table, so it fails if one with this name already exists
        ' in the session; the DROP at the end lets the method be called again on the same
        ' connection. SUM(CD.Cantitate) skips NULLs, so a group whose quantities are all NULL gets
        ' NULL here, while CantitateCuSpor wraps each value in ISNULL.
        tmpO = utilDB.executeNonQuery(sql, cmm)

        'STEP 2: se face o stergere fortata pentru a putea face update-ul tinandu-se cont de faptul ca ar putea exista articol ce au cant=0 si nu ar mai fi updatate
        sql = "   UPDATE Resursa" & vbCrLf & _
              "   SET   CantitateFaraSpor=0" & vbCrLf & _
              "       , CantitateCuSpor  =0" & vbCrLf & _
              "   WHERE codDeviz IN(" & coduriDeviz & ")"
        tmpO = utilDB.executeNonQuery(sql, cmm)

        'STEP 3: se face update-ul propriu-zis
        sql = "   UPDATE R" & vbCrLf & _
              "   SET   CantitateFaraSpor=" & tmp & ".CantitateFaraSpor" & vbCrLf & _
              "       , CantitateCuSpor  =" & tmp & ".CantitateCuSpor  " & vbCrLf & _
              "   FROM Resursa R INNER JOIN " & tmp & vbCrLf & _
              "        ON R.codDeviz  =" & tmp & ".codDeviz" & vbCrLf & _
              "       AND R.codResursa=" & tmp & ".codResursa"
        ' The inner join only touches resources that have a row in the temp table; every other
        ' resource of these devize keeps the zeros written just before.
        tmpO = utilDB.executeNonQuery(sql, cmm)
        'STEP 3: se sterge tabela temporara
        sql = "   DROP TABLE " & tmp
        tmpO = utilDB.executeNonQuery(sql, cmm)

    End Sub

    ''' <summary>
    ''' With investitieP91 the flag comes from the matching MaterialTehnologic row, and otherwise it
    ''' is forced to 1. Only Tip=1 rows in both Resursa and ResursaDecont are changed. The IN list
    ''' always includes codDeviz 0 as well as the given codes.
    ''' </summary>
    Private Shared Sub updateMaterialeVagonabile(ByRef cmm As SqlClient.SqlCommand,ByVal coduriDeviz As String, ByVal investitieP91 As Boolean)
        Dim sql As String = ""
        Dim rez As Integer = 0

        If investitieP91 = True Then
            ' The match needs Simbol, DenumireAlternativa and UM all equal; unmatched rows are
            ' left as they are because of the inner join, and a matched row with NULL Vagonabil
            ' gets 1.
            sql = "  UPDATE R SET R.ResursaTransportataSantier=ISNULL(M.Vagonabil, 1)  " & _
                  " FROM Resursa R INNER JOIN MaterialTehnologic M ON R.Simbol=M.codEx AND R.DenumireAlternativa=M.Denumire AND R.UM=M.UM  " & _
                  " WHERE R.Tip=1 AND R.codDeviz IN (0," & coduriDeviz & ")"
            rez = utilDB.executeNonQuery(sql, cmm)

            sql = "  UPDATE R SET R.ResursaTransportataSantier=ISNULL(M.Vagonabil, 1)  " & _
                  " FROM ResursaDecont R INNER JOIN MaterialTehnologic M ON R.Simbol=M.codEx AND R.DenumireAlternativa=M.Denumire AND R.UM=M.UM   " & _
                  " WHERE R.Tip=1 AND R.codDeviz IN (0," & coduriDeviz & ")"
            rez = utilDB.executeNonQuery(sql, cmm)
        Else
            ' Without the P91 investment there is no per-material lookup, so every material
            ' resource in scope gets 1.
            sql = "  UPDATE Resursa SET ResursaTransportataSantier=1  " & _
                  " WHERE Tip=1 AND codDeviz IN (0," & coduriDeviz & ")"
            rez = utilDB.executeNonQuery(sql, cmm)

            sql = "  UPDATE ResursaDecont SET ResursaTransportataSantier=1  " & _
                  " WHERE Tip=1 AND codDeviz IN (0," & coduriDeviz & ")"
            rez = utilDB.executeNonQuery(sql, cmm)
        End If
    End Sub

    ''' <summary>
    ''' Returns at once on an empty list. Otherwise every statement runs inside the caller's
    ''' transaction, so the whole recalculation commits or rolls back with it. The two helper calls
    ''' run first, and only then are the realized and added columns of Link_Decont_Deviz read.
    ''' </summary>
    Public Shared Sub CalculareDeconturi(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByVal coduriDecont As String, ByVal tipPreturi As tipPreturiCalculDecont, ByVal calculareRestDeRealizat As Boolean)
        If coduriDecont = "" Then Exit Sub

        Dim cmm As New SqlClient.SqlCommand("", cnn, tran)
        ' Both values are in seconds, so commands get as long as the connection was given to open.
        cmm.CommandTimeout = cnn.ConnectionTimeout

        Call utilCalculDecontDeviz_0.updateVersiuneDecont_0_1_Efectiv(cmm, coduriDecont)
        Call CalculareValoriDecontate(coduriDecont, cmm, True, tipPreturi, calculareRestDeRealizat)

        Dim tmpO As Object
        Dim sql As String

        Dim prefixRealizat As String
        Dim prefixAdaugat As String
        ' The prefixes select one set of quantity columns in Link_Decont_Deviz; each target column
        ' reads the column named prefix + base name, for example LDD.<prefix>Valoare.
        prefixRealizat = "LDD." & getPrefixDenumireColoanaCantitate(tipCantitateCalculDecont.Realizat)
        prefixAdaugat = "LDD." & getPrefixDenumireColoanaCantitate(tipCantitateCalculDecont.TotalAdaugat)

        'STEP 4: transferul valorilor decontate in bdp
        'UPDATE Structura
        sql = "   UPDATE S " & vbCrLf & _
              "   SET   CheltDirMaterial           = " & prefixRealizat & "CheltDirMaterial           + " & prefixAdaugat & "CheltDirMaterial           " & vbCrLf & _
              "       , CheltDirManopera           = " & prefixRealizat & "CheltDirManopera           + " & prefixAdaugat & "CheltDirManopera           " & vbCrLf & _
              "       , CheltDirUtilaj             = " & prefixRealizat & "CheltDirUtilaj             + " & prefixAdaugat & "CheltDirUtilaj             " & vbCrLf & _
              "       , CheltDirTransport          = " & prefixRealizat & "CheltDirTransport          + " & prefixAdaugat & "CheltDirTransport          " & vbCrLf & _
              "       , GreutateMateriale          = " & prefixRealizat & "GreutateMateriale          + " & prefixAdaugat & "GreutateMateriale          " & vbCrLf & _
              "       , GreutateSantier            = " & prefixRealizat & "GreutateSantier            + " & prefixAdaugat & "GreutateSantier            " & vbCrLf & _
              "       , OreManopera                = " & prefixRealizat & "OreManopera                + " & prefixAdaugat & "OreManopera                " & vbCrLf & _
              "       , ValoareMaterialBeneficiar  = " & prefixRealizat & "ValoareMaterialBeneficiar  + " & prefixAdaugat & "ValoareMaterialBeneficiar  " & vbCrLf & _
              "       , GreutateMaterialBeneficiar = " & prefixRealizat & "GreutateMaterialBeneficiar + " & prefixAdaugat & "GreutateMaterialBeneficiar " & vbCrLf & _
              "       , Valoare                    = " & prefixRealizat & "Valoare                    + " & prefixAdaugat & "Valoare                    " & vbCrLf & _
              "   FROM  Link_Decont_Deviz AS LDD " & vbCrLf & _
              "       INNER JOIN Decont AS D " & vbCrLf & _
              "           ON LDD.codDecont = D.codDecont" & vbCrLf & _
              "       INNER JOIN Structura AS S" & vbCrLf & _
              "           ON D.codStructura = S.codStructura" & vbCrLf & _
              "   WHERE LDD.codDecont IN(" & coduriDecont & ")"
        ' Structura is reached through Decont.codStructura. Each column becomes realized plus
        ' added, for example 100 realized and 20 added give 120.
        tmpO = utilDB.executeNonQuery(sql, cmm)
        'UPDATE LDD
        sql = "   UPDATE LDD " & vbCrLf & _
              "   SET   CheltDirMaterial           = " & prefixRealizat & "CheltDirMaterial           + " & prefixAdaugat & "CheltDirMaterial           " & vbCrLf & _
              "       , CheltDirManopera           = " & prefixRealizat & "CheltDirManopera           + " & prefixAdaugat & "CheltDirManopera           " & vbCrLf & _
              "       , CheltDirUtilaj             = " & prefixRealizat & "CheltDirUtilaj             + " & prefixAdaugat & "CheltDirUtilaj             " & vbCrLf & _
              "       , CheltDirTransport          = " & prefixRealizat & "CheltDirTransport          + " & prefixAdaugat & "CheltDirTransport          " & vbCrLf & _
              "       , GreutateMateriale          = " & prefixRealizat & "GreutateMateriale          + " & prefixAdaugat & "GreutateMateriale          " & vbCrLf & _
              "       , GreutateSantier            = " & prefixRealizat & "GreutateSantier            + " & prefixAdaugat & "GreutateSantier            " & vbCrLf & _
              "       , OreManopera                = " & prefixRealizat & "OreManopera                + " & prefixAdaugat & "OreManopera                " & vbCrLf & _
              "       , ValoareMaterialBeneficiar  = " & prefixRealizat & "ValoareMaterialBeneficiar  + " & prefixAdaugat & "ValoareMaterialBeneficiar  " & vbCrLf & _
              "       , GreutateMaterialBeneficiar = " & prefixRealizat & "GreutateMaterialBeneficiar + " & prefixAdaugat & "GreutateMaterialBeneficiar " & vbCrLf & _
              "       , Valoare                    = " & prefixRealizat & "Valoare                    + " & prefixAdaugat & "Valoare                    " & vbCrLf & _
              "   FROM  Link_Decont_Deviz AS LDD" & vbCrLf & _
              "   WHERE LDD.codDecont IN(" & coduriDecont & ")"
        ' The link row's own base columns get the same realized plus added sums, so
        ' Link_Decont_Deviz and Structura hold matching totals for these deconturi.
        tmpO = utilDB.executeNonQuery(sql, cmm)

    End Sub

End Class
