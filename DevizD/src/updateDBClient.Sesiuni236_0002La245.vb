' Runs one slice of the client database upgrade chain as schema changes and data fixes against the
' database reached through the class's shared command _cmm. Each sesiunea_X____Y function takes a
' version label such as "237.0003", runs the single step tied to that label, moves to the next
' label and calls itself again. This continues until the label equals the session's final version,
' which is returned. An unknown label throws, so steps must be kept in their order and labels must
' match exactly. Step subs build SQL text and send it through executeNonQuery; several store the
' returned count in the shared field _NrLiniiAfectate, and only the insert-if-missing checks read
' it back. Option Compare Text makes string comparisons here, including the Select Case version
' matching, case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Text.RegularExpressions
Imports Utilitare

Partial Public Class updateDBClient

    '23 octombrie 2008 (Sesiunea 236)
    Private Sub sesiunea_236_0002____236_0003_Mihai_ModificTabelaGrupeMateriale()
        ' Adds two nullable text columns to GrupeMateriale and then fills them per material group;
        ' the ALTER must run first, because the UPDATE statements below name these columns and
        ' would fail without them.
        Dim strSql As String

        strSql = "ALTER TABLE GrupeMateriale ADD " & _
            "     DenumireTransportArticulat VARCHAR(255) NULL, " & _
            "     DenumireGrupaArticulat VARCHAR(255) NULL "
        _NrLiniiAfectate = executeNonQuery(strSql)
         
        ' All 22 UPDATE statements for group codes 1 through 22 go to the server as one
        ' semicolon-separated batch in a single call. Each sets codEx plus the two new columns.
        ' Only groups 8, 13 and 17 also overwrite DenumireTransport. A code with no matching row
        ' is simply left out, with no error, so missing rows are not created here.
        strSql = "UPDATE GrupeMateriale SET codEx='TRA06A_', DenumireTransportArticulat='autobetoniera', " & _
            "                         DenumireGrupaArticulat='betonului-mortarului'   " & _
            "                                                                     " & vbCrLf & _
            "WHERE codGrupaMateriale=1 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='cimentului si prefabricatelor'                                                               " & vbCrLf & _
            "WHERE codGrupaMateriale=2 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='confectiilor metalice'                                                                       " & vbCrLf & _
            "WHERE codGrupaMateriale=3 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='instalatiilor'                                                                               " & vbCrLf & _
            "WHERE codGrupaMateriale=4 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='lemnelor si confectiilor din lemn'                                                           " & vbCrLf & _
            "WHERE codGrupaMateriale=5 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA01A_', DenumireTransportArticulat='autobasculanta', " & _
            "                        DenumireGrupaArticulat='materialelor si semifabricatelor'                                                            " & vbCrLf & _
            "WHERE codGrupaMateriale=6 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocamionul', " & _
            "                          DenumireGrupaArticulat='materialelor si semifabricatelor'                                                            " & vbCrLf & _
            "WHERE codGrupaMateriale=7 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA04A_', DenumireTransportArticulat='autoremorchere-remorci treiler sub 20T', " & _
            "DenumireGrupaArticulat='materialelor si semifabricatelor',DenumireTransport='Autoremorchere-remorci treiler sub 20T' " & vbCrLf & _
            "WHERE codGrupaMateriale=8 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA03A_', DenumireTransportArticulat='autotractorul pe pneuri cu remorca', " & _
            "    DenumireGrupaArticulat='materialelor si semifabricatelor'                                                            " & vbCrLf & _
            "WHERE codGrupaMateriale=9; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA05A_', DenumireTransportArticulat='autovehicule speciale', " & _
            "                 DenumireGrupaArticulat='materialelor si semifabricatelor'                                                            " & vbCrLf & _
            "WHERE codGrupaMateriale=10 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA01A_', DenumireTransportArticulat='autobasculanta', " & _
            "                        DenumireGrupaArticulat='materialelor de constructii'                                                                 " & vbCrLf & _
            "WHERE codGrupaMateriale=11 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='materialelor de constructii'                                                                 " & vbCrLf & _
            "WHERE codGrupaMateriale=12 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA04B_', DenumireTransportArticulat='autoremorchere-remorci treiler peste 20T'," & _
            "DenumireGrupaArticulat='materialelor de constructii',  DenumireTransport='Autoremorchere-remorci treiler peste 20T' " & vbCrLf & _
            "WHERE codGrupaMateriale=13 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='materialelor de instalatii'                                                                  " & vbCrLf & _
            "WHERE codGrupaMateriale=14 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_P', DenumireTransportArticulat='autocamionul', " & _
            "                        DenumireGrupaArticulat='materialelor usoare'                                                                         " & vbCrLf & _
            "WHERE codGrupaMateriale=15 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA01A_', DenumireTransportArticulat='autobasculanta', " & _
            "                        DenumireGrupaArticulat='pamântului sau molozului'                                                                    " & vbCrLf & _
            "WHERE codGrupaMateriale=16 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA04A_', DenumireTransportArticulat='remorci treiler', " & _
            "                       DenumireGrupaArticulat='prefabricatelor din beton'  , DenumireTransport='Remorca treiler'                            " & vbCrLf & _
            "WHERE codGrupaMateriale=17 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='profilelor si tevilor din metal'                                                             " & vbCrLf & _
            "WHERE codGrupaMateriale=18 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA05A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='resurselor energetice'                                                                  " & vbCrLf & _
            "WHERE codGrupaMateriale=19 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='varului si bitumului'                                                                  " & vbCrLf & _
            "WHERE codGrupaMateriale=20 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='vopselurilor si lacurilor'                                                             " & vbCrLf & _
            "WHERE codGrupaMateriale=21 ; " & vbCrLf & _
            "UPDATE GrupeMateriale SET codEx='TRA02A_', DenumireTransportArticulat='autocarosata', " & _
            "                          DenumireGrupaArticulat='altor materiale de constructii'                                                        " & vbCrLf & _
            "WHERE codGrupaMateriale=22 ; "
        ' The count from this batch is stored, but it is not checked; only the single-row updates
        ' for groups 23 and 24 below act on the returned count.
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Groups 23 and 24 use update-then-insert. The UPDATE runs alone so that its affected-row
        ' count reflects only this one code, and the insert below fires only when that count is
        ' zero.
        strSql = "UPDATE GrupeMateriale SET codEx='TRA01A_P', DenumireTransportArticulat='autobasculanta'," & _
            "DenumireGrupaArticulat='pamântului din sapaturi'                                                        " & vbCrLf & _
            "WHERE codGrupaMateriale=23 ; "
        _NrLiniiAfectate = executeNonQuery(strSql)


        ' A count of 0 means no row with codGrupaMateriale=23 existed, so a complete row is
        ' inserted. An existing row gives 1 and skips the insert, which keeps repeated runs from
        ' adding a duplicate 23.
        If Optim.getIntegerValue(_NrLiniiAfectate) = 0 Then
            ' A freshly inserted row has no earlier values, so it also supplies DenumireTransport
            ' and DenumireGrupa, which the UPDATE path leaves untouched.
            strSql = " INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireTransportArticulat,DenumireGrupa,DenumireGrupaArticulat) " & _
                     " " & vbCrLf & " VALUES ( 23,'TRA01A_P','Autobasculanta','autobasculanta','Pamânt din sapaturi','pamântului din sapaturi');"
            _NrLiniiAfectate = executeNonQuery(strSql)
        End If


        ' Same update-then-insert pattern as group 23, applied to group code 24 with the same
        ' codEx and transport name.
        strSql = "UPDATE GrupeMateriale SET codEx='TRA01A_P', DenumireTransportArticulat='autobasculanta'," & _
            "DenumireGrupaArticulat='molozului din demolari'  " & vbCrLf & _
            "WHERE codGrupaMateriale=24 ; "
        _NrLiniiAfectate = executeNonQuery(strSql)

        ' Zero affected rows for code 24 leads to the insert below; one affected row means the
        ' UPDATE already did the work.
        If Optim.getIntegerValue(_NrLiniiAfectate) = 0 Then
            strSql = " INSERT INTO GrupeMateriale (codGrupaMateriale,codEx,DenumireTransport,DenumireTransportArticulat,DenumireGrupa,DenumireGrupaArticulat) " & _
                     " " & vbCrLf & " VALUES ( 24,'TRA01A_P','Autobasculanta','autobasculanta','Moloz din demolari','molozului din demolari');"
            _NrLiniiAfectate = executeNonQuery(strSql)
        End If

    End Sub
  
    '24 octombrie 2008 (Sesiunea 236)
    Private Sub sesiunea_236_0003____236_0004_Mihai_StergC4Rot_C5Rot()
        ' Deletes child rows before parent rows: first the dependency rows, then the report option
        ' rows, then the Fisier rows for file codes 54 and 55. With foreign keys on codFisier, the
        ' reverse order would be rejected while referencing rows still exist. All three statements
        ' are sent as one batch.
        Dim strSql As String = "DELETE FROM DependenteSablonOptiuniRaportare WHERE codFisier=54 OR codFisier=55;" & _
                                "DELETE FROM SablonOptiuniRaportare           WHERE codFisier=54 OR codFisier=55;" & _
                                "DELETE FROM Fisier                           WHERE codFisier=54 OR codFisier=55;"


        _NrLiniiAfectate = executeNonQuery(strSql)
    End Sub

    ''' <summary>
    ''' Adds a nullable per-estimate article counter to three tables, fills it for Structura and
    ''' Deviz from the link table, then registers two new files and attaches them.
    ''' </summary>
    Private Sub sesiunea_236_0004____236_0005_Ion_AddColoanaContorArticoleDevizAddFisierF4F5AM()

        ' The column is also added to Link_Decont_Deviz, but this step does not fill it; only
        ' Structura and Deviz are populated below.
        Dim strSql = "ALTER TABLE Structura ADD NrArticoleDeviz INTEGER NULL"
        executeNonQuery(strSql)
        strSql = "ALTER TABLE Deviz ADD NrArticoleDeviz INTEGER NULL"
        executeNonQuery(strSql)
        strSql = "ALTER TABLE Link_Decont_Deviz ADD NrArticoleDeviz INTEGER NULL"
        executeNonQuery(strSql)

        ' SELECT INTO creates a working table with one row per codDeviz. NR is the number of
        ' Link_Deviz_GrupResursa rows for that deviz, and codStructura comes from the joined Deviz
        ' row. Example: deviz 7 in structure 3 with five link rows gives (7, 5, 3). Links whose
        ' codDeviz has no Deviz row are dropped by the inner join. The statement fails if the
        ' table already exists.
        strSql = _
            "SELECT    L.codDeviz AS codDeviz, COUNT(L.codDeviz) as NR, D.codStructura AS codStructura" & vbCrLf & _
            "INTO tmp_NrArticoleInDeviz FROM Link_Deviz_GrupResursa AS L " & vbCrLf & _
            "                           INNER JOIN Deviz AS D ON L.codDeviz=D.codDeviz " & vbCrLf & _
            "GROUP BY L.codDeviz, D.codStructura "
        executeNonQuery(strSql)

        ' Copies NR onto Structura through the working table, matching on codStructura. Structures
        ' with no counted deviz keep NULL rather than 0, because the inner join never reaches
        ' them.
        strSql = "UPDATE Structura " & vbCrLf & _
            "       SET NrArticoleDeviz=t.NR " & vbCrLf & _
            "FROM Structura as S " & vbCrLf & _
            "       INNER JOIN tmp_NrArticoleInDeviz AS t " & vbCrLf & _
            "       ON t.codStructura=S.codStructura"
        executeNonQuery(strSql)
        ' Copies NR onto each Deviz matched by codDeviz. A deviz with no link rows has no
        ' working-table row, so it stays NULL.
        strSql = "UPDATE Deviz " & vbCrLf & _
                "       SET NrArticoleDeviz=t.NR " & vbCrLf & _
                " FROM Deviz AS D INNER JOIN tmp_NrArticoleInDeviz AS t " & vbCrLf & _
                "           ON t.codDeviz=D.codDeviz"
        executeNonQuery(strSql)

        ' Dropping the working table is wrapped so that a SqlException during cleanup does not
        ' abort the step after the counts are written. Any other exception type still propagates.
        Try
            executeNonQuery("DROP TABLE tmp_NrArticoleInDeviz")
        Catch ex As SqlClient.SqlException

        End Try

        ' Each new file is first created with its code, short code and titles, and then attached
        ' by the same code to 1008 under the Antemasuratoare collection type. Files 56 and 57
        ' follow the identical two-call sequence.
        AdaugareFisierNou(56, "F4", "Lista cu cantitatile de utilaje si echipamente tehnologice, inclusiv dotari", "LISTA cu cantitatile de utilaje si echipamente tehnologice, inclusiv dotari", 56)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(56, 1008, 1008, enum_tipuriColectii.Antemasuratoare, True)

        AdaugareFisierNou(57, "F5", "Fisa Tehnica", "Fisa Tehnica", 57)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(57, 1008, 1008, enum_tipuriColectii.Antemasuratoare, True)

    End Sub
    ''' <summary>
    ''' The nested loops attach files 10 and 11 to every code from 1401 to 1405, passing the same
    ''' value as both structure arguments, under Lucrari_de_executii. That makes 2 × 5 = 10 attach
    ''' calls in total.
    ''' </summary>
    Private Sub sesiunea_236_0005____236_0006_Gaby_AdaugRapoarteDecontInvestitie()
        Dim i As Long
        Dim j As Long
        i = 10
        While i <= 11
            j = 1401
            While j <= 1405
                AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(i, j, j, enum_tipuriColectii.Lucrari_de_executii, True)
                j = j + 1
            End While
            i = i + 1
        End While
    End Sub

#Region "Sesiunea 237"
    ''' <summary>
    ''' Session 237 dispatcher. Example: called with "237.0005", it runs the flag recomputation and
    ''' recurses with "237.0006", runs the delete step, recurses with "237.0007", moves to "238"
    ''' with no work, and returns "238". Recursion depth is bounded by the number of labels, because
    ''' each call moves strictly forward.
    ''' </summary>
    Private Function sesiunea_237____238(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "237"
                sesiunea_237_0000____237_0001_Gaby_AdaugareColoaneStruturaStatisticiDecont()
                versiuneNoua = "237.0001"

            Case "237.0001"
                sesiunea_237_0001____237_0002_Gaby_InitializareColoaneStruturaStatisticiDecont()
                versiuneNoua = "237.0002"

            Case "237.0002"
                sesiunea_237_0002____237_0003_Gaby_InitializareColoaneStruturaStatisticiDecont()
                versiuneNoua = "237.0003"

            Case "237.0003"
                sesiunea_237_0003____237_0004_Claudiu_Adaugare_Trei_Colectii_Garneto()
                versiuneNoua = "237.0004"

            Case "237.0004"
                sesiunea_237_0004____237_0005_Gaby_AdaugDeconturiInvestitieLipsa()
                versiuneNoua = "237.0005"

            Case "237.0005"
                sesiunea_237_0005____237_0006_Gaby_InitializareColoaneStruturaStatisticiDecont()
                versiuneNoua = "237.0006"

            Case "237.0006"
                sesiunea_237_0006____237_0007_Claudiu_Stergere_Trei_Colectii_Garneto()
                versiuneNoua = "237.0007"

            Case "237.0007"
                ' The last sub-step label advances to the session's end version without running
                ' anything.
                versiuneNoua = "238"

            Case "238"
                ' The end version returns itself, which stops the recursion; calling with "238"
                ' directly does nothing.
                Return versiuneVeche

            Case Else
                ' Any label outside this chain, including an earlier session's label, stops the
                ' upgrade with an "unknown update step" error instead of skipping ahead.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_237____238(versiuneNoua))
    End Function

    ''' <summary>
    ''' Adds three nullable bit flag columns to Structura through the shared helper, which takes the
    ''' column definition text as it would appear after ADD.
    ''' </summary>
    Private Sub sesiunea_237_0000____237_0001_Gaby_AdaugareColoaneStruturaStatisticiDecont()
        AdaugareColoana_Structura("Flag_NCS Bit NULL")
        AdaugareColoana_Structura("Flag_Realizat Bit NULL")
        AdaugareColoana_Structura("Flag_Renuntat Bit NULL")
    End Sub

    Private Sub sesiunea_237_0001____237_0002_Gaby_InitializareColoaneStruturaStatisticiDecont()
        ' The same recomputation runs again at 237.0005, so a full pass through this session sets
        ' the flags twice, the second time after missing settlements have been added at 237.0004.
        utilCalculDecontDeviz.SeteazaFlagDecont_PrezentaCantitatiDecontate(_cmm, "")
    End Sub

    Private Sub sesiunea_237_0002____237_0003_Gaby_InitializareColoaneStruturaStatisticiDecont()
        ' The generated SQL for Resursa and for ResursaDecont runs before SetareGrupeMateriale, so
        ' the filling routine finds the material-group columns already present in both tables.
        executeNonQuery(getSqlsColoaneGrupeMateriale____237_0002("Resursa"))
        executeNonQuery(getSqlsColoaneGrupeMateriale____237_0002("ResursaDecont"))
        utilEdDev.SetareGrupeMaterialeDinSurse(_cmm, "")
    End Sub

    Private Sub sesiunea_237_0003____237_0004_Claudiu_Adaugare_Trei_Colectii_Garneto()
        ' All three structures are created on the connection and transaction of _cmm, so they
        ' commit or roll back together with the rest of the upgrade. Each new code is then passed
        ' to updateCodStructura paired with 50, 51 and 52, the same codes the later delete step
        ' removes.
        Dim codStructura_Antemasuratoare_Garneto As Long = UtilInv.AddStructuraNoua(0, 1, "Antemasuratoare Garneto", False, _cmm.Connection, _cmm.Transaction, 8, False, Today)
        Dim codStructura_Oferte_Garneto As Long = UtilInv.AddStructuraNoua(0, 1, "Oferte Garneto", False, _cmm.Connection, _cmm.Transaction, 1, False, Today)
        Dim codStructura_Contracte_Garneto As Long = UtilInv.AddStructuraNoua(0, 1, "Contracte Garneto", False, _cmm.Connection, _cmm.Transaction, 4, False, Today)

        updateCodStructura(50, codStructura_Antemasuratoare_Garneto)
        updateCodStructura(51, codStructura_Oferte_Garneto)
        updateCodStructura(52, codStructura_Contracte_Garneto)

        ' Both the user name and the password go through Utilizatori.criptare before being
        ' concatenated into the INSERT, so the table receives the transformed values rather than
        ' the raw text.
        Dim strSql As String = _
            "INSERT INTO Utilizatori" & vbCrLf & _
            "                      ([User], Parola)" & vbCrLf & _
            "VALUES     ('" & Utilizatori.criptare("Garneto") & _
                    "','" & Utilizatori.criptare("PAROLA_PLACEHOLDER") & _
                    "')"
        executeNonQuery(strSql)
    End Sub

    Private Sub sesiunea_237_0004____237_0005_Gaby_AdaugDeconturiInvestitieLipsa()
        ' Delegates to the decont helper, which works through the shared command _cmm to add the
        ' missing payment situations for existing settlements.
        utilCalculDecontDeviz_0.AdaugareSituatiiPlataLipsaPentruDeconturi(_cmm)
    End Sub

    Private Sub sesiunea_237_0005____237_0006_Gaby_InitializareColoaneStruturaStatisticiDecont()
        utilCalculDecontDeviz.SeteazaFlagDecont_PrezentaCantitatiDecontate(_cmm, "")
    End Sub

    Private Sub sesiunea_237_0006____237_0007_Claudiu_Stergere_Trei_Colectii_Garneto()
        ' Removes Structura rows 50, 51 and 52 by fixed code. The same sub is reused by the
        ' session 244 delete step.
        Dim strSql As String = "DELETE FROM Structura " & _
                               "WHERE codStructura IN (50, 51, 52)"
        executeNonQuery(strSql)
    End Sub
#End Region

#Region "Sesiunea 238"
    ''' <summary>
    ''' Session 238 has no work of its own. It only moves "238" to "239", and "239" ends the
    ''' recursion.
    ''' </summary>
    Private Function sesiunea_238____239(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "238"
                versiuneNoua = "239"

            Case "239"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_238____239(versiuneNoua))
    End Function

#End Region

#Region "Sesiunea 239"
    ''' <summary>
    ''' Same no-work pattern: "239" advances to "240", and "240" is returned as the final version.
    ''' </summary>
    Private Function sesiunea_239____240(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "239"
                versiuneNoua = "240"

            Case "240"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_239____240(versiuneNoua))
    End Function

#End Region

#Region "Sesiunea 240"
    ''' <summary>
    ''' "240" becomes "241" with no database change, and "241" returns itself.
    ''' </summary>
    Private Function sesiunea_240____241(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "240"
                versiuneNoua = "241"

            Case "241"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_240____241(versiuneNoua))
    End Function
#End Region

#Region "Sesiunea 241"
    ''' <summary>
    ''' Label-only step from "241" to "242", with the same unknown-label error as the other
    ''' dispatchers.
    ''' </summary>
    Private Function sesiunea_241____242(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "241"
                versiuneNoua = "242"

            Case "242"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_241____242(versiuneNoua))
    End Function

#End Region

#Region "Sesiunea242 (REPARATIE)"
    ''' <summary>
    ''' This session also changes nothing in the database; "242" advances to "243", and "243" is
    ''' terminal.
    ''' </summary>
    Private Function sesiunea_242____243(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "242"
                versiuneNoua = "243"
            Case "243"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return (sesiunea_242____243(versiuneNoua))
    End Function

#End Region

#Region "Sesiunea243"
    ''' <summary>
    ''' Session 243 runs two steps in order, widening the text columns and then replacing a stored
    ''' procedure, before it reaches "244".
    ''' </summary>
    Private Function sesiunea_243____244(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String

        Select Case versiuneVeche
            Case "243"
                sesiunea_243_0000____243_0001_Mihai_ModificTipDenumireEchipamente_FiseTehnice()
                versiuneNoua = "243.0001"

            Case "243.0001"
                sesiunea_243_0001____243_0002_Mihai_ModificareOProceduraStocata()
                versiuneNoua = "243.0002"

            Case "243.0002"
                versiuneNoua = "244"

            Case "244"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_243____244(versiuneNoua))
    End Function

    '22 decembrie 2008 (Sesiunea 243)
    Private Sub sesiunea_243_0000____243_0001_Mihai_ModificTipDenumireEchipamente_FiseTehnice()
        ' Widens Echipamente.Denumire first. It then sends one batch per table: 18 columns in
        ' Echipament, the same 18 in EchipamentDecont, and 16 in FisaTehnica, which has no
        ' DenumireFisa or NotaSubsol. Every listed column becomes nvarchar(max).
        Dim strSql As String = ""
        strSql = "ALTER TABLE Echipamente ALTER COLUMN Denumire nvarchar(MAX)"
        executeNonQuery(strSql)

        strSql = "ALTER TABLE Echipament ALTER COLUMN Alte                   nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN AltePr                 nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ConditiiG              nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ConditiiGPr            nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ConditiiS              nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ConditiiSPr            nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN Denumire               nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN DenumireFisa           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN Parametrii             nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ParametriiPr           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN Specificatii           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN SpecificatiiPr         nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN NotaSubsol             nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ConditiiGProducator    nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ConditiiSProducator    nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN ParametriiProducator   nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN SpecificatiiProducator nvarchar(max);" & vbCrLf & _
        "ALTER TABLE Echipament ALTER COLUMN AlteProducator         nvarchar(max);"
        executeNonQuery(strSql)

        strSql = "ALTER TABLE EchipamentDecont ALTER COLUMN Alte                   nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN AltePr                 nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ConditiiG              nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ConditiiGPr            nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ConditiiS              nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ConditiiSPr            nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN Denumire               nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN DenumireFisa           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN Parametrii             nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ParametriiPr           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN Specificatii           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN SpecificatiiPr         nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN NotaSubsol             nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ConditiiGProducator    nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ConditiiSProducator    nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN ParametriiProducator   nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN SpecificatiiProducator nvarchar(max);" & vbCrLf & _
        "ALTER TABLE EchipamentDecont ALTER COLUMN AlteProducator         nvarchar(max);"
        executeNonQuery(strSql)

        strSql = "ALTER TABLE FisaTehnica ALTER COLUMN Alte                   nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN AltePr                 nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ConditiiG              nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ConditiiGPr            nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ConditiiS              nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ConditiiSPr            nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN Denumire               nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN Parametrii             nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ParametriiPr           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN Specificatii           nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN SpecificatiiPr         nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ConditiiGProducator    nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ConditiiSProducator    nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN ParametriiProducator   nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN SpecificatiiProducator nvarchar(max);" & vbCrLf & _
        "ALTER TABLE FisaTehnica ALTER COLUMN AlteProducator         nvarchar(max);"
        executeNonQuery(strSql)


    End Sub


    '23 decembrie 2008 (Sesiunea 243)
    Private Sub sesiunea_243_0001____243_0002_Mihai_ModificareOProceduraStocata()
        ' The SQL text comes from clsProceduriStocateStringuri for index 54 and is sent unchanged,
        ' so the change it makes to the procedure is defined entirely by that string.
        Dim clsCls As New clsProceduriStocateStringuri
        Dim strSql As String
        strSql = clsCls.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(54)
        executeNonQuery(strSql)
    End Sub
#End Region

#Region "Sesiunea244"
    ''' <summary>
    ''' Session 244 re-creates the three structures and then deletes them again, in this order,
    ''' before advancing to "245".
    ''' </summary>
    Private Function sesiunea_244____245(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "244"
                sesiunea_244_0000____244_0001_Claudiu_Adaugare_Trei_Colectii_Garneto()
                versiuneNoua = "244.0001"

            Case "244.0001"
                sesiunea_244_0001____244_0002_Claudiu_Stergere_Trei_Colectii_Garneto()
                versiuneNoua = "244.0002"

            Case "244.0002"
                versiuneNoua = "245"

            Case "245"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_244____245(versiuneNoua))
    End Function

    ''' <summary>
    ''' Creates the structures exactly as in session 237. Instead of inserting a user, it then
    ''' writes codUtilizator on rows 50 through 52.
    ''' </summary>
    Private Sub sesiunea_244_0000____244_0001_Claudiu_Adaugare_Trei_Colectii_Garneto()
        Dim codStructura_Antemasuratoare_Garneto As Long = UtilInv.AddStructuraNoua(0, 1, "Antemasuratoare Garneto", False, _cmm.Connection, _cmm.Transaction, 8, False, Today)
        Dim codStructura_Oferte_Garneto As Long = UtilInv.AddStructuraNoua(0, 1, "Oferte Garneto", False, _cmm.Connection, _cmm.Transaction, 1, False, Today)
        Dim codStructura_Contracte_Garneto As Long = UtilInv.AddStructuraNoua(0, 1, "Contracte Garneto", False, _cmm.Connection, _cmm.Transaction, 4, False, Today)

        updateCodStructura(50, codStructura_Antemasuratoare_Garneto)
        updateCodStructura(51, codStructura_Oferte_Garneto)
        updateCodStructura(52, codStructura_Contracte_Garneto)

        ' The LEFT JOIN with the IS NULL filter keeps only users with no row in
        ' GrupuriSecuritateAtribuite. That result is cross joined with Structura and limited to
        ' codes 50, 51 and 52. If every user has at least one group, no row qualifies and
        ' codUtilizator is left unchanged.
        Dim strSql As String = _
            "UPDATE    Structura" & vbCrLf & _
            "SET              codUtilizator = Utilizatori.Id" & vbCrLf & _
            "FROM         Utilizatori LEFT OUTER JOIN" & vbCrLf & _
            "                      GrupuriSecuritateAtribuite ON Utilizatori.Id = GrupuriSecuritateAtribuite.IdUtilizator CROSS JOIN" & vbCrLf & _
            "                      Structura" & vbCrLf & _
            "WHERE     (GrupuriSecuritateAtribuite.ID IS NULL) AND (Structura.codStructura IN (50,51,52))"
        executeNonQuery(strSql)
    End Sub

    Private Sub sesiunea_244_0001____244_0002_Claudiu_Stergere_Trei_Colectii_Garneto()
        ' Reuses the session 237 delete sub, so both sessions remove the same fixed codes 50, 51
        ' and 52.
        sesiunea_237_0006____237_0007_Claudiu_Stergere_Trei_Colectii_Garneto()
    End Sub
#End Region

#Region "Sesiunea 245"
    ''' <summary>
    ''' Session 245 is label-only: "245" advances to "246", and "246" is returned, which ends the
    ''' chain shown here.
    ''' </summary>
    Private Function sesiunea_245____246(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "245"
                versiuneNoua = "246"

            Case "246"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

        Return (sesiunea_245____246(versiuneNoua))
    End Function


#End Region

End Class
