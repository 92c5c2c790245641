' Upgrades a client database's schema and data step by step, from version 150 up to 169. Each
' sesiunea_X____Y function takes the current version string, runs the step for it, picks the next
' version and calls itself again until it reaches its target, which it returns. An unknown version
' throws. Step subs send raw T-SQL through executeNonQuery and keep the returned value in the
' shared field _NrLiniiAfectate, where each call overwrites the last. The order of steps matters:
' constraints are dropped before their tables, and parent tables are created before the foreign
' keys that reference them. Option Compare Text makes the Select Case version matches
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient


Partial Public Class updateDBClient
   
    ''' <summary>
    ''' 150_0000->150_0001
    ''' </summary>
    Private Sub sesiunea_150_0000____150_0001_Melrerix_CorectareNiveluriRecapitulatie()

        ' SELECT INTO creates a real table, not a temporary one, and it fails if tmpRecapitulatii
        ' already exists. So if an earlier run stopped before the DROP, this step fails until that
        ' table is removed. The HAVING clause keeps only recapitulations whose lowest Indici level
        ' is 0. Those whose levels already start at 1 or higher are not selected.
        Dim strSQL As String = "SELECT     Recapitulatie.codRecapitulatie, Recapitulatie.codDeviz" & vbCrLf & _
                                "INTO            tmpRecapitulatii" & vbCrLf & _
                                "FROM         Indici INNER JOIN" & vbCrLf & _
                                "                      Recapitulatie ON Indici.codRecapitulatie = Recapitulatie.codRecapitulatie AND Indici.codDeviz = Recapitulatie.codDeviz" & vbCrLf & _
                                "GROUP BY Recapitulatie.codRecapitulatie, Recapitulatie.codDeviz" & vbCrLf & _
                                "HAVING      (MIN(Indici.Nivel) = 0)"
        ' The table must be filled before the UPDATE below joins to it. It holds one row per
        ' (codRecapitulatie, codDeviz) pair because of the GROUP BY.
        executeNonQuery(strSQL)

        ' Shifts every Indici row of each selected recapitulation up one level, not just the rows
        ' at level 0. This keeps the relative depth. For example, levels 0, 1 and 2 become 1, 2
        ' and 3, so the lowest level is now 1.
        strSQL = "UPDATE    Indici" & vbCrLf & _
                 "SET              Nivel = Indici.Nivel + 1" & vbCrLf & _
                 "FROM         tmpRecapitulatii INNER JOIN" & vbCrLf & _
                 "                      Indici ON tmpRecapitulatii.codDeviz = Indici.codDeviz AND tmpRecapitulatii.codRecapitulatie = Indici.codRecapitulatie"
        executeNonQuery(strSQL)

        ' Dropping the work table lets the SELECT INTO above run again without a name clash.
        strSQL = "DROP TABLE tmpRecapitulatii"
        executeNonQuery(strSQL)

    End Sub
   
    Private Sub sesiunea_LansareVersiune151()
    End Sub
    ''' <summary>
    ''' Walks from 151 to 152 by recursion. "151" runs the release marker, then calls itself with
    ''' "152". "152" is the target and is returned unchanged. Any other string throws.
    ''' </summary>
    Private Function sesiunea_151____152(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
        ' Pasi de actualizare secventiali
        'NU ZICE NIMIC cand lansaz versiunea noua !!!! faci cod
            Case "151"
                ' sesiunea_LansareVersiune152 has an empty body, so this step changes nothing in
                ' the database. It only moves the version forward.
                sesiunea_LansareVersiune152()
                versiuneNoua = "152"

            Case "152"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        ' This is reached only from cases that assign versiuneNoua. The returning and throwing
        ' cases never get here, so the recursion always ends at "152".
        Return sesiunea_151____152(versiuneNoua)
    End Function

    Private Sub sesiunea_LansareVersiune152()
    End Sub
    ''' <summary>
    ''' Works the same way as sesiunea_151____152, for the range 152 to 153. "153" is returned as
    ''' is, and any other value throws.
    ''' </summary>
    Private Function sesiunea_152____153(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
        ' Pasi de actualizare secventiali
        'NU ZICE NIMIC cand lansaz versiunea noua !!!! faci cod
            Case "152"
                sesiunea_LansareVersiune153()
                versiuneNoua = "153"

            Case "153"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_152____153(versiuneNoua)
    End Function

    Private Sub sesiunea_LansareVersiune153()
    End Sub

    ''' <summary>
    ''' Runs three data steps and then the release marker. It can start at any sub-version. For
    ''' example, "153.0002" runs only the TVA step and the marker, then returns "154". "153" runs
    ''' all three steps.
    ''' </summary>
    Private Function sesiunea_153____154(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
        ' Pasi de actualizare secventiali
        'NU ZICE NIMIC cand lansaz versiunea noua !!!! faci cod
            Case "153"
                ' This first step must run at 153 exactly. The string "153.0001" that follows it
                ' is the only key for the next case.
                sesiunea_153_0000____153_0001_Garvaza_CorectezGreutateMateriale()
                versiuneNoua = "153.0001"
            Case "153.0001"
                sesiunea_153_0001____153_0002_Garvaza_OptiuneRap_DO()
                versiuneNoua = "153.0002"
            Case "153.0002"
                sesiunea_153_0002____153_0003_Garvaza_setTVAdefaul24()
                versiuneNoua = "153.0003"
            Case "153.0003"
                sesiunea_LansareVersiune154()
                versiuneNoua = "154"

            Case "154"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_153____154(versiuneNoua)
    End Function

    Private Sub sesiunea_153_0000____153_0001_Garvaza_CorectezGreutateMateriale()
        ' Sets Greutate to 1000 only for materials whose unit is t, to or tone. The Greutate<>1000
        ' test skips rows that are already correct. Rows with a NULL Greutate are not matched,
        ' because NULL<>1000 is not true in SQL.
        Dim strSQL As String = "UPDATE MaterialTehnologic SET Greutate=1000 WHERE (UM='t' OR UM='to' OR UM='tone') AND Greutate<>1000"
        executeNonQuery(strSQL)
    End Sub

    Private Sub sesiunea_153_0001____153_0002_Garvaza_OptiuneRap_DO()
        ' Builds three INSERT statements in one batch for codFisier 12. Each uses level 100 as
        ' both maximum and minimum, and Vizibil 'true'. The only difference between them is the
        ' TipColectie value, taken from Coloane.Manopera, Coloane.Echipamente and
        ' Coloane.TransportAchizitii.
        Dim SQL As String = " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                                        " VALUES(12, " & 100 & " ," & 100 & " , " & Coloane.Manopera & " , '" & "true" & "');" & vbCrLf & _
                                        " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                                        " VALUES(12, " & 100 & " ," & 100 & " , " & Coloane.Echipamente & " , '" & "true" & "');" & vbCrLf & _
                                        " INSERT INTO FisierVizivbilitate (codFisier, NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil)" & vbCrLf & _
                                        " VALUES(12, " & 100 & " ," & 100 & " , " & Coloane.TransportAchizitii & " , '" & "true" & "');"
        executeNonQuery(sql)
        ' Gives file 12 the same structure links that file 13 has, by copying every
        ' Link_Structura_Fisier row of codFisier 13 with 12 put in its place. If this step runs
        ' twice, the copy is made again.
        Sql = " INSERT INTO Link_Structura_Fisier (codFisier, codStructura)" & vbCrLf & _
                                            " SELECT  12 As codFisier, codStructura FROM Link_Structura_Fisier WHERE codFisier=13"
        executeNonQuery(Sql)
    End Sub

    Private Sub sesiunea_153_0002____153_0003_Garvaza_setTVAdefaul24()
        ' Overwrites TVA with 24 on every level-1 Structura row with TipColectie 1. Values that
        ' were set before are replaced as well.
        Dim strSQL As String = "UPDATE Structura SET TVA=24 WHERE Nivel=1 AND TipColectie=1 "
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub

    Private Sub sesiunea_LansareVersiune154()
    End Sub

    ''' <summary>
    ''' Only 154 does real work. 154.0001, 155 and 156 just move the version on. So "154" returns
    ''' "157" after one data step, and "155" returns "157" after none.
    ''' </summary>
    Private Function sesiunea_154____157(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
        ' Pasi de actualizare secventiali
        'NU ZICE NIMIC cand lansaz versiunea noua !!!! faci cod
            Case "154"
                ' Runs sesiunea_142_0001____142_0002_Melrerix_CorectarePreturiMaterialePretFix as
                ' the only data change between 154 and 154.0001.
                sesiunea_142_0001____142_0002_Melrerix_CorectarePreturiMaterialePretFix()
                versiuneNoua = "154.0001"

            Case "154.0001"
                versiuneNoua = "155"

            Case "155"
                versiuneNoua = "156"

            Case "156"
                versiuneNoua = "157"

            Case "157"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_154____157(versiuneNoua)
    End Function

    ''' <summary>
    ''' Applies ten steps for the comparison feature, then the release marker. The order matters.
    ''' Old comparison tables are dropped (0000, 0001) and then recreated with new layouts (0002).
    ''' EchivalenteArticoleDeviz is added (0003) and later dropped (0007), then replaced by a
    ''' narrower table (0008).
    ''' </summary>
    Private Function sesiunea_157____158(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
        ' Pasi de actualizare secventiali
        'NU ZICE NIMIC cand lansaz versiunea noua !!!! faci cod
            Case "157"
                ' Drops ComparativInvestitii and RaportComparativ together with their foreign keys
                ' to Structura. Each foreign key is removed before its table is dropped.
                sesiunea_157_0000____157_0001_Dalrovio_StergTabeleleComparativExistente()
                versiuneNoua = "157.0001"
            Case "157.0001"
                sesiunea_157_0001____157_0002_Dalrovio_StergTabeleleComparativExistente()
                versiuneNoua = "157.0002"
            Case "157.0002"
                ' This step can only follow 157.0001. It recreates
                ' ComparativInvestitiiParticularizari, and CREATE TABLE fails while a table of
                ' that name still exists.
                sesiunea_157_0002____157_0003_Dalrovio_RecreezTabeleComparativSterseAnterior()
                versiuneNoua = "157.0003"
            Case "157.0003"
                sesiunea_157_0003____157_0004_Dalrovio_AdaugTabeleNoiComparativ()
                versiuneNoua = "157.0004"
            Case "157.0004"
                sesiunea_157_0004____157_0005_Dalrovio_StergTabeleleComparativExistente()
                versiuneNoua = "157.0005"
            Case "157.0005"
                sesiunea_157_0005____157_0006_Dalrovio_AdaugTabeleleNoiComparativ()
                versiuneNoua = "157.0006"
            Case "157.0006"
                sesiunea_157_0006____157_0007_Dalrovio_AdaugTabeleleNoiComparativ()
                versiuneNoua = "157.0007"
            Case "157.0007"
                sesiunea_157_0007____157_0008_Dalrovio_StergTabeleleComparativExistente()
                versiuneNoua = "157.0008"

            Case "157.0008"
                sesiunea_157_0008____157_0009_Dalrovio_AdaugTabeleNoiComparativ()
                versiuneNoua = "157.0009"

            Case "157.0009"
                sesiunea_157_0009____157_0010_Dalrovio_AdaugOptiuneRaportareNoua()
                versiuneNoua = "157.0010"

            Case "157.0010"
                sesiunea_LansareVersiune158()
                versiuneNoua = "158"

            Case "158"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_157____158(versiuneNoua)
    End Function

    Private Sub sesiunea_157_0000____157_0001_Dalrovio_StergTabeleleComparativExistente()
        Dim strSQL As String
        ' The constraint is dropped first because it is declared on this table. Each statement
        ' goes as its own batch, in this order.
        strSQL = "	ALTER TABLE ComparativInvestitii DROP CONSTRAINT FK_ComparativInvestitii_Structura"
        _NrLiniiAfectate = executeNonQuery(strSQL)
        strSQL = "	DROP TABLE  ComparativInvestitii"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        strSQL = "	ALTER TABLE RaportComparativ DROP CONSTRAINT FK_RaportComparativ_Structura"
        _NrLiniiAfectate = executeNonQuery(strSQL)
        strSQL = "	DROP TABLE  RaportComparativ"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0001____157_0002_Dalrovio_StergTabeleleComparativExistente()
        Dim strSQL As String
        ' This table gets its own step, separate from the two dropped in 157.0000. Recreating it
        ' in 157.0002 needs this drop to have succeeded first.
        strSQL = "	ALTER TABLE ComparativInvestitiiParticularizari DROP CONSTRAINT FK_ComparativInvestitiiParticularizari_Structura"
        _NrLiniiAfectate = executeNonQuery(strSQL)
        strSQL = "	DROP TABLE  ComparativInvestitiiParticularizari"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub

    Private Sub sesiunea_157_0002____157_0003_Dalrovio_RecreezTabeleComparativSterseAnterior()
        Dim strSQL As String
        ' ComparativInvestitii is created first. Every other table in this sub has a foreign key
        ' on codComparativ pointing at it, and those ALTER statements fail if it does not yet
        ' exist.
        strSQL = "   CREATE TABLE ComparativInvestitii" & vbCrLf & _
                 "   (" & vbCrLf & _
                 "	      codComparativ BIGINT NOT NULL" & vbCrLf & _
                 "	    , codStructura  BIGINT NOT NULL" & vbCrLf & _
                 "	    , Denumire      VARCHAR(MAX)" & vbCrLf & _
                 "	    , Descriere     VARCHAR(MAX)" & vbCrLf & _
                 "	    , Extensie      VARCHAR(MAX)" & vbCrLf & _
                 "       CONSTRAINT [PK_ComparativInvestitii] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "       (" & vbCrLf & _
                 "	        codComparativ ASC" & vbCrLf & _
                 "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' WITH CHECK validates rows that already exist, but the table was just created and is
        ' empty. From now on, each codStructura must match a Structura row.
        strSQL = "   ALTER TABLE ComparativInvestitii  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_ComparativInvestitii_Structura] " & vbCrLf & _
                 "       FOREIGN KEY (codStructura)" & vbCrLf & _
                 "       REFERENCES Structura (codStructura)"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' One row per (codComparativ, codInvestitie) pair, because those two columns form the
        ' primary key. All six columns are NOT NULL, so each row must supply colours, the Selectat
        ' flag and NrCRT.
        strSQL = "   CREATE TABLE ComparativInvestitiiStructura" & vbCrLf & _
                 "   (" & vbCrLf & _
                 "	      codComparativ BIGINT NOT NULL" & vbCrLf & _
                 "	    , codInvestitie BIGINT NOT NULL" & vbCrLf & _
                 "	    , BackColor     BIGINT NOT NULL" & vbCrLf & _
                 "	    , ForeColor     BIGINT NOT NULL" & vbCrLf & _
                 "	    , Selectat      BIT    NOT NULL" & vbCrLf & _
                 "	    , NrCRT         BIGINT NOT NULL" & vbCrLf & _
                 "       CONSTRAINT [PK_ComparativInvestitiiStructura] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "       (" & vbCrLf & _
                 "	        codComparativ ASC" & vbCrLf & _
                 "	      , codInvestitie ASC" & vbCrLf & _
                 "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Links each structure row to its parent comparison. A row whose codComparativ has no
        ' ComparativInvestitii row is rejected.
        strSQL = "   ALTER TABLE ComparativInvestitiiStructura  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_ComparativInvestitiiStructura_ComparativInvestitii] " & vbCrLf & _
                 "       FOREIGN KEY (codComparativ)" & vbCrLf & _
                 "       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' The key (codComparativ, DenumireSetare) allows one value per setting name in each
        ' comparison. All three value columns are NOT NULL, so every row must fill the numeric,
        ' boolean and text value, even if a setting uses only one of them.
        strSQL = "   CREATE TABLE ComparativInvestitiiParticularizari" & vbCrLf & _
                 "   (" & vbCrLf & _
                 "	      codComparativ  BIGINT       NOT NULL" & vbCrLf & _
                 "	    , DenumireSetare VARCHAR(100) NOT NULL" & vbCrLf & _
                 "	    , ValoareNumeric FLOAT        NOT NULL" & vbCrLf & _
                 "	    , ValoareBoolean BIT          NOT NULL" & vbCrLf & _
                 "	    , ValoareText    VARCHAR(MAX) NOT NULL" & vbCrLf & _
                 "       CONSTRAINT [PK_ComparativInvestitiiParticularizari] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "       (" & vbCrLf & _
                 "	        codComparativ  ASC" & vbCrLf & _
                 "	      , DenumireSetare ASC" & vbCrLf & _
                 "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        strSQL = "   ALTER TABLE ComparativInvestitiiParticularizari  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_ComparativInvestitiiParticularizari_ComparativInvestitii] " & vbCrLf & _
                 "       FOREIGN KEY (codComparativ)" & vbCrLf & _
                 "       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0003____157_0004_Dalrovio_AdaugTabeleNoiComparativ()
        Dim strSQL As String
        ' The key is (codComparativ, PozitieAfisare, codDevizBaza, codDevizComparat). Apart from
        ' those, every Baza/Comparat column is nullable, so a row may describe only one side of a
        ' pair.
        strSQL = "	CREATE TABLE EchivalenteArticoleDeviz" & vbCrLf & _
                 "	(" & vbCrLf & _
                 "			codComparativ            bigint NOT NULL," & vbCrLf & _
                 "			PozitieAfisare           bigint NOT NULL," & vbCrLf & _
                 "			codDevizBaza             bigint NOT NULL," & vbCrLf & _
                 "			codDevizComparat         bigint NOT NULL," & vbCrLf & _
                 "			codInvestitieBaza        bigint     NULL," & vbCrLf & _
                 "			codInvestitieComparat    bigint     NULL," & vbCrLf & _
                 "			codStructuraBaza         bigint     NULL," & vbCrLf & _
                 "			codStructuraComparat     bigint     NULL," & vbCrLf & _
                 "			PozitieInDevizBaza       bigint     NULL," & vbCrLf & _
                 "			PozitieInDevizComparat   bigint     NULL," & vbCrLf & _
                 "			codGrupResursaBaza       bigint     NULL," & vbCrLf & _
                 "			codGrupResursaComparat   bigint     NULL," & vbCrLf & _
                 "			PozitieInArticolBaza     bigint     NULL," & vbCrLf & _
                 "			PozitieInArticolComparat bigint     NULL," & vbCrLf & _
                 "			codResursaBaza           bigint     NULL," & vbCrLf & _
                 "			codResursaComparat       bigint     NULL," & vbCrLf & _
                 "		CONSTRAINT [PK_EchivalenteArticoleDeviz] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "		(" & vbCrLf & _
                 "			codComparativ    ASC," & vbCrLf & _
                 "			PozitieAfisare   ASC," & vbCrLf & _
                 "			codDevizBaza     ASC," & vbCrLf & _
                 "			codDevizComparat ASC" & vbCrLf & _
                 "		)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
                 "	) ON [PRIMARY]"
        executeNonQuery(strSQL)

        ' This foreign key needs ComparativInvestitii from step 157.0002. That is why this step
        ' comes after it.
        strSQL = "   ALTER TABLE EchivalenteArticoleDeviz  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_EchivalenteArticoleDeviz_ComparativInvestitii] " & vbCrLf & _
                 "       FOREIGN KEY (codComparativ)" & vbCrLf & _
                 "       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0004____157_0005_Dalrovio_StergTabeleleComparativExistente()
        Dim strSQL As String
        ' Both foreign keys, to Structura and to ConfiguratiiColoane, must be dropped before the
        ' table. Otherwise DROP TABLE is refused while the table still carries constraints that
        ' reference other tables.
        strSQL = "	ALTER TABLE Link_Structura_ConfiguratiiColoane DROP CONSTRAINT FK_Link_Structura_ConfiguratiiColoane_Structura"
        _NrLiniiAfectate = executeNonQuery(strSQL)
        strSQL = "	ALTER TABLE Link_Structura_ConfiguratiiColoane DROP CONSTRAINT FK_Link_Structura_ConfiguratiiColoane_ConfiguratiiColoane"
        _NrLiniiAfectate = executeNonQuery(strSQL)
        strSQL = "	DROP TABLE  Link_Structura_ConfiguratiiColoane"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0005____157_0006_Dalrovio_AdaugTabeleleNoiComparativ()
        Dim strSQL As String
        ' Links configurations to comparisons instead of to structures, with one row per
        ' (codComparativ, codConfiguratieColoane) pair.
        strSQL = "   CREATE TABLE Link_ComparativInvestitii_ConfiguratiiColoane" & vbCrLf & _
                 "   (" & vbCrLf & _
                 "	      codComparativ          BIGINT NOT NULL" & vbCrLf & _
                 "	    , codConfiguratieColoane BIGINT NOT NULL" & vbCrLf & _
                 "       CONSTRAINT [PK_Link_ComparativInvestitii_ConfiguratiiColoane] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "       (" & vbCrLf & _
                 "	        codComparativ          ASC" & vbCrLf & _
                 "	      , codConfiguratieColoane ASC" & vbCrLf & _
                 "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Ties each link row to an existing comparison.
        strSQL = "   ALTER TABLE Link_ComparativInvestitii_ConfiguratiiColoane  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_Link_ComparativInvestitii_ConfiguratiiColoane_ComparativInvestitii] " & vbCrLf & _
                 "       FOREIGN KEY (codComparativ)" & vbCrLf & _
                 "       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        ' Needs ConfiguratiiColoane.codConfiguratieColoane to exist and be a key. The drop in
        ' 157.0004 removed only the old link table, not ConfiguratiiColoane.
        strSQL = "   ALTER TABLE Link_ComparativInvestitii_ConfiguratiiColoane  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_Link_ComparativInvestitii_ConfiguratiiColoane_ConfiguratiiColoane] " & vbCrLf & _
                 "       FOREIGN KEY (codConfiguratieColoane)" & vbCrLf & _
                 "       REFERENCES ConfiguratiiColoane (codConfiguratieColoane)"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0006____157_0007_Dalrovio_AdaugTabeleleNoiComparativ()
        Dim strSQL As String
        ' Pozitie is part of the key, so one investment can appear at several positions in the
        ' same comparison's report.
        strSQL = "   CREATE TABLE ComparativInvestitiiRaport" & vbCrLf & _
                 "   (" & vbCrLf & _
                 "	      codComparativ BIGINT NOT NULL" & vbCrLf & _
                 "	    , codInvestitie BIGINT NOT NULL" & vbCrLf & _
                 "	    , Pozitie       BIGINT NOT NULL" & vbCrLf & _
                 "	    , LegatDe       VARCHAR(MAX)" & vbCrLf & _
                 "	    , Observatie    VARCHAR(MAX)" & vbCrLf & _
                 "       CONSTRAINT [PK_ComparativInvestitiiRaport] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "       (" & vbCrLf & _
                 "	        codComparativ ASC" & vbCrLf & _
                 "         , codInvestitie ASC" & vbCrLf & _
                 "	      , Pozitie       ASC" & vbCrLf & _
                 "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
                 "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(strSQL)

        strSQL = "   ALTER TABLE ComparativInvestitiiRaport  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_ComparativInvestitiiRaport_ComparativInvestitii] " & vbCrLf & _
                 "       FOREIGN KEY (codComparativ)" & vbCrLf & _
                 "       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0007____157_0008_Dalrovio_StergTabeleleComparativExistente()
        Dim strSQL As String
        ' Removes the table that step 157.0003 created. A database that goes through the whole
        ' chain therefore creates it and then drops it. The foreign key goes first, as in the
        ' other drop steps.
        strSQL = "	ALTER TABLE EchivalenteArticoleDeviz DROP CONSTRAINT FK_EchivalenteArticoleDeviz_ComparativInvestitii"
        _NrLiniiAfectate = executeNonQuery(strSQL)
        strSQL = "	DROP TABLE  EchivalenteArticoleDeviz"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0008____157_0009_Dalrovio_AdaugTabeleNoiComparativ()
        Dim strSQL As String
        ' Replaces EchivalenteArticoleDeviz with one deviz per row (codDeviz) instead of a
        ' base/compared pair. The key shrinks to (codComparativ, PozitieAfisare, codDeviz).
        strSQL = "	CREATE TABLE ComparativInvestitiiEchivalenteArticoleDeviz" & vbCrLf & _
                 "	(" & vbCrLf & _
                 "			  codComparativ    bigint NOT NULL" & vbCrLf & _
                 "			, PozitieAfisare   bigint NOT NULL" & vbCrLf & _
                 "			, codDeviz         bigint NOT NULL" & vbCrLf & _
                 "			, PozitieInDeviz   bigint     NULL" & vbCrLf & _
                 "			, codGrupResursa   bigint     NULL" & vbCrLf & _
                 "		CONSTRAINT [PK_ComparativInvestitiiEchivalenteArticoleDeviz] PRIMARY KEY CLUSTERED " & vbCrLf & _
                 "		(" & vbCrLf & _
                 "			  codComparativ    ASC" & vbCrLf & _
                 "			, PozitieAfisare   ASC" & vbCrLf & _
                 "			, codDeviz         ASC" & vbCrLf & _
                 "		)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" & vbCrLf & _
                 "	) ON [PRIMARY]"
        executeNonQuery(strSQL)

        ' Like the other comparison tables, this one may only reference an existing codComparativ.
        strSQL = "   ALTER TABLE ComparativInvestitiiEchivalenteArticoleDeviz  WITH CHECK " & vbCrLf & _
                 "   ADD  CONSTRAINT [FK_ComparativInvestitiiEchivalenteArticoleDeviz_ComparativInvestitii] " & vbCrLf & _
                 "       FOREIGN KEY (codComparativ)" & vbCrLf & _
                 "       REFERENCES ComparativInvestitii (codComparativ)"
        _NrLiniiAfectate = executeNonQuery(strSQL)
    End Sub
    Private Sub sesiunea_157_0009____157_0010_Dalrovio_AdaugOptiuneRaportareNoua()
        ' Passes FormColoane.RecapitulatieDetaliataPeSF to AdaugaOptiuneRaportareBoolean, along
        ' with the name RecapitulatieDetaliataPeSF, a caption, the text "Descriere optiune" and
        ' "Afisare".
        AdaugaOptiuneRaportareBoolean(FormColoane.RecapitulatieDetaliataPeSF, "RecapitulatieDetaliataPeSF", "Recapitulatie Detaliata Pe Stadii Fizice", "Descriere optiune", "Afisare")
    End Sub

    Private Sub sesiunea_LansareVersiune158()
    End Sub
    ''' <summary>
    ''' Ignores its argument and always returns "159", with no database work and no check. Unlike
    ''' the Select Case functions, it never throws.
    ''' </summary>
    Private Function sesiunea_158____159(ByVal versiuneVeche As String) As String
        Return "159"
    End Function

    ''' <summary>
    ''' Adds reporting options in two steps, then the release marker. "159.0001" skips the first
    ''' batch and returns "160" after the second.
    ''' </summary>
    Private Function sesiunea_159____160(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
        ' Pasi de actualizare secventiali
        'NU ZICE NIMIC cand lansaz versiunea noua !!!! faci cod
            Case "159"
                sesiunea_159_0000____159_0001_Dalrovio_AdaugOptiuniDeRaportareNoi()
                versiuneNoua = "159.0001"
            Case "159.0001"
                sesiunea_159_0001____159_0002_Dalrovio_adaugOptiuneRaportareNoua()
                versiuneNoua = "159.0002"
            Case "159.0002"
                sesiunea_LansareVersiune160()
                versiuneNoua = "160"

            Case "160"
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
        Return sesiunea_159____160(versiuneNoua)
    End Function

    Private Sub sesiunea_159_0000____159_0001_Dalrovio_AdaugOptiuniDeRaportareNoi()
        ' The first two calls add boolean options with the last argument "Afisare". The third call
        ' uses AdaugaOptiuneRaportareImagine, ends with "Cale", and has the same caption as the
        ' second call.
        AdaugaOptiuneRaportareBoolean(FormColoane.Spatiu_pentru_stampila_la_sfarsitul_paginii, "Spatiu_pentru_stampila_la_sfarsitul_paginii_Afisare", "Spatiu pentru stampila la sfarsitul paginii", "Descriere optiune", "Afisare")
        AdaugaOptiuneRaportareBoolean(FormColoane.Stampila_la_sfarsitul_paginii_din_imagine, "Stampila_la_sfarsitul_paginii_din_imagine_Afisare", "Stampila la sfarsitul paginii din imagine", "Descriere optiune", "Afisare")
        AdaugaOptiuneRaportareImagine(FormColoane.Stampila_la_sfarsitul_paginii_din_imagine_Cale, "Stampila_la_sfarsitul_paginii_din_imagine_Cale", "Stampila la sfarsitul paginii din imagine", "Descriere optiune", "Cale")
    End Sub
    Private Sub sesiunea_159_0001____159_0002_Dalrovio_adaugOptiuneRaportareNoua()
        ' Kept as its own sub-version, so a database already at 159.0001 gets only this option.
        AdaugaOptiuneRaportareBoolean(FormColoane.Stampila_Semnaturi_Ultima_Pagina, "Stampila_Semnaturi_Ultima_Pagina_Afisare", "Stampila Semnaturi Ultima Pagina", "Descriere optiune", "Afisare")
    End Sub

    Private Sub sesiunea_LansareVersiune160()
    End Sub
    ''' <summary>
    ''' Ignores its argument and returns "161" without any work, as sesiunea_158____159 does.
    ''' </summary>
    Private Function sesiunea_160____161(ByVal versiuneVeche As String) As String
        Return "161"
    End Function
    ''' <summary>
    ''' Returns "162" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_161____162(ByVal versiuneVeche As String) As String
        Return "162"
    End Function
    ''' <summary>
    ''' Returns "163" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_162____163(ByVal versiuneVeche As String) As String
        Return "163"
    End Function
    ''' <summary>
    ''' Returns "164" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_163____164(ByVal versiuneVeche As String) As String
        Return "164"
    End Function
    ''' <summary>
    ''' Returns "165" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_164____165(ByVal versiuneVeche As String) As String
        Return "165"
    End Function
    ''' <summary>
    ''' Returns "166" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_165____166(ByVal versiuneVeche As String) As String
        Return "166"
    End Function
    ''' <summary>
    ''' Returns "167" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_166____167(ByVal versiuneVeche As String) As String
        Return "167"
    End Function
    ''' <summary>
    ''' Returns "168" whatever the input, without any database change.
    ''' </summary>
    Private Function sesiunea_167____168(ByVal versiuneVeche As String) As String
        Return "168"
    End Function
    ''' <summary>
    ''' Returns "169" for any input. It is the highest target version in this partial class.
    ''' </summary>
    Private Function sesiunea_168____169(ByVal versiuneVeche As String) As String
        Return "169"
    End Function
End Class
