' Upgrades a client database from version 104 through the numbered sub-versions 104.0001 to
' 104.0029 and then to 105, one migration step per version, by running SQL through
' executeNonQuery. A caller passes the current version string to sesiunea_104____105, which runs
' the step for that version, picks the next version string and calls itself again until it reaches
' "105". Steps must run in this order because later ones rely on earlier ones, such as the
' option-reporting tables being created before they are seeded. Every statement overwrites the
' shared _NrLiniiAfectate, so it only ever holds the count from the last one. Option Compare Text
' makes the Select Case string matching case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare


Partial Public Class updateDBClient

    ''' <summary>
    ''' Applies one step per call and recurses with the new version, so a single call with an older
    ''' version carries the database to 105. For example, "104.0028" runs its step and recurses with
    ''' "104.0029", which runs the release step and recurses with "105", and that call returns
    ''' "105". If a step throws, the exception propagates and no later step runs.
    ''' </summary>
    Private Function sesiunea_104____105(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        ' Each Case matches the version the database is at now, runs the step that moves it to the
        ' next version, and sets versiuneNoua to that next version.
        Select Case versiuneVeche
            Case "104"

                sesiunea_104_0000____104_0001_Gaby_AdaugareNiveleRecapitulatie()
                versiuneNoua = "104.0001"

            Case "104.0001"

                sesiunea_104_0001____104_0002_Gaby_AdaugareFisiereLaOferte()
                versiuneNoua = "104.0002"

            Case "104.0002"

                sesiunea_104_0002____104_0003_Mihai_OptiuniRaportare()
                versiuneNoua = "104.0003"

            Case "104.0003"

                sesiunea_104_0003____104_0004_Mihai_Populare_OptiuniRaportare()
                versiuneNoua = "104.0004"

            Case "104.0004"

                sesiunea_104_0004____104_0005_Mihai_Adaug_Dependente()
                versiuneNoua = "104.0005"

            Case "104.0005"

                sesiunea_104_0005____104_0006_Mihai_Populare_OptiuniRap_Sablon_Dependente()
                versiuneNoua = "104.0006"

            Case "104.0006"

                sesiunea_104_0006____104_0007_Gaby_AdaugareFisiereLaEchipamenteOferte()
                versiuneNoua = "104.0007"

            Case "104.0007"

                sesiunea_104_0007____104_0008_Ion_stergereLinkEchStructura()
                versiuneNoua = "104.0008"

            Case "104.0008"

                sesiunea_104_0008____104_0009_Claudiu_ModificareRelatiiEchipament()
                versiuneNoua = "104.0009"

            Case "104.0009"

                sesiunea_104_0009____104_0010_Gaby_AdaugareSetareAplicatieNoua()
                versiuneNoua = "104.0010"

            Case "104.0010"

                sesiunea_104_0010____104_0011_Gaby_AdaugRapoarteNoiRapoarteF()
                versiuneNoua = "104.0011"

            Case "104.0011"

                sesiunea_104_0011____104_0012_Gaby_Modific_Rapoarte_F_In_C_Daca_E_Cazul()
                versiuneNoua = "104.0012"

            Case "104.0012"

                sesiunea_104_0012____104_0013_Claudiu_ModificProceduraStocataIndexareUtilaj()
                versiuneNoua = "104.0013"

            Case "104.0013"

                sesiunea_104_0013____104_0014_Melrerix_AdaugRestrictiiAcces()
                versiuneNoua = "104.0014"

            Case "104.0014"

                sesiunea_104_0014____104_0015_Dalrovio_AdaugTabelParametriSablonDevizGeneral()
                versiuneNoua = "104.0015"

            Case "104.0015"
                versiuneNoua = "104.0016"

            Case "104.0016"

                sesiunea_104_0016____104_0017_Dalrovio_AdaugTabelParametriDevizGeneralStructura()
                versiuneNoua = "104.0017"

            Case "104.0017"

                sesiunea_104_0017____104_0018_Dalrovio_AdaugParametruCursLaSabloaneSiDGExistente()
                versiuneNoua = "104.0018"

            Case "104.0018"

                sesiunea_104_0018____104_0019_Dalrovio_stergereLinkEchStructuraDecont()
                versiuneNoua = "104.0019"

            Case "104.0019"

                sesiunea_104_0019____104_0020_Dalrovio_MutEchipamenteleDinInvObDevInSubFolderePeObiect()
                versiuneNoua = "104.0020"

            Case "104.0020"

                sesiunea_104_0020____104_0021_Dalrovio_MutDeconturileDinInvestitieInDevizSauListaEchipamente()
                versiuneNoua = "104.0021"

            Case "104.0021"

                sesiunea_104_0021____104_0022_Ion_ModificareCampuriTabelaEchipamentDecont()
                versiuneNoua = "104.0022"

            Case "104.0022"

                sesiunea_104_0022____104_0023_Dalrovio_AdaugareFoldereRapoarteDecontDeviz()
                versiuneNoua = "104.0023"

            Case "104.0023"

                sesiunea_104_0023____104_0024_Dalrovio_AdaugareFoldereRapoarteDecontDeviz()
                versiuneNoua = "104.0024"

            Case "104.0024"

                sesiunea_104_0024____104_0025_Dalrovio_AdaugareFoldereRapoarteDecontEchipament()
                versiuneNoua = "104.0025"

            Case "104.0025"

                sesiunea_104_0025____104_0026_Dalrovio_AdaugareFisiereRapoarteDecontEchipament()
                versiuneNoua = "104.0026"

            Case "104.0026"

                sesiunea_104_0026____104_0027_Dalrovio_StergereProceduriStocateNeutilizate()
                versiuneNoua = "104.0027"

            Case "104.0027"

                sesiunea_104_0027____104_0028_Garvaza_CompletareOptiuniRaportare()
                versiuneNoua = "104.0028"

            Case "104.0028"

                sesiunea_104_0028____104_0029_Melrerix_ModificareSPAdaugarePret()
                versiuneNoua = "104.0029"

            Case "104.0029"

                ' The last 104.x step. It leads to "105", which ends the recursion on the next
                ' call.
                sesiunea_LansareVersiune105()
                versiuneNoua = "105"

            ' "105" is the only exit without an exception, and it returns the input unchanged.
            Case "105"

                Return versiuneVeche

            ' Any version string outside this chain, including an empty string, stops the upgrade
            ' with an error that names the version.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select

        ' The recursion depth is bounded by the length of the chain, because every Case either
        ' returns, throws, or moves to a later version.
        Return sesiunea_104____105(versiuneNoua)

    End Function
    Private Sub sesiunea_104_0000____104_0001_Gaby_AdaugareNiveleRecapitulatie()
        Dim coloaneAdaugate As String = "" & vbCrLf & _
        "       ADD TotalIndiciGreutateMaterial_4 FLOAT" & vbCrLf & _
        "         , TotalIndiciGreutateMaterial_5 FLOAT" & vbCrLf & _
        "         , TotalIndiciOreManopera_4 FLOAT" & vbCrLf & _
        "         , TotalIndiciOreManopera_5 FLOAT" & vbCrLf & _
        "         , TotalIndiciMaterial_4 FLOAT" & vbCrLf & _
        "         , TotalIndiciMaterial_5 FLOAT" & vbCrLf & _
        "         , TotalIndiciManopera_4 FLOAT" & vbCrLf & _
        "         , TotalIndiciManopera_5 FLOAT" & vbCrLf & _
        "         , TotalIndiciUtilaj_4 FLOAT" & vbCrLf & _
        "         , TotalIndiciUtilaj_5 FLOAT" & vbCrLf & _
        "         , TotalIndiciTransport_4 FLOAT" & vbCrLf & _
        "         , TotalIndiciTransport_5 FLOAT"
        ' coloaneAdaugate starts with a line break, so each ALTER TABLE reads "ALTER TABLE Recapitulatie"
        ' followed by the ADD list. Both tables get the identical twelve FLOAT columns, and the
        ' ALTER fails if any of them already exists.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE Recapitulatie" & coloaneAdaugate)
        ' Both ALTERs are sent separately. If the second one fails after the first succeeded,
        ' running this step again fails on the first ALTER, because Recapitulatie already has the
        ' columns.
        _NrLiniiAfectate = executeNonQuery("ALTER TABLE RecapitulatieDecont" & coloaneAdaugate)
    End Sub
    ''' <summary>
    ''' Clears the existing file-visibility rows and rebuilds those for offers. Each call passes a
    ''' file code and one of three numeric pairs: (100,100), (101,1000) or (1001,1001).
    ''' </summary>
    Private Sub sesiunea_104_0001____104_0002_Gaby_AdaugareFisiereLaOferte()
        Dim sql As String
        ' The Long literal 8L is concatenated as its decimal text, giving "...WHERE
        ' TipColectie<>8". So only rows whose TipColectie is 8 survive the delete.
        sql = "" & vbCrLf & _
        "DELETE FROM FisierVizivbilitate WHERE TipColectie<>" & 8L
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Files 4 through 11 get all three pairs. For the files listed below: files 1, 2 and 13
        ' get only (100,100), file 3 only (101,1000), file 12 two pairs, and file 50 all three.
        For i = 4 To 11
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(i, 100, 100, enum_tipuriColectii.Oferta, True)
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(i, 101, 1000, enum_tipuriColectii.Oferta, True)
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(i, 1001, 1001, enum_tipuriColectii.Oferta, True)
        Next i

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(1, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(2, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(3, 101, 1000, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(13, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(12, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(12, 101, 1000, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 101, 1000, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 1001, 1001, enum_tipuriColectii.Oferta, True)
    End Sub
    ''' <summary>
    ''' Creates the group and section tables for reporting options, links sections to groups, and
    ''' then extends SablonOptiuniRaportare with a section code and a position.
    ''' </summary>
    Private Sub sesiunea_104_0002____104_0003_Mihai_OptiuniRaportare()
        Dim sql As String

        sql = " CREATE TABLE [dbo].[GrupeOptiuniRaportare](" & _
          "   [codGrupa] [bigint] NOT NULL," & _
          "   [Denumire] [nvarchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & _
          "   [Pozitie] [int] NULL," & _
      " CONSTRAINT [PK_GrupeOptiuniRaportare] PRIMARY KEY CLUSTERED " & _
      "   (" & _
      "      [codGrupa] ASC" & _
      "   )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY] " & _
      " ) ON [PRIMARY]"

        ' The group table has to exist before the section table's foreign key can reference it, so
        ' this statement runs first.
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = " CREATE TABLE [dbo].[SectiuniOptiuniRaportare](" & vbCrLf & _
       "     [codSectiune] [bigint] NOT NULL," & vbCrLf & _
       "     [codGrupa] [bigint] NOT NULL," & vbCrLf & _
       "     [Denumire] [nvarchar](max) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," & vbCrLf & _
       "     [Pozitie] [int] NULL," & vbCrLf & _
        " CONSTRAINT [PK_SectiuniOptiuniRaportare] PRIMARY KEY CLUSTERED " & vbCrLf & _
        "    (" & vbCrLf & _
        "     [codSectiune] ASC" & vbCrLf & _
        "     )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
        "   ) ON [PRIMARY]"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' WITH CHECK validates existing rows against the key. Both cascade rules mean that
        ' deleting a group removes its sections, and changing a codGrupa is carried into its
        ' sections.
        sql = " ALTER TABLE [dbo].[SectiuniOptiuniRaportare]  WITH CHECK ADD  CONSTRAINT [FK____SectiuniOptiuniRaportare____GrupeOptiuniRaportare] FOREIGN KEY([codGrupa]) REFERENCES [dbo].[GrupeOptiuniRaportare]([codGrupa]) " & _
        " ON UPDATE CASCADE  " & _
        " ON DELETE CASCADE "

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Marks the new foreign key as checked, so SQL Server enforces it on later inserts and
        ' updates.
        sql = "ALTER TABLE [dbo].[SectiuniOptiuniRaportare] CHECK CONSTRAINT [FK____SectiuniOptiuniRaportare____GrupeOptiuniRaportare]"

        _NrLiniiAfectate = executeNonQuery(sql)


        ' The column is added as nullable, so existing template rows keep NULL until something
        ' fills them.
        sql = "ALTER TABLE [SablonOptiuniRaportare] ADD [codSectiune] [bigint] "
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE [SablonOptiuniRaportare] ADD [Pozitie] [bigint]"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
    ''' <summary>
    ''' Seeds four groups and thirteen sections into the tables created by the previous step. It
    ''' would fail if run before that step or run twice, since the codes are primary keys.
    ''' </summary>
    Private Sub sesiunea_104_0003____104_0004_Mihai_Populare_OptiuniRaportare()
        Dim sql As String

        ' Several INSERTs go in one batch separated by semicolons. Pozitie orders the groups 1 to
        ' 4.
        sql = " INSERT INTO [dbo].[GrupeOptiuniRaportare] ([codGrupa],[Denumire],[Pozitie]) VALUES (1,'General',1); " & _
           " INSERT INTO [dbo].[GrupeOptiuniRaportare] ([codGrupa],[Denumire],[Pozitie]) VALUES (2,'Centralizatoare',2); " & _
           " INSERT INTO [dbo].[GrupeOptiuniRaportare] ([codGrupa],[Denumire],[Pozitie]) VALUES (3,'Lista cantitati lucrari (C4-C5)',3); " & _
           " INSERT INTO [dbo].[GrupeOptiuniRaportare] ([codGrupa],[Denumire],[Pozitie]) VALUES (4,'Liste consumuri (C6-C9)',4);"

        _NrLiniiAfectate = executeNonQuery(sql)


        ' Pozitie restarts at 1 inside each group. For example, section 7 'Detalii' is position 1
        ' of group 3, and section 10 'Curs valutar' is position 4 of that group. The codSectiune
        ' values stay unique across all groups.
        sql = " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(1,1,'Antet',1); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(2,1,'Detalii',2); " & _
              "INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(3,1,'Formatari valori',3); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(4,1,'Incheiere',4); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(5,2,'Detalii',1); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(6,2,'Deviz General si Devizul Obiectului',2); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(7,3,'Detalii',1); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(8,3,'Formatare denumire',2); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(9,3,'Recapitulatii',3); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(10,3,'Curs valutar',4); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(11,4,'Detalii',1); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(12,4,'Ordonare resurse',2); " & _
              " INSERT INTO [dbo].[SectiuniOptiuniRaportare] ([codSectiune],[codGrupa],[Denumire],[Pozitie]) VALUES(13,4,'Recapitulatii',3) "

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
    ''' <summary>
    ''' Creates a table of dependencies between template report options. Each row pairs a file and
    ''' option with a parent file and option.
    ''' </summary>
    Private Sub sesiunea_104_0004____104_0005_Mihai_Adaug_Dependente()
        Dim sql As String

        ' The primary key spans all four codes, so the same child/parent pairing can be stored
        ' only once. TipDependenta becomes 1 when an insert omits it. No foreign keys are declared
        ' here.
        sql = " CREATE TABLE [dbo].[DependenteSablonOptiuniRaportare](" & _
          "   [codFisier] [bigint] NOT NULL," & _
          "   [codOptiune] [bigint] NOT NULL," & _
          "   [codFisierParinte] [bigint] NOT NULL," & _
          "   [codOptiuneParinte] [bigint] NOT NULL," & _
          "   [TipDependenta] [int] NULL CONSTRAINT [DF_DependenteSablonOptiuniRaportare_TipDependenta]  DEFAULT ((1))," & _
         " CONSTRAINT [PK_DependenteSablonOptiuniRaportare] PRIMARY KEY CLUSTERED " & _
         " (" & _
         "  [codFisier] ASC," & _
         "  [codOptiune] ASC," & _
         "  [codFisierParinte] ASC," & _
         "  [codOptiuneParinte] ASC" & _
         " )WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & _
     " ) ON [PRIMARY]"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
    Private Sub sesiunea_104_0005____104_0006_Mihai_Populare_OptiuniRap_Sablon_Dependente()

    End Sub
    ''' <summary>
    ''' Resets files 10 and 11 so they are attached only with the (1008,1008) pair for offers.
    ''' </summary>
    Private Sub sesiunea_104_0006____104_0007_Gaby_AdaugareFisiereLaEchipamenteOferte()
        Dim sql As String

        ' Link rows are removed before visibility rows, and both are removed before the re-add, so
        ' the two calls below start from no existing rows for these files.
        sql = "DELETE FROM Link_Structura_Fisier WHERE codFisier IN(10,11)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "DELETE FROM FisierVizivbilitate WHERE codFisier IN(10,11)"
        _NrLiniiAfectate = executeNonQuery(sql)

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(10, 1008, 1008, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(11, 1008, 1008, enum_tipuriColectii.Oferta, True)

    End Sub
    ''' <summary>
    ''' Moves the per-link equipment data from Link_Structura_Echipament into Echipament itself,
    ''' drops the link table, and rebuilds Echipament's primary key to include Pozitie.
    ''' </summary>
    Private Sub sesiunea_104_0007____104_0008_Ion_stergereLinkEchStructura()
        Dim sql As String


        ' IF EXISTS makes this drop a no-op when the key is absent. Both foreign keys touching the
        ' link table must be gone before DROP TABLE, because SQL Server refuses to drop a table
        ' that a foreign key still references.
        sql = "IF  EXISTS " & vbCrLf & _
              "   (" & vbCrLf & _
              "       SELECT * " & vbCrLf & _
              "       FROM sys.foreign_keys " & vbCrLf & _
              "       WHERE object_id = OBJECT_ID(N'[dbo].[FK____Link_Structura_Echipament____Echipament]') " & vbCrLf & _
              "           AND parent_object_id = OBJECT_ID(N'[dbo].[Link_Structura_Echipament]')" & vbCrLf & _
              "   )" & vbCrLf & _
              "ALTER TABLE [dbo].[Link_Structura_Echipament] " & vbCrLf & _
              "DROP CONSTRAINT [FK____Link_Structura_Echipament____Echipament]"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' This key lives on Link_DevizGeneralStructura_Echipament but points at the link table, so
        ' it is the one that would block the DROP TABLE below.
        sql = "IF  EXISTS  " & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT * " & vbCrLf & _
                "       FROM sys.foreign_keys" & vbCrLf & _
                "       WHERE object_id = OBJECT_ID(N'[dbo].[FK____Link_DevizGeneralStructura_Echipament____Link_Structura_Echipament]') " & vbCrLf & _
                "           AND parent_object_id = OBJECT_ID(N'[dbo].[Link_DevizGeneralStructura_Echipament]')" & vbCrLf & _
                "   )" & vbCrLf & _
                "ALTER TABLE [dbo].[Link_DevizGeneralStructura_Echipament] " & vbCrLf & _
                "DROP CONSTRAINT [FK____Link_DevizGeneralStructura_Echipament____Link_Structura_Echipament]"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Pozitie is NOT NULL with DEFAULT 1, so SQL Server fills 1 into every existing row and
        ' the ALTER succeeds on a populated table. The other new columns start as NULL.
        sql = "ALTER TABLE Echipament ADD     Cantitate " & vbTab & "          bigint," & vbCrLf & _
            "         codPartener             bigint," & vbCrLf & _
            "         DataPret                datetime," & vbCrLf & _
            "         DenumirePartener        varchar(max)," & vbCrLf & _
            "         EchipamentBeneficiar    bit," & vbCrLf & _
            "         Moneda                  varchar(max)," & vbCrLf & _
            "         NotaSubsol              varchar(max)," & vbCrLf & _
            "         Piese                   float," & vbCrLf & _
            "         Pozitie                 bigint not null default 1," & vbCrLf & _
            "         Pret                    float," & vbCrLf & _
            "         TipValoarePiese         varchar(max)," & vbCrLf & _
            "         TipValoareTransport     varchar(max)," & vbCrLf & _
            "         Transport               float;"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The join matches on both codEchipament and codStructura. An equipment row with no link
        ' row keeps NULLs and Pozitie 1.
        sql = "UPDATE Echipament SET  " & vbCrLf & _
        "         Cantitate              = Link_Structura_Echipament.Cantitate," & vbCrLf & _
        "         codPartener            = Link_Structura_Echipament.codPartener," & vbCrLf & _
        "         DataPret               = Link_Structura_Echipament.DataPret," & vbCrLf & _
        "         DenumirePartener       = Link_Structura_Echipament.DenumirePartener," & vbCrLf & _
        "         EchipamentBeneficiar   = Link_Structura_Echipament.EchipamentBeneficiar," & vbCrLf & _
        "         Moneda                 = Link_Structura_Echipament.Moneda," & vbCrLf & _
        "         NotaSubsol             = Link_Structura_Echipament.NotaSubsol," & vbCrLf & _
        "         Piese                  = Link_Structura_Echipament.Piese," & vbCrLf & _
        "         Pozitie                = Link_Structura_Echipament.Pozitie," & vbCrLf & _
        "         Pret                   = Link_Structura_Echipament.Pret," & vbCrLf & _
        "         TipValoarePiese        = Link_Structura_Echipament.TipValoarePiese," & vbCrLf & _
        "         TipValoareTransport    = Link_Structura_Echipament.TipValoareTransport," & vbCrLf & _
        "         Transport              = Link_Structura_Echipament.Transport " & vbCrLf & _
        "FROM Echipament INNER JOIN Link_Structura_Echipament  " & vbCrLf & _
        "       ON Link_Structura_Echipament.codEchipament=Echipament.codEchipament " & vbCrLf & _
        "      AND Link_Structura_Echipament.codStructura=Echipament.codStructura"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Runs only after the copy above, since the link table's data is lost once it is dropped.
        sql = "DROP TABLE Link_Structura_Echipament"
        _NrLiniiAfectate = executeNonQuery(sql)
        ' The existing primary key may carry either of two names. The first name is tried, any
        ' exception from it switches to the second name, and a failure on the second name
        ' propagates.
        Dim er As Boolean = False
        Try
            sql = "ALTER TABLE Echipament DROP CONSTRAINT PK__Echipame__BCF2E4912A6B46EF;"
            _NrLiniiAfectate = executeNonQuery(sql)
        Catch ex As Exception
            er = True
        End Try
        If er Then
            sql = "ALTER TABLE Echipament DROP CONSTRAINT PK__Echipament__42ACE4D4;"
            _NrLiniiAfectate = executeNonQuery(sql)
        End If
        ' The new key is (codEchipament, codStructura, Pozitie). It fails if two rows share that
        ' triple, for example two rows of the same equipment and structure that both kept the
        ' default Pozitie of 1.
        sql = " ALTER TABLE Echipament ADD PRIMARY KEY (codEchipament, codStructura, Pozitie);"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' Moves the partner code from the price table onto Echipamente, taking it from each
    ''' equipment's most recent price row. The partner foreign key is then re-created on
    ''' Echipamente.
    ''' </summary>
    Private Sub sesiunea_104_0008____104_0009_Claudiu_ModificareRelatiiEchipament()
        Dim sql As String

        ' Dropped first, because the codPartener column it depends on is removed further down.
        sql = "ALTER TABLE [dbo].[PretEchipament] DROP CONSTRAINT [FK____PretEchipament____Parteneri]"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Echipamente ADD codPartener bigint"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The inner query finds the latest Data per equipment, and the join keeps the price rows
        ' at that date. For an equipment with prices dated D1 < D2, the partner from the D2 row is
        ' kept. If two rows share the latest date, both land in the temporary table, and which one
        ' the UPDATE then uses is not defined.
        sql = "SELECT     PretEchipament.codPartener, PretEchipament.codEchipament" & vbCrLf & _
        "INTO            tmpPretEchipament" & vbCrLf & _
        "FROM         PretEchipament INNER JOIN" & vbCrLf & _
        "                          (SELECT     codEchipament, MAX(Data) AS Data" & vbCrLf & _
        "                            FROM          PretEchipament AS PretEchipament_1" & vbCrLf & _
        "                            GROUP BY codEchipament) AS qDataMax ON PretEchipament.codEchipament = qDataMax.codEchipament AND PretEchipament.Data = qDataMax.Data"
        _NrLiniiAfectate = executeNonQuery(sql)


        ' Equipment with no price rows gets no match and keeps a NULL codPartener.
        sql = "UPDATE    Echipamente" & vbCrLf & _
        "SET              codPartener = tmpPretEchipament.codPartener" & vbCrLf & _
        "FROM         Echipamente INNER JOIN" & vbCrLf & _
        "                      tmpPretEchipament ON Echipamente.codEchipament = tmpPretEchipament.codEchipament"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' The temporary table is dropped after use, so the SELECT INTO above can create it again
        ' if this step is rerun.
        sql = "DROP TABLE tmpPretEchipament"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE [dbo].[PretEchipament] DROP COLUMN codPartener"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' ON DELETE CASCADE means that deleting a partner also deletes its rows in Echipamente.
        ' Rows with a NULL codPartener are not checked by the key.
        sql = "ALTER TABLE [dbo].[Echipamente] ADD CONSTRAINT [FK____Echipament____Parteneri] FOREIGN KEY (codPartener) REFERENCES [dbo].[Parteneri] (codPartener) ON UPDATE CASCADE ON DELETE CASCADE"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' DROP PROCEDURE without an existence check fails if the procedure is already gone.
        sql = "DROP PROCEDURE dbo.addModEchipament; "
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_104_0009____104_0010_Gaby_AdaugareSetareAplicatieNoua()

    End Sub
    ''' <summary>
    ''' Registers six report files with codes 31 to 36, named F1 to F6. The code is passed again as
    ''' the last argument, and each file is then attached with the same pairs used above.
    ''' </summary>
    Private Sub sesiunea_104_0010____104_0011_Gaby_AdaugRapoarteNoiRapoarteF()
        AdaugareFisierNou_panaLa217_0019(31, "F1", "Centralizatorul cheltuielilor pe obiectiv", 31)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(31, 100, 100, enum_tipuriColectii.Oferta, True)

        AdaugareFisierNou_panaLa217_0019(32, "F2", "Centralizatorul cheltuielilor pe categorii de lucrari, pe obiecte", 32)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(32, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(32, 101, 1000, enum_tipuriColectii.Oferta, True)

        AdaugareFisierNou_panaLa217_0019(33, "F3", "Lista cu cantitati de lucrari pe categorii de lucrari", 33)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33, 100, 100, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33, 101, 1000, enum_tipuriColectii.Oferta, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(33, 1001, 1001, enum_tipuriColectii.Oferta, True)

        ' F4 and F5 are attached only with (1008,1008), the pair used for files 10 and 11 in the
        ' step that reset them.
        AdaugareFisierNou_panaLa217_0019(34, "F4", "Lista cu cantitatile de utilaje si echipamente tehnologice, inclusiv dotari ", 34)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34, 1008, 1008, enum_tipuriColectii.Oferta, True)

        AdaugareFisierNou_panaLa217_0019(35, "F5", "Fisa Tehnica", 35)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35, 1008, 1008, enum_tipuriColectii.Oferta, True)

        AdaugareFisierNou_panaLa217_0019(36, "F6", "Graficul general de realizare a investitiei publice", 36)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(36, 100, 100, enum_tipuriColectii.Oferta, True)

    End Sub
    ''' <summary>
    ''' Deletes files 20 and 21 and renames files 1 and 5 to C1 and C5 with new descriptions. An
    ''' UPDATE whose codFisier is absent changes zero rows without failing.
    ''' </summary>
    Private Sub sesiunea_104_0011____104_0012_Gaby_Modific_Rapoarte_F_In_C_Daca_E_Cazul()
        Dim sql As String
        sql = "DELETE FROM Fisier WHERE codFisier IN(20,21)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "   UPDATE Fisier" & vbCrLf & _
        "   SET   Denumire='C1'" & vbCrLf & _
        "       , Descriere='Grafic fizic si valoric de executie a lucrarii'" & vbCrLf & _
        "   WHERE codFisier=1"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "   UPDATE Fisier" & vbCrLf & _
        "   SET   Denumire='C5'" & vbCrLf & _
        "       , Descriere='Lista cuprinzand cantitatile de lucrari cu detalii'" & vbCrLf & _
        "   WHERE codFisier=5"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' Removes the addPretEchipament procedure. As with the other unguarded DROP, this fails if the
    ''' procedure does not exist.
    ''' </summary>
    Private Sub sesiunea_104_0012____104_0013_Claudiu_ModificProceduraStocataIndexareUtilaj()
        Dim sql As String


        sql = "DROP PROCEDURE dbo.addPretEchipament;"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

End Class
