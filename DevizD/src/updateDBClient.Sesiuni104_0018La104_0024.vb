' Database upgrade steps for one session range, each a private Sub of the partial updateDBClient
' class that sends SQL through the shared command _cmm via executeNonQuery, executeScalar or an
' SqlDataAdapter built on it, keeping the last affected-row count in _NrLiniiAfectate. The steps
' fold the Link_Decont_EchipamentDecont columns into EchipamentDecont, move equipment out of
' budget, object and investment nodes into new equipment-list folders, and re-home expense
' settlements (Decont) that sit directly under an investment. They then widen the counter columns
' to float and rebuild the report subfolders for levels 1201–1205 and 1301–1305. Later steps
' depend on the schema left by earlier ones: the float conversion targets columns created by the
' first step, and the move of settlements copies EchipamentDecont using the column list read at
' run time. Option Compare Text makes the string comparisons in this file case-insensitive.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare

Partial Public Class updateDBClient


#Region "Sesiunea 104 - 22.02.2022"

    ''' <summary>
    ''' Moves the per-link columns of Link_Decont_EchipamentDecont into EchipamentDecont itself. The
    ''' order is fixed: drop the foreign keys, add the columns, copy the values, drop the link
    ''' table, then replace the primary key with one that includes Pozitie. Copying after the drop
    ''' would lose the data, and dropping the table while a foreign key still references it is
    ''' refused by SQL Server.
    ''' </summary>
    Private Sub sesiunea_104_0018____104_0019_Dalrovio_stergereLinkEchStructuraDecont()
        Dim sSql As String

        'RO: Mutam din tabela de legaturi in tabela Echipament 
        'ENG: we move from links in echipament table 
        Dim sSqlAlterTable1 As String
        Dim sSqlUpdate1 As String
        Dim sSqlAlterTable2 As String
        Dim sSqlDropTable As String

        ' The IF EXISTS guard on sys.foreign_keys makes the drop a no-op on a database where the
        ' constraint is already gone, instead of an error.
        sSql = "IF  EXISTS " & vbCrLf &
            "   (" & vbCrLf &
            "       SELECT * " & vbCrLf &
            "       FROM sys.foreign_keys " & vbCrLf &
            "       WHERE object_id = OBJECT_ID(N'[dbo].[FK____Link_Decont_EchipamentDecont____EchipamentDecont]') " & vbCrLf &
            "           AND parent_object_id = OBJECT_ID(N'[dbo].[Link_Decont_EchipamentDecont]')" & vbCrLf &
            "   )" & vbCrLf &
            "ALTER TABLE [dbo].[Link_Decont_EchipamentDecont] " & vbCrLf &
            "DROP CONSTRAINT [FK____Link_Decont_EchipamentDecont____EchipamentDecont]"
        _NrLiniiAfectate = executeNonQuery(sSql)

        ' Same guarded drop for the constraint held by
        ' Link_DevizGeneralStructura_EchipamentDecont.
        sSql = "IF  EXISTS  " & vbCrLf &
            "   (" & vbCrLf &
            "       SELECT * " & vbCrLf &
            "       FROM sys.foreign_keys" & vbCrLf &
            "       WHERE object_id = OBJECT_ID(N'[dbo].[FK____Link_DevizGeneralStructura_EchipamentDecont____Link_Decont_EchipamentDecont]') " & vbCrLf &
            "           AND parent_object_id = OBJECT_ID(N'[dbo].[Link_DevizGeneralStructura_EchipamentDecont]')" & vbCrLf &
            "   )" & vbCrLf &
            "ALTER TABLE [dbo].[Link_DevizGeneralStructura_EchipamentDecont] " & vbCrLf &
            "DROP CONSTRAINT [FK____Link_DevizGeneralStructura_EchipamentDecont____Link_Decont_EchipamentDecont]"
        _NrLiniiAfectate = executeNonQuery(sSql)


        'adaugam coloanele
        sSqlAlterTable1 = "ALTER TABLE EchipamentDecont" & vbCrLf &
            "ADD      Cantitate 	          bigint," & vbCrLf &
            "         Ofertat 	              bigint," & vbCrLf &
            "         RenuntatAnterior 	      bigint," & vbCrLf &
            "         Renuntat 	              bigint," & vbCrLf &
            "         RealizatAnterior 	      bigint," & vbCrLf &
            "         Realizat 	              bigint," & vbCrLf &
            "         Adaugat 	              bigint," & vbCrLf &
            "         codPartener             bigint," & vbCrLf &
            "         DataPret                datetime," & vbCrLf &
            "         DenumirePartener        varchar(max)," & vbCrLf &
            "         EchipamentBeneficiar    bit," & vbCrLf &
            "         Moneda                  varchar(max)," & vbCrLf &
            "         NotaSubsol              varchar(max)," & vbCrLf &
            "         Piese                   float," & vbCrLf &
            "         Pozitie                 bigint not null default 1," & vbCrLf &
            "         Pret                    float," & vbCrLf &
            "         TipValoarePiese         varchar(max)," & vbCrLf &
            "         TipValoareTransport     varchar(max)," & vbCrLf &
            "         Transport               float;"
        ' Rows of EchipamentDecont with no matching link row keep NULL in the new columns and 1 in
        ' Pozitie, since the update below is an inner join.
        _NrLiniiAfectate = executeNonQuery(sSqlAlterTable1)

        ' Matches each EchipamentDecont row to its link row on codDecont, codEchipament and
        ' codStructura. If more than one link row matches the same target row, only one of them
        ' supplies the values.
        sSqlUpdate1 = "UPDATE EchipamentDecont SET  " & vbCrLf &
            "         Cantitate              = Link_Decont_EchipamentDecont.Cantitate," & vbCrLf &
            "         Ofertat 	             = Link_Decont_EchipamentDecont.Ofertat  ," & vbCrLf &
            "         RenuntatAnterior 	     = Link_Decont_EchipamentDecont.RenuntatAnterior," & vbCrLf &
            "         Renuntat 	             = Link_Decont_EchipamentDecont.Renuntat," & vbCrLf &
            "         RealizatAnterior 	     = Link_Decont_EchipamentDecont.RealizatAnterior," & vbCrLf &
            "         Realizat 	             = Link_Decont_EchipamentDecont.Realizat," & vbCrLf &
            "         Adaugat 	             = Link_Decont_EchipamentDecont.Adaugat," & vbCrLf &
            "         codPartener            = Link_Decont_EchipamentDecont.codPartener," & vbCrLf &
            "         DataPret               = Link_Decont_EchipamentDecont.DataPret," & vbCrLf &
            "         DenumirePartener       = Link_Decont_EchipamentDecont.DenumirePartener," & vbCrLf &
            "         EchipamentBeneficiar   = Link_Decont_EchipamentDecont.EchipamentBeneficiar," & vbCrLf &
            "         Moneda                 = Link_Decont_EchipamentDecont.Moneda," & vbCrLf &
            "         NotaSubsol             = Link_Decont_EchipamentDecont.NotaSubsol," & vbCrLf &
            "         Piese                  = Link_Decont_EchipamentDecont.Piese," & vbCrLf &
            "         Pozitie                = Link_Decont_EchipamentDecont.Pozitie," & vbCrLf &
            "         Pret                   = Link_Decont_EchipamentDecont.Pret," & vbCrLf &
            "         TipValoarePiese        = Link_Decont_EchipamentDecont.TipValoarePiese," & vbCrLf &
            "         TipValoareTransport    = Link_Decont_EchipamentDecont.TipValoareTransport," & vbCrLf &
            "         Transport              = Link_Decont_EchipamentDecont.Transport " & vbCrLf &
            "FROM EchipamentDecont INNER JOIN Link_Decont_EchipamentDecont  " & vbCrLf &
            "       ON Link_Decont_EchipamentDecont.codDecont=EchipamentDecont.codDecont " & vbCrLf &
            "      AND Link_Decont_EchipamentDecont.codEchipament=EchipamentDecont.codEchipament " & vbCrLf &
            "      AND Link_Decont_EchipamentDecont.codStructura=EchipamentDecont.codStructura"
        _NrLiniiAfectate = executeNonQuery(sSqlUpdate1)

        'eliminam tabela veche
        sSqlDropTable = "DROP TABLE Link_Decont_EchipamentDecont"
        ' Runs only after the copy above, because the link table is the sole source of these
        ' values.
        _NrLiniiAfectate = executeNonQuery(sSqlDropTable)

        'eliminam chee primara
        Dim hastaException As Boolean
        ' The existing primary key carries a server-generated name, so the first known name is
        ' tried and any exception switches to the second one.
        hastaException = False
        Try
            sSqlAlterTable2 = "ALTER TABLE EchipamentDecont DROP CONSTRAINT PK__Echipame__E656E8882E3BD7D3;"
            _NrLiniiAfectate = executeNonQuery(sSqlAlterTable2)
        Catch
            hastaException = True
        End Try

        ' If the second name also fails, that exception is not caught and leaves the method, so
        ' the new key is never added.
        If hastaException Then

            'RO: pentru o alta baza de data PK a fost generat cu un alt nume
            'ENG: for another data base PK was generated with another name 
            sSqlAlterTable2 = "ALTER TABLE EchipamentDecont DROP CONSTRAINT PK__EchipamentDecont__44952D46;"
            _NrLiniiAfectate = executeNonQuery(sSqlAlterTable2)


        End If

        'creeam cheia primara
        sSqlAlterTable2 = "ALTER TABLE EchipamentDecont ADD PRIMARY KEY (codDecont, codEchipament, codStructura, Pozitie);"
        ' The new key allows the same equipment to appear several times for one decont and
        ' structure, told apart by Pozitie. The ALTER fails if two rows share all four values.
        _NrLiniiAfectate = executeNonQuery(sSqlAlterTable2)
    End Sub

    ''' <summary>
    ''' Re-parents equipment in three passes: budget nodes, then object-range nodes, then investment
    ''' nodes. Each pass creates one equipment-list folder per source node through
    ''' UtilInv.addListaEchipamenteNouaCodStructura and repoints both Echipament and
    ''' EchipamentDecont from the source codStructura to the folder. One adapter on _cmm is reused,
    ''' and each pass fills a fresh DataTable.
    ''' </summary>
    Private Sub sesiunea_104_0019____104_0020_Dalrovio_MutEchipamenteleDinInvObDevInSubFolderePeObiect()

        Dim sSql As String

        Dim dtSQl As New SqlClient.SqlDataAdapter(_cmm)
        Dim dt As New DataTable

        'RO: Aflam codul structutii investitiei unde exista echipament insrioseit pe deviz
        'ENG: We find the id o investment where exist an installed echipment on budget
        Dim codStructuraFolderNou As Long


        ' Lists each budget node (Nivel = Deviz) that holds equipment, with its parent, when the
        ' parent's level is above Investitie and at most Proiect. GROUP BY returns one row per
        ' budget however many equipment rows it has.
        sSql = "	SELECT     Structura_Deviz.codStructura  AS codStructuraDeviz,  Structura_Deviz.Denumire  AS DenumireDeviz," & vbCrLf & _
        "			   Structura_Obiect.codStructura AS codStructuraObiect, Structura_Obiect.Denumire AS DenumireObiect " & vbCrLf & _
        "	FROM         Echipament INNER JOIN" & vbCrLf & _
        "						  Structura AS Structura_Deviz ON Echipament.codStructura = Structura_Deviz.codStructura INNER JOIN" & vbCrLf & _
        "						  Structura AS Structura_Obiect ON Structura_Deviz.codParinte = Structura_Obiect.codStructura" & vbCrLf & _
        "	WHERE     Structura_Deviz.Nivel = " & CStr(enum_NivelStructuri.Deviz) & "AND " & vbCrLf & _
        "			 (Structura_Obiect.Nivel>" & CStr(enum_NivelStructuri.Investitie) & " AND Structura_Obiect.Nivel<=" & CStr(enum_NivelStructuri.Proiect) & ")" & vbCrLf & _
        "	GROUP BY Structura_Deviz.codStructura, Structura_Deviz.Denumire, Structura_Obiect.codStructura, Structura_Obiect.Denumire"

        dtSQl.SelectCommand.CommandText = sSql
        dtSQl.Fill(dt)

        For Each r As DataRow In dt.Select()
            Dim codStructuraObiect As Long = Optim.getLongValue(r("codStructuraObiect"))
            ' The folder is created under the budget's parent, not under the budget, and is named
            ' after the budget. It is created on the shared connection and transaction, so it
            ' lives in the same unit of work as the updates below.
            codStructuraFolderNou = UtilInv.addListaEchipamenteNouaCodStructura(codStructuraObiect, "Lista Echipamente pentru devizul: " & r("DenumireDeviz").ToString(), enum_tipuriColectii.ListaEchipamente, _cmm.Connection, _cmm.Transaction, False)

            ' Both tables are updated with the same codes so EchipamentDecont rows keep matching
            ' their Echipament rows by codStructura.
            sSql = "UPDATE Echipament SET codStructura=" & CStr(codStructuraFolderNou) & " WHERE codStructura=" & r("codStructuraDeviz").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)

            sSql = "UPDATE EchipamentDecont SET codStructura=" & CStr(codStructuraFolderNou) & " WHERE codStructura=" & r("codStructuraDeviz").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)
        Next r


        '-----------------------------------------
        'Obiect
        '-----------------------------------------

        dt = New DataTable
        ' Second pass: equipment attached directly to a node whose own level is in the object
        ' range. The folder is created under that same node.
        sSql = "	SELECT    Structura_Obiect.codStructura AS codStructuraObiect, Structura_Obiect.Denumire AS DenumireObiect " & vbCrLf & _
            "	FROM         Echipament INNER JOIN" & vbCrLf & _
            "						  Structura AS Structura_Obiect ON Echipament.codStructura = Structura_Obiect.codStructura" & vbCrLf & _
            "	WHERE     Structura_Obiect.Nivel>" & CStr(enum_NivelStructuri.Investitie) & " AND Structura_Obiect.Nivel<=" & CStr(enum_NivelStructuri.Proiect) & " " & vbCrLf & _
            "	GROUP BY Structura_Obiect.codStructura, Structura_Obiect.Denumire"


        dtSQl.SelectCommand.CommandText = sSql
        dtSQl.Fill(dt)

        For Each r As DataRow In dt.Select()
            Dim codStructuraObiect As Long = Optim.getLongValue(r("codStructuraObiect"))
            codStructuraFolderNou = UtilInv.addListaEchipamenteNouaCodStructura(codStructuraObiect, "Lista Echipamente pentru obiectul: " & r("DenumireObiect").ToString(), enum_tipuriColectii.ListaEchipamente, _cmm.Connection, _cmm.Transaction, False)

            sSql = "UPDATE Echipament SET codStructura=" & CStr(codStructuraFolderNou) & " WHERE codStructura=" & r("codStructuraObiect").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)

            sSql = "UPDATE EchipamentDecont SET codStructura=" & CStr(codStructuraFolderNou) & " WHERE codStructura=" & r("codStructuraObiect").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)
        Next r


        '-----------------------------------------
        'Investitie
        '-----------------------------------------

        dt = New DataTable

        ' Third pass: equipment attached to an investment node. The derived table gives the lowest
        ' Pozitie among each parent's children, so the host of the new folder is the child in that
        ' first position. MAX picks one child when several share it. An investment whose
        ' lowest-positioned child is outside the object level range gives no row and its equipment
        ' stays in place.
        sSql = "	SELECT Structura_Investitie.codStructura AS codStructuraInvestitie, Structura_Investitie.Denumire AS DenumireInvestitie, MAX(Structura_Obiect.codStructura) AS codStructuraObiect" & vbCrLf & _
            "	FROM Structura AS Structura_Obiect INNER JOIN" & vbCrLf & _
            "		Structura AS Structura_Investitie ON Structura_Obiect.codParinte = Structura_Investitie.codStructura INNER JOIN" & vbCrLf & _
            "		Echipament ON Structura_Investitie.codStructura = Echipament.codStructura INNER JOIN" & vbCrLf & _
            "		(" & vbCrLf & _
            "			SELECT codParinte, MIN(Pozitie) AS Pozitie" & vbCrLf & _
            "			FROM Structura" & vbCrLf & _
            "			GROUP BY codParinte" & vbCrLf & _
            "		) AS Structura_PrimulObiect ON Structura_Obiect.codParinte = Structura_PrimulObiect.codParinte AND " & vbCrLf & _
            "				Structura_Obiect.Pozitie = Structura_PrimulObiect.Pozitie" & vbCrLf & _
            "	WHERE 	Structura_Investitie.Nivel=" & CStr(enum_NivelStructuri.Investitie) & " AND " & vbCrLf & _
            "			(Structura_Obiect.Nivel>" & CStr(enum_NivelStructuri.Investitie) & " AND Structura_Obiect.Nivel<=" & CStr(enum_NivelStructuri.Proiect) & ")" & vbCrLf & _
            "	GROUP BY Structura_Investitie.codStructura, Structura_Investitie.Denumire"


        dtSQl.SelectCommand.CommandText = sSql
        dtSQl.Fill(dt)

        For Each r As DataRow In dt.Select()
            Dim codStructuraObiect As Long = Optim.getLongValue(r("codStructuraObiect"))
            ' Unlike the first two passes, the folder goes under the chosen child object, while
            ' the rows moved are those on the investment itself.
            codStructuraFolderNou = UtilInv.addListaEchipamenteNouaCodStructura(codStructuraObiect, "Lista Echipamente pentru investitia: " & r("DenumireInvestitie").ToString(), enum_tipuriColectii.ListaEchipamente, _cmm.Connection, _cmm.Transaction, False)

            sSql = "UPDATE Echipament SET codStructura=" & CStr(codStructuraFolderNou) & " WHERE codStructura=" & r("codStructuraInvestitie").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)

            sSql = "UPDATE EchipamentDecont SET codStructura=" & CStr(codStructuraFolderNou) & " WHERE codStructura=" & r("codStructuraInvestitie").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)
        Next r

    End Sub

    ''' <summary>
    ''' For each decont whose node hangs directly under an investment-type collection, creates one
    ''' new decont per linked budget and one per equipment-list node. It copies the properties and
    ''' the related rows to each new decont, then removes the old decont's rows, its Decont record
    ''' and its Structura node.
    ''' </summary>
    Private Sub sesiunea_104_0020____104_0021_Dalrovio_MutDeconturileDinInvestitieInDevizSauListaEchipamente()
        '-----------------
        'Decont
        '-----------------
        Dim sSql As String
        Dim dtSql As New SqlClient.SqlDataAdapter(_cmm)

        ' These tables are copied in this order and deleted in reverse. Each one is filtered on
        ' both codDecont and codDeviz by the copy at 325, so every table added here needs both
        ' columns.
        Dim ListaTabeleLink As New List(Of String)
        ListaTabeleLink.Add("Link_Decont_Deviz")
        ListaTabeleLink.Add("ResursaDecont")
        ListaTabeleLink.Add("GrupResursaDecont")
        ListaTabeleLink.Add("Link_Decont_GrupResursaDecont")
        ListaTabeleLink.Add("Link_GrupResursaDecont_ResursaDecont")
        ListaTabeleLink.Add("GrupResursaParintiDecont")
        ListaTabeleLink.Add("RecapitulatieDecont")
        ListaTabeleLink.Add("IndiciDecont")


        ' Collects, once and before any copy, the column names of every listed table plus
        ' echipamentdecont. Fill appends, so dtSchema holds all tables together. Table names are
        ' lower-cased so the Select filters below match them.
        Dim dtSchema As New DataTable
        dtSchema.Clear()

        For Each numeTabelaLink As String In ListaTabeleLink
            Dim numeColoana As String = "codDecont"
            Dim numeTabela As String = numeTabelaLink

            sSql = "   SELECT lower(table_name) AS table_name, column_name " & vbCrLf & _
                "   FROM Information_schema.columns " & vbCrLf & _
                "   WHERE lower(table_name) ='" & numeTabela.ToLower() & "'"
            dtSql.SelectCommand.CommandText = sSql
            dtSql.Fill(dtSchema)
        Next

        sSql = "   SELECT lower(table_name) AS table_name, column_name " & vbCrLf & _
            "   FROM Information_schema.columns " & vbCrLf & _
            "   WHERE lower(table_name) ='echipamentdecont'"
        dtSql.SelectCommand.CommandText = sSql
        dtSql.Fill(dtSchema)

        Dim dtDecont As New DataTable

        ' Selects deconts whose structure node's parent has tipColectie = Investitie, keeping both
        ' the decont code and its node for the final deletes.
        sSql = "	SELECT Decont.codDecont, Structura_Decont.codStructura AS codStructuraDecont, Structura_Investitie.codStructura AS codStructuraInvestitie, Decont.Denumire" & vbCrLf & _
            "	FROM Decont INNER JOIN" & vbCrLf & _
            "		Structura AS Structura_Decont ON Decont.codStructura = Structura_Decont.codStructura INNER JOIN" & vbCrLf & _
            "		Structura AS Structura_Investitie ON Structura_Decont.codParinte = Structura_Investitie.codStructura" & vbCrLf & _
            "	WHERE Structura_Investitie.tipColectie=" & CStr(enum_tipuriColectii.Investitie)
        dtSql.SelectCommand.CommandText = sSql
        dtDecont.Clear()
        dtSql.Fill(dtDecont)

        For Each rDecont As DataRow In dtDecont.Select

            'RO: Aflam toate devizele asociate deconturilor
            'ENG: We find all budgets associated to expenses 
            Dim dtDeviz As New DataTable
            ' Lists budgets linked to this decont whose object sits under the same investment as
            ' the decont's node. The two joins to Structura_Investitie enforce this.
            sSql = "	SELECT Link_Decont_Deviz.codDeviz, Link_Decont_Deviz.codDecont, Structura_Deviz.codStructura AS codStructuraDeviz, " & vbCrLf & _
                "		Structura_Obiect.codStructura AS codStructuraObiect, Structura_Investitie.codStructura AS codStructuraInvestitie, " & vbCrLf & _
                "		Structura_Decont.codStructura AS codStructuraDecont" & vbCrLf & _
                "	FROM Link_Decont_Deviz INNER JOIN" & vbCrLf & _
                "		Deviz ON Link_Decont_Deviz.codDeviz = Deviz.codDeviz INNER JOIN" & vbCrLf & _
                "		Structura AS Structura_Deviz ON Deviz.codStructura = Structura_Deviz.codStructura INNER JOIN" & vbCrLf & _
                "		Decont ON Link_Decont_Deviz.codDecont = Decont.codDecont INNER JOIN" & vbCrLf & _
                "		Structura AS Structura_Decont ON Decont.codStructura = Structura_Decont.codStructura INNER JOIN" & vbCrLf & _
                "		Structura AS Structura_Obiect ON Structura_Deviz.codParinte = Structura_Obiect.codStructura INNER JOIN" & vbCrLf & _
                "		Structura AS Structura_Investitie ON Structura_Obiect.codParinte = Structura_Investitie.codStructura AND " & vbCrLf & _
                "		Structura_Decont.codParinte = Structura_Investitie.codStructura" & vbCrLf & _
                "	WHERE Link_Decont_Deviz.codDecont=" & rDecont("codDecont").ToString
            dtSql.SelectCommand.CommandText = sSql
            dtSql.Fill(dtDeviz)

            For Each rDeviz As DataRow In dtDeviz.Select()

                'RO: Cream folder intr-un obiect
                'ENG: We create folder in one of object from same project

                Dim dtObiecteSql As DSDate.TreeViewSourceDataTable
                dtObiecteSql = New TreeViewSourceDataTable
                dtObiecteSql.Clear()

                ' Loads the whole tree on every budget and then looks the budget node up by
                ' codNod. If the node is missing, FindBycodNod returns Nothing and the next line
                ' throws.
                dtSql.SelectCommand.CommandText = getSQLSFillInvestitii_panaLaVersiunea_115(True, True, enum_TipFereastraInvestitii.ArboreCheltuieli, True, False, "", True)
                dtSql.Fill(dtObiecteSql)
                Dim rFolderDeviz As TreeViewSourceRow = dtObiecteSql.FindBycodNod(Optim.getLongValue(rDeviz("codStructuraDeviz")))
                ' The new decont is read back by the code of the folder just created, which
                ' assumes that folder holds exactly one Decont row.
                Dim codFolderDecont As Long = UtilInv.addDecontNou(rFolderDeviz.codNod, _cmm.Connection, _cmm.Transaction, False, 0L)


                Dim codDecontNou As Long
                sSql = "SELECT codDecont FROM Decont WHERE codStructura = " & CStr(codFolderDecont)
                codDecontNou = Optim.getLongValue(executeScalar(sSql))

                ' Arguments are the old decont, the new decont, the old node and the new folder
                ' node.
                SetProprietatiDecont(rDecont("codDecont"), codDecontNou, rDecont("codStructuraDecont"), codFolderDecont)

                For Each sTabelLink As String In ListaTabeleLink
                    Dim numeColoana As String = "codDecont"
                    Dim numeTabela As String = sTabelLink
                    ' Builds matching column and value lists. codDecont becomes the new code as a
                    ' literal, and codStructura is left out so the inserted row takes its default.
                    ' For a table with codDecont, codDeviz and Valoare, and new code 77, the
                    ' result is INSERT INTO T (codDecont, codDeviz, Valoare) SELECT 77 AS
                    ' codDecont, codDeviz, Valoare FROM T WHERE codDecont=old AND codDeviz=budget.
                    Dim valoareColoana As String = CStr(codDecontNou) & " AS codDecont"
                    For Each r3 As DataRow In dtSchema.Select("table_name='" & sTabelLink.ToLower() & "'")
                        If r3("column_name").ToString.ToLower = "coddecont" Then Continue For
                        If r3("column_name").ToString.ToLower = "codstructura" Then Continue For

                        numeColoana += ", " & r3("column_name").ToString()
                        valoareColoana += ", " & r3("column_name").ToString()
                    Next
                    sSql = " INSERT INTO " + numeTabela + " (" & numeColoana & ")" & vbCrLf & vbCrLf & _
                    " SELECT " & valoareColoana & vbCrLf & _
                    " FROM " & numeTabela & vbCrLf & _
                    " WHERE codDecont=" & rDeviz("codDecont").ToString() & " AND codDeviz=" & rDeviz("codDeviz").ToString()
                    _NrLiniiAfectate = executeNonQuery(sSql)
                Next
            Next

            ' Deletes run in the reverse of the copy order. The second Reverse restores the
            ' original order for the next decont; without it, every other decont would be
            ' processed with the list flipped.
            ListaTabeleLink.Reverse()
            For Each sTabelLink As String In ListaTabeleLink

                sSql = " DELETE FROM " + sTabelLink + vbCrLf + " WHERE codDecont=" & rDecont("codDecont").ToString()
                _NrLiniiAfectate = executeNonQuery(sSql)

            Next
            ListaTabeleLink.Reverse()


            'RO: Tratam deconturile direct pe echipament
            'ENG: We resolve expense with direct to echipament link
            Dim dtEchipamentDecont As New DataTable
            ' EchipamentDecont is not in the list above, so this decont's equipment rows still
            ' exist here. GROUP BY gives one row per equipment-list node (Nivel =
            ' ListaEchipamente).
            sSql = "SELECT     Decont.codStructura AS codStructuraDecont, EchipamentDecont.codDecont, EchipamentDecont.codStructura" & vbCrLf & _
                "FROM         EchipamentDecont INNER JOIN" & vbCrLf & _
                "                      Decont ON EchipamentDecont.codDecont = Decont.codDecont INNER JOIN" & vbCrLf & _
                "                      Structura ON EchipamentDecont.codStructura = Structura.codStructura" & vbCrLf & _
                "WHERE     (EchipamentDecont.codDecont = " & rDecont("codDecont").ToString & " AND Structura.Nivel = " & CStr(enum_NivelStructuri.ListaEchipamente) & ")" & vbCrLf & _
                "GROUP BY Decont.codStructura, EchipamentDecont.codDecont, EchipamentDecont.codStructura"
            dtSql.SelectCommand.CommandText = sSql
            dtEchipamentDecont.Clear()
            dtSql.Fill(dtEchipamentDecont)

            For Each rEchipamentDecont As DataRow In dtEchipamentDecont.Select()
                Dim dtSqlStructura As New DSDate.TreeViewSourceDataTable
                ' Wraps the tree query so only the single node being processed is fetched.
                dtSql.SelectCommand.CommandText = "SELECT * FROM (" & getSQLSFillInvestitii_panaLaVersiunea_115(True, True, enum_TipFereastraInvestitii.ArboreCheltuieli, True, False, "", True) & ") AS S WHERE codNod=" & rEchipamentDecont("codStructura").ToString()
                dtSqlStructura.Clear()
                dtSql.Fill(dtSqlStructura)

                Dim rStructura As DSDate.TreeViewSourceRow = dtSqlStructura.FindBycodNod(Optim.getLongValue(rEchipamentDecont("codStructura")))
                Dim codFolderDecont As Long = UtilInv.addDecontNou(rStructura.codNod, _cmm.Connection, _cmm.Transaction, False, 0L)

                Dim codDecontNou As Long
                sSql = "SELECT codDecont FROM Decont WHERE codStructura = " & CStr(codFolderDecont)
                codDecontNou = Optim.getLongValue(executeScalar(sSql))

                SetProprietatiDecont(rDecont("codDecont"), codDecontNou, rDecont("codStructuraDecont"), codFolderDecont)

                Dim numeColoana As String = "codDecont"
                Dim numeTabela As String = "echipamentdecont"
                Dim valoareColoana As String = CStr(codDecontNou) & " AS codDecont"
                ' Here only codDecont is replaced and codStructura is copied, so the rows stay on
                ' the same equipment-list node under the new decont.
                For Each r3 As DataRow In dtSchema.Select("table_name='echipamentdecont'")
                    If r3("column_name").ToString.ToLower = "coddecont" Then Continue For

                    numeColoana += ", " & r3("column_name").ToString()
                    valoareColoana += ", " & r3("column_name").ToString()
                Next
                sSql = " INSERT INTO echipamentdecont (" & numeColoana & ")" & vbCrLf & vbCrLf & _
                " SELECT " & valoareColoana & vbCrLf & _
                " FROM echipamentdecont" & vbCrLf & _
                " WHERE codDecont=" & rDecont("codDecont").ToString() & " AND codStructura=" & rEchipamentDecont("codStructura").ToString()
                _NrLiniiAfectate = executeNonQuery(sSql)

                ' Deleted only after the copy above, with the same filter, so each row ends up in
                ' exactly one decont.
                sSql = " DELETE FROM echipamentdecont" & vbCrLf & _
                " WHERE codDecont=" & rDecont("codDecont").ToString() & " AND codStructura=" & rEchipamentDecont("codStructura").ToString()
                _NrLiniiAfectate = executeNonQuery(sSql)
            Next

            ' The old decont and its node go last, after every budget and equipment row has been
            ' moved to new deconts.
            sSql = " DELETE FROM Decont " & vbCrLf & _
            " WHERE codStructura=" & rDecont("codStructuraDecont").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)

            sSql = " DELETE FROM Structura " & vbCrLf & _
            " WHERE codStructura=" & rDecont("codStructuraDecont").ToString()
            _NrLiniiAfectate = executeNonQuery(sSql)
        Next
    End Sub

    ''' <summary>
    ''' Converts the seven counters added as bigint by the first step to float, so they accept
    ''' fractional values. The affected-row results are not kept.
    ''' </summary>
    Private Sub sesiunea_104_0021____104_0022_Ion_ModificareCampuriTabelaEchipamentDecont()
        Dim command As String = ""

        command = "ALTER TABLE EchipamentDecont ALTER COLUMN Cantitate float"
        executeNonQuery(command)
        command = "ALTER TABLE EchipamentDecont ALTER COLUMN Ofertat float"
        executeNonQuery(command)
        command = "ALTER TABLE EchipamentDecont ALTER COLUMN RenuntatAnterior float"
        executeNonQuery(command)
        command = "ALTER TABLE EchipamentDecont ALTER COLUMN Renuntat float"
        executeNonQuery(command)
        command = "ALTER TABLE EchipamentDecont ALTER COLUMN RealizatAnterior float"
        executeNonQuery(command)
        command = "ALTER TABLE EchipamentDecont ALTER COLUMN Realizat float"
        executeNonQuery(command)
        command = "ALTER TABLE EchipamentDecont ALTER COLUMN Adaugat float"
        executeNonQuery(command)
    End Sub

    ''' <summary>
    ''' Clears the structure nodes of levels 1201–1205 and 1301–1305, moves children of level-1008
    ''' nodes to level 1009, then adds report subfolders for levels 1201 to 1204. The later steps
    ''' add 1205 and 1301–1305 back.
    ''' </summary>
    Private Sub sesiunea_104_0022____104_0023_Dalrovio_AdaugareFoldereRapoarteDecontDeviz()

        Dim sSql As String

        '--------------------------------------
        'Deviz Decont
        '--------------------------------------
        sSql = "DELETE FROM Structura WHERE nivel>1200 and nivel<1206"
        ' Both bounds are strict. A node at 1200 or 1206 stays, and nodes at 1201 through 1205 are
        ' removed, along with 1301 through 1305 on the next statement.
        _NrLiniiAfectate = executeNonQuery(sSql)

        sSql = "DELETE FROM Structura WHERE nivel>1300 and nivel<1306"
        _NrLiniiAfectate = executeNonQuery(sSql)

        ' Every node whose parent has Nivel 1008 is set to 1009, whatever level it had before.
        sSql = "   UPDATE Structura " & vbCrLf & _
        "   SET Nivel = 1009" & vbCrLf & _
        "   FROM Structura INNER JOIN Structura AS SE ON Structura.codParinte=SE.codStructura" & vbCrLf & _
        "   WHERE SE.Nivel = 1008"
        _NrLiniiAfectate = executeNonQuery(sSql)

        ' The same seven report types are passed for each level in the loop.
        Dim listaCodTipRaport As New List(Of Long)
        listaCodTipRaport.Add(enum_TipRaport.Lucrari)
        listaCodTipRaport.Add(enum_TipRaport.Materiale)
        listaCodTipRaport.Add(enum_TipRaport.Manopera)
        listaCodTipRaport.Add(enum_TipRaport.Utilaj)
        listaCodTipRaport.Add(enum_TipRaport.Transport)
        listaCodTipRaport.Add(enum_TipRaport.Diverse)
        listaCodTipRaport.Add(enum_TipRaport.ManoperaUtilaj)

        ' Four calls, for levels 1201, 1202, 1203 and 1204, all under DecontDeviz.
        For i As Long = 1201 To 1204
            AdaugareSubFolderDecont(i, enum_NivelStructuri.DecontDeviz, listaCodTipRaport)
        Next
    End Sub

    ''' <summary>
    ''' Recreates level 1205, removed by the previous step, with the same seven report types. The
    ''' loop runs exactly once.
    ''' </summary>
    Private Sub sesiunea_104_0023____104_0024_Dalrovio_AdaugareFoldereRapoarteDecontDeviz()
        '--------------------------------------
        'Deviz Decont General
        '--------------------------------------

        Dim listaCodTipRaport As New List(Of Long)

        listaCodTipRaport.Add(enum_TipRaport.Lucrari)
        listaCodTipRaport.Add(enum_TipRaport.Materiale)
        listaCodTipRaport.Add(enum_TipRaport.Manopera)
        listaCodTipRaport.Add(enum_TipRaport.Utilaj)
        listaCodTipRaport.Add(enum_TipRaport.Transport)
        listaCodTipRaport.Add(enum_TipRaport.Diverse)
        listaCodTipRaport.Add(enum_TipRaport.ManoperaUtilaj)

        For i As Long = 1205 To 1205
            AdaugareSubFolderDecont(i, enum_NivelStructuri.DecontDeviz, listaCodTipRaport)
        Next

    End Sub

    ''' <summary>
    ''' Recreates levels 1301 through 1305, five calls under DecontEchipament, with the four
    ''' equipment report types. These levels were cleared at the start of the 1201–1204 step.
    ''' </summary>
    Private Sub sesiunea_104_0024____104_0025_Dalrovio_AdaugareFoldereRapoarteDecontEchipament()
        '--------------------------------------
        'Echipament Decont
        '--------------------------------------

        Dim listaCodTipRaport As New List(Of Long)

        listaCodTipRaport.Add(enum_TipRaport.Echipament)
        listaCodTipRaport.Add(enum_TipRaport.EchipamentLucrari)
        listaCodTipRaport.Add(enum_TipRaport.EchipamentMateriale)
        listaCodTipRaport.Add(enum_TipRaport.EchipamentManopera)
        For i As Long = 1301 To 1305
            AdaugareSubFolderDecont(i, enum_NivelStructuri.DecontEchipament, listaCodTipRaport)
        Next
    End Sub

#End Region

End Class
