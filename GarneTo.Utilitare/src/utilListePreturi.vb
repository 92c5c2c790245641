''' <summary>
''' Builds and fills a work table of estimate resources, then generates the SQL that turns it into
''' price lists for materials, labour, equipment and transport. A caller first gets a free table
''' name, then creates the table with a fixed schema, then fills it in one transaction. The fill
''' makes four passes, one per resource type, reading the Resursa tables and the summed deviz body
''' quantities. The final table name comes back through ByRef parameters and must be passed
''' unchanged to the four list builders. Those builders only return SQL text; it reads the table
''' joined with Deviz, Structura and Recapitulatie. The enum_TipEditor mode picks the source tables,
''' the quantity columns and the final HAVING filter, so filling and listing should use the same
''' mode.
''' </summary>
Public Class utilListePreturi
    ''' <summary>
    ''' Price-source codes. Values 1 to 9 are not used, and every member from 10 on has its own
    ''' explicit number, except PretOferta and PretReferinta. Those two reuse 12 and 11, so two
    ''' names share each of those values, and turning 11 or 12 into text may give either name.
    ''' </summary>
    Public Enum SursaPret As Integer
        ''' <summary>
        ''' Zero is the default of any SursaPret field or variable that is never assigned, so an
        ''' unset source reads as Alta_Sursa.
        ''' </summary>
        Alta_Sursa = 0

        Pret_BazaPret_Investitii = 10
        Pret_Referinta = 11
        Pret_Oferta = 12
        Pret_Meu = 13
        Pret_Import = 14
        Actualizat = 15
        BazaPret = 16
        Calculat = 17
        CatalogPredefinit = 18
        CopiatDupaCheliDevizFolosit = 19
        DatabasePretTransport = 20
        DeLaMine = 21
        Delta = 22
        DevizD = 23
        DinBazaDePret = 24
        DinComparative = 25
        DinIndexReferinta = 26
        DinOferta = 27
        DinOferte = 28
        dinReferinta = 29
        Egalizare_PretMaterialSelectie = 30
        Fav = 31
        GARNETO2008 = 32
        Import = 33
        IndexPretMaterial = 34
        Introduse_rapid_in_deviz = 35
        introdusManual = 36
        LaserParts = 37
        LibrarieDoclib = 38
        Manual = 39
        materialDinOferta = 40
        NouIntrodusNou = 41
        oferta = 42
        OfertaMaterial = 43
        PMedRef = 44
        PRET_FAVORIT_MANOPERA = 45
        PRET_REFERINTA_MATERIAL = 46
        PretActIRef = 47
        PretAutomat = 48
        PretBaza = 49
        PretCalculat = 50
        PretDeReferinta = 51
        PretEditatUtilizator = 52
        PretFurnizorUtilaj = 53
        PretIndexReferintaSimplu = 54
        PretInteriorDeBaza = 55
        PretMachetaUtilaj = 56
        pretmanopera = 57
        PretManual = 58
        PretManual_Furnizor = 59
        PretManual_Transport = 60
        PretMaterialDirect = 61
        PretMaterialOfertaActual = 62
        PretMediuFavorit = 63
        ''' <summary>
        ''' Alias of Pret_Oferta, value 12; comparisons cannot tell the two names apart.
        ''' </summary>
        PretOferta = Pret_Oferta
        ''' <summary>
        ''' Alias of Pret_Referinta, value 11; it takes no new number, which is why the next member
        ''' continues at 64.
        ''' </summary>
        PretReferinta = Pret_Referinta
        ''' <summary>
        ''' Numbering picks up at 64 after 63 because the two aliases above used existing values. A
        ''' new code needs a number above 79 to stay distinct from every member listed here.
        ''' </summary>
        PretReferintaZilnic = 64
        PretTransport = 65
        PretTransportActual = 66
        PretTransportActualFavorit = 67
        PretTransportFaraReferinta = 68
        PretulMeu = 69
        PretUnitarConsultOferte = 70
        PretUtilajManualProdAlteUtilaj = 71
        PretUtilajReferinta = 72
        Propagare = 73
        Ref = 74
        Referinta = 75
        SETAT_MANUAL = 76
        Stabilit_cu_Windev = 77
        Transport = 78
        WinDev = 79
    End Enum


    ''' <summary>
    ''' Finds a name in dbo that no user table has yet, starting from the given prototype. It only
    ''' reads the catalog and creates nothing; the name becomes occupied only when
    ''' CreareTabelResursaTmp runs its CREATE TABLE.
    ''' </summary>
    Public Shared Function getDenumireTabelResursaTMP(ByVal PrototipDenumTabelResursaTMP As String, ByVal cmm As SqlClient.SqlCommand) As String
        Dim denumTabelResursaTMP As String = PrototipDenumTabelResursaTMP
        ' OBJECT_ID yields NULL for a name that does not exist, so COUNT(*) is 0 then. The type
        ' filter 'U' limits the test to user tables, so a view or procedure of the same name does
        ' not count as taken.
        Dim sqlTest As String = "SELECT COUNT(*) FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" + denumTabelResursaTMP + "]') AND type in (N'U')"
        ' The loop ends at the first free name, so the result is the prototype itself or the
        ' prototype followed by one or more letters a. Example: with tables X and Xa present, the
        ' checks give X 1, Xa 1, Xaa 0, and Xaa is returned.
        While CInt(utilDB.executeScalar(sqlTest, cmm)) > 0
            denumTabelResursaTMP &= "a"
            ' The query text is rebuilt after each change of the name; reusing the old text would
            ' test the same name again and never end.
            sqlTest = "SELECT COUNT(*) FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" + denumTabelResursaTMP + "]') AND type in (N'U')"
        End While
        Return denumTabelResursaTMP
    End Function

    ''' <summary>
    ''' Replaces the caller's prototype name with a free one and creates the table under it. The
    ''' parameter is ByRef, so the caller's variable then holds the real table name, which every
    ''' later fill and list query must use. fillResursaTmp opens the command's connection before
    ''' calling this.
    ''' </summary>
    Public Shared Sub CreareTabelResursaTmp(ByRef denumTabelResursaTMP As String, ByVal cmm As SqlClient.SqlCommand)

        ' Resolved before the DDL is built because the final name appears twice in it: as the
        ' table name and inside the primary key constraint name.
        denumTabelResursaTMP = getDenumireTabelResursaTMP(denumTabelResursaTMP, cmm)

        ' The key is (codDecont, codDeviz, codResursa). The fill writes codDecont as 0 outside
        ' Decont mode, so there the key is in effect (codDeviz, codResursa). With IGNORE_DUP_KEY
        ' OFF, an insert that repeats a key fails instead of skipping the row. The constraint name
        ' embeds the table name because SQL Server needs constraint names unique within a schema.
        ' ResursaTransportataSantier becomes 1 when an insert leaves it out.
        Dim sqlCreate As String = _
   "CREATE TABLE [dbo].[" + denumTabelResursaTMP + "]" + vbCrLf + _
"(" + vbCrLf + _
"   [codDecont] [bigint] NOT NULL," + vbCrLf + _
"	[codDeviz] [bigint] NOT NULL," + vbCrLf + _
"	[codResursaNou] [bigint] NULL," + vbCrLf + _
"	[codResursa] [bigint] NOT NULL," + vbCrLf + _
"	[Tip] [int] NULL," + vbCrLf + _
"	[ConsumCarburant] [float] NULL," + vbCrLf + _
"	[Cod] [varchar](max)," + vbCrLf + _
"	[Denumire] [varchar](max)," + vbCrLf + _
"   [NrOferteFavorite] [bigint] null," + vbCrLf + _
"	[DenumireAlternativa] [varchar](max)," + vbCrLf + _
"	[UM] [varchar](max)," + vbCrLf + _
"	[GreutateUnitar] [float] NULL," + vbCrLf + _
"	[Cantitate] [float] NULL," + vbCrLf + _
"	[CantitateSporita] [float] NULL," + vbCrLf + _
"	[CantitateBeneficiar] [float] NULL," + vbCrLf + _
"	[Semnificativ] [bit] NULL," + vbCrLf + _
"   ResursaTransportataSantier BIT NOT NULL DEFAULT CAST(1 AS BIT), " + vbCrLf + _
"	[PretUnitar] [float] NULL," + vbCrLf + _
"	[Moneda] [varchar](max)," + vbCrLf + _
"	[Data] [datetime] NULL," + vbCrLf + _
"	[Furnizor] [varchar](max)," + vbCrLf + _
"	[DataSetarePret] [datetime] NULL," + vbCrLf + _
"	[codGrup1] [bigint] NULL," + vbCrLf + _
"	[DenumireGrup1] [varchar](max)," + vbCrLf + _
"	[codGrup2] [bigint] NULL," + vbCrLf + _
"	[DenumireGrup2] [varchar](max)," + vbCrLf + _
"	[codGrup1Oferta] [bigint] NULL," + vbCrLf + _
"	[DenumireGrup1Oferta] [varchar](max)," + vbCrLf + _
"	[codGrup2Oferta] [bigint] NULL," + vbCrLf + _
"	[DenumireGrup2Oferta] [varchar](max)," + vbCrLf + _
"	[codPartener] [bigint] NULL," + vbCrLf + _
"	[Pret449] [float] NULL," + vbCrLf + _
"	[PretCarburant] [float] NULL," + vbCrLf + _
"	[MonedaCarburant] [varchar](max)," + vbCrLf + _
"   [DenumireOferta] [varchar](max)," + vbCrLf + _
"	[SimbolOferta] [varchar](max)," + vbCrLf + _
"	[SursaPret] [varchar](max)," + vbCrLf + _
"	[TipUtilaj] [varchar](max)," + vbCrLf + _
"	[codSursa] [bigint] NULL," + vbCrLf + _
"	[UMOferta] [varchar](max)," + vbCrLf + _
"	[StringCalcul] [varchar](max)," + vbCrLf + _
"	[PretManopera] [float] NULL," + vbCrLf + _
"	[MonedaPretManopera] [varchar](max)," + vbCrLf + _
"	[AlteCheltuieli] [float] NULL," + vbCrLf + _
"	[MonedaAlteCheltuieli] [varchar](max)," + vbCrLf + _
"	[IndexPretReferinta] [bigint] NULL," + vbCrLf + _
"	[codPretSursa] [bigint] NULL," + vbCrLf + _
"   [codGrupaMateriale] [bigint] NULL," + vbCrLf + _
"	[DenumireTransport] [varchar](255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," + vbCrLf + _
"	[DenumireGrupaMateriale] [varchar](255) COLLATE SQL_Latin1_General_CP1_CI_AS NULL," + vbCrLf + _
"   " + vbCrLf + _
"   " + vbCrLf + _
"	[CantitateRealizata] [float] NULL," + vbCrLf + _
"	[CantitateSuplimentara] [float] NULL," + vbCrLf + _
"	[CantitateRenuntata] [float] NULL," + vbCrLf + _
"   " + vbCrLf + _
"   " + vbCrLf + _
"	[GrupCAEN] [varchar](max)," + vbCrLf + _
"	[ICPCAEN] [float] NULL," + vbCrLf + _
"	[ICPCAENDecontare] [float] NULL," + vbCrLf + _
"	[ICTP] [float] NULL," + vbCrLf + _
"	[ICTPDecontare] [float] NULL," + vbCrLf + _
"	[CoeficientRevizuire] [float] NULL," + vbCrLf + _
"	[PretUnitarDecontare] [float] NULL," + vbCrLf + _
"	[MonedaDecontare] [varchar] (max)," + vbCrLf + _
"	[DataDecontare] [datetime] NULL," + vbCrLf + _
"	[FurnizorDecontare] [varchar](max)," + vbCrLf + _
"	[codPartenerDecontare] [bigint] NULL," + vbCrLf + _
"	[IndiceActualizare] [float] NULL," + vbCrLf + _
"	[StringCalculDecontare] [varchar](max)," + vbCrLf + _
"   [ConsumCarburantDecontare] [float] NULL," + vbCrLf + _
"	[PretCarburantDecontare] [float] NULL," + vbCrLf + _
"	[MonedaCarburantDecontare] [varchar](max)," + vbCrLf + _
"   [PretManoperaDecontare] [float] NULL," + vbCrLf + _
"	[MonedaPretManoperaDecontare] [varchar](max)," + vbCrLf + _
"   [AlteCheltuieliDecontare] [float] NULL," + vbCrLf + _
"	[MonedaAlteCheltuieliDecontare] [varchar](max)," + vbCrLf + _
"	[DataSetarePretDecontare] [datetime] NULL," + vbCrLf + _
"	[codGrup1OfertaDecontare] [bigint] NULL," + vbCrLf + _
"	[DenumireGrup1OfertaDecontare] [varchar](max)," + vbCrLf + _
"	[codGrup2OfertaDecontare] [bigint] NULL," + vbCrLf + _
"	[DenumireGrup2OfertaDecontare] [varchar](max)," + vbCrLf + _
"   [DenumireOfertaDecontare] [varchar](max)," + vbCrLf + _
"	[SimbolOfertaDecontare] [varchar](max)," + vbCrLf + _
"	[SursaPretDecontare] [varchar](max)," + vbCrLf + _
"	[IndexPretReferintaDecontare] [bigint] NULL," + vbCrLf + _
"	[codPretSursaDecontare] [bigint] NULL," + vbCrLf + _
"	[UMOfertaDecontare] [varchar](max)," + vbCrLf + _
"   " + vbCrLf + _
"   " + vbCrLf + _
"	[PretFraht] [float] NULL," + vbCrLf + _
"	[MonedaFraht] [varchar](max)," + vbCrLf + _
"	[DataFraht] [datetime] NULL," + vbCrLf + _
"	[MijlocTransport] [varchar](max)," + vbCrLf + _
"	[TipFraht] [varchar](max)," + vbCrLf + _
"	[ProprietateFraht] [varchar](max)," + vbCrLf + _
"	[VitezaMedieFraht] [float] NULL," + vbCrLf + _
"	[CapacitateFraht] [float] NULL," + vbCrLf + _
"	[DistantaFraht] [float] NULL," + vbCrLf + _
"	[CoeficientRevizuireFraht] [float] NULL," + vbCrLf + _
"   " + vbCrLf + _
"   " + vbCrLf + _
"	[PretFrahtDecontare] [float] NULL," + vbCrLf + _
"	[MonedaFrahtDecontare] [varchar](max)," + vbCrLf + _
"	[DataFrahtDecontare] [datetime] NULL," + vbCrLf + _
"	[ProcentActualizare] [float] NULL," + vbCrLf + _
"   " + vbCrLf + _
"   " + vbCrLf + _
"	[ConsultOfertaMat] [bit] NULL," + vbCrLf + _
"	[OfertaNoua] [bit] NULL," + vbCrLf + _
"	[Raport] [float] NULL," + vbCrLf + _
"	[PretManoperaNou] [bit] NULL," + vbCrLf + _
"	[PretUtilajNou] [bit] NULL," + vbCrLf + _
"	[ProvenientaResursa] [varchar](max)," + vbCrLf + _
"	[codBazaPret] [bigint] NULL," + vbCrLf + _
"	[NotaSubsol] [varchar](max)," + vbCrLf + _
"   [CantitateBeneficiarModificata] [bit], " + vbCrLf + _
"   [ListaDevizeCantBenef] [varchar] (max), " + vbCrLf + _
"   [StergereResursa] [bit], " + vbCrLf + _
"   [DuplicatResursa] [bit], " + vbCrLf + _
"   CONSTRAINT [PK__" + denumTabelResursaTMP + "_1111] PRIMARY KEY CLUSTERED " + vbCrLf + _
"   (" + vbCrLf + _
"	    [codDecont] ASC," + vbCrLf + _
"	    [codDeviz] ASC," + vbCrLf + _
"	    [codResursa] ASC" + vbCrLf + _
"   )WITH (IGNORE_DUP_KEY = OFF) ON [PRIMARY]" + vbCrLf + _
") ON [PRIMARY]"

        ' Runs the CREATE through the same command as the name lookup. Any error is passed to the
        ' caller.
        utilDB.executeNonQuery(sqlCreate, cmm)

    End Sub

    ''' <summary>
    ''' Entry point that creates the work table and fills it for the given deviz codes, and for the
    ''' decont codes in Decont mode. The CREATE runs on its own opening of the connection, outside
    ''' any transaction. The fill opens the same connection object again and does all its inserts in
    ''' one transaction. If the fill fails, the empty table stays, and the ByRef name still tells
    ''' the caller which table it is.
    ''' </summary>
    Public Shared Sub fillResursaTmp(ByRef denumTabelResursaTMP As String, ByVal tipLista As enum_TipEditor, ByVal coduriDeviz As String, ByVal coduriDecont As String)
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        Try
            ' The command timeout is copied from the connection timeout, so the name lookup and
            ' the CREATE get that many seconds each.
            Dim cmm As New SqlClient.SqlCommand("", cnn)
            cmm.CommandTimeout = cnn.ConnectionTimeout
            CreareTabelResursaTmp(denumTabelResursaTMP, cmm)
        Finally
            ' Closing in Finally frees the connection even when the CREATE fails. It also matters
            ' for the next call: FillREsursaTMPCuResurse calls Open itself, and Open on a
            ' connection that is already open throws.
            cnn.Close()
        End Try
        ' An empty condition adds no WHERE clause to the final insert, so each pass copies every
        ' joined resource row of its type.
        FillREsursaTMPCuResurse(denumTabelResursaTMP, coduriDeviz, coduriDecont, tipLista, cnn, "")
    End Sub


    ''' <summary>
    ''' Copies the resources of the given deviz codes into the work table, one resource type at a
    ''' time for Tip 1 to 4, all in one transaction on cnn, which must be closed on entry. Each pass
    ''' builds two scratch tables: xxxResursa with distinct resource and price rows, and xxxCD with
    ''' quantities summed from the deviz body. It then inserts their LEFT JOIN into the work table.
    ''' Decont mode reads the Decont tables, prefixed price columns and settlement columns; other
    ''' modes write 0 or NULL there. A non-blank conditie becomes a WHERE clause.
    ''' </summary>
    Public Shared Sub FillREsursaTMPCuResurse(ByVal denumTabelResursaTMP As String, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tipLista As enum_TipEditor, ByVal cnn As SqlClient.SqlConnection, ByVal conditie As String)
        ' Only the quantity column name depends on the mode. The xxxCD query below reads Ofertat
        ' in Decont mode and Cantitate otherwise.
        Dim denumColCant As String = "Cantitate"
        ' Prefix put before the price and transport column names of the resource table: Decont
        ' mode reads OfertarePret, OfertareMoneda and so on, other modes read Pret, Moneda. The
        ' output aliases carry no prefix, so the later insert works with one set of names in every
        ' mode.
        Dim prefixOfertare As String = ""
        Select Case tipLista
            Case enum_TipEditor.Decont
                denumColCant = "Ofertat"
                prefixOfertare = "Ofertare"
        End Select
        Try
            ' Scratch tables left by an earlier run are dropped before the transaction starts. Any
            ' error from these drops, including the one raised when the table does not exist, is
            ' ignored.
            utilDB.executeNonQuery("DROP TABLE xxxResursa", cnn)
        Catch ex As Exception
            'nu face nimic 
        End Try
        Try
            utilDB.executeNonQuery("DROP TABLE xxxCD", cnn)
        Catch ex As Exception
            'nu face nimic 
        End Try

        ' A blank list is replaced by 0 so that the IN (...) lists built below still parse.
        If coduriDeviz.Trim.Length = 0 Then coduriDeviz = "0"
        ' Records an elapsed-time checkpoint under the given label; the same call follows each
        ' later step.
        frmWinDocBase.frmCronometru_timpIntermediar("fill resursa tmp - stergere tabele xxx anterioare")

        ' GENERARE SCRIPT FILL RESURSA TMP CU RESURSE, pentru devizele wizati 

        cnn.Open()
        ' One transaction covers all four passes, so from this call the work table receives either
        ' every type or none of them.
        Dim tran = cnn.BeginTransaction

        Dim sqlFillResurse As String
        Dim result As Integer

        Try
            ' Each pass handles one Tip value, matching the numbers in CategoriiResurse. The
            ' scratch tables are rebuilt per pass and hold only rows of that type.
            For tipResursa As Integer = 1 To 4

                Try
                    ' Dropping again inside the transaction clears scratch tables a previous step
                    ' may have left. SELECT INTO below fails when its target table already exists.
                    sqlFillResurse = "DROP TABLE xxxResursa"
                    utilDB.executeNonQuery(sqlFillResurse, cnn, tran)
                Catch ex As Exception
                    'nu face nimic
                End Try
                Try
                    sqlFillResurse = "DROP TABLE xxxCD"
                    utilDB.executeNonQuery(sqlFillResurse, cnn, tran)
                Catch ex As Exception
                    'nu face nimic
                End Try

                ' SELECT INTO creates xxxResursa from the resource table, one row per distinct
                ' combination of the grouped columns. Outside Decont mode, codDecont is 0 and each
                ' Decont-only column is NULL under its own name, so the insert below needs no mode
                ' switch. Missing transport fields get defaults: today's date, distance 0, 'lei',
                ' 'rutier', speed 50, 'inchiriata', capacity 1, and DenumireTransport for the
                ' name. NrOferteFavorite counts offer links of codSursa, or is 0 when codSursa
                ' equals Constante.ValoareCodSursa_ResursaStearsa.
                sqlFillResurse = _
                    "      SELECT " & vbCrLf & _
                "" & IIf(tipLista = enum_TipEditor.Decont, "R.codDecont", "0 AS codDecont ").ToString & vbCrLf & _
                "           , R.codDeviz" & vbCrLf & _
                "           , R.codResursa" & vbCrLf & _
                "           , R.codResursa As codResursaNou" & vbCrLf & _
                "           , Tip" & vbCrLf & _
                "           , Simbol" & vbCrLf & _
                "           , Denumire" & vbCrLf & _
                "           , DenumireAlternativa" & vbCrLf & _
                "           , UM, Pret449" & vbCrLf & _
                "           , Greutate" & vbCrLf & _
                "           , codGrup1" & vbCrLf & _
                "           , codGrup2" & vbCrLf & _
                "		    , DenumireGrup2" & vbCrLf & _
                "           , " & prefixOfertare & "Pret AS Pret" & vbCrLf & _
                "           , " & prefixOfertare & "Moneda AS Moneda" & vbCrLf & _
                "           , " & prefixOfertare & "SursaPret AS SursaPret" & vbCrLf & _
                "           , " & prefixOfertare & "DataSetarePret AS DataSetarePret" & vbCrLf & _
                "           , " & prefixOfertare & "DataPret AS DataPret" & vbCrLf & _
                "           , " & prefixOfertare & "SimbolOferta AS SimbolOferta" & vbCrLf & _
                "           , " & prefixOfertare & "DenumireOferta AS DenumireOferta " & vbCrLf & _
                "           , " & prefixOfertare & "UMOferta AS UMOferta" & vbCrLf & _
                "           , " & prefixOfertare & "codPartener AS codPartener" & vbCrLf & _
                "           , " & prefixOfertare & "DenumirePartener AS DenumirePartener" & vbCrLf & _
                "           , " & prefixOfertare & "codGrup1Oferta AS codGrup1Oferta" & vbCrLf & _
                "           , " & prefixOfertare & "codGrup2Oferta AS codGrup2Oferta" & vbCrLf & _
                "           , " & prefixOfertare & "DenumireGrup1Oferta AS DenumireGrup1Oferta" & vbCrLf & _
                "           , " & prefixOfertare & "DenumireGrup2Oferta  AS DenumireGrup2Oferta " & vbCrLf & _
                "           , " & prefixOfertare & "ConsumCarburant AS ConsumCarburant" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "DataPretAuto, GETDATE()) AS DataPretAuto" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "DenumireAuto, R.DenumireTransport) AS DenumireAuto" & vbCrLf & _
                "           , DenumireGrup1" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "DistantaAuto, 0) AS DistantaAuto" & vbCrLf & _
                "           , " & prefixOfertare & "MonedaCarburant AS MonedaCarburant" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "MonedaPretAuto, 'lei') AS MonedaPretAuto" & vbCrLf & _
                "		    , ISNULL(" & prefixOfertare & "PretAuto, 0) AS PretAuto" & vbCrLf & _
                "           , " & prefixOfertare & "PretCarburant AS PretCarburant" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "TipAuto, 'rutier') AS TipAuto " & vbCrLf & _
                "           , TipUtilaj" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "VitezaAuto, 50) AS VitezaAuto" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "ProprietateAuto, 'inchiriata') AS ProprietateAuto" & vbCrLf & _
                "           , ISNULL(" & prefixOfertare & "CapacitateAuto, 1) AS CapacitateAuto" & vbCrLf & _
                "           , codSursa" & vbCrLf & _
                "           , R.codGrupaMateriale" & vbCrLf & _
                "           , R.DenumireTransport" & vbCrLf & _
                "           , R.DenumireGrupaMateriale" & vbCrLf & _
                "           , CASE WHEN codSursa = " & Constante.ValoareCodSursa_ResursaStearsa & " THEN 0 ELSE (SELECT COUNT(*) FROM Link_MaterialTehnologic_MaterialOferta WHERE codMaterial = codSursa) END AS NrOferteFavorite " & vbCrLf & _
                "           , IndiceTotalOferta" & vbCrLf & _
                "           , IndiceCAENOferta" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "IndiceCAENDecont" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "IndiceTotalDecont" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "OfertarePret" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "OfertareMoneda" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "OfertareDataPret" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "OfertareDenumirePartener" & vbCrLf & _
                "           , IndexPretReferinta" & vbCrLf & _
                "           , CASE WHEN R.codPretSursa IS NULL THEN 0 ELSE R.codPretSursa END AS codPretSursa, " & _
                prefixOfertare & "StringCalcul AS StringCalcul" & vbCrLf & _
                "           , Semnificativ " & vbCrLf & _
                "           , ResursaTransportataSantier " & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarePret" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareMoneda" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDataPret" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDenumirePartener" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarecodPartener" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareStringCalcul" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarePretAuto" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareMonedaPretAuto" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDataPretAuto" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareConsumCarburant" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarePretCarburant" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareMonedaCarburant" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarePretManopera" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareMonedaPretManopera" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareAlteCheltuieli" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareMonedaAlteCheltuieli" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDataSetarePret" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarecodGrup1Oferta" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDenumireGrup1Oferta" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarecodGrup2Oferta" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDenumireGrup2Oferta" & vbCrLf & _
                "           , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareDenumireOferta" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareSimbolOferta" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareSursaPret" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareIndexPretReferinta" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontarecodPretSursa" & vbCrLf & _
                "	        , " & IIf(tipLista = enum_TipEditor.Decont, "", "NULL AS ").ToString & "DecontareUMOferta" & vbCrLf & _
                "           , ISNULL(R.CantitateBeneficiar, 0) AS CantitateBeneficiar " & vbCrLf & _
                "       INTO xxxResursa " & vbCrLf & _
                "	    FROM Resursa" & IIf(tipLista = enum_TipEditor.Decont, "Decont", "").ToString & " R" & vbCrLf
                ' BazaDePret mode reads the resources directly. Every other mode inner-joins the
                ' group link table, so a resource without a link row is left out, and one with
                ' several link rows is collapsed again by the GROUP BY. In Decont mode both table
                ' names take the Decont suffix and the join also matches codDecont.
                Select Case tipLista
                    Case enum_TipEditor.BazaDePret
                        'NO JOIN
                    Case Else
                        sqlFillResurse &= _
                "           INNER JOIN Link_GrupResursa" & IIf(tipLista = enum_TipEditor.Decont, "Decont", "").ToString & "_Resursa" & IIf(tipLista = enum_TipEditor.Decont, "Decont", "").ToString & " LGRR ON " & vbCrLf & _
                "           R.codDeviz = LGRR.codDeviz AND R.codResursa = LGRR.codResursa" & IIf(tipLista = enum_TipEditor.Decont, " AND R.codDecont = LGRR.codDecont", "").ToString & vbCrLf
                End Select
                ' Keeps the requested deviz codes, and in Decont mode the requested decont codes
                ' too; for example "3,7" and "2" give R.codDeviz IN (3,7) AND R.codDecont IN(2).
                ' Rows of Tip 0 and 5, materials whose UM is '%', and rows of other types than
                ' this pass are dropped. The GROUP BY names every plain column of the select list,
                ' and the ISNULL, CASE and subquery columns use only grouped columns.
                sqlFillResurse &= _
                "	    WHERE R.codDeviz IN (" & coduriDeviz & IIf(tipLista = enum_TipEditor.Decont, ") AND R.codDecont IN(" & coduriDecont, "").ToString & ") AND R.tip<>0 AND R.Tip<>5 AND NOT(R.Tip=1 AND R.UM='%')" & vbCrLf & _
                "             AND R.Tip=" & tipResursa.ToString & vbCrLf & _
                "       GROUP BY " & vbCrLf & _
                        IIf(tipLista = enum_TipEditor.Decont, "           R.codDecont, ", "").ToString & _
                        "R.codDeviz" & vbCrLf & _
                        "           , R.codResursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2" & vbCrLf & _
                "		    , DenumireGrup2, " & prefixOfertare & "Pret, " & prefixOfertare & "Moneda, " & prefixOfertare & "SursaPret, " & prefixOfertare & "DataSetarePret" & vbCrLf & _
                "           , " & prefixOfertare & "DataPret, " & prefixOfertare & "SimbolOferta, " & prefixOfertare & "DenumireOferta " & vbCrLf & _
                "           , " & prefixOfertare & "UMOferta, " & prefixOfertare & "codPartener" & vbCrLf & _
                "           , " & prefixOfertare & "DenumirePartener, " & prefixOfertare & "codGrup1Oferta, " & prefixOfertare & "codGrup2Oferta" & vbCrLf & _
                "           , " & prefixOfertare & "DenumireGrup1Oferta" & vbCrLf & _
                "           , " & prefixOfertare & "DenumireGrup2Oferta " & vbCrLf & _
                "           , " & prefixOfertare & "ConsumCarburant, " & prefixOfertare & "DataPretAuto, " & prefixOfertare & "DenumireAuto" & vbCrLf & _
                "           , DenumireGrup1, " & prefixOfertare & "DistantaAuto, " & prefixOfertare & "MonedaCarburant" & vbCrLf & _
                "           , " & prefixOfertare & "MonedaPretAuto" & vbCrLf & _
                "		    , " & prefixOfertare & "PretAuto, " & prefixOfertare & "PretCarburant, " & prefixOfertare & "TipAuto " & vbCrLf & _
                "           , TipUtilaj, " & prefixOfertare & "VitezaAuto, " & prefixOfertare & "ProprietateAuto" & vbCrLf & _
                "           , " & prefixOfertare & "CapacitateAuto, codSursa, R.CantitateBeneficiar " & vbCrLf & _
                "           , R.codGrupaMateriale, R.DenumireTransport, R.DenumireGrupaMateriale" & vbCrLf & _
                "           , IndiceTotalOferta " & vbCrLf & _
                "           , IndiceCAENOferta " & vbCrLf
                ' In Decont mode the index and offer-price columns that the select reads from the
                ' table must be grouped as well. In other modes they are NULL constants, which
                ' need no grouping.
                sqlFillResurse &= IIf(tipLista = enum_TipEditor.Decont, _
                "           , IndiceCAENDecont " & vbCrLf & _
                "           , IndiceTotalDecont " & vbCrLf & _
                "           , OfertarePret" & vbCrLf & _
                "           , OfertareMoneda" & vbCrLf & _
                "           , OfertareDataPret" & vbCrLf & _
                "           , OfertareDenumirePartener " _
                , "").ToString
                ' Columns grouped in every mode. The Decont-only block appended next begins with a
                ' comma, so it joins this list directly.
                sqlFillResurse &= _
                "" & vbCrLf & _
                "           , IndexPretReferinta" & vbCrLf & _
                "           , ResursaTransportataSantier" & vbCrLf & _
                "	        , codPretSursa" & vbCrLf & _
                "	        , " & prefixOfertare & "StringCalcul" & vbCrLf & _
                "	        , Semnificativ " & vbCrLf & _
                "	        , ResursaTransportataSantier " & vbCrLf

                ' The settlement columns are grouped only in Decont mode, for the same reason as
                ' the block at 411; this is the last text of the statement.
                sqlFillResurse &= IIf(tipLista = enum_TipEditor.Decont, _
                "           , DecontarePret" & vbCrLf & _
                "           , DecontareMoneda" & vbCrLf & _
                "           , DecontareDataPret" & vbCrLf & _
                "           , DecontareDenumirePartener" & vbCrLf & _
                "           , DecontarecodPartener" & vbCrLf & _
                "           , DecontareStringCalcul" & vbCrLf & _
                "           , DecontarePretAuto" & vbCrLf & _
                "           , DecontareMonedaPretAuto" & vbCrLf & _
                "           , DecontareDataPretAuto" & vbCrLf & _
                "           , DecontareConsumCarburant" & vbCrLf & _
                "           , DecontarePretCarburant" & vbCrLf & _
                "           , DecontareMonedaCarburant" & vbCrLf & _
                "           , DecontarePretManopera" & vbCrLf & _
                "           , DecontareMonedaPretManopera" & vbCrLf & _
                "           , DecontareAlteCheltuieli" & vbCrLf & _
                "           , DecontareMonedaAlteCheltuieli " & vbCrLf & _
                "           , DecontareDataSetarePret " & vbCrLf & _
                "	        , DecontarecodGrup1Oferta " & vbCrLf & _
                "	        , DecontareDenumireGrup1Oferta " & vbCrLf & _
                "	        , DecontarecodGrup2Oferta " & vbCrLf & _
                "	        , DecontareDenumireGrup2Oferta " & vbCrLf & _
                "           , DecontareDenumireOferta " & vbCrLf & _
                "	        , DecontareSimbolOferta " & vbCrLf & _
                "	        , DecontareSursaPret " & vbCrLf & _
                "	        , DecontareIndexPretReferinta " & vbCrLf & _
                "	        , DecontarecodPretSursa " & vbCrLf & _
                "	        , DecontareUMOferta" _
                    , "").ToString

                ' Creates xxxResursa inside the transaction, so a later failure in any pass also
                ' undoes this table.
                result = utilDB.executeNonQuery(sqlFillResurse, cnn, tran, 240)
                frmWinDocBase.frmCronometru_timpIntermediar("fill resursa tmp - inserare in tabelul xxxResursa")

                ' Sums this type's body quantities into xxxCD per decont, deviz, resource,
                ' partner, price and currency. Cantitate applies the SporDB percent chosen by the
                ' row's Tip; a NULL percent counts as 0. Example: quantity 10 on a Tip 1 row with
                ' SporDB1 holding 5.0 adds 10*(1+5.0/100) = 10.5 to Cantitate and the plain 10 to
                ' CantitateSporita. Realized, added and dropped quantities are summed only in
                ' Decont mode and are NULL otherwise. Body rows come from
                ' utilEdDev.getSQLSCorpDeviz for the same lists.
                sqlFillResurse = "       SELECT " & vbCrLf & _
                 IIf(tipLista = enum_TipEditor.Decont, "           codDecont, ", "0 AS codDecont, ").ToString & vbCrLf & _
                 "           codDeviz, codResursa, codPartener, Pret, Moneda" & vbCrLf & _
                 "           , SUM(" & IIf(tipLista = enum_TipEditor.Decont, "Ofertat", denumColCant).ToString & "*(1+ CASE CD1.Tip " & _
                " WHEN 1 THEN ISNULL(SporDB1,0) " & _
                " WHEN 2 THEN ISNULL(SporDB2,0) " & _
                " WHEN 3 THEN ISNULL(SporDB3,0) " & _
                " WHEN 4 THEN ISNULL(SporDB4,0) " & _
                " ELSE 0 " & _
                " END/100)) AS Cantitate" & vbCrLf & _
                 "           , SUM(" & IIf(tipLista = enum_TipEditor.Decont, "Ofertat", denumColCant).ToString & ") AS CantitateSporita" & vbCrLf & _
                 "           , " & IIf(tipLista = enum_TipEditor.Decont, "SUM(Realizat)", "NULL").ToString & " AS CantitateRealizata " & vbCrLf & _
                 "           , " & IIf(tipLista = enum_TipEditor.Decont, "SUM(Adaugat)", "NULL").ToString & " AS CantitateSuplimentara " & vbCrLf & _
                 "           , " & IIf(tipLista = enum_TipEditor.Decont, "SUM(Renuntat)", "NULL").ToString & " AS CantitateRenuntata " & vbCrLf & _
"       INTO xxxCD " & vbCrLf & _
"       FROM (" & utilEdDev.getSQLSCorpDeviz(coduriDeviz, coduriDecont, "NULL", "") & ") CD1 " & vbCrLf & _
"       WHERE CD1.Tip IN (1, 2, 3, 4, 5)" & vbCrLf & _
"             AND CD1.Tip=" & tipResursa.ToString & vbCrLf & _
"       GROUP BY " & vbCrLf & _
                IIf(tipLista = enum_TipEditor.Decont, "           codDecont, ", "").ToString & vbCrLf & _
                "           codDeviz, codResursa, codPartener, Pret, Moneda"

                ' Created in the same transaction; the insert below needs both scratch tables to
                ' exist.
                result = utilDB.executeNonQuery(sqlFillResurse, cnn, tran, 240)
                frmWinDocBase.frmCronometru_timpIntermediar("fill resursa tmp - inserare in tabelul xxxCD")


                ' Copies this pass's joined rows into the work table, renaming the transport
                ' fields from Auto to Fraht and the index fields to ICTP, ICPCAEN and their
                ' Decontare pair. A NULL code becomes '', price 0, currency 'lei' and partner 0. A
                ' missing price date becomes 1 January 1900, as text from Optim.DataInString.
                ' ProvenientaResursa starts as the name of enumLista_TipuriPret.nemodifiat, and
                ' StergereResursa and DuplicatResursa start at 0. The list queries skip rows
                ' marked sters or with StergereResursa not 0.
                sqlFillResurse = _
"   INSERT INTO " & denumTabelResursaTMP & "   (" & vbCrLf & _
"         codDecont" & vbCrLf & _
"       , codDeviz " & vbCrLf & _
"       , codResursa " & vbCrLf & _
"       , codResursaNou " & vbCrLf & _
"       , Tip" & vbCrLf & _
"       , Cod" & vbCrLf & _
"       , Denumire" & vbCrLf & _
"       , DenumireAlternativa" & vbCrLf & _
"       , UM" & vbCrLf & _
"       , Pret449" & vbCrLf & _
"       , GreutateUnitar" & vbCrLf & _
"       , codGrup1" & vbCrLf & _
"       , codGrup2" & vbCrLf & _
"       , DenumireGrup2" & vbCrLf & _
"       , PretUnitar" & vbCrLf & _
"       , Moneda" & vbCrLf & _
"       , SursaPret" & vbCrLf & _
"       , DataSetarePret" & vbCrLf & _
"       , Data" & vbCrLf & _
"       , SimbolOferta" & vbCrLf & _
"       , DenumireOferta" & vbCrLf & _
"       , UMOferta" & vbCrLf & _
"       , codPartener" & vbCrLf & _
"       , Furnizor" & vbCrLf & _
"       , codGrup1Oferta" & vbCrLf & _
"       , codGrup2Oferta" & vbCrLf & _
"       , DenumireGrup1Oferta" & vbCrLf & _
"       , DenumireGrup2Oferta " & vbCrLf & _
"       , ConsumCarburant" & vbCrLf & _
"       , DataFraht" & vbCrLf & _
"       , MijlocTransport" & vbCrLf & _
"       , DenumireGrup1" & vbCrLf & _
"       , codGrupaMateriale" & vbCrLf & _
"       , DenumireTransport" & vbCrLf & _
"       , DenumireGrupaMateriale" & vbCrLf & _
"       " & vbCrLf & _
"       " & vbCrLf & _
"       , DistantaFraht" & vbCrLf & _
"       , MonedaCarburant" & vbCrLf & _
"       , MonedaFraht" & vbCrLf & _
"	    , PretFraht" & vbCrLf & _
"       , PretCarburant" & vbCrLf & _
"       , TipFraht" & vbCrLf & _
"       , TipUtilaj" & vbCrLf & _
"       , VitezaMedieFraht" & vbCrLf & _
"       , ProprietateFraht" & vbCrLf & _
"       , CapacitateFraht" & vbCrLf & _
"       " & vbCrLf & _
"       " & vbCrLf & _
"       , Cantitate" & vbCrLf & _
"       , CantitateBeneficiar" & vbCrLf & _
"       , CantitateSporita" & vbCrLf & _
"       , codSursa " & vbCrLf & _
"       , ICTP" & vbCrLf & _
"       , ICPCAEN" & vbCrLf & _
"       , ICPCAENDecontare" & vbCrLf & _
"       , ICTPDecontare" & vbCrLf & _
"       , IndexPretReferinta" & vbCrLf & _
"       , codPretSursa " & vbCrLf & _
"       , ProvenientaResursa " & vbCrLf & _
"       , StringCalcul " & vbCrLf & _
"       , Semnificativ " & vbCrLf & _
"       , ResursaTransportataSantier " & vbCrLf & _
"       , PretUnitarDecontare" & vbCrLf & _
"       , MonedaDecontare" & vbCrLf & _
"       , DataDecontare" & vbCrLf & _
"       , FurnizorDecontare" & vbCrLf & _
"       , codPartenerDecontare" & vbCrLf & _
"       , StringCalculDecontare" & vbCrLf & _
"   " & vbCrLf & _
"   " & vbCrLf & _
"	    , CantitateRealizata" & vbCrLf & _
"	    , CantitateSuplimentara" & vbCrLf & _
"	    , CantitateRenuntata" & vbCrLf & _
"   " & vbCrLf & _
"   " & vbCrLf & _
"       , PretFrahtDecontare" & vbCrLf & _
"       , MonedaFrahtDecontare" & vbCrLf & _
"       , DataFrahtDecontare" & vbCrLf & _
"       , ConsumCarburantDecontare" & vbCrLf & _
"       , PretCarburantDecontare" & vbCrLf & _
"       , MonedaCarburantDecontare" & vbCrLf & _
"       , PretManoperaDecontare" & vbCrLf & _
"       , MonedaPretManoperaDecontare" & vbCrLf & _
"       , AlteCheltuieliDecontare" & vbCrLf & _
"       , MonedaAlteCheltuieliDecontare" & vbCrLf & _
"   " & vbCrLf & _
"   " & vbCrLf & _
"       , NrOferteFavorite" & vbCrLf & _
"       , DataSetarePretDecontare" & vbCrLf & _
"	    , codGrup1OfertaDecontare" & vbCrLf & _
"	    , DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , codGrup2OfertaDecontare" & vbCrLf & _
"	    , DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , DenumireOfertaDecontare" & vbCrLf & _
"	    , SimbolOfertaDecontare" & vbCrLf & _
"	    , SursaPretDecontare" & vbCrLf & _
"	    , IndexPretReferintaDecontare" & vbCrLf & _
"	    , codPretSursaDecontare" & vbCrLf & _
"	    , UMOfertaDecontare" & vbCrLf & _
"       , StergereResursa " & vbCrLf & _
"       , DuplicatResursa " & vbCrLf & _
"   )" & vbCrLf & _
"   SELECT " & vbCrLf & _
"         Resursa.codDecont" & vbCrLf & _
"       , Resursa.codDeviz" & vbCrLf & _
"       , Resursa.codResursa" & vbCrLf & _
"       , Resursa.codResursaNou" & vbCrLf & _
"       , Tip" & vbCrLf & _
"       , ISNULL(Simbol,'') AS Cod" & vbCrLf & _
"       , Denumire" & vbCrLf & _
"       , DenumireAlternativa" & vbCrLf & _
"       , UM" & vbCrLf & _
"       , Pret449" & vbCrLf & _
"       , Greutate AS GreutateUnitar" & vbCrLf & _
"       , codGrup1" & vbCrLf & _
"       , codGrup2" & vbCrLf & _
"		, DenumireGrup2" & vbCrLf & _
"       , ISNULL(Resursa.Pret,0) AS PretUnitar" & vbCrLf & _
"       , ISNULL(Resursa.Moneda,'lei') AS Moneda" & vbCrLf & _
"       , SursaPret" & vbCrLf & _
"       , DataSetarePret" & vbCrLf & _
"       , ISNULL(DataPret, " & Optim.DataInString(New Date(1900, 1, 1)) & ") AS Data" & vbCrLf & _
"       , SimbolOferta" & vbCrLf & _
"       , DenumireOferta" & vbCrLf & _
"       , UMOferta" & vbCrLf & _
"       , ISNULL(Resursa.codPartener,0) AS codPartener" & vbCrLf & _
"       , DenumirePartener AS Furnizor" & vbCrLf & _
"       , codGrup1Oferta" & vbCrLf & _
"       , codGrup2Oferta" & vbCrLf & _
"       , DenumireGrup1Oferta" & vbCrLf & _
"       , DenumireGrup2Oferta" & vbCrLf & _
"       , ConsumCarburant" & vbCrLf & _
"       , DataPretAuto AS DataFraht" & vbCrLf & _
"       , DenumireAuto AS MijlocTransport" & vbCrLf & _
"       , DenumireGrup1" & vbCrLf & _
"       , codGrupaMateriale" & vbCrLf & _
"       , DenumireTransport" & vbCrLf & _
"       , DenumireGrupaMateriale" & vbCrLf & _
"       " & vbCrLf & _
"       " & vbCrLf & _
"       , DistantaAuto AS DistantaFraht" & vbCrLf & _
"       , MonedaCarburant" & vbCrLf & _
"       , MonedaPretAuto AS MonedaFraht" & vbCrLf & _
"		, PretAuto AS PretFraht" & vbCrLf & _
"       , PretCarburant" & vbCrLf & _
"       , TipAuto AS TipFraht" & vbCrLf & _
"       , TipUtilaj" & vbCrLf & _
"       , VitezaAuto AS VitezaMedieFraht" & vbCrLf & _
"       , ProprietateAuto AS ProprietateFraht" & vbCrLf & _
"       , CapacitateAuto AS CapacitateFraht" & vbCrLf & _
"       " & vbCrLf & _
"       " & vbCrLf & _
"       , CD.Cantitate" & vbCrLf & _
"       , Resursa.CantitateBeneficiar" & vbCrLf & _
"       , CD.CantitateSporita" & vbCrLf & _
"       , Resursa.codSursa " & vbCrLf & _
"       , Resursa.IndiceTotalOferta AS ICTP" & vbCrLf & _
"       , Resursa.IndiceCAENOferta AS ICPCAEN" & vbCrLf & _
"       , Resursa.IndiceCAENDecont AS ICPCAENDecontare" & vbCrLf & _
"       , Resursa.IndiceTotalDecont AS ICTPDecontare" & vbCrLf & _
"       , Resursa.IndexPretReferinta " & vbCrLf & _
"       , Resursa.codPretSursa " & vbCrLf & _
"       , '" & enumLista_TipuriPret.nemodifiat.ToString & "' AS ProvenientaResursa" & vbCrLf & _
"       , StringCalcul " & vbCrLf & _
"       , Semnificativ " & vbCrLf & _
"       , ResursaTransportataSantier " & vbCrLf & _
"       , Resursa.DecontarePret AS PretUnitarDecontare" & vbCrLf & _
"       , Resursa.DecontareMoneda AS MonedaDecontare" & vbCrLf & _
"       , Resursa.DecontareDataPret AS DataDecontare" & vbCrLf & _
"       , Resursa.DecontareDenumirePartener AS FurnizorDecontare" & vbCrLf & _
"       , Resursa.DecontarecodPartener AS codPartenerDecontare" & vbCrLf & _
"       , Resursa.DecontareStringCalcul AS StringCalculDecontare" & vbCrLf & _
"   " & vbCrLf & _
"   " & vbCrLf & _
"	    , CD.CantitateRealizata" & vbCrLf & _
"	    , CD.CantitateSuplimentara" & vbCrLf & _
"	    , CD.CantitateRenuntata" & vbCrLf & _
"   " & vbCrLf & _
"   " & vbCrLf & _
"       , Resursa.DecontarePretAuto AS PretFrahtDecontare" & vbCrLf & _
"       , Resursa.DecontareMonedaPretAuto AS MonedaFrahtDecontare" & vbCrLf & _
"       , Resursa.DecontareDataPretAuto AS DataFrahtDecontare" & vbCrLf & _
"       , Resursa.DecontareConsumCarburant AS ConsumCarburantDecontare" & vbCrLf & _
"       , Resursa.DecontarePretCarburant AS PretCarburantDecontare" & vbCrLf & _
"       , Resursa.DecontareMonedaCarburant AS MonedaCarburantDecontare" & vbCrLf & _
"       , Resursa.DecontarePretManopera AS PretManoperaDecontare" & vbCrLf & _
"       , Resursa.DecontareMonedaPretManopera AS MonedaPretManoperaDecontare" & vbCrLf & _
"       , Resursa.DecontareAlteCheltuieli AS AlteCheltuieliDecontare" & vbCrLf & _
"       , Resursa.DecontareMonedaAlteCheltuieli AS MonedaAlteCheltuieliDecontare" & vbCrLf & _
"   " & vbCrLf & _
"   " & vbCrLf & _
"       , Resursa.NrOferteFavorite " & vbCrLf & _
"       , Resursa.DecontareDataSetarePret AS DataSetarePretDecontare" & vbCrLf & _
"	    , Resursa.DecontarecodGrup1Oferta AS codGrup1OfertaDecontare" & vbCrLf & _
"	    , Resursa.DecontareDenumireGrup1Oferta AS DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , Resursa.DecontarecodGrup2Oferta AS codGrup2OfertaDecontare" & vbCrLf & _
"	    , Resursa.DecontareDenumireGrup2Oferta AS DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , Resursa.DecontareDenumireOferta AS DenumireOfertaDecontare" & vbCrLf & _
"	    , Resursa.DecontareSimbolOferta AS SimbolOfertaDecontare" & vbCrLf & _
"	    , Resursa.DecontareSursaPret AS SursaPretDecontare" & vbCrLf & _
"	    , Resursa.DecontareIndexPretReferinta AS IndexPretReferintaDecontare" & vbCrLf & _
"	    , Resursa.DecontarecodPretSursa AS codPretSursaDecontare" & vbCrLf & _
"	    , Resursa.DecontareUMOferta AS UMOfertaDecontare" & vbCrLf & _
"       , 0 AS StergereResursa " & vbCrLf & _
"       , 0 AS DuplicatResursa " & vbCrLf & _
"  FROM  xxxResursa As Resursa"

                ' The LEFT JOIN keeps resources that have no body quantity for their key; their
                ' quantity columns stay NULL, which is what the Ofertare HAVING clause in
                ' getSQLHavingCondition picks out. Outside Decont mode both scratch tables hold
                ' codDecont 0, so the codDecont condition matches there too.
                sqlFillResurse &= _
"       LEFT JOIN xxxCD As CD" & vbCrLf & _
"            ON Resursa.codDecont = CD.codDecont " & vbCrLf & _
"           AND Resursa.codDeviz = cd.codDeviz " & vbCrLf & _
"           AND Resursa.codResursa = cd.codResursa " & vbCrLf

                ' conditie is pasted in as written, so it must be valid SQL over the aliases
                ' Resursa and CD; a blank string adds nothing.
                sqlFillResurse &= IIf(conditie.Trim.Length > 0, vbCrLf & "   WHERE " & conditie, "").ToString

                ' An insert that repeats a work-table key raises an error. That skips the commit
                ' and lets the Finally roll back every pass.
                result = utilDB.executeNonQuery(sqlFillResurse, cnn, tran, 240)
                frmWinDocBase.frmCronometru_timpIntermediar("fill resursa tmp - inserare in tabelul ResursaTMP")
                ' Both scratch tables are dropped at the end of each pass so the next pass's
                ' SELECT INTO can recreate them. Errors are ignored here because the drops at the
                ' start of the next pass do the same job.
                Try
                    utilDB.executeNonQuery("DROP TABLE xxxResursa", cnn, tran)
                Catch ex As Exception
                    'nu face nimic
                End Try
                Try
                    utilDB.executeNonQuery("DROP TABLE xxxCD", cnn, tran)
                Catch ex As Exception
                    'nu face nimic
                End Try
            Next
            frmWinDocBase.frmCronometru_timpIntermediar("fill resursa tmp - stergere tabele xxx")
            ' Reached only when all four passes finished without an exception.
            tran.Commit()
            frmWinDocBase.frmCronometru_timpIntermediar("fill resursa tmp - commit transaction")
        Finally
            ' Rollback runs on every path. After a successful commit it throws, because the
            ' transaction has already completed, and that exception is swallowed. After a failure
            ' it undoes the inserts and scratch tables of all passes, and then the original
            ' exception continues.
            Try
                tran.Rollback()
            Catch ex As Exception
            End Try
            ' The connection is closed on every path, so a caller can open it again.
            cnn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Returns, without running it, the materials price-list query: Tip 1 rows of the work table
    ''' for the given deviz codes, merged across devize. Quantities and totals are summed and the
    ''' other fields taken by MAX. Rows that share codResursa but differ in any grouped column, such
    ''' as PretUnitar or Furnizor, stay separate lines. The inner joins keep only rows whose deviz
    ''' and structure exist, while Recapitulatie is optional.
    ''' </summary>
    Public Shared Function getSQLFillMaterialeListaPreturi(ByVal coduriDeviz As String, ByVal codstructura As String, ByVal denumTabelResursaTMP As String, ByVal tipLista As enum_TipEditor) As String
        ' Starting value per row: the plain summed quantity times the unit price, raised by the
        ' structure's SporMat percent. For example, 10 * 5 * (1 + 20/100) = 60.
        Dim sqlOperatiiPePret As String = "ISNULL(R.CantitateSporita,0)*ISNULL(R.PretUnitar,0)*(1+ISNULL(S.SporMat,0)/100)"
        ' Freight per row: quantity times unit weight divided by 1000, times distance and freight
        ' price, raised by SporTra. For quantity 10, weight 500, distance 20 and price 0.5 this
        ' gives 10 * 0.5 * 20 * 0.5 = 50 before the percent.
        Dim sqlOperatiiPeFraht As String = "ISNULL(R.CantitateSporita,0)*ISNULL(R.GreutateUnitar/1000,0)*ISNULL(R.DistantaFraht,0)*ISNULL(R.PretFraht,0)*(1+ISNULL(S.SporTra,0)/100)"
        ' Wraps both expressions six times, once per Recapitulatie index column 0 to 5. Each step
        ' multiplies everything so far by (1 + TotalIndiciMaterial_i/100), then adds quantity
        ' times weight times TotalIndiciGreutateMaterial_i, so an amount added at step i is also
        ' raised by the later indices. Example: 60 with index_0 10 and added term 10*2*1 = 20
        ' gives 60*1.1+20 = 86, then index_1 5 gives 86*1.05 = 90.3. NULL indices act as 0.
        For i As Integer = 0 To 5
            sqlOperatiiPePret = "(" & sqlOperatiiPePret & ")*(1+ISNULL(RC.TotalIndiciMaterial_" & CStr(i) & ",0)/100)"
            sqlOperatiiPePret = sqlOperatiiPePret & _
              "+ISNULL(R.CantitateSporita,0)*ISNULL(R.GreutateUnitar,0)*ISNULL(RC.TotalIndiciGreutateMaterial_" & CStr(i) & ",0)"
            ' The freight expression gets only the multiplying transport indices, with no added
            ' weight term.
            sqlOperatiiPeFraht = "(" & sqlOperatiiPeFraht & ")*(1+ISNULL(RC.TotalIndiciTransport_" & CStr(i) & ",0)/100)"
        Next
        ' codResursaNou is the largest of codResursaNou, or codResursa where that is NULL, over
        ' the merged rows. Semnificativ goes through BIGINT for MAX and back to BIT, so a merged
        ' line is marked when any source row is. The totals sum the expressions built above.
        ' ResursaTransportataSantier is grouped, so that flag alone splits lines. Rows with NULL
        ' ProvenientaResursa or StergereResursa fail the WHERE test, because comparisons with NULL
        ' are not true.
        Dim sqlListaPreturi As String = _
       "   SELECT MAX(ISNULL(R.codResursaNou,R.codResursa)) As codResursaNou" & vbCrLf & _
"       , R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.GreutateUnitar" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.SursaPret" & vbCrLf & _
"       , R.Data" & vbCrLf & _
"       , R.Furnizor" & vbCrLf & _
"       , R.MijlocTransport" & vbCrLf & _
"       , R.DistantaFraht" & vbCrLf & _
"       , R.PretFraht" & vbCrLf & _
"       , R.MonedaFraht" & vbCrLf & _
"	    , R.TipFraht" & vbCrLf & _
"       , R.ICPCAENDecontare" & vbCrLf & _
"       , R.ICTPDecontare" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.MonedaDecontare" & vbCrLf & _
"       , R.DataDecontare" & vbCrLf & _
"       , R.FurnizorDecontare" & vbCrLf & _
"       , R.codPartenerDecontare" & vbCrLf & _
"       , R.StringCalculDecontare" & vbCrLf & _
"       , R.PretFrahtDecontare" & vbCrLf & _
"       , R.MonedaFrahtDecontare" & vbCrLf & _
"       , R.DataFrahtDecontare" & vbCrLf & _
"       , R.ConsumCarburantDecontare" & vbCrLf & _
"       , R.PretCarburantDecontare" & vbCrLf & _
"       , R.MonedaCarburantDecontare" & vbCrLf & _
"       , R.PretManoperaDecontare" & vbCrLf & _
"       , R.MonedaPretManoperaDecontare" & vbCrLf & _
"       , R.AlteCheltuieliDecontare" & vbCrLf & _
"       , R.MonedaAlteCheltuieliDecontare" & vbCrLf & _
"       , R.DataSetarePretDecontare" & vbCrLf & _
"	    , R.codGrup1OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , R.codGrup2OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , R.DenumireOfertaDecontare" & vbCrLf & _
"	    , R.SimbolOfertaDecontare" & vbCrLf & _
"	    , R.SursaPretDecontare" & vbCrLf & _
"	    , R.IndexPretReferintaDecontare" & vbCrLf & _
"	    , R.codPretSursaDecontare" & vbCrLf & _
"	    , R.UMOfertaDecontare" & vbCrLf & _
"	    , R.codGrupaMateriale" & vbCrLf & _
"	    , R.DenumireTransport" & vbCrLf & _
"	    , R.DenumireGrupaMateriale" & vbCrLf & _
"       , MAX(R.Denumire) AS Denumire" & vbCrLf & _
"       , MAX(R.codPartener) AS codPartener" & vbCrLf & _
"       , MAX(R.Pret449) AS Pret449" & vbCrLf & _
"       , MAX(R.codGrup1) AS codGrup1" & vbCrLf & _
"       , MAX(R.codGrup2) AS codGrup2" & vbCrLf & _
"       , MAX(R.DenumireGrup2) AS DenumireGrup2" & vbCrLf & _
"       , MAX(R.DataSetarePret) AS DataSetarePret" & vbCrLf & _
"       , MAX(R.SimbolOferta) AS SimbolOferta" & vbCrLf & _
"       , MAX(R.DenumireOferta) AS DenumireOferta" & vbCrLf & _
"       , MAX(R.UMOferta) AS UMOferta" & vbCrLf & _
"       , MAX(R.codGrup1Oferta) AS codGrup1Oferta" & vbCrLf & _
"       , MAX(R.codGrup2Oferta) AS codGrup2Oferta" & vbCrLf & _
"       , MAX(R.DenumireGrup1Oferta) AS DenumireGrup1Oferta" & vbCrLf & _
"       , MAX(R.DenumireGrup2Oferta) AS DenumireGrup2Oferta" & vbCrLf & _
"       , MAX(R.ConsumCarburant) AS ConsumCarburant" & vbCrLf & _
"       , MAX(R.DataFraht) AS DataFraht" & vbCrLf & _
"       , MAX(R.DenumireGrup1) AS DenumireGrup1" & vbCrLf & _
"       , MAX(R.MonedaCarburant) AS MonedaCarburant" & vbCrLf & _
"       , MAX(R.PretCarburant) AS PretCarburant" & vbCrLf & _
"       , MAX(R.TipUtilaj) AS TipUtilaj" & vbCrLf & _
"       , MAX(R.VitezaMedieFraht) AS VitezaMedieFraht" & vbCrLf & _
"       , MAX(R.ProprietateFraht) AS ProprietateFraht" & vbCrLf & _
"       , MAX(R.CapacitateFraht) AS CapacitateFraht" & vbCrLf & _
"       , SUM(R.Cantitate) AS Cantitate" & vbCrLf & _
"       , SUM(R.CantitateSporita) AS CantitateSporita" & vbCrLf & _
"       , SUM(R.CantitateRealizata) AS CantitateRealizata" & vbCrLf & _
"       , SUM(R.CantitateSuplimentara) AS CantitateSuplimentara" & vbCrLf & _
"       , SUM(R.CantitateRenuntata) AS CantitateRenuntata" & vbCrLf & _
"       , MAX(R.ICTP) AS ICTP" & vbCrLf & _
"       , MAX(R.ICPCAEN) AS ICPCAEN" & vbCrLf & _
"       , MAX(R.IndexPretReferinta) AS IndexPretReferinta" & vbCrLf & _
"       , MAX(R.codPretSursa) AS codPretSursa " & vbCrLf & _
"       , MAX(R.ProvenientaResursa) AS ProvenientaResursa " & vbCrLf & _
"       , MAX(R.StringCalcul) AS StringCalcul " & vbCrLf & _
"       , CAST(MAX(CAST(R.Semnificativ AS BIGINT)) AS BIT) AS Semnificativ " & vbCrLf & _
"       , R.ResursaTransportataSantier " & vbCrLf & _
"       , SUM(ISNULL(R.CantitateBeneficiar, 0)) AS CantitateBeneficiar " & vbCrLf & _
"       , MAX(R.codSursa) AS codSursa " & vbCrLf & _
"       , MAX(R.NrOferteFavorite) AS NrOferteFavorite " & vbCrLf & _
"       , SUM(" & sqlOperatiiPePret & ") AS PretTotalCuRecap " & vbCrLf & _
"       , SUM(" & sqlOperatiiPeFraht & ") AS PretTotalCuRecapFraht " & vbCrLf & _
"   FROM " & denumTabelResursaTMP & " AS R " & vbCrLf & _
"       INNER JOIN Deviz AS D" & vbCrLf & _
"           ON R.codDeviz=D.codDeviz" & vbCrLf & _
"       INNER JOIN Structura AS S" & vbCrLf & _
"           ON D.codStructura=S.codStructura" & vbCrLf & _
"       LEFT JOIN Recapitulatie RC" & vbCrLf & _
"           ON RC.codDeviz=R.codDeviz" & vbCrLf & _
"   WHERE ProvenientaResursa<>'" & enumLista_TipuriPret.sters.ToString & "'" & vbCrLf & _
"       AND R.codDeviz IN (" & coduriDeviz & ") " & vbCrLf & _
"       AND R.Tip = 1 " & vbCrLf & _
"       AND R.StergereResursa = 0" & vbCrLf & _
"   GROUP BY  R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.GreutateUnitar" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.SursaPret" & vbCrLf & _
"       , R.Data" & vbCrLf & _
"       , R.Furnizor" & vbCrLf & _
"       , R.MijlocTransport" & vbCrLf & _
"       , R.DistantaFraht" & vbCrLf & _
"	    , R.PretFraht" & vbCrLf & _
"       , R.MonedaFraht" & vbCrLf & _
"       , R.TipFraht" & vbCrLf & _
"       , R.ICPCAENDecontare" & vbCrLf & _
"       , R.ICTPDecontare" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.MonedaDecontare" & vbCrLf & _
"       , R.DataDecontare" & vbCrLf & _
"       , R.FurnizorDecontare" & vbCrLf & _
"       , R.codPartenerDecontare" & vbCrLf & _
"       , R.StringCalculDecontare" & vbCrLf & _
"       , R.PretFrahtDecontare" & vbCrLf & _
"       , R.MonedaFrahtDecontare" & vbCrLf & _
"       , R.DataFrahtDecontare" & vbCrLf & _
"       , R.ConsumCarburantDecontare" & vbCrLf & _
"       , R.PretCarburantDecontare" & vbCrLf & _
"       , R.MonedaCarburantDecontare" & vbCrLf & _
"       , R.PretManoperaDecontare" & vbCrLf & _
"       , R.MonedaPretManoperaDecontare" & vbCrLf & _
"       , R.AlteCheltuieliDecontare" & vbCrLf & _
"       , R.MonedaAlteCheltuieliDecontare" & vbCrLf & _
"       , R.DataSetarePretDecontare" & vbCrLf & _
"	    , R.codGrup1OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , R.codGrup2OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , R.DenumireOfertaDecontare" & vbCrLf & _
"	    , R.SimbolOfertaDecontare" & vbCrLf & _
"	    , R.SursaPretDecontare" & vbCrLf & _
"	    , R.IndexPretReferintaDecontare" & vbCrLf & _
"	    , R.codPretSursaDecontare" & vbCrLf & _
"	    , R.UMOfertaDecontare" & vbCrLf & _
"	    , R.codGrupaMateriale" & vbCrLf & _
"	    , R.DenumireTransport" & vbCrLf & _
"	    , R.DenumireGrupaMateriale" & vbCrLf & _
"	    , R.ResursaTransportataSantier" & vbCrLf

        ' The mode's HAVING clause, if it has one, follows the GROUP BY list directly.
        sqlListaPreturi &= getSQLHavingCondition(tipLista)
        getSQLFillMaterialeListaPreturi = sqlListaPreturi
    End Function

    ''' <summary>
    ''' Returns the labour (Tip 2) list query. Lines merge per resource, code, alternative name, UM,
    ''' unit price, currency, date, and the settlement price, currency and date; name, group and
    ''' source fields are taken by MAX. codStructura is pasted into the select as a literal column
    ''' value, so it must be valid SQL text such as a number.
    ''' </summary>
    Public Shared Function getSQLFillManoperaListaPreturi(ByVal coduriDeviz As String, ByVal codStructura As String, ByVal denumTabelResursaTMP As String, ByVal tipLista As enum_TipEditor) As String
        ' Starting value per row: quantity times unit price, raised by the structure's SporMan
        ' percent.
        Dim sqlOperatiiPePret As String = "ISNULL(R.CantitateSporita,0)*ISNULL(R.PretUnitar,0)*(1+ISNULL(S.SporMan,0)/100)"
        ' Six steps, as in the materials list. Each multiplies by (1 + TotalIndiciManopera_i/100),
        ' then adds quantity times TotalIndiciOreManopera_i, an amount per unit of quantity that
        ' does not depend on the price. Example: 100 with index 10 and an hours index of 2 on
        ' quantity 5 gives 100*1.1 + 5*2 = 120.
        For i As Integer = 0 To 5
            sqlOperatiiPePret = "(" & sqlOperatiiPePret & ")*(1+ISNULL(RC.TotalIndiciManopera_" & CStr(i) & ",0)/100)"
            sqlOperatiiPePret = sqlOperatiiPePret & _
            "+ISNULL(R.CantitateSporita,0)*ISNULL(RC.TotalIndiciOreManopera_" & CStr(i) & ",0)"
        Next
        ' Here codResursaNou is simply codResursa, which is constant within each group because the
        ' query groups by it.
        Dim sqlListaPreturi As String = _
        "   SELECT R.codResursa As codResursaNou" & vbCrLf & _
"       , R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.Data" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.MonedaDecontare" & vbCrLf & _
"       , R.DataDecontare " & vbCrLf & _
"       , " & codStructura & " AS codStructura" & vbCrLf & _
"       , MAX(R.Denumire) AS Denumire" & vbCrLf & _
"       , MAX(R.Pret449) AS Pret449" & vbCrLf & _
"       , MAX(R.codGrup1) AS codGrup1" & vbCrLf & _
"       , MAX(R.codGrup2) AS codGrup2" & vbCrLf & _
"       , MAX(R.DenumireGrup1) AS DenumireGrup1" & vbCrLf & _
"       , MAX(R.DenumireGrup2) AS DenumireGrup2" & vbCrLf & _
"       , MAX(R.SursaPret) AS SursaPret" & vbCrLf & _
"       , MAX(R.DataSetarePret) AS DataSetarePret" & vbCrLf & _
"       , SUM(R.Cantitate) AS Cantitate" & vbCrLf & _
"       , SUM(R.CantitateSporita) AS CantitateSporita" & vbCrLf & _
"       , SUM(R.CantitateRealizata) AS CantitateRealizata" & vbCrLf & _
"       , SUM(R.CantitateSuplimentara) AS CantitateSuplimentara" & vbCrLf & _
"       , SUM(R.CantitateRenuntata) AS CantitateRenuntata" & vbCrLf & _
"       , MAX(R.codSursa) AS codSursa" & vbCrLf & _
"       , MAX(R.IndexPretReferinta) AS IndexPretReferinta" & vbCrLf & _
"       , MAX(R.codPretSursa) AS codPretSursa" & vbCrLf & _
"       , SUM(" & sqlOperatiiPePret & ") AS PretTotalCuRecap " & vbCrLf & _
"   FROM " & denumTabelResursaTMP & " AS R " & vbCrLf & _
"       INNER JOIN Deviz AS D" & vbCrLf & _
"           ON R.codDeviz=D.codDeviz" & vbCrLf & _
"       INNER JOIN Structura AS S" & vbCrLf & _
"           ON D.codStructura=S.codStructura" & vbCrLf & _
"       LEFT JOIN Recapitulatie RC" & vbCrLf & _
"           ON RC.codDeviz=R.codDeviz" & vbCrLf & _
"   WHERE R.ProvenientaResursa<>'" & enumLista_TipuriPret.sters.ToString & "'" & vbCrLf & _
"       AND R.codDeviz IN (" & coduriDeviz & ") " & vbCrLf & _
"       AND R.Tip = 2 " & vbCrLf & _
"       AND R.StergereResursa = 0" & vbCrLf & _
"   GROUP BY R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.Data " & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.MonedaDecontare" & vbCrLf & _
"       , R.DataDecontare "
        ' Appends the mode's HAVING clause; the GROUP BY text ends without a line break, and the
        ' clause supplies one.
        sqlListaPreturi &= getSQLHavingCondition(tipLista)
        getSQLFillManoperaListaPreturi = sqlListaPreturi
    End Function

    ''' <summary>
    ''' Returns the equipment (Tip 3) list query. Supplier, calculation strings and the settlement
    ''' cost fields are all grouped, so equipment with the same code but another supplier or
    ''' settlement cost gets its own line. Offer, fuel, labour and other-cost details are taken by
    ''' MAX.
    ''' </summary>
    Public Shared Function getSQLFillUtilajeListaPreturi(ByVal coduriDeviz As String, ByVal codStructura As String, ByVal denumTabelResursaTMP As String, ByVal tipLista As enum_TipEditor) As String
        ' Starting value per row: quantity times unit price, raised by the structure's SporUti
        ' percent.
        Dim sqlOperatiiPePret As String = "ISNULL(R.CantitateSporita,0)*ISNULL(R.PretUnitar,0)*(1+ISNULL(S.SporUti,0)/100)"
        ' Only multiplying indices here: 100 with TotalIndiciUtilaj_0 = 10 and _1 = 5 becomes
        ' 100*1.1*1.05 = 115.5, and NULL indices leave the value unchanged.
        For i As Integer = 0 To 5
            sqlOperatiiPePret = "(" & sqlOperatiiPePret & ")*(1+ISNULL(RC.TotalIndiciUtilaj_" & CStr(i) & ",0)/100)"
        Next
        ' codStructura becomes a literal column, so every line carries the caller's value
        ' whichever deviz its rows came from.
        Dim sqlListaPreturi As String = _
   "   SELECT R.codResursa As codResursaNou" & vbCrLf & _
"       , R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.Denumire" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.Data " & vbCrLf & _
"       , R.Furnizor" & vbCrLf & _
"       , R.StringCalcul" & vbCrLf & _
"       , R.StringCalculDecontare" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.monedaDecontare" & vbCrLf & _
"       , R.dataDecontare" & vbCrLf & _
"       , R.FurnizorDecontare" & vbCrLf & _
"       , R.codPartenerDecontare" & vbCrLf & _
"       , R.ConsumCarburantDecontare" & vbCrLf & _
"       , R.PretCarburantDecontare" & vbCrLf & _
"       , R.MonedaCarburantDecontare" & vbCrLf & _
"       , R.PretManoperaDecontare" & vbCrLf & _
"       , R.MonedaPretManoperaDecontare" & vbCrLf & _
"       , R.AlteCheltuieliDecontare" & vbCrLf & _
"       , R.MonedaAlteCheltuieliDecontare " & vbCrLf & _
"	    , R.codGrup1OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , R.codGrup2OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , R.DenumireOfertaDecontare" & vbCrLf & _
"	    , R.SimbolOfertaDecontare" & vbCrLf & _
"       , " & codStructura.ToString & " AS codStructura" & vbCrLf & _
"       , SUM(R.Cantitate) AS Cantitate" & vbCrLf & _
"       , SUM(R.CantitateSporita) AS CantitateSporita" & vbCrLf & _
"       , SUM(R.CantitateRealizata) AS CantitateRealizata" & vbCrLf & _
"       , SUM(R.CantitateSuplimentara) AS CantitateSuplimentara" & vbCrLf & _
"       , SUM(R.CantitateRenuntata) AS CantitateRenuntata" & vbCrLf & _
"       , MAX(R.TipUtilaj) AS TipUtilaj" & vbCrLf & _
"       , MAX(R.codPartener) AS codPartener" & vbCrLf & _
"       , MAX(R.Pret449) AS Pret449" & vbCrLf & _
"       , MAX(R.SimbolOferta) AS SimbolOferta" & vbCrLf & _
"       , MAX(R.DenumireOferta) AS DenumireOferta" & vbCrLf & _
"       , MAX(R.UMOferta) AS UMOferta" & vbCrLf & _
"       , MAX(R.codGrup1Oferta) AS codGrup1Oferta" & vbCrLf & _
"       , MAX(R.codGrup2Oferta) AS codGrup2Oferta" & vbCrLf & _
"       , MAX(R.DenumireGrup1Oferta) AS DenumireGrup1Oferta" & vbCrLf & _
"       , MAX(R.DenumireGrup2Oferta) AS DenumireGrup2Oferta" & vbCrLf & _
"       , MAX(R.PretCarburant) AS PretCarburant" & vbCrLf & _
"       , MAX(R.MonedaCarburant) AS MonedaCarburant" & vbCrLf & _
"       , MAX(R.ConsumCarburant) AS ConsumCarburant" & vbCrLf & _
"       , MAX(R.SursaPret) AS SursaPret" & vbCrLf & _
"       , MAX(R.DataSetarePret) AS DataSetarePret" & vbCrLf & _
"       , MAX(R.IndexPretReferinta) AS IndexPretReferinta" & vbCrLf & _
"       , MAX(R.codPretSursa) AS codPretSursa" & vbCrLf & _
"       , MAX(R.PretManopera) AS PretManopera" & vbCrLf & _
"       , MAX(R.MonedaPretManopera) AS MonedaPretManopera" & vbCrLf & _
"       , MAX(R.AlteCheltuieli) AS AlteCheltuieli" & vbCrLf & _
"       , MAX(R.MonedaAlteCheltuieli) AS MonedaAlteCheltuieli" & vbCrLf & _
"       , MAX(R.codSursa) AS codSursa" & vbCrLf & _
"       , MAX(R.NrOferteFavorite) AS NrOferteFavorite " & vbCrLf & _
"       , SUM(" & sqlOperatiiPePret & ") AS PretTotalCuRecap " & vbCrLf & _
"   FROM " & denumTabelResursaTMP & " AS R " & vbCrLf & _
"       INNER JOIN Deviz AS D" & vbCrLf & _
"           ON R.codDeviz=D.codDeviz" & vbCrLf & _
"       INNER JOIN Structura AS S" & vbCrLf & _
"           ON D.codStructura=S.codStructura" & vbCrLf & _
"       LEFT JOIN Recapitulatie RC" & vbCrLf & _
"           ON RC.codDeviz=R.codDeviz" & vbCrLf & _
"   WHERE   ProvenientaResursa<>'" & enumLista_TipuriPret.sters.ToString & "'" & vbCrLf & _
"       AND R.codDeviz IN (" & coduriDeviz & ") " & vbCrLf & _
"       AND R.Tip = 3 " & vbCrLf & _
"       AND R.StergereResursa = 0 " & vbCrLf & _
"   GROUP BY R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.Denumire" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.Data " & vbCrLf & _
"       , R.Furnizor" & vbCrLf & _
"       , R.StringCalcul" & vbCrLf & _
"       , R.StringCalculDecontare" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.monedaDecontare" & vbCrLf & _
"       , R.dataDecontare" & vbCrLf & _
"       , R.FurnizorDecontare" & vbCrLf & _
"       , R.codPartenerDecontare" & vbCrLf & _
"       , R.ConsumCarburantDecontare" & vbCrLf & _
"       , R.PretCarburantDecontare" & vbCrLf & _
"       , R.MonedaCarburantDecontare" & vbCrLf & _
"       , R.PretManoperaDecontare" & vbCrLf & _
"       , R.MonedaPretManoperaDecontare" & vbCrLf & _
"       , R.AlteCheltuieliDecontare" & vbCrLf & _
"       , R.MonedaAlteCheltuieliDecontare" & vbCrLf & _
"	    , R.codGrup1OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup1OfertaDecontare" & vbCrLf & _
"	    , R.codGrup2OfertaDecontare" & vbCrLf & _
"	    , R.DenumireGrup2OfertaDecontare" & vbCrLf & _
"       , R.DenumireOfertaDecontare" & vbCrLf & _
"	    , R.SimbolOfertaDecontare" & vbCrLf
        ' Appends the mode's HAVING clause after the grouping list.
        sqlListaPreturi &= getSQLHavingCondition(tipLista)
        getSQLFillUtilajeListaPreturi = sqlListaPreturi
    End Function


    ''' <summary>
    ''' Returns the transport (Tip 4) list query. Freight capacity and prices are taken by MAX,
    ''' while unit price, currency, date, calculation strings and the settlement cost fields split
    ''' lines.
    ''' </summary>
    Public Shared Function getSQLFillTransportListaPreturi(ByVal coduriDeviz As String, ByVal codStructura As String, ByVal denumTabelResursaTMP As String, ByVal tipLista As enum_TipEditor) As String
        ' Starting value per row: quantity times unit price, raised by the structure's SporTra
        ' percent, the same percent the materials freight total uses.
        Dim sqlOperatiiPePret As String = "ISNULL(R.CantitateSporita,0)*ISNULL(R.PretUnitar,0)*(1+ISNULL(S.SporTra,0)/100)"
        ' Each of the six steps multiplies by (1 + TotalIndiciTransport_i/100), the same index
        ' columns the materials freight expression uses.
        For i As Integer = 0 To 5
            sqlOperatiiPePret = "(" & sqlOperatiiPePret & ")*(1+ISNULL(RC.TotalIndiciTransport_" & CStr(i) & ",0)/100)"
        Next
        ' Denumire is taken by MAX rather than grouped, so rows that differ only in name merge
        ' into one line carrying the larger name.
        Dim sqlListaPreturi As String = _
         "   SELECT R.codResursa As codResursaNou" & vbCrLf & _
"       , R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , MAX(R.Denumire) AS Denumire" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , MAX(R.Pret449) AS Pret449" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , MAX(R.CapacitateFraht) AS CapacitateFraht" & vbCrLf & _
"       , MAX(R.PretFraht) AS PretFraht" & vbCrLf & _
"       , MAX(R.PretFrahtDecontare) AS PretFrahtDecontare" & vbCrLf & _
"       , MAX(R.SursaPret) AS SursaPret" & vbCrLf & _
"       , MAX(R.DataSetarePret) AS DataSetarePret" & vbCrLf & _
"       , R.Data" & vbCrLf & _
"       , SUM(R.Cantitate) AS Cantitate" & vbCrLf & _
"       , SUM(R.CantitateSporita) AS CantitateSporita" & vbCrLf & _
"       , SUM(R.CantitateRealizata) AS CantitateRealizata" & vbCrLf & _
"       , SUM(R.CantitateSuplimentara) AS CantitateSuplimentara" & vbCrLf & _
"       , SUM(R.CantitateRenuntata) AS CantitateRenuntata" & vbCrLf & _
"       , " & codStructura.ToString & " AS codStructura" & vbCrLf & _
"       , MAX(R.codSursa) AS codSursa" & vbCrLf & _
"       , MAX(R.IndexPretReferinta) AS IndexPretReferinta" & vbCrLf & _
"       , MAX(R.codPretSursa) AS codPretSursa" & vbCrLf & _
"       , R.StringCalcul" & vbCrLf & _
"       , R.StringCalculDecontare" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.monedaDecontare" & vbCrLf & _
"       , R.dataDecontare" & vbCrLf & _
"       , R.ConsumCarburantDecontare" & vbCrLf & _
"       , R.PretCarburantDecontare" & vbCrLf & _
"       , R.MonedaCarburantDecontare" & vbCrLf & _
"       , R.PretManoperaDecontare" & vbCrLf & _
"       , R.MonedaPretManoperaDecontare" & vbCrLf & _
"       , R.AlteCheltuieliDecontare" & vbCrLf & _
"       , R.MonedaAlteCheltuieliDecontare " & vbCrLf & _
"       , SUM(" & sqlOperatiiPePret & ") AS PretTotalCuRecap " & vbCrLf & _
"   FROM " & denumTabelResursaTMP & " AS R " & vbCrLf & _
"       INNER JOIN Deviz AS D" & vbCrLf & _
"           ON R.codDeviz=D.codDeviz" & vbCrLf & _
"       INNER JOIN Structura AS S" & vbCrLf & _
"           ON D.codStructura=S.codStructura" & vbCrLf & _
"       LEFT JOIN Recapitulatie RC" & vbCrLf & _
"           ON RC.codDeviz=R.codDeviz" & vbCrLf & _
"   WHERE R.ProvenientaResursa<>'" & enumLista_TipuriPret.sters.ToString & "'" & vbCrLf & _
"       AND R.codDeviz IN (" & coduriDeviz & ") " & vbCrLf & _
"       AND R.Tip = 4 " & vbCrLf & _
"       AND R.StergereResursa = 0 " & vbCrLf & _
"   GROUP BY R.codResursa" & vbCrLf & _
"       , R.Tip" & vbCrLf & _
"       , R.Cod" & vbCrLf & _
"       , R.DenumireAlternativa" & vbCrLf & _
"       , R.UM" & vbCrLf & _
"       , R.PretUnitar" & vbCrLf & _
"       , R.Moneda" & vbCrLf & _
"       , R.Data" & vbCrLf & _
"       , R.StringCalcul" & vbCrLf & _
"       , R.StringCalculDecontare" & vbCrLf & _
"       , R.PretUnitarDecontare" & vbCrLf & _
"       , R.monedaDecontare" & vbCrLf & _
"       , R.dataDecontare" & vbCrLf & _
"       , R.ConsumCarburantDecontare" & vbCrLf & _
"       , R.PretCarburantDecontare" & vbCrLf & _
"       , R.MonedaCarburantDecontare" & vbCrLf & _
"       , R.PretManoperaDecontare" & vbCrLf & _
"       , R.MonedaPretManoperaDecontare" & vbCrLf & _
"       , R.AlteCheltuieliDecontare" & vbCrLf & _
"       , R.MonedaAlteCheltuieliDecontare " & vbCrLf

        ' Appends the mode's HAVING clause after the grouping list.
        sqlListaPreturi &= getSQLHavingCondition(tipLista)

        getSQLFillTransportListaPreturi = sqlListaPreturi
    End Function

    ''' <summary>
    ''' Builds the mode's HAVING clause for the four list queries. Each clause begins with a line
    ''' break so it can follow the GROUP BY text directly. Modes with no case here, such as
    ''' BazaDePret, get an empty string, and then every merged line is returned.
    ''' </summary>
    Private Shared Function getSQLHavingCondition(ByVal tipLista As enum_TipEditor) As String
        Dim result = ""
        Select Case tipLista
            Case enum_TipEditor.Decont
                ' Decont keeps lines with a nonzero realized or added total, positive or negative.
                ' A NULL sum fails both comparisons, so realized -2 with added NULL passes, but
                ' NULL with 0 does not.
                result &= vbCrLf & "HAVING (SUM(R.CantitateRealizata)>0) OR (SUM(R.CantitateRealizata)<0) OR (SUM(R.CantitateSuplimentara)>0) OR (SUM(R.CantitateSuplimentara)<0)"
            Case enum_TipEditor.Ofertare
                ' Ofertare keeps only lines whose total is zero or NULL. That includes resources
                ' the fill copied with no matching body quantity.
                result &= vbCrLf & "HAVING (SUM(R.Cantitate)=0) OR (SUM(R.Cantitate) IS NULL)"
            Case enum_TipEditor.Deviz
                ' Deviz keeps lines with a nonzero total, positive or negative; NULL totals are
                ' dropped.
                result &= vbCrLf & "HAVING (SUM(R.Cantitate)>0) OR (SUM(R.Cantitate)<0)"
        End Select
        Return result
    End Function

    ''' <summary>
    ''' The resource kinds as stored in Tip: material 1, labour 2, equipment 3, transport 4.
    ''' </summary>
    Public Enum CategoriiResurse
        ''' <summary>
        ''' These values match the Tip numbers written as literals into the list queries and the 1
        ''' To 4 loop of the fill; changing them here does not change those queries.
        ''' </summary>
        Material = 1
        Manopera = 2
        Utilaj = 3
        Transport = 4
    End Enum

    ''' <summary>
    ''' The price sources written as text by the price-base update: a newly imported price and a
    ''' price taken from an offer.
    ''' </summary>
    Public Const sp_NouImportat As SursaPret = SursaPret.Pret_Import
    ''' <summary>
    ''' Both constants are typed as SursaPret: sp_NouImportat is 14, and sp_PretOferta is 12, a
    ''' value it shares with the alias PretOferta, so writing sp_PretOferta as text may yield either
    ''' name.
    ''' </summary>
    Public Const sp_PretOferta As SursaPret = SursaPret.Pret_Oferta

End Class
