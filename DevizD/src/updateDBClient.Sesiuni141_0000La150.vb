' Upgrades the client database step by step from version 141 to 151 by running SQL through the
' shared executeNonQuery helper. Each sesiunea_X____Y function takes the current version label,
' runs the step that matches it, and calls itself with the next label until it reaches its target
' label, which it returns; any label outside its range throws. Most steps store the row count in
' _NrLiniiAfectate. The StructuraC1 fill step instead uses the connection and transaction of _cmm
' directly. Order matters: later steps rely on tables and columns that earlier steps create, for
' example StructuraC1 exists before it is filled, and ValoareString is added before it is seeded.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB

Partial Public Class updateDBClient

#Region "Versiuni 141"

#Region "Versiune 141 0000 - 141 0001"
    Private Sub sesiunea_141_0000____141_0001_developer_actiune()

        ' The five INSERTs go as one batch, each adding the value '0' at position 0 for options 16
        ' to 20; a duplicate key on any of them makes the step fail.
        Dim sql As String
        'optiuna privind decompozitia materialelor
        sql = " INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (16,0,'0'); " & vbCrLf & _
          " INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (17,0,'0'); " & vbCrLf & _
          " INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (18,0,'0'); " & vbCrLf & _
          " INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (19,0,'0'); " & vbCrLf & _
          " INSERT INTO ValoriPosibile (codOptiune,Pozitie,Valoare) VALUES (20,0,'0'); "

        ' _NrLiniiAfectate receives whatever executeNonQuery reports for the whole batch, not a
        ' per-statement count.
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

#End Region

#Region "Versiune 141 0001 - 141 0002"
    ''' <summary>
    ''' default in DBSVN
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sesiunea_141_0001____141_0002_developer_actiune()

    End Sub

#End Region

#End Region

#Region "Versiuni 142"

    Private Sub sesiunea_LansareVersiune142()

    End Sub

    ''' <summary>
    ''' Walks 142 to 143 by recursion: starting at "142" it runs the reporting-option step, recurses
    ''' with "142.0001", runs the price correction, recurses with "142.0002", runs the 143 launch
    ''' and finally returns "143". A database already at "142.0001" skips the first step, so each
    ''' step runs once per upgrade.
    ''' </summary>
    Private Function sesiunea_142____143(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche

            Case "142" : sesiunea_142_0000____142_0001_Garvaza_AdaugOptiuneRaportareNoua() : Return sesiunea_142____143("142.0001")
            Case "142.0001" : sesiunea_142_0001____142_0002_Melrerix_CorectarePreturiMaterialePretFix() : Return sesiunea_142____143("142.0002")
            Case "142.0002" : sesiunea_LansareVersiune143() : Return sesiunea_142____143("143")

            ' Terminal case: the target label comes back unchanged and becomes the result of every
            ' outer recursive call.
            Case "143" : Return versiuneVeche
            ' Any label outside 142..143, e.g. "141" or "144", stops the upgrade here, so the
            ' caller must dispatch to the function that covers the current version.
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

    End Function

#Region "Versiune 142 0000 - 142 0001"
    Private Sub sesiunea_142_0000____142_0001_Garvaza_AdaugOptiuneRaportareNoua()

        ' Adds reporting options 81 and 82 to the "Afisare" group, each with a code, an underscore
        ' name and a display name.
        AdaugaOptiuneRaportareBoolean(81L, "Subtotal_ore_manopera", "Subtotal ore manopera", "Descriere optiune", "Afisare")
        AdaugaOptiuneRaportareBoolean(82L, "Factor_K_formula_defalcata", "Factor K formula defalcata", "Descriere optiune", "Afisare")

    End Sub

#End Region

#Region "Versiune 142 0001 - 142 0002"

    Private Sub sesiunea_142_0001____142_0002_Melrerix_CorectarePreturiMaterialePretFix()

        Dim dtMat As New DataTable("Materiale")
        ' The XML file must sit in the application folder; if ReadXml fails, the exception ends
        ' the step before any price is touched.
        dtMat.ReadXml(Application.StartupPath & "\MaterialePreturiFixe.xml")

        Dim sql As String
        For Each row As DataRow In dtMat.Rows
            ' Rows whose pret449 is null are skipped, so those materials keep their current
            ' Pret449.
            If Not IsDBNull(row("pret449")) Then
                ' Example: a row with codMaterial 12 and pret449 3.5 becomes an UPDATE that sets
                ' Pret449 to the text that VirgulaInPunctDec returns for 3.5, for codMaterial 12.
                sql = "UPDATE MaterialTehnologic SET Pret449 = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(row("pret449"))) & " WHERE codMaterial = " & row("codMaterial").ToString
                Me.executeNonQuery(sql)
            End If
        Next

        ' Runs once after the loop, even if the file gave no prices, and sets ReindexarePreturi on
        ' every row of Versiune.
        Me.executeNonQuery("UPDATE Versiune SET ReindexarePreturi = 1")

    End Sub

#End Region

#End Region

#Region "Versiuni 143"

    ''' <summary>
    ''' in primary nu trebuie facut nimic
    ''' </summary>
    Private Sub sesiunea_LansareVersiune143()
    End Sub

    ''' <summary>
    ''' Single-hop chain: "143" runs the 144 launch step and resolves to "144"; other labels throw.
    ''' </summary>
    Private Function sesiunea_143____144(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "143" : sesiunea_LansareVersiune144() : Return sesiunea_143____144("144")
            Case "144" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    Private Sub sesiunea_LansareVersiune144()
    End Sub

#End Region

#Region "Versiuni 144"

    ''' <summary>
    ''' "144" moves straight to "145" with no database work.
    ''' </summary>
    Private Function sesiunea_144____145(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "144" : Return sesiunea_144____145("145")
            Case "145" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

#End Region

#Region "Versiuni 145"

    ''' <summary>
    ''' Labels "145", "146" and "147" all enter the same first step, and the intermediate labels are
    ''' "147.0001" to "147.0010". A database at any of the three versions therefore goes through the
    ''' same ten steps before reaching "148".
    ''' </summary>
    Private Function sesiunea_145____148(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche

            ' Example: "146" runs the column configuration tables step, then follows "147.0001" …
            ' "147.0010" in order and returns "148".
            Case "145", "146", "147" : sesiunea_145_0000____145_0001_Dalrovio_AdaugColoaneColoane() : Return sesiunea_145____148("147.0001")
            Case "147.0001" : sesiunea_145_0001____145_0002_Ion_ModificareTipColoanaLstEch() : Return sesiunea_145____148("147.0002")
            Case "147.0002" : sesiunea_145_0002____145_0003_Dalrovio_AdaugTabelComparativ() : Return sesiunea_145____148("147.0003")
            Case "147.0003" : sesiunea_145_0003____145_0004_Melrerix_AdaugTabelStructuraC1() : Return sesiunea_145____148("147.0004")
            Case "147.0004" : sesiunea_145_0004____145_0005_Garvaza_AdaugOptiuneRaportare_CuloareLinie() : Return sesiunea_145____148("147.0005")
            Case "147.0005" : sesiunea_145_0005____145_0006_Garvaza_AdaugOptiuneRaportare_TipC1() : Return sesiunea_145____148("147.0006")
            Case "147.0006" : sesiunea_145_0006____145_0007_Melrerix_SchimbTipColoaneStructura() : Return sesiunea_145____148("147.0007")
            Case "147.0007" : sesiunea_145_0007____145_0008_Melrerix_AdaugareStructuraC1DevizeExistenteAnterior() : Return sesiunea_145____148("147.0008")
            Case "147.0008" : sesiunea_145_0008____145_0009_Garvaza_setCantitateColectii() : Return sesiunea_145____148("147.0009")
            Case "147.0009" : sesiunea_145_0009____145_0010_Melrerix_AdaugaParametriDevizGeneral() : Return sesiunea_145____148("147.0010")
            Case "147.0010" : sesiunea_LansareVersiune148() : Return sesiunea_145____148("148")

            Case "148" : Return versiuneVeche
            ' Labels outside 145..148 or the "147.xxxx" steps throw, which stops the upgrade.
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

    End Function

#Region "Versiune 145 0000 - 145 0001"
    ''' <summary>
    ''' default in DBSVN01
    ''' </summary>
    Private Sub sesiunea_145_0000____145_0001_Dalrovio_AdaugColoaneColoane()
        Dim sql As String

        ' The composite key (DenumireMeniu, codConfiguratieColoane) allows one visibility and
        ' width entry per menu per column configuration.
        sql = "   CREATE TABLE ValoriConfiguratiiColoane" & vbCrLf & _
        "   (" & vbCrLf & _
        "	      DenumireMeniu          VARCHAR(100) NOT NULL" & vbCrLf & _
        "	    , codConfiguratieColoane BIGINT       NOT NULL" & vbCrLf & _
        "	    , Vizibil                BIT          NOT NULL" & vbCrLf & _
        "	    , Width                  BIGINT       NOT NULL" & vbCrLf & _
        "       CONSTRAINT [PK_ValoriConfiguratiiColoane] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "       (" & vbCrLf & _
        "	        DenumireMeniu             ASC" & vbCrLf & _
        "	      , codConfiguratieColoane ASC" & vbCrLf & _
        "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' ConfiguratiiColoane is created after its child table; the link between them is added
        ' only once both exist.
        sql = "   CREATE TABLE ConfiguratiiColoane" & vbCrLf & _
        "   (" & vbCrLf & _
        "	      codConfiguratieColoane BIGINT       NOT NULL" & vbCrLf & _
        "	    , Tip                    BIGINT       NOT NULL" & vbCrLf & _
        "	    , Denumire               VARCHAR(MAX) NOT NULL" & vbCrLf & _
        "       CONSTRAINT [PK_ConfiguratiiColoane] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "       (" & vbCrLf & _
        "	        codConfiguratieColoane ASC" & vbCrLf & _
        "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' WITH CHECK validates existing rows; both tables are new and empty here, so the check
        ' passes trivially.
        sql = "   ALTER TABLE ValoriConfiguratiiColoane WITH CHECK " & vbCrLf & _
        "   ADD  CONSTRAINT [FK_ValoriConfiguratiiColoane_ConfiguratiiColoane] " & vbCrLf & _
        "       FOREIGN KEY (codConfiguratieColoane)" & vbCrLf & _
        "       REFERENCES ConfiguratiiColoane (codConfiguratieColoane)"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Link table pairing structures with column configurations; its key forbids the same pair
        ' twice.
        sql = "   CREATE TABLE Link_Structura_ConfiguratiiColoane" & vbCrLf & _
        "   (" & vbCrLf & _
        "	      codStructura           BIGINT       NOT NULL" & vbCrLf & _
        "	    , codConfiguratieColoane BIGINT       NOT NULL" & vbCrLf & _
        "       CONSTRAINT [PK_Link_Structura_ConfiguratiiColoane] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "       (" & vbCrLf & _
        "	        codStructura           ASC" & vbCrLf & _
        "	      , codConfiguratieColoane ASC" & vbCrLf & _
        "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        "   ) ON [PRIMARY]"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Requires an existing Structura table keyed by codStructura, or this ALTER fails.
        sql = "   ALTER TABLE Link_Structura_ConfiguratiiColoane  WITH CHECK " & vbCrLf & _
        "   ADD  CONSTRAINT [FK_Link_Structura_ConfiguratiiColoane_Structura] " & vbCrLf & _
        "       FOREIGN KEY (codStructura)" & vbCrLf & _
        "       REFERENCES Structura (codStructura)"

        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "   ALTER TABLE Link_Structura_ConfiguratiiColoane  WITH CHECK " & vbCrLf & _
        "   ADD  CONSTRAINT [FK_Link_Structura_ConfiguratiiColoane_ConfiguratiiColoane] " & vbCrLf & _
        "       FOREIGN KEY (codConfiguratieColoane)" & vbCrLf & _
        "       REFERENCES ConfiguratiiColoane (codConfiguratieColoane)"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
#End Region

#Region "Versiune 145 0001 - 145 0002"
    ''' <summary>
    ''' default in DBSVN01
    ''' </summary>
    Private Sub sesiunea_145_0001____145_0002_Ion_ModificareTipColoanaLstEch()
        Dim sql As String

        'modificare: Alter table
        sql = "ALTER TABLE Echipament ALTER COLUMN Cantitate FLOAT"
        ' Only the type of Echipament.Cantitate changes, to FLOAT.
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
#End Region

#Region "Versiune 145 0002 - 145 0003"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0002____145_0003_Dalrovio_AdaugTabelComparativ()
        Dim sql As String

        ' Key (codStructura, codInvestitie, Pozitie) gives ordered positions per structure and
        ' investment; only codStructura gets a foreign key.
        sql = "   CREATE TABLE RaportComparativ" & vbCrLf & _
        "   (" & vbCrLf & _
        "	      codStructura  BIGINT NOT NULL" & vbCrLf & _
        "	    , codInvestitie BIGINT NOT NULL" & vbCrLf & _
        "	    , Pozitie       BIGINT NOT NULL" & vbCrLf & _
        "	    , LegatDe       VARCHAR(MAX)" & vbCrLf & _
        "	    , Observatie    VARCHAR(MAX)" & vbCrLf & _
        "       CONSTRAINT [PK_RaportComparativ] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "       (" & vbCrLf & _
        "	        codStructura  ASC" & vbCrLf & _
        "         , codInvestitie ASC" & vbCrLf & _
        "	      , Pozitie       ASC" & vbCrLf & _
        "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "   ALTER TABLE RaportComparativ  WITH CHECK " & vbCrLf & _
        "   ADD  CONSTRAINT [FK_RaportComparativ_Structura] " & vbCrLf & _
        "       FOREIGN KEY (codStructura)" & vbCrLf & _
        "       REFERENCES Structura (codStructura)"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
#End Region

#Region "Versiune 145 0003 - 145 0004"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0003____145_0004_Melrerix_AdaugTabelStructuraC1()
        Dim sql As String

        ' One row per structure per year (An), with twelve nullable month columns _01.._12 that
        ' the StructuraC1 fill step populates with monthly percentages.
        sql = "   CREATE TABLE StructuraC1" & vbCrLf & _
        "   (" & vbCrLf & _
        "	      codStructura  BIGINT NOT NULL" & vbCrLf & _
        "	    , An INT NOT NULL" & vbCrLf & _
        "	    , _01       FLOAT NULL" & vbCrLf & _
        "	    , _02       FLOAT NULL" & vbCrLf & _
        "	    , _03       FLOAT NULL" & vbCrLf & _
        "	    , _04       FLOAT NULL" & vbCrLf & _
        "	    , _05       FLOAT NULL" & vbCrLf & _
        "	    , _06       FLOAT NULL" & vbCrLf & _
        "	    , _07       FLOAT NULL" & vbCrLf & _
        "	    , _08       FLOAT NULL" & vbCrLf & _
        "	    , _09      FLOAT NULL" & vbCrLf & _
        "	    , _10       FLOAT NULL" & vbCrLf & _
        "	    , _11       FLOAT NULL" & vbCrLf & _
        "	    , _12       FLOAT NULL" & vbCrLf & _
        "       CONSTRAINT [PK_StructuraC1] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "       (" & vbCrLf & _
        "	        codStructura  ASC" & vbCrLf & _
        "         , An ASC" & vbCrLf & _
        "       )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        "   ) ON [PRIMARY]"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "   ALTER TABLE StructuraC1  WITH CHECK " & vbCrLf & _
        "   ADD  CONSTRAINT [FK_StructuraC1_Structura] " & vbCrLf & _
        "       FOREIGN KEY (codStructura)" & vbCrLf & _
        "       REFERENCES Structura (codStructura)"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
#End Region

#Region "Versiune 145 0004 - 145 0005"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0004____145_0005_Garvaza_AdaugOptiuneRaportare_CuloareLinie()
        Dim sql As String
        ' Adds option 83 of type 8 at position 110 in "Afisare"; no ValoriPosibile rows are added
        ' for it.
        sql = " INSERT INTO OptiuniRap ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES " & _
                        "                        (83,'Culoare_linii_tabel','Culoare linii tabel','Descriere optiune','Afisare',110,8); "
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
#End Region

#Region "Versiune 145 0005 - 145 0006"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0005____145_0006_Garvaza_AdaugOptiuneRaportare_TipC1()
        Dim sql As String
        ' Option 84 is type 5 and gets its allowed values next; options 85-87 reuse type 8 like
        ' option 83.
        sql = " INSERT INTO OptiuniRap ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES " & _
                        "                        (84,'Reprezentare_executie_Stadii_Fizice','Reprezentare executie Stadii Fizice','Descriere optiune','Tip',110,5); "
        _NrLiniiAfectate = executeNonQuery(sql)
        ' Allowed values for option 84 at positions 1-3: culoare, procentual, valoric.
        sql = " INSERT INTO ValoriPosibile ([codOptiune],[Pozitie],[Valoare]) VALUES (84,1,'culoare'); " & _
        " INSERT INTO ValoriPosibile ([codOptiune],[Pozitie],[Valoare]) VALUES (84,2,'procentual'); " & _
        " INSERT INTO ValoriPosibile ([codOptiune],[Pozitie],[Valoare]) VALUES (84,3,'valoric'); "
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = " INSERT INTO OptiuniRap ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES " & _
                        "                        (85,'Culoare_luni_neexecutate','Culoare luni neexecutate','Descriere optiune','Afisare',110,8); " & _
                        " INSERT INTO OptiuniRap ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES " & _
                        "                        (86,'Culoare_luni_executate','Culoare luni executate','Descriere optiune','Afisare',110,8); " & _
                        " INSERT INTO OptiuniRap ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES " & _
                        "                        (87,'Culoare_luni_intrerupere','Culoare luni intrerupere','Descriere optiune','Afisare',110,8); "
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
#End Region

#Region "Versiune 145 0006 - 145 0007"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0006____145_0007_Melrerix_SchimbTipColoaneStructura()

        ' The same two column changes are applied to each of the three tables, so each must have
        ' nrProiect and nrPlansa columns.
        SchimbaTipData("Structura")
        SchimbaTipData("Deviz")
        SchimbaTipData("Link_Decont_Deviz")

    End Sub

    ''' <summary>
    ''' The table name is concatenated into the ALTER, so callers pass fixed names; nrProiect is
    ''' altered first, then nrPlansa, each as a separate statement.
    ''' </summary>
    Private Sub SchimbaTipData(ByVal numeTabela As String)

        Dim sql As String

        sql = "ALTER TABLE " & numeTabela & " ALTER COLUMN nrProiect VARCHAR(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)
        sql = "ALTER TABLE " & numeTabela & " ALTER COLUMN nrPlansa VARCHAR(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
#End Region

#Region "Versiune 145 0007 - 145 0008"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0007____145_0008_Melrerix_AdaugareStructuraC1DevizeExistenteAnterior()
        ' se iau caracteristica si numar luni
        'se aplica formula %
        'se trece in StructC1
        'la deviz general se proceseaza automat

        Dim sql As String
        ' Rebuilds StructuraC1 for existing devize: loads each deviz with its month offset and
        ' duration inside its investment, spreads 100% evenly over its months in a wide in-memory
        ' row, then writes one StructuraC1 row per deviz per year that has any month set.
        Dim da As SqlDataAdapter
        Dim dtDevizeInvDev As DataTable
        Dim decalaj, durata, decalajDurata, anul, lunaCurenta, anulCurent As Integer
        Dim numeColoana As String
        Dim row As DataRow
        Dim valoare, procentLuna As Decimal

        ' Clears StructuraC1 first so rows rebuilt by this step cannot collide on the
        ' (codStructura, An) key; any existing rows are lost.
        sql = "DELETE FROM StructuraC1"
        executeNonQuery(sql)
        'se iau datele pentru toatep structurile din devizeleprin opozitie. Comanda extrage toate devizele care contin investitii pentru obiecte care contin devize
        sql = "SELECT     qStructuraInv.codStructura AS codStructuraInvestitie, Structura_2.codStructura AS codStructuraDeviz, qStructuraInv.DataInceputMin, Structura_2.DataInceput, " & vbCrLf & _
"                      DATEDIFF(mm, qStructuraInv.DataInceputMin, Structura_2.DataInceput) AS Decalaj, qStructuraInv.DataSfarsitMax, Structura_2.DataSfarsit, DATEDIFF(mm, " & vbCrLf & _
"                      Structura_2.DataInceput, Structura_2.DataSfarsit) + 1 AS Durata, " & vbCrLf & _
"                      CASE WHEN Structura_2.Valoare IS NULL OR Structura_2.Valoare = 0 then Structura_2.ValoareEstimata ELSE Structura_2.Valoare END AS Valoare " & vbCrLf & _
"FROM         (SELECT     StructuraInv.codStructura, MIN(StructuraDev.DataInceput) AS DataInceputMin, MAX(StructuraDev.DataSfarsit) AS DataSfarsitMax" & vbCrLf & _
"                       FROM          Structura AS StructuraControl INNER JOIN" & vbCrLf & _
"                                              Structura AS StructuraInv ON StructuraControl.codStructura = StructuraInv.codParinte INNER JOIN" & vbCrLf & _
"                                              Structura AS StructuraOb ON StructuraInv.codStructura = StructuraOb.codParinte INNER JOIN" & vbCrLf & _
"                                              Structura AS StructuraDev ON StructuraOb.codStructura = StructuraDev.codParinte" & vbCrLf & _
"                       WHERE      (StructuraInv.Nivel = " & Structura.Niveluri.Deviz & ") AND (StructuraInv.TipColectie IN (" & Structura.IntrariColectie.Manuala & ", " & Structura.IntrariColectie.Reevaluata & "))" & vbCrLf & _
"                       GROUP BY StructuraInv.codStructura) AS qStructuraInv INNER JOIN" & vbCrLf & _
"                      Structura AS Structura_1 ON qStructuraInv.codStructura = Structura_1.codParinte INNER JOIN" & vbCrLf & _
"                      Structura AS Structura_2 ON Structura_1.codStructura = Structura_2.codParinte"
        ' The query walks Structura four levels: control, investment (Nivel Deviz, collection
        ' Manuala or Reevaluata), object, deviz. Decalaj counts months from the investment's
        ' earliest deviz start; Durata counts months inclusively. Example: earliest start in
        ' January and a deviz running March to May gives Decalaj 2 and Durata 3. Valoare falls
        ' back to ValoareEstimata when null or 0.
        _cmm.CommandText = sql
        da = New SqlDataAdapter(_cmm)

        dtDevizeInvDev = New DataTable
        da.Fill(dtDevizeInvDev)
        ' Disposing the adapter leaves the filled DataTable intact.
        da.Dispose()

        'se cauta valoarea maxima pe coloane
        decalaj = Optim.getIntegerValue(dtDevizeInvDev.Compute("Max(Decalaj)", String.Empty))
        durata = Optim.getIntegerValue(dtDevizeInvDev.Compute("Max(Durata)", String.Empty))
        decalajDurata = decalaj + durata
        anulCurent = decalajDurata \ 12 + 1

        ' Columns are added in reverse (last year, month 12 first) and each goes to ordinal 0. As
        ' a result year 1 month 1 ends at ordinal 0 and ordinal k is month k+1 of the timeline,
        ' with the query columns pushed after them. Reversing either loop would break the ordinal
        ' indexing used below.
        For anul = anulCurent To 1 Step -1
            For lunaCurenta = 12 To 1 Step -1
                numeColoana = frmConfigurareInvestitie2.getNumeColoanaLunaProcent(anul, lunaCurenta)
                dtDevizeInvDev.Columns.Add(numeColoana, Type.GetType("System.Decimal")).SetOrdinal(0)
            Next
        Next

        For Each row In dtDevizeInvDev.Rows
            ' Decalaj, Durata and Valoare are reused here as per-row values, replacing the maxima
            ' computed above.
            decalaj = Optim.getIntegerValue(row("Decalaj"))
            durata = Optim.getIntegerValue(row("Durata"))
            valoare = Optim.getDecimalValue(row("Valoare"))

            'coloanele nu se mai insereaza cu valoarea null
            If valoare > 0 Then
                ' Even share per month: Durata 3 gives 100 / 3 ≈ 33.33 in each month.
                procentLuna = Optim.getDecimalValue(100 / durata)
                For lunaCurenta = decalaj To (decalaj + durata - 1)
                    ' Indexes by ordinal, relying on the column order built above. Example:
                    ' Decalaj 2 and Durata 3 fill ordinals 2-4, i.e. months 3-5 of year 1.
                    row(lunaCurenta) = procentLuna
                Next
                ' Years to write: Decalaj 10 and Durata 5 give 15 \ 12 + 1 = 2. When the sum is a
                ' multiple of 12 an extra empty year is counted, and the exista check below skips
                ' it.
                anulCurent = (decalaj + durata) \ 12 + 1
                For anul = 1 To anulCurent
                    ' Becomes True if any of the year's twelve cells is non-null; years with no
                    ' percentages produce no INSERT.
                    Dim exista As Boolean = False
                    Dim sqlInsert, sqlStr As String
                    Dim coloaneString, valoriString, numeColoanaDB As String
                    Dim cmd As SqlCommand
                    Dim coloaneParametri As Dictionary(Of String, Object)
                    coloaneString = "codStructura, an"
                    ' codStructuraDeviz and the year go into the statement as literal text; the
                    ' twelve month values go as parameters.
                    valoriString = row("codStructuraDeviz").ToString & ", " & anul
                    sqlInsert = ""
                    coloaneParametri = New Dictionary(Of String, Object)
                    For lunaCurenta = 1 To 12
                        numeColoana = frmConfigurareInvestitie2.getNumeColoanaLunaProcent(anul, lunaCurenta)
                        ' Characters 3 and 4 of the generated column name become the suffix, which
                        ' must match the _01.._12 columns of StructuraC1.
                        numeColoanaDB = "_" & numeColoana.Substring(3, 2)
                        coloaneString &= ", " & numeColoanaDB
                        valoriString &= ", @" & numeColoanaDB
                        sqlInsert &= ", " & numeColoanaDB & " = @" & numeColoanaDB
                        If Not IsDBNull(row(numeColoana)) Then
                            exista = True
                        End If
                        ' Months outside the deviz period carry DBNull, so they are stored as
                        ' NULL.
                        coloaneParametri.Add("@" & numeColoanaDB, row(numeColoana))
                    Next
                    Optim.stergeVirgulaInitiala(sqlInsert)

                    If exista Then
                        sqlStr = "INSERT INTO StructuraC1(" & coloaneString & ") VALUES (" & valoriString & ")"

                        ' Shares _cmm's connection and transaction, so these INSERTs commit or
                        ' roll back together with the rest of the upgrade; the timeout is taken
                        ' from the connection.
                        cmd = New SqlCommand(sqlStr, _cmm.Connection, _cmm.Transaction)
                        cmd.CommandTimeout = _cmm.Connection.ConnectionTimeout
                        cmd.CommandText = sqlStr
                        For Each coloanaParam As KeyValuePair(Of String, Object) In coloaneParametri
                            cmd.Parameters.AddWithValue(coloanaParam.Key, coloanaParam.Value)
                        Next
                        cmd.ExecuteNonQuery()
                    End If
                Next
            End If
        Next
    End Sub
#End Region

#Region "Versiune 145 0008 - 145 0009"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0008____145_0009_Garvaza_setCantitateColectii()
        Dim sql As String

        ' Only rows with Nivel 1 and TipColectie 1 are changed; rows whose Cantitate is NULL are
        ' left as they are, because <> 1 is not true for NULL.
        sql = "UPDATE Structura SET Cantitate=1 WHERE Nivel=1 AND TipColectie=1 And Cantitate<>1"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
#End Region

#Region "Versiune 145 0009 - 145 0010"
    ''' <summary>
    ''' default in DBSVN02
    ''' </summary>
    Private Sub sesiunea_145_0009____145_0010_Melrerix_AdaugaParametriDevizGeneral()
        ' The ValoareString column must be added before the seeding INSERTs below can write to it.
        Dim sql As String

        sql = getSqlsAddColoane("ParametriSablonDevizGeneral")
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = getSqlsAddColoane("ParametriDevizGeneralStructura")
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The CROSS JOIN gives every template each of the four parameters; two templates, for
        ' example, yield eight rows.
        sql = "INSERT INTO ParametriSablonDevizGeneral" & vbCrLf & _
                      "                      (codSablonDevizGeneral, Simbol, Denumire, ValoareString)" & vbCrLf & _
"SELECT     SablonDevizGeneral.codSablonDevizGeneral, qValoriNoi.Simbol, qValoriNoi.Denumire, qValoriNoi.Valoare" & vbCrLf & _
"FROM         SablonDevizGeneral CROSS JOIN" & vbCrLf & _
"                          (" & getSqlsQTabeleNoi & ") AS qValoriNoi"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' GROUP BY keeps one row per structure per symbol, even when a structure has several
        ' DevizGeneralStructura rows.
        sql = "INSERT INTO ParametriDevizGeneralStructura" & vbCrLf & _
                      "                      (Simbol, Denumire, ValoareString, codStructura)" & vbCrLf & _
"SELECT     qValoriNoi.Simbol, qValoriNoi.Denumire, qValoriNoi.Valoare, Structura.codStructura" & vbCrLf & _
"FROM         DevizGeneralStructura INNER JOIN" & vbCrLf & _
"                      Structura ON DevizGeneralStructura.codStructura = Structura.codStructura CROSS JOIN" & vbCrLf & _
"                          (" & getSqlsQTabeleNoi & ") AS qValoriNoi" & vbCrLf & _
"GROUP BY qValoriNoi.Simbol, qValoriNoi.Denumire, qValoriNoi.Valoare, Structura.codStructura"
        _NrLiniiAfectate = executeNonQuery(sql)


        'Se actualizeaza datele in tabelele noi create


        sql = "UPDATE    ParametriSablonDevizGeneral" & vbCrLf & _
                "SET              ValoareString = ''" & vbCrLf & _
        "WHERE     (codSablonDevizGeneral = 1) AND (Simbol = 'anexa')"

        ' For template 1 the seeded 'Anexa Nr. 5' is replaced by an empty anexa.
        _NrLiniiAfectate = executeNonQuery(sql)



        ' Sets the conform text per template: templates 1 and 2 get their own text, and every
        ' other template gets the placeholder from getLinieUpdateConform.
        sql = "UPDATE    ParametriSablonDevizGeneral" & vbCrLf & _
                "SET              " & getLinieUpdateConform & vbCrLf & _
        "WHERE     (Simbol = 'conform')"
        _NrLiniiAfectate = executeNonQuery(sql)


        ' Structures follow their template through DevizGeneralStructura, so structures on
        ' template 1 also get an empty anexa.
        sql = "UPDATE    ParametriDevizGeneralStructura" & vbCrLf & _
                "SET              ValoareString = ''" & vbCrLf & _
                "FROM         ParametriDevizGeneralStructura INNER JOIN" & vbCrLf & _
                    "                      DevizGeneralStructura ON ParametriDevizGeneralStructura.codStructura = DevizGeneralStructura.codStructura" & vbCrLf & _
        "WHERE     (DevizGeneralStructura.codSablonDevizGeneral = 1) AND (ParametriDevizGeneralStructura.Simbol = 'anexa')"
        _NrLiniiAfectate = executeNonQuery(sql)


        ' The join makes DevizGeneralStructura.codSablonDevizGeneral available to the CASE, so
        ' each structure's conform text follows its template.
        sql = "UPDATE    ParametriDevizGeneralStructura" & vbCrLf & _
                "SET              " & getLinieUpdateConform & vbCrLf & _
                "FROM         ParametriDevizGeneralStructura INNER JOIN" & vbCrLf & _
                "                      DevizGeneralStructura ON ParametriDevizGeneralStructura.codStructura = DevizGeneralStructura.codStructura" & vbCrLf & _
        "WHERE     (ParametriDevizGeneralStructura.Simbol = 'conform')"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' A read-only property that takes an argument; it returns an ALTER adding a nullable
    ''' VARCHAR(MAX) ValoareString to the given table.
    ''' </summary>
    Private Shared ReadOnly Property getSqlsAddColoane(ByVal numeTabela As String) As String
        Get
            Return "ALTER TABLE " & numeTabela & " ADD ValoareString VARCHAR(MAX) NULL"
        End Get

    End Property

    ''' <summary>
    ''' A four-row derived table (anexa, conform, subtitlu, titlu) built with UNION ALL; it is used
    ''' in both seeding INSERTs.
    ''' </summary>
    Private Shared ReadOnly Property getSqlsQTabeleNoi() As String
        Get
            Return "SELECT     'anexa' AS Simbol, 'Anexa' AS Denumire, 'Anexa Nr. 5' AS Valoare" & vbCrLf & _
            "                            UNION ALL" & vbCrLf & _
            "                            SELECT     'conform' AS Simbol, 'Conform' AS Denumire, '' AS Valoare" & vbCrLf & _
            "                            UNION ALL" & vbCrLf & _
            "                            SELECT     'subtitlu' AS Simbol, 'Subtitlu' AS Denumire, 'privind cheltuielile necesare realizarii' AS Valoare" & vbCrLf & _
            "                            UNION ALL" & vbCrLf & _
            "                            SELECT     'titlu' AS Simbol, 'Titlu raport' AS Denumire, 'DEVIZUL GENERAL' AS Valoare"
        End Get
    End Property

    ''' <summary>
    ''' A SET fragment shared by both conform updates; codSablonDevizGeneral is left unqualified, so
    ''' each statement must have exactly one visible column with that name.
    ''' </summary>
    Private Shared ReadOnly Property getLinieUpdateConform() As String
        Get
            Return "ValoareString = CASE WHEN codSablonDevizGeneral = 1 THEN 'Conform H.G. 1179 din 2002' WHEN codSablonDevizGeneral = 2 THEN 'Conform H.G. nr. 28 din 2008' ELSE 'xxxxxxxxxxxxxxxx' END"
        End Get
    End Property

#End Region

#Region "Versiune 145 0010 - 148"

    Private Sub sesiunea_LansareVersiune148()

    End Sub

#End Region

#End Region

#Region "Versiune 148"

    ''' <summary>
    ''' "148" runs the 149 launch step and resolves to "149"; other labels throw.
    ''' </summary>
    Private Function sesiunea_148____149(ByVal versiuneVeche As String) As String      'Doar de completat in DBSvn01

        Select Case versiuneVeche
            Case "148" : sesiunea_LansareVersiune149() : Return sesiunea_148____149("149")
            Case "149" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

#End Region

#Region "Versiune 149"
    Private Sub sesiunea_LansareVersiune149()

    End Sub
#End Region

#Region "Versiune 150"

    ''' <summary>
    ''' "149" runs the 150 launch step and resolves to "150"; other labels throw.
    ''' </summary>
    Private Function sesiunea_149____150(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "149" : sesiunea_LansareVersiune150() : Return sesiunea_149____150("150")
            Case "150" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

    Private Sub sesiunea_LansareVersiune150()

    End Sub


#End Region


#Region "Versiune 150 0000 - 150 0001"

    ''' <summary>
    ''' "150" runs the recapitulation level correction, then "150.0001" runs the 151 launch step,
    ''' and the function returns "151".
    ''' </summary>
    Private Function sesiunea_150____151(ByVal versiuneVeche As String) As String

        Select Case versiuneVeche
            Case "150" : sesiunea_150_0000____150_0001_Melrerix_CorectareNiveluriRecapitulatie() : Return sesiunea_150____151("150.0001")
            Case "150.0001" : sesiunea_LansareVersiune151() : Return sesiunea_150____151("151")

            Case "151" : Return versiuneVeche
            Case Else : Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select

    End Function

#End Region

End Class
