' Database upgrade steps for a client schema. Each private Sub applies one step: it registers or
' removes report files and reporting options, drops or alters stored procedures, adds a column, or
' reorganizes rows in Structura. The sesiunea_X____Y functions are dispatchers. Given a version
' string, one runs the step that leads to the next version and then calls itself with that version
' until it reaches the target, which it returns. Steps share the _cmm connection and transaction
' and store affected-row counts in _NrLiniiAfectate. Option Compare Text makes VB string
' comparisons, including the version Select Case, case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Xml.XPath

Partial Public Class updateDBClient

    ''' <summary>
    ''' Four report files (codes 10, 11, 34, 35) are attached. Every call passes identical remaining
    ''' arguments, so all four get the same structure codes, collection type and flag.
    ''' </summary>
    Private Sub sesiunea_104_0025____104_0026_Dalrovio_AdaugareFisiereRapoarteDecontEchipament()

        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(10, 1008, 1008, enum_tipuriColectii.SubFolder, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(11, 1008, 1008, enum_tipuriColectii.SubFolder, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(34, 1008, 1008, enum_tipuriColectii.SubFolder, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(35, 1008, 1008, enum_tipuriColectii.SubFolder, True)
    End Sub

    Private Sub sesiunea_104_0026____104_0027_Dalrovio_StergereProceduriStocateNeutilizate()

        ' The procedure names are spliced into the DROP statement below as they stand, so each
        ' must be a plain identifier without a closing bracket.
        Dim lstPS As New List(Of String)
        lstPS.Add("adaugaBazaPret")
        lstPS.Add("addMaterialOfertaNou")
        lstPS.Add("addRecapitulatie")
        lstPS.Add("clonareBazaPret")
        lstPS.Add("indexarePreturiReferintaManopera")
        lstPS.Add("indexarePreturiReferintaMateriale")
        lstPS.Add("indexarePreturiReferintaTransport")
        lstPS.Add("indexarePreturiReferintaUtilaj")
        lstPS.Add("modificaPretMaterialOferta")
        lstPS.Add("pretGrupaManopera")
        lstPS.Add("pretIdenticToataManopera")
        lstPS.Add("pretulActualManoperaBP")
        lstPS.Add("pretulActualMaterialBP")
        lstPS.Add("pretulActualTransportBP")
        lstPS.Add("pretulActualUtilajBP")
        lstPS.Add("pretulMaximManoperaBP")
        lstPS.Add("pretulMaximMaterialBP")
        lstPS.Add("pretulMaximTransportBP")
        lstPS.Add("pretulMaximUtilajBP")
        lstPS.Add("pretulMeuManoperaBP")
        lstPS.Add("pretulMeuMaterialBP")
        lstPS.Add("pretulMeuTransportBP")
        lstPS.Add("pretulMeuUtilajBP")
        lstPS.Add("reindexarePozitiiIndiciRecapitulatie")
        lstPS.Add("reindexarePreturiReferintaPastrareBP")
        lstPS.Add("reindexarePreturiReferintaSuprascriereBP")
        lstPS.Add("reindexareTotPreturiReferintaManoperaPastrareBP")
        lstPS.Add("reindexareTotPreturiReferintaMaterialePastrareBP")
        lstPS.Add("reindexareTotPreturiReferintaTransportPastrareBP")
        lstPS.Add("reindexareTotPreturiReferintaUtilajPastrareBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaManoperaPastrareBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaManoperaSuprascriereBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaMaterialPastrareBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaMaterialSuprascriereBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaTransportPastrareBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaTransportSuprascriereBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaUtilajPastrareBP")
        lstPS.Add("rescriereTotPreturiReferintaValutaUtilajSuprascriereBP")
        lstPS.Add("scrieDataPrefixPretReferintaInVersiune")
        lstPS.Add("scrierePreturiReferintaValutaManopera")
        lstPS.Add("scrierePreturiReferintaValutaMateriale")
        lstPS.Add("scrierePreturiReferintaValutaReindexarePastrareBP")
        lstPS.Add("scrierePreturiReferintaValutaReindexareSuprascriereBP")
        lstPS.Add("scrierePreturiReferintaValutaTransport")
        lstPS.Add("scrierePreturiReferintaValutaUtilaj")
        lstPS.Add("stergeIndiceDinRecapitulatie")
        lstPS.Add("reindexareTotPreturiReferintaTransportSuprascriereBP")

        Dim SQL As String

        For Each ps As String In lstPS
            ' The IF EXISTS guard makes each drop a no-op when the procedure is already absent, so
            ' a rerun or a partly cleaned database does not raise an error. Type P is a T-SQL
            ' procedure and PC is a CLR procedure.
            SQL = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & ps & "]') AND type in (N'P', N'PC')) " & vbCrLf & _
            "DROP PROCEDURE [dbo].[" & ps & "] "
            ' _NrLiniiAfectate is overwritten on each pass, so only the last drop's result
            ' remains.
            _NrLiniiAfectate = executeNonQuery(SQL)
        Next

    End Sub

    Private Sub sesiunea_104_0027____104_0028_Garvaza_CompletareOptiuniRaportare()
        Dim da As New SqlDataAdapter
        Dim SQL As String

        ' Five UPDATEs go to the server as one batch in a single call. They set the internal line
        ' name and display name of options 23 to 27.
        SQL = "UPDATE OptiuniRap SET CorespondentLinie='Detalii_Devize_Afisare', Denumire='Detalii Devize' WHERE codOptiune=23; " &
        "UPDATE OptiuniRap SET CorespondentLinie='Valori_Tip', Denumire='Valori' WHERE codOptiune=24; " &
        "UPDATE OptiuniRap SET CorespondentLinie='CM_Afisare', Denumire='CM' WHERE codOptiune=25; " &
        "UPDATE OptiuniRap SET CorespondentLinie='Include_Echipamente_Afisare', Denumire='Include Echipamente' WHERE codOptiune=26; " &
        "UPDATE OptiuniRap SET CorespondentLinie='Organizare_de_santier_Afisare', Denumire='Organizare de santier' WHERE codOptiune=27;"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Option 21 is removed outright instead of being renamed.
        SQL = "DELETE FROM OptiuniRap WHERE codOptiune=21"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Option 69 is created at Pozitie 110 with tip 5. The rows inserted next refer to this
        ' code.
        SQL = " INSERT INTO [dbo].[OptiuniRap] ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip])" & _
              " VALUES                                 (69,'Echipamente_Afisare','Echipamente','Descriere optiune','Afisare',110,5); "
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Option 69 gets three selectable values at positions 1, 2 and 3, all in one batch.
        SQL = " INSERT INTO [dbo].[ValoriPosibile] ([codOptiune],[Pozitie],[Valoare]) VALUES (69,1,'cumulat pe capitol'); " & _
        " INSERT INTO [dbo].[ValoriPosibile] ([codOptiune],[Pozitie],[Valoare]) VALUES (69,2,'cumulat pe lista'); " & _
        " INSERT INTO [dbo].[ValoriPosibile] ([codOptiune],[Pozitie],[Valoare]) VALUES (69,3,'detaliat'); "
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Report file 17 is registered with extension .rpt and Pozitie equal to its code.
        SQL = " INSERT INTO [dbo].[Fisier] ([codFisier],[Denumire],[Descriere],[Extensie],[Pozitie],[TipFisier]) VALUES" & _
              "                             (17,'RCSP','Raport Cumulativ Situatii Plata','.rpt',17,1); "
        _NrLiniiAfectate = executeNonQuery(SQL)
    End Sub

    Private Sub sesiunea_104_0028____104_0029_Melrerix_ModificareSPAdaugarePret()
        Dim SQL As String

        ' ALTER PROCEDURE needs addPretManopera to exist already. The new body allocates codes
        ' only inside the open range 50000000 to 100000000. If the range is empty, MAX returns
        ' NULL and the first code becomes 50000001. Otherwise it is the highest code plus one, so
        ' 50000041 is followed by 50000042. The final SELECT returns the new code to the caller,
        ' and NOCOUNT keeps row-count messages out of the way.
        SQL = "ALTER PROCEDURE [dbo].[addPretManopera] " & vbCrLf & _
                "	@codManopera int, " & vbCrLf & _
                "	@Data datetime, " & vbCrLf & _
                "	@Moneda varchar(255), " & vbCrLf & _
                "	@Pret FLOAT " & vbCrLf & _
                "AS" & vbCrLf & _
                "BEGIN " & vbCrLf & _
                " " & vbCrLf & _
                "	SET NOCOUNT ON; " & vbCrLf & _
                "	 " & vbCrLf & _
                "	DECLARE @codPretNou int " & vbCrLf & _
                " " & vbCrLf & _
                "	SELECT @codPretNou = MAX(codPretManopera) FROM PretManopera " & vbCrLf & _
                "	WHERE codPretManopera > 50000000 AND codPretManopera < 100000000" & vbCrLf & _
                "	 " & vbCrLf & _
                "	IF @codPretNou IS NULL " & vbCrLf & _
                "		SET @codPretNou = 50000001 " & vbCrLf & _
                "	ELSE " & vbCrLf & _
                "		SET @codPretNou = @codPretNou + 1 " & vbCrLf & _
                " " & vbCrLf & _
                "	INSERT INTO PretManopera (codManopera, codPretManopera, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                "	VALUES ( @codManopera, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
                vbCrLf & _
                "	SELECT @codPretNou" & vbCrLf & _
                " " & vbCrLf & _
                "END"
        ' Unlike most steps, the count returned here is discarded.
        executeNonQuery(SQL)

        ' PretTransport uses the same allocation and return scheme, also with IndexPretReferinta
        ' set to 0.
        SQL = "ALTER PROCEDURE [dbo].[addPretTransport] " & vbCrLf & _
                "	@codTransport int, " & vbCrLf & _
                "	@Data datetime, " & vbCrLf & _
                "	@Moneda varchar(255), " & vbCrLf & _
                "	@Pret FLOAT " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                " " & vbCrLf & _
                "	SET NOCOUNT ON; " & vbCrLf & _
                "	 " & vbCrLf & _
                "	DECLARE @codPretNou int " & vbCrLf & _
                " " & vbCrLf & _
                "	SELECT @codPretNou = MAX(codPretTransport) FROM PretTransport " & vbCrLf & _
                "	WHERE codPretTransport > 50000000 AND codPretTransport < 100000000" & vbCrLf & _
                "	 " & vbCrLf & _
                "	IF @codPretNou IS NULL " & vbCrLf & _
                "		SET @codPretNou = 50000001 " & vbCrLf & _
                "	ELSE " & vbCrLf & _
                "		SET @codPretNou = @codPretNou + 1 " & vbCrLf & _
                " " & vbCrLf & _
                "	INSERT INTO PretTransport (codTransport, codPretTransport, Data, Moneda, Pret, IndexPretReferinta) " & vbCrLf & _
                "	VALUES ( @codTransport, @codPretNou, @Data, @Moneda, @Pret, 0) " & vbCrLf & _
                vbCrLf & _
                "	SELECT @codPretNou" & vbCrLf & _
                " " & vbCrLf & _
                "END "
        executeNonQuery(SQL)


    End Sub

    ''' <summary>
    ''' This is an empty step that marks the release of version 105. The dispatcher still calls it
    ''' so the sequence of steps stays uniform.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune105()
    End Sub

    ''' <summary>
    ''' Each case runs one step and recurses with the next version. For example, "105.0002" runs the
    ''' subfolder rename, then "105.0003", then "105.0004", then the release marker, and finally
    ''' "106", which returns "106". Any string not listed throws, so a database at an unknown
    ''' version stops the upgrade.
    ''' </summary>
    Private Function sesiunea_105____106(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "105" : sesiunea_105_0000____105_0001_Dalrovio_AdaugColoanaSursaArticoleDecontate() : Return sesiunea_105____106("105.0001")
            Case "105.0001" : sesiunea_105_0001____105_0002_Ion_StergereRapoarteCentralizatoare() : Return sesiunea_105____106("105.0002")
            Case "105.0002" : sesiunea_105_0002____105_0003_Dalrovio_RedenumescSubFoldereDecont() : Return sesiunea_105____106("105.0003")
            Case "105.0003" : sesiunea_105_0003____105_0004_Dalrovio_StergRaportul_AC() : Return sesiunea_105____106("105.0004")
            Case "105.0004" : sesiunea_LansareVersiune106() : Return sesiunea_105____106("106")
            Case "106" : Return versiuneVeche
        End Select
        Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
    End Function

    ''' <summary>
    ''' The new column's default is the enum member's name, because ToString yields the name rather
    ''' than the number.
    ''' </summary>
    Private Sub sesiunea_105_0000____105_0001_Dalrovio_AdaugColoanaSursaArticoleDecontate()
        Dim SQL As String

        SQL = "   ALTER TABLE Link_Decont_GrupResursaDecont" & vbCrLf & _
            "       ADD ProvenientaArticol VARCHAR(MAX) DEFAULT '" & utilEdDev.tipProvenientaArticol.NedefinitInca.ToString & "'"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' In SQL Server, adding a nullable column with DEFAULT leaves existing rows NULL unless
        ' WITH VALUES is used. This UPDATE fills every existing row explicitly.
        SQL = "	UPDATE Link_Decont_GrupResursaDecont" & vbCrLf & _
            "	SET ProvenientaArticol = '" & utilEdDev.tipProvenientaArticol.NedefinitInca.ToString & "'"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Only rows matching a Link_Deviz_GrupResursa row on all three keys (codDeviz,
        ' codGrupResursa, PozitieInDeviz) are marked Deviz. Any row without such a match keeps
        ' NedefinitInca from the previous statement.
        SQL = "	UPDATE Link_Decont_GrupResursaDecont" & vbCrLf & _
              "	SET ProvenientaArticol = '" & utilEdDev.tipProvenientaArticol.Deviz.ToString & "'" & vbCrLf & _
              "	FROM Link_Deviz_GrupResursa INNER JOIN" & vbCrLf & _
              "		Link_Decont_GrupResursaDecont " & vbCrLf & _
              "		 ON Link_Deviz_GrupResursa.codDeviz = Link_Decont_GrupResursaDecont.codDeviz " & vbCrLf & _
              "		AND Link_Deviz_GrupResursa.codGrupResursa = Link_Decont_GrupResursaDecont.codGrupResursa " & vbCrLf & _
              "		AND Link_Deviz_GrupResursa.PozitieInDeviz = Link_Decont_GrupResursaDecont.PozitieInDeviz"
        _NrLiniiAfectate = executeNonQuery(SQL)
    End Sub

    Private Sub sesiunea_105_0001____105_0002_Ion_StergereRapoarteCentralizatoare()
        Dim SQL As String = ""
        ' Structure links are removed for eight files, while the option links below are removed
        ' only for files 12 and 32.
        SQL = " DELETE FROM Link_Structura_Fisier WHERE codFisier IN (1, 2, 3, 12, 13, 31, 32, 36)"
        _NrLiniiAfectate = executeNonQuery(SQL)

        SQL = " DELETE FROM Link_OptiuniRaportare_Structura WHERE codfisier IN (12, 32)"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Concatenating the enum with & inserts its numeric value. Only visibility rows whose
        ' minimum and maximum level are both Investitie are removed.
        SQL = " DELETE FROM FisierVizivbilitate WHERE codfisier IN (12, 32) AND NivelStructuraMaxim=" & enum_NivelStructuri.Investitie & " AND NivelStructuraMinim=" & enum_NivelStructuri.Investitie
        _NrLiniiAfectate = executeNonQuery(SQL)
    End Sub

    Private Sub sesiunea_105_0002____105_0003_Dalrovio_RedenumescSubFoldereDecont()
        ' The work and the returned count both come from ResetareDenumiriSubFoldereDecont.
        _NrLiniiAfectate = ResetareDenumiriSubFoldereDecont()
    End Sub

    Private Sub sesiunea_105_0003____105_0004_Dalrovio_StergRaportul_AC()
        ' Report 50 is removed from its dependent tables first and from fisier last, so references
        ' are gone before the file row is deleted.
        Dim SQL As String = "DELETE FROM Link_OptiuniRaportare_Structura WHERE codfisier=50"
        _NrLiniiAfectate = executeNonQuery(SQL)

        SQL = "DELETE FROM SablonOptiuniRaportare WHERE codfisier=50"
        _NrLiniiAfectate = executeNonQuery(SQL)

        SQL = "DELETE FROM fisier WHERE codfisier=50"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' Every root-level structure (codParinte=0) of collection type 9, 10 or 11 is deleted.
        SQL = " DELETE FROM Structura WHERE codParinte=0 AND TipColectie IN (9,10,11)"
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' This runs after the delete above, so structure 50000006 is moved to the root without
        ' being caught by it.
        SQL = "UPDATE Structura SET codParinte=0 WHERE codStructura=50000006 AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.ListaSabloane
        _NrLiniiAfectate = executeNonQuery(SQL)

        ' A new root structure of collection type 10 is created through the same connection and
        ' transaction. Its code comes from AddStructuraNoua.
        UtilInv.AddStructuraNoua(0, 1007, "Colectie Sabloane DG utilizator", False, _cmm.Connection, _cmm.Transaction, 10, False, Today)
    End Sub

    ''' <summary>
    ''' This is the empty release marker for version 106, called by the dispatcher above.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune106()

    End Sub

    ''' <summary>
    ''' Same recursion as the 105 dispatcher: "106" passes through two steps and the release marker
    ''' to "107".
    ''' </summary>
    Private Function sesiunea_106____107(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "106" : sesiunea_106_0000____106_0001_Dalrovio_AfisezInvestitiileSterseDinArhiveSirecycle() : Return sesiunea_106____107("106.0001")
            Case "106.0001" : sesiunea_106_0001____106_0002_Dalrovio_AfisezInvestitiileSterseDinArhiveSirecycle() : Return sesiunea_106____107("106.0002")
            Case "106.0002" : sesiunea_LansareVersiune107() : Return sesiunea_106____107("107")
            Case "107" : Return versiuneVeche
        End Select
        Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
    End Function

    ''' <summary>
    ''' For every structure below level 100 with collection type 5 or 3 that has children, a new
    ''' root structure is created. It copies the level and type and takes the name plus " WinDoc",
    ''' and all the children are moved under it. For example, structure 3 named "Arhiva" with four
    ''' children gets a root "Arhiva WinDoc" with code N, and the four rows then have codParinte=N.
    ''' The original row stays, now without children.
    ''' </summary>
    Private Sub sesiunea_106_0000____106_0001_Dalrovio_AfisezInvestitiileSterseDinArhiveSirecycle()
        ' CLng(...).ToString only writes the literals 100, 5 and 3 into the SQL text.
        Dim SQL As String = "" & vbCrLf & _
        "	SELECT codStructura, Nivel, Denumire, tipColectie " & vbCrLf & _
        "	FROM Structura " & vbCrLf & _
        "	WHERE Nivel<" & CLng(100).ToString & vbCrLf & _
        "	    AND tipColectie IN(" & CLng(5).ToString & ", " & CLng(3).ToString & ")"

        Dim dtStructura As New DataTable
        Dim daStructura As New SqlDataAdapter(_cmm)
        daStructura.SelectCommand.CommandText = SQL
        daStructura.Fill(dtStructura)

        Dim drStructura As DataRow
        For Each drStructura In dtStructura.Select
            ' The child count is queried separately for each selected row. Structures without
            ' children get no new root.
            If CLng(executeScalar("SELECT COUNT(*) FROM Structura WHERE codParinte=" & drStructura("codstructura").ToString)) > 0 Then
                Dim codParinteFolderSterse As Long

                codParinteFolderSterse = UtilInv.AddStructuraNoua(0, drStructura("nivel"), drStructura("denumire").ToString & " WinDoc", False, _cmm.Connection, _cmm.Transaction, drStructura("tipcolectie"), False, Today)
                SQL = "UPDATE Structura SET codParinte=" & codParinteFolderSterse & " WHERE codParinte=" & drStructura("codstructura").ToString
                _NrLiniiAfectate = executeNonQuery(SQL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Structures below level 100 of type 5 or 3, except codes 3 and 5, are switched to collection
    ''' type 1. The " WinDoc" roots from the previous step copied level and type, so they match here
    ''' too unless their code is 3 or 5.
    ''' </summary>
    Private Sub sesiunea_106_0001____106_0002_Dalrovio_AfisezInvestitiileSterseDinArhiveSirecycle()
        Dim SQL As String = "" & vbCrLf & _
        "	SELECT codStructura" & vbCrLf & _
        "	FROM Structura " & vbCrLf & _
        "	WHERE Nivel<" & CLng(100).ToString & vbCrLf & _
        "	    AND tipColectie IN(" & CLng(5).ToString & ", " & CLng(3).ToString & ")" & vbCrLf & _
        "	    AND codStructura NOT IN(3,5)"

        Dim dtStructura As New DataTable
        Dim daStructura As New SqlDataAdapter(_cmm)
        daStructura.SelectCommand.CommandText = SQL
        daStructura.Fill(dtStructura)

        Dim drStructura As DataRow
        For Each drStructura In dtStructura.Select

            SQL = "   UPDATE Structura SET TipColectie=" & CLng(1).ToString & " WHERE codStructura=" & drStructura("codstructura").ToString

            _NrLiniiAfectate = executeNonQuery(SQL)
        Next

        ' Children's collection types are corrected only after all parents have been updated,
        ' within the same transaction.
        utilDB.CorectareTipColectieLaCopiiStructura(_cmm.Connection, _cmm.Transaction)
    End Sub

    ''' <summary>
    ''' This is the empty release marker for version 107.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune107()

    End Sub

    ''' <summary>
    ''' The same pattern applies here: "107" runs two steps and the release marker and returns
    ''' "108".
    ''' </summary>
    Private Function sesiunea_107____108(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "107" : sesiunea_107_0000____107_0001_Garvaza_AfisezColectiaSabloaneDG() : Return sesiunea_107____108("107.0001")
            Case "107.0001" : sesiunea_107_0001____107_0002_Garvaza_UpdateCampuriDG() : Return sesiunea_107____108("107.0002")
            Case "107.0002" : sesiunea_LansareVersiune108() : Return sesiunea_107____108("108")
            Case "108" : Return versiuneVeche
        End Select
        Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)
    End Function

    Private Sub sesiunea_107_0000____107_0001_Garvaza_AfisezColectiaSabloaneDG()
        ' The name match uses the database collation, not Option Compare. Every type 10 structure
        ' at ListaSabloane level with this exact name is moved to the root.
        Dim SQL As String = "UPDATE Structura SET codParinte=0 WHERE Denumire='Colectie Sabloane DG' AND TipColectie=10 AND Nivel=" & enum_NivelStructuri.ListaSabloane
        _NrLiniiAfectate = executeNonQuery(SQL)
    End Sub

End Class
