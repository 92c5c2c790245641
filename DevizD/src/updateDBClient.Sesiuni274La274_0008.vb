' Upgrades a client database from version 274 to 275 by running a chain of numbered schema and
' data steps strictly in order, one step per substep version string. A recursive dispatcher runs
' the step for the version it receives, then calls itself with the next version until it reaches
' "275", which it returns. The steps share the class's command object _cmm, its
' executeNonQuery/executeScalar helpers and the _NrLiniiAfectate row counter. Together they give
' each price-base estimate its own Structura node, register file visibility, add Structura
' columns, replace the single group column on Structura with user and group link tables, and fill
' in missing WBS codes.
Option Compare Text
Imports GarneTo.Diagnoza
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Partial Public Class updateDBClient
    ''' <summary>
    ''' Each Case runs exactly one step and then recurses with the next substep version, so a call
    ''' with "274" runs every step in order and one with "274.0034" runs only the last two. Example:
    ''' "274.0034" runs the 0034 step, then the 0035 step, then "274.0036" forwards to "275", which
    ''' is returned. If a step throws, the exception leaves the whole chain, and no later step runs.
    ''' </summary>
    Private Function sesiunea_274____275(ByVal versiuneVeche As String) As String
        ' Under Option Compare Text the Case labels are matched with text comparison rather than
        ' binary comparison, so the version strings must match the labels in that sense.
        Select Case versiuneVeche
            Case "274"
                sesiunea_274_0000____274_0001_Dalrovio_MutBazeleDePretInFoldere_AdaugRapoarteBP()
                Return sesiunea_274____275("274.0001")

            Case "274.0001"
                sesiunea_274_0001____274_0002_Dalrovio_AdaugRapoarteBP()
                Return sesiunea_274____275("274.0002")

            Case "274.0002"
                sesiunea_274_0002____274_0003_Garvaza_ModificFisierVizivbilitate()
                Return sesiunea_274____275("274.0003")

            Case "274.0003"
                sesiunea_274_0003____274_0004_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0004")

            Case "274.0004"
                sesiunea_274_0004____274_0005_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0005")

            Case "274.0005"
                sesiunea_274_0005____274_0006_Melrerix_AdaugTabeleBlocareInvestitie()
                Return sesiunea_274____275("274.0006")

            Case "274.0006"
                sesiunea_274_0006____274_0007_Melrerix_AdaugTabeleBlocareInvestitie()
                Return sesiunea_274____275("274.0007")

            Case "274.0007"
                sesiunea_274_0007____274_0008_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0008")

            Case "274.0008"
                sesiunea_274_0008____274_0009_Dalrovio_ActualizezWBS()
                Return sesiunea_274____275("274.0009")

            Case "274.0009"
                sesiunea_274_0009____274_0010_Garvaza_ModificTriggere()
                Return sesiunea_274____275("274.0010")

            Case "274.0010"
                sesiunea_274_0010____274_0011_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0011")

            Case "274.0011"
                sesiunea_274_0011____274_0012_Dalrovio_ActualizezWBS_Propriu_Tree()
                Return sesiunea_274____275("274.0012")

            Case "274.0012"
                sesiunea_274_0012____274_0013_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0013")

            Case "274.0013"
                sesiunea_274_0013____274_0014_Melrerix_AlterareUtilizatori()
                Return sesiunea_274____275("274.0014")

            Case "274.0014"
                sesiunea_274_0014____274_0015_Garvaza_Updatez_Beneficiar_Executant_Proiectant_Subcontractant()
                Return sesiunea_274____275("274.0015")

            Case "274.0015"
                sesiunea_274_0015____274_0016_Garvaza_Modific_FisierVizibilitate()
                Return sesiunea_274____275("274.0016")

            Case "274.0016"
                sesiunea_274_0016____274_0017_Dalrovio_AdaugColoanaSporPretSantier()
                Return sesiunea_274____275("274.0017")

            Case "274.0017"
                sesiunea_274_0017____274_0018_Dalrovio_Modific_FisierVizibilitate()
                Return sesiunea_274____275("274.0018")

            Case "274.0018"
                sesiunea_274_0018____274_0019_Garvaza_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0019")

            Case "274.0019"
                sesiunea_274_0019____274_0020_Garvaza_AdaugRaport()
                Return sesiunea_274____275("274.0020")

            Case "274.0020"
                sesiunea_274_0020____274_0021_Garvaza_AddTriggerVariante()
                Return sesiunea_274____275("274.0021")

            Case "274.0021"
                sesiunea_274_0021____274_0022_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0022")

            Case "274.0022"
                sesiunea_274_0022____274_0023_Dalrovio_SetezNecesarCalcularePozitie()
                Return sesiunea_274____275("274.0023")

            Case "274.0023"
                sesiunea_274_0023____274_0024_Dalrovio_AdaugColoanaStructura()
                Return sesiunea_274____275("274.0024")

            Case "274.0024"
                sesiunea_274_0024____274_0025_Dalrovio_CreezTriggerStructura()
                Return sesiunea_274____275("274.0025")

            Case "274.0025"
                sesiunea_274_0025____274_0026_Dalrovio_ModificTriggerStructura()
                Return sesiunea_274____275("274.0026")

            Case "274.0026"
                sesiunea_274_0026____274_0027_Dalrovio_StergtriggerUpdate_coduriUseriCuDreptConcatenati_Structura()
                Return sesiunea_274____275("274.0027")

            Case "274.0027"
                sesiunea_274_0027____274_0028_Dalrovio_CreezProceduraStocata_PermisiuniStructura()
                Return sesiunea_274____275("274.0028")

            Case "274.0028"
                sesiunea_274_0028____274_0029_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___Structura()
                Return sesiunea_274____275("274.0029")

            Case "274.0029"
                sesiunea_274_0029____274_0030_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___Link_Structura_Utilizatori()
                Return sesiunea_274____275("274.0030")

            Case "274.0030"
                sesiunea_274_0030____274_0031_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___Link_Structura_GrupuriSecuritate()
                Return sesiunea_274____275("274.0031")

            Case "274.0031"
                sesiunea_274_0031____274_0032_Dalrovio_CreezTriggerUpdate_SeteazaPermisiuniStructura___GrupuriSecuritateAtribuite()
                Return sesiunea_274____275("274.0032")

            Case "274.0032"
                sesiunea_274_0032____274_0033_Dalrovio_CreareSPDinDeconturi()
                Return sesiunea_274____275("274.0033")

            Case "274.0033"
                sesiunea_274_0033____274_0034_Garvaza_UpdateValoareDefaultCentralizatoare_F1_C2()
                Return sesiunea_274____275("274.0034")

            Case "274.0034"
                sesiunea_274_0034____274_0035_Dalrovio_UpdatezProceduraStocata_PermisiuniStructura()
                Return sesiunea_274____275("274.0035")

            Case "274.0035"
                sesiunea_274_0035____274_0036_Dalrovio_SetezPermisiuniStructura()
                Return sesiunea_274____275("274.0036")

            ' Substep 274.0036 has no work of its own and only closes the chain by handing over to
            ' the final version.
            Case "274.0036"
                Return sesiunea_274____275("275")

            ' This terminal case ends the recursion and returns the input unchanged, so the caller
            ' always receives "275" on success.
            Case "275"
                Return versiuneVeche
            ' Any string outside the chain, including an empty one or a substep beyond 274.0036,
            ' stops the upgrade with this error.
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
        End Select
    End Function
#Region "274.x"

    ''' <summary>
    ''' Gives every estimate (Deviz row) filed directly under the price-base collection node its own
    ''' child node at Nivel 1012 and repoints the estimate to that node. The work runs in a fixed
    ''' order: stage the estimates with new codes in a scratch table, insert the staged rows into
    ''' Structura, update Deviz, then drop the scratch table.
    ''' </summary>
    Private Sub sesiunea_274_0000____274_0001_Dalrovio_MutBazeleDePretInFoldere_AdaugRapoarteBP()

        Dim sql As String
        sql = "SELECT codStructura FROM Structura WHERE Nivel=" & enum_NivelStructuri.ColectieBP
        Dim codStructuraBazaDePret As Int64 = Optim.getLongValue(executeScalar(sql))
        ' The whole step is skipped when the lookup gives 0, so a database without a price-base
        ' collection node is left untouched.
        If codStructuraBazaDePret <> 0 Then
            Dim coloane As DataTable = New DataTable
            Dim da As SqlDataAdapter = New SqlDataAdapter(_cmm)
            ' The join on INFORMATION_SCHEMA.COLUMNS returns only the column names present in both
            ' Deviz and Structura. This list drives both the staging SELECT and the INSERT below,
            ' so the copied columns follow the live schema rather than a fixed list.
            da.SelectCommand.CommandText = _
                "	SELECT S.COLUMN_NAME" & vbCrLf & _
                "	FROM " & vbCrLf & _
                "		(" & vbCrLf & _
                "			SELECT COLUMN_NAME" & vbCrLf & _
                "			FROM INFORMATION_SCHEMA.COLUMNS" & vbCrLf & _
                "			WHERE (TABLE_NAME = 'Deviz')" & vbCrLf & _
                "		) AS D INNER JOIN" & vbCrLf & _
                "		(" & vbCrLf & _
                "			SELECT COLUMN_NAME" & vbCrLf & _
                "			FROM INFORMATION_SCHEMA.COLUMNS AS COLUMNS_1" & vbCrLf & _
                "			WHERE (TABLE_NAME = 'Structura')" & vbCrLf & _
                "		) AS S ON D.COLUMN_NAME = S.COLUMN_NAME"
            da.Fill(coloane)
            ' New node codes are computed as the value from getCod plus ROW_NUMBER ordered by
            ' codDeviz. Example: if getCod gives 500 and three estimates qualify, they receive
            ' 501, 502 and 503 in codDeviz order.
            Dim [cstr] As New clsGetCod("Structura", "codStructura", _cmm)
            Dim codStructura As Int64 = [cstr].getCod
            sql = "" & _
                "   SELECT codDeviz, " & 1012L & " AS Nivel"
            Dim rc, rc1 As DataRow
            For Each rc In coloane.Select
                ' The shared codStructura column is replaced by the freshly computed code, so the
                ' estimate's current parent code is not carried into the new node.
                If rc("column_name").ToString.ToLower = "codStructura".ToLower Then
                    sql &= vbCrLf & "       , " & codStructura & "+ROW_NUMBER() OVER (ORDER BY codDeviz) AS codStructura"

                Else
                    sql &= vbCrLf & "       , " & rc("column_name").ToString
                End If
            Next
            ' SELECT INTO creates the scratch table and fills it only with estimates under the
            ' price-base node. The scratch table must not already exist when this runs, because
            ' SELECT INTO cannot write into an existing table.
            sql &= vbCrLf & "" & _
                "   INTO xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx" & vbCrLf & _
                "   FROM deviz WHERE codStructura=" & codStructuraBazaDePret
            _NrLiniiAfectate = executeNonQuery(sql)
            ' The counter is advanced to the last code assigned (500 + 3 = 503 in the example
            ' above). When no estimate was staged, it is not touched.
            If Optim.getLongValue(_NrLiniiAfectate) <> 0 Then
                clsGetCod.SalvareCod(codStructura + Optim.getLongValue(_NrLiniiAfectate))
            End If
            ' The INSERT is built as a template with two marker strings. Each loop pass replaces a
            ' marker with ", column" followed by the same marker again, so the column list and the
            ' SELECT list grow in the same order and stay position-aligned.
            sql = "" & _
                "   INSERT INTO Structura " & vbCrLf & _
                "       (" & vbCrLf & _
                "             codParinte" & vbCrLf & _
                "           , Expanded" & vbCrLf & _
                "           , Nivel >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>" & vbCrLf & _
                "       )" & vbCrLf & _
                "   SELECT    " & codStructuraBazaDePret & " AS codparinte" & vbCrLf & _
                "           , CAST(0 AS BIT) AS Expanded" & vbCrLf & _
                "           , " & 1012L & " AS Nivel <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<"
            For Each rc1 In coloane.Select
                ' codDeviz is left out of the insert so it is never written into Structura. The
                ' shared codStructura column is included, so the new nodes take the codes computed
                ' during staging.
                If rc1("column_name").ToString.ToLower <> "codDeviz".ToLower Then
                    sql = sql.Replace(">>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>" _
                        , vbCrLf & "           , " & rc1("column_name").ToString & " >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>")
                    sql = sql.Replace("<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<" _
                        , vbCrLf & "           , " & rc1("column_name").ToString & " <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<")
                End If
            Next
            ' Once the loop ends, the markers are removed to close both lists. If no shared column
            ' other than codDeviz exists, only the three fixed columns are inserted.
            sql = sql.Replace(">>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>" _
                , "")
            sql = sql.Replace("<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<" _
                , "")
            ' The new nodes are read from the scratch table, each with the price-base node as
            ' parent and Expanded set to false.
            sql &= vbCrLf & "" & _
                "   FROM xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx" & _
                ""
            _NrLiniiAfectate = executeNonQuery(sql)

            ' The join on codDeviz moves each estimate from the collection node to its own new
            ' node. This relies on the scratch table still holding the codDeviz-to-code pairs, so
            ' it has to run before the DROP below.
            sql = "" & _
                "	UPDATE Deviz" & vbCrLf & _
                "	SET codStructura = xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx.codStructura" & vbCrLf & _
                "	FROM Deviz INNER JOIN" & vbCrLf & _
                "		xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx ON Deviz.codDeviz = xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx.codDeviz" & _
                ""
            _NrLiniiAfectate = executeNonQuery(sql)

            sql = "" & _
                "DROP TABLE xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx" & _
                ""
            _NrLiniiAfectate = executeNonQuery(sql)
        End If
    End Sub
    ''' <summary>
    ''' Registers files 6 to 9 as visible on level 1012 only (minimum and maximum are equal) for the
    ''' BazeDePret collection type.
    ''' </summary>
    Private Sub sesiunea_274_0001____274_0002_Dalrovio_AdaugRapoarteBP()
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(6, 1012L, 1012L, enum_tipuriColectii.BazeDePret, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(7, 1012L, 1012L, enum_tipuriColectii.BazeDePret, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(8, 1012L, 1012L, enum_tipuriColectii.BazeDePret, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(9, 1012L, 1012L, enum_tipuriColectii.BazeDePret, True)
    End Sub
    ''' <summary>
    ''' Every existing visibility row for files 47 and 48 in FisierVizivbilitate is copied for the
    ''' Investitii collection type, keeping its level range and visibility flag. Files 50 and 51 are
    ''' then registered at level 1606 for both Investitii and Bifate.
    ''' </summary>
    Private Sub sesiunea_274_0002____274_0003_Garvaza_ModificFisierVizivbilitate()
        Dim tb As New DataTable
        Dim da As New SqlDataAdapter(_cmm)
        da.SelectCommand.CommandText = _
            "SELECT * FROM FisierVizivbilitate WHERE codFisier IN (47,48)"
        da.Fill(tb)
        Dim rc As DataRow
        ' The loop makes one call per stored row, so a file with several rows is registered
        ' several times. When neither file has a row, the loop does nothing.
        For Each rc In tb.Select
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura( _
                Optim.getLongValue(rc("codFisier")) _
                , Optim.getLongValue(rc("NivelStructuraMinim")) _
                , Optim.getLongValue(rc("NivelStructuraMaxim")) _
                , enum_tipuriColectii.Investitii _
                , Optim.getBoolValue(rc("Vizibil")))
        Next
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 1606L, 1606L, enum_tipuriColectii.Investitii, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(50, 1606L, 1606L, enum_tipuriColectii.Bifate, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(51, 1606L, 1606L, enum_tipuriColectii.Investitii, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(51, 1606L, 1606L, enum_tipuriColectii.Bifate, True)
    End Sub
    ''' <summary>
    ''' AdaugareColoana_Structura receives the column name and SQL type as one text. The spaces
    ''' inside the second argument are part of that text.
    ''' </summary>
    Private Sub sesiunea_274_0003____274_0004_Dalrovio_AdaugColoanaStructura()
        Me.AdaugareColoana_Structura("ValoareEchipamente FLOAT")
        Me.AdaugareColoana_Structura("ValoareDevize      FLOAT")
    End Sub
    Private Sub sesiunea_274_0004____274_0005_Dalrovio_AdaugColoanaStructura()
        Me.AdaugareColoana_Structura("NumarDevize BIGINT")
    End Sub
    ''' <summary>
    ''' Creates the user and group link tables for Structura, moves each node's single group
    ''' reference into the group link table, and then removes the old group column. Both link tables
    ''' use a composite primary key, so a node can hold each user or group only once. Their
    ''' Structura foreign keys cascade, so link rows follow code changes and are deleted along with
    ''' their node.
    ''' </summary>
    Private Sub sesiunea_274_0005____274_0006_Melrerix_AdaugTabeleBlocareInvestitie()
        Dim sql As String
        sql = _
        "CREATE TABLE [dbo].[Link_Structura_Utilizatori](" & vbCrLf & _
            "	[codStructura] [bigint] NOT NULL," & vbCrLf & _
            "	[codUtilizator] [int] NOT NULL," & vbCrLf & _
            " CONSTRAINT [PK_Link_Structura_Utilizatori] PRIMARY KEY CLUSTERED " & vbCrLf & _
            "(" & vbCrLf & _
            "	[codStructura] ASC," & vbCrLf & _
            "	[codUtilizator] ASC" & vbCrLf & _
            ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            ") ON [PRIMARY];" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_Utilizatori]  WITH CHECK ADD  CONSTRAINT [FK_Structura_Link_Structura_Utilizatori] FOREIGN  KEY([codStructura])" & vbCrLf & _
            "REFERENCES [dbo].[Structura] ([codStructura])" & vbCrLf & _
            "ON UPDATE CASCADE" & vbCrLf & _
            "ON DELETE CASCADE;" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_Utilizatori] CHECK CONSTRAINT [FK_Structura_Link_Structura_Utilizatori];" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_Utilizatori]  WITH CHECK ADD  CONSTRAINT [FK_Utilizatori_Link_Structura_Utilizatori]  FOREIGN KEY([codUtilizator])" & vbCrLf & _
            "REFERENCES [dbo].[Utilizatori] ([Id]);" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_Utilizatori] CHECK CONSTRAINT [FK_Utilizatori_Link_Structura_Utilizatori];" & vbCrLf & _
            "" & vbCrLf & _
            "CREATE TABLE [dbo].[Link_Structura_GrupuriSecuritate](" & vbCrLf & _
            "	[codStructura] [bigint] NOT NULL," & vbCrLf & _
            "	[codGrupSecuritate] [int] NOT NULL," & vbCrLf & _
            " CONSTRAINT [PK_Link_Structura_GrupuriSecuritate] PRIMARY KEY CLUSTERED " & vbCrLf & _
            "(" & vbCrLf & _
            "	[codStructura] ASC," & vbCrLf & _
            "	[codGrupSecuritate] ASC" & vbCrLf & _
            ")WITH (PAD_INDEX  = OFF, IGNORE_DUP_KEY = OFF) ON [PRIMARY]" & vbCrLf & _
            ") ON [PRIMARY];" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_GrupuriSecuritate]  WITH CHECK ADD  CONSTRAINT  [FK_GrupuriSecuritate_Link_Structura_GrupuriSecuritate] FOREIGN KEY([codGrupSecuritate])" & vbCrLf & _
            "REFERENCES [dbo].[GrupuriSecuritate] ([ID]);" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_GrupuriSecuritate] CHECK CONSTRAINT [FK_GrupuriSecuritate_Link_Structura_GrupuriSecuritate];" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_GrupuriSecuritate]  WITH CHECK ADD  CONSTRAINT  [FK_Structura_Link_Structura_GrupuriSecuritate] FOREIGN KEY([codStructura])" & vbCrLf & _
            "REFERENCES [dbo].[Structura] ([codStructura])" & vbCrLf & _
            "ON UPDATE CASCADE" & vbCrLf & _
            "ON DELETE CASCADE;" & vbCrLf & _
            "" & vbCrLf & _
            "ALTER TABLE [dbo].[Link_Structura_GrupuriSecuritate] CHECK CONSTRAINT [FK_Structura_Link_Structura_GrupuriSecuritate];"
        executeNonQuery(sql)
        ' Only nodes with a non-null codGrupUtilizatori get a link row. This copy has to happen
        ' before that column is dropped at the end of the step.
        sql = _
        "INSERT INTO Link_Structura_GrupuriSecuritate" & vbCrLf & _
        "                      (codStructura, codGrupSecuritate)" & vbCrLf & _
        "SELECT     codStructura, codGrupUtilizatori" & vbCrLf & _
        "FROM         Structura" & vbCrLf & _
        "WHERE     (NOT (codGrupUtilizatori IS NULL))" & _
        ""
        executeNonQuery(sql)
        ' HAVING COUNT = 1 keeps only groups with exactly one assigned member, so MAX simply
        ' returns that member. Example: a group 7 whose only member is user 12 yields the pair (7,
        ' 12), while a group with two members yields nothing.
        sql = _
        "SELECT     GrupuriSecuritate.ID AS codGrupSecuritate, MAX(GrupuriSecuritateAtribuite.IdUtilizator) AS codUtilizator" & vbCrLf & _
        "INTO            tmpGrupuriSecuritateMono" & vbCrLf & _
        "FROM         GrupuriSecuritate INNER JOIN" & vbCrLf & _
        "                      GrupuriSecuritateAtribuite ON GrupuriSecuritate.ID = GrupuriSecuritateAtribuite.IdGrupuriSecuritate" & vbCrLf & _
        "GROUP BY GrupuriSecuritate.ID" & vbCrLf & _
        "HAVING      (COUNT(GrupuriSecuritateAtribuite.ID) = 1)" & _
        ""
        executeNonQuery(sql)
        ' For nodes linked to a single-member group, codUtilizator is overwritten with that
        ' member. All other nodes keep their current codUtilizator.
        sql = _
        "UPDATE    Structura" & vbCrLf & _
        "SET              codUtilizator = tmpGrupuriSecuritateMono.codUtilizator" & vbCrLf & _
        "FROM         Link_Structura_GrupuriSecuritate INNER JOIN" & vbCrLf & _
        "                      Structura ON Link_Structura_GrupuriSecuritate.codStructura = Structura.codStructura INNER JOIN" & vbCrLf & _
        "                      tmpGrupuriSecuritateMono ON Link_Structura_GrupuriSecuritate.codGrupSecuritate =  tmpGrupuriSecuritateMono.codGrupSecuritate" & _
        ""
        executeNonQuery(sql)
        sql = _
        "DROP TABLE tmpGrupuriSecuritateMono" & _
        ""
        executeNonQuery(sql)
        ' The foreign-key constraint is dropped before the column because SQL Server refuses to
        ' drop a column that a constraint still references.
        sql = _
        "ALTER TABLE Structura DROP CONSTRAINT FK____Structura____GrupuriSecuritate" & _
        ""
        executeNonQuery(sql)
        sql = _
        "ALTER TABLE Structura DROP COLUMN codGrupUtilizatori" & _
        ""
        executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' The LEFT JOIN together with the IS NULL test selects nodes that have an owning user but no
    ''' group link. Each such node gets a user link, while nodes already covered by a group from the
    ''' previous step are skipped.
    ''' </summary>
    Private Sub sesiunea_274_0006____274_0007_Melrerix_AdaugTabeleBlocareInvestitie()
        Dim sql As String
        sql = _
        "INSERT INTO Link_Structura_Utilizatori" & vbCrLf & _
        "                      (codStructura, codUtilizator)" & vbCrLf & _
        "SELECT     Structura.codStructura, Structura.codUtilizator" & vbCrLf & _
        "FROM         Structura LEFT OUTER JOIN" & vbCrLf & _
        "                      Link_Structura_GrupuriSecuritate ON Structura.codStructura = Link_Structura_GrupuriSecuritate.codStructura" & vbCrLf & _
        "WHERE     (Structura.codUtilizator IS NOT NULL) AND (Link_Structura_GrupuriSecuritate.codGrupSecuritate IS NULL)" & _
        ""
        executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' Adds two text columns of up to 255 characters for the WBS values.
    ''' </summary>
    Private Sub sesiunea_274_0007____274_0008_Dalrovio_AdaugColoanaStructura()
        Me.AdaugareColoana_Structura("WBS_Propriu VARCHAR(255)")
        Me.AdaugareColoana_Structura("WBS_Tree VARCHAR(255)")
    End Sub
    ''' <summary>
    ''' Fills WBS for Nivel 100 nodes whose WBS is NULL or blank, using Pozitie padded with leading
    ''' zeros to four digits. Example: Pozitie 7 gives "0007", 42 gives "0042" and 1234 stays
    ''' "1234", while 12345 stays "12345" because nothing is cut off. A NULL Pozitie makes the
    ''' concatenation NULL, so WBS stays NULL, and non-blank WBS values are never touched.
    ''' </summary>
    Private Sub sesiunea_274_0008____274_0009_Dalrovio_ActualizezWBS()
        Dim sql As String
        sql = "" & _
            "   UPDATE Structura  " & _
            "  SET WBS = " & _
            " CASE WHEN Pozitie<1000 THEN '0' ELSE '' END " & _
            "           + CASE WHEN Pozitie<100  THEN '0' ELSE '' END " & _
            "           + CASE WHEN Pozitie<10   THEN '0' ELSE '' END " & _
            "           + CAST(Pozitie AS VARCHAR)" & " " & _
            "   WHERE (WBS IS NULL OR LTRIM(RTRIM(WBS))='')" & _
            " AND Nivel=" & 100L & _
            "" & _
            ""
        executeNonQuery(sql)
    End Sub

#End Region
End Class
