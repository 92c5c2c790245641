' Upgrades a client database step by step, from the 110.0004 sessions through version 118. Each
' sesiunea_X____Y function is a chain: it gets the current version string, runs the one step that
' matches it, picks the next version string and calls itself again until it reaches its target,
' which it returns. An unknown version string throws. The step methods change the schema,
' reference data, report options and stored procedures through executeNonQuery, executeScalar and
' the shared command _cmm. Because data adapters reuse _cmm, its Parameters are cleared before and
' after each adapter use.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Partial Public Class updateDBClient

    ''' <summary>
    ''' Syncs the CAEN table with CAEN.xml in the startup folder. Database rows whose codCAEN is not
    ''' in the file are deleted. File rows already in the database are written with UPDATE, and the
    ''' rest with INSERT. The order matters: the [00-05] column must exist before either adapter
    ''' writes it.
    ''' </summary>
    Private Sub sesiunea_110_0004____110_0005_Garvaza_ModificCAEN()
        Dim daC As New SqlDataAdapter

        Dim versiune As String = ""
        ' Without the file the upgrade is stopped. The message box tells the user, and the
        ' exception aborts the calling step so the version is not advanced.
        If System.IO.File.Exists(Application.StartupPath + "\CAEN.xml") = False Then
            MessageBox.Show("Lipseste fisierul " + Application.StartupPath + "\CAEN.xml" + Chr(13) + Chr(10) + _
                            "Updatul bazei de date nu poate continua fara acest fisier", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Throw New Exception("Lipseste " + Application.StartupPath + "\CAEN.xml")
        End If
        Dim dtCAENXML As New dsUpdate.CAENDataTable
        ' DTDs are ignored and no resolver is set, so reading the file fetches no external
        ' entities.
        Dim setariXml As New System.Xml.XmlReaderSettings
        setariXml.DtdProcessing = System.Xml.DtdProcessing.Ignore
        setariXml.XmlResolver = Nothing
        Using cititorXml As System.Xml.XmlReader = System.Xml.XmlReader.Create(Application.StartupPath + "\CAEN.xml", setariXml)
            dtCAENXML.ReadXml(cititorXml)
        End Using
        ' Filled once, before any delete. It keeps the codes the database had at the start, and
        ' both later Select checks test against that set.
        Dim dtCAENBD As New dsUpdate.CAENDataTable

        daC.SelectCommand = _cmm
        ' _cmm is also used as the Update and Insert command further down. Its CommandText is
        ' overwritten each time, so it never holds this SELECT afterwards.
        daC.SelectCommand.CommandText = "SELECT * FROM CAEN"
        daC.Fill(dtCAENBD)

        ' ReadXml leaves rows Added. Accepting makes them Unchanged, so SetModified/SetAdded can
        ' later be applied (both require Unchanged) and no row is written unless chosen.
        dtCAENXML.AcceptChanges()

        Dim rCAENBD As DataRow
        Dim rCAENXML As DataRow
        Dim rCAENXMLNou As DataRow

        For Each rCAENBD In dtCAENBD.Rows
            ' The filter compares codCAEN as a number, so a row with code 4321 is matched by
            ' "codCAEN=4321". A database code absent from the file is deleted at once, row by row.
            If dtCAENXML.Select("codCAEN=" & rCAENBD("codCAEN")).Length = 0 Then
                versiune = "DELETE FROM CAEN WHERE codCAEN=" & rCAENBD("codCAEN")
                executeNonQuery(versiune)
            End If

        Next
        dtCAENXML.AcceptChanges()

        ' Only rows whose code was already in the database become Modified. The first daC.Update
        ' then issues UPDATE for those alone and skips the Unchanged ones.
        For Each rCAENXML In dtCAENXML.Rows
            If dtCAENBD.Select("codCAEN=" & rCAENXML("codCAEN")).Length > 0 Then
                rCAENXML.SetModified()
            End If

        Next
        versiune = "ALTER TABLE [dbo].[CAEN] ADD [00-05] float NULL"
        executeNonQuery(versiune)
        daC = New SqlDataAdapter
        ' _cmm still carries any parameters from earlier use. Clearing them stops those from being
        ' sent with the UPDATE.
        _cmm.Parameters.Clear()
        daC.UpdateCommand = _cmm
        daC.UpdateCommand.CommandText = " UPDATE CAEN " & _
                                        " SET " & _
                                        "     [90-92]=@9092," & _
                                        "     [92-97]=@9297," & _
                                        "     [97-2000]=@972000," & _
                                        "     [00-05]=@0005," & _
                                        "     Denumire=@Denumire," & _
                                        "     CuvantCheie=@CuvantCheie " & _
                                        " WHERE codCAEN=@codCAEN"
        ' Each parameter is bound to a DataTable column by name (for example @9092 reads column
        ' "90-92"), so the adapter fills it per row.
        daC.UpdateCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        daC.UpdateCommand.Parameters.Add("@9092", SqlDbType.Float, 0, "90-92")
        daC.UpdateCommand.Parameters.Add("@9297", SqlDbType.Float, 0, "92-97")
        daC.UpdateCommand.Parameters.Add("@972000", SqlDbType.Float, 0, "97-2000")
        daC.UpdateCommand.Parameters.Add("@0005", SqlDbType.Float, 0, "00-05")
        daC.UpdateCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        daC.UpdateCommand.Parameters.Add("@CuvantCheie", SqlDbType.VarChar, 255, "CuvantCheie")


        daC.Update(dtCAENXML)
        _cmm.Parameters.Clear()


        ' Resets every row to Unchanged after the UPDATE pass, so the already-updated rows are not
        ' resent, and rows can be marked Added.
        dtCAENXML.AcceptChanges()

        For Each rCAENXMLNou In dtCAENXML.Rows
            ' The check uses the codes captured before the deletes. A file row missing from that
            ' set is new and becomes an INSERT; for example, a code only in the XML gets Added
            ' here.
            If dtCAENBD.Select("codCAEN=" & rCAENXMLNou("codCAEN")).Length = 0 Then
                rCAENXMLNou.SetAdded()
            End If

        Next

        daC = New SqlDataAdapter
        daC.InsertCommand = _cmm
        daC.InsertCommand.CommandText = " INSERT INTO CAEN" & _
                                        " (codCAEN,[90-92],[92-97],[97-2000],[00-05], Denumire, CuvantCheie) " & _
                                        " VALUES (@codCAEN, @9092, @9297, @972000, @0005, @Denumire, @CuvantCheie) "
        daC.InsertCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        daC.InsertCommand.Parameters.Add("@9092", SqlDbType.Float, 0, "90-92")
        daC.InsertCommand.Parameters.Add("@9297", SqlDbType.Float, 0, "92-97")
        daC.InsertCommand.Parameters.Add("@972000", SqlDbType.Float, 0, "97-2000")
        daC.InsertCommand.Parameters.Add("@0005", SqlDbType.Float, 0, "00-05")
        daC.InsertCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255, "Denumire")
        daC.InsertCommand.Parameters.Add("@CuvantCheie", SqlDbType.VarChar, 255, "CuvantCheie")
        daC.Update(dtCAENXML)
        _cmm.Parameters.Clear()


    End Sub
    ''' <summary>
    ''' Re-creates the stored procedures whose texts come from
    ''' ProceduraStocata_A_Nu_Se_Folosi_Dupa_196 for indexes 1 to 53. Empty texts are skipped, and
    ''' the affected-row counts returned are summed into nrLinii.
    ''' </summary>
    Private Sub sesiunea_110_0005____110_0006_Ion_UpdateProcedurileStocate()
        Dim proceduriStocate As New clsProceduriStocateStringuri

        Dim nrLinii As Long
        Dim index As Integer = 0
        Dim procedura As String = ""
        Dim response As Object = Nothing


        nrLinii = 0
        index = 1
        ' The loop runs with index 1 through 53; the test comes after the increment, so 54 ends
        ' it.
        Do
            procedura = proceduriStocate.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(index)

            If procedura <> "" Then
                response = executeNonQuery(procedura)
                nrLinii += CLng(response)
            End If
            index += 1
        Loop While index <= 53

    End Sub
    Private Sub sesiunea_110_0006____110_0007_Garvaza_ProceduraStocata_scrieDataPrefixPretReferintaInVersiune()
        Dim sql As String
        ' The date is cut to the first day of its month before the prefix is computed. For
        ' example, 2009-07-15 becomes 2009-07-01.
        sql = "CREATE PROCEDURE [dbo].[scrieDataPrefixPretReferintaInVersiune] " & vbCrLf & _
                "	@Data datetime " & vbCrLf & _
                "AS " & vbCrLf & _
                "BEGIN " & vbCrLf & _
                "	 " & vbCrLf & _
                "	SET NOCOUNT ON; " & vbCrLf & _
                " " & vbCrLf & _
                "    -- se formateaza data sa fie de forma 01.ll.aaaa " & vbCrLf & _
                "	SET @Data = DATEADD(month, DATEDIFF(month, 0, @Data), 0)	 " & vbCrLf & _
                " " & vbCrLf & _
                "	-- calcul prefix nou " & vbCrLf & _
                "	UPDATE Versiune SET DataPretRef = @Data, PrefixPretRef = dbo.getPrefixDataIndiceCAEN(@Data) " & vbCrLf & _
                " " & vbCrLf & _
                "END "

        ' The procedure calls dbo.getPrefixDataIndiceCAEN, so when it runs, that function must
        ' exist in the database.
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_110_0007____110_0008_Garvaza_ModificareOptiuniRap()

        Dim sql As String
        ' Option 10 is renamed in place. Options 9, 59 and 25 are removed, and option 70 is
        ' inserted with Pozitie 110 and tip 3.
        sql = "UPDATE OptiuniRap SET CorespondentLinie='Simbol_investitie(WBS)_Afisare', Denumire='Simbol investitie(WBS)' WHERE codOptiune=10; "
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "DELETE FROM OptiuniRap WHERE codOptiune IN (9,59,25)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = " INSERT INTO [dbo].[OptiuniRap]" & _
                " ([codOptiune],[CorespondentLinie],[Denumire],[Descriere],[Optiune],[Pozitie],[tip]) VALUES" & _
                "                                 (70,'Include_simbol(WBS)_in_denumire_Investitie_Obiect_Deviz_ListaEchipamente','Include simbol(WBS) in denumire Investitie Obiect Deviz ListaEchipamente','Descriere optiune','Afisare',110,3); "

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Runs the Functii texts from clsProceduriStocateStringuri and adds up the counts returned.
    ''' </summary>
    Private Sub sesiunea_110_0008____110_0009_Garvaza_UpdateFunctii()
        Dim procStoc As New clsProceduriStocateStringuri

        Dim nrLinii As Long
        Dim index As Integer = 0
        Dim proc As String = ""
        Dim response As Object = Nothing

        nrLinii = 0
        index = 1
        ' The test follows the increment, so after index 1 runs, index becomes 2 and the loop
        ' stops. Only Functii(1) is executed.
        Do
            proc = procStoc.Functii(index)

            response = executeNonQuery(proc)
            nrLinii += CLng(response)
            index += 1

        Loop While index <> 2

    End Sub
    Private Sub sesiunea_110_0009____110_0010_Dalrovio_AdaugOptiuneRaportare()
        ' Adds reporting options 71 to 74 through the shared helper. Each call passes code, line
        ' key, label, description text and the "Afisare" category.
        AdaugaOptiuneRaportareBoolean(71, "Recapitulatie_detaliata_pe_tipuri_de_resurse_Afisare", "Recapitulatie detaliata pe tipuri de resurse", "Descriere optiune", "Afisare")
        AdaugaOptiuneRaportareBoolean(72, "TVA_Afisare", "Taxa pe valoare Adaugata (TVA)", "Descriere optiune", "Afisare")
        AdaugaOptiuneRaportareBoolean(73, "Consum_Carburant_Afisare", "Consum Carburant", "Descriere optiune", "Afisare")
        AdaugaOptiuneRaportareBoolean(74, "Subtotaluri_Utilaje_Electrice_Termice_Afisare", "Subtotaluri Utilaje Electrice / Termice", "Descriere optiune", "Afisare")
    End Sub

    Private Sub sesiunea_110_0010____111_0011_Ion_AdaugTvaLaStructuraDeviz()

        Dim sql As String = ""

        ' On SQL Server, adding a nullable column with a DEFAULT leaves existing rows NULL (no
        ' WITH VALUES). New rows get 19. Existing Structura rows of type nn_deviz are set later by
        ' the 113.0003 step.
        sql = "ALTER TABLE Structura " & vbCrLf & _
              "       ADD Tva float DEFAULT 19"

        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Deviz " & vbCrLf & _
              "       ADD Tva float DEFAULT 19"

        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE Link_Decont_Deviz " & vbCrLf & _
              "       ADD Tva float DEFAULT 19"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
    Private Sub sesiunea_110_0011____111_0012_Dalrovio_ModificOptiuniRaportare()
        Dim sql As String = ""

        ' Only the label of option 32 changes; its code and line key stay.
        sql = "   UPDATE OptiuniRap SET Denumire='Recapitulatia si spor pe deviz' WHERE codOptiune=32"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_110_0012____111_0013_Dalrovio_StergoptiuneRaportare()
        Dim sql As String = ""

        sql = "   DELETE FROM OptiuniRap WHERE codOptiune=35"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' Empty marker for reaching version 111. A chain calls it as its last step, so reaching a
    ''' release version runs no SQL of its own.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune111()
    End Sub
    ''' <summary>
    ''' Worked trace: "111" runs the 112 marker and recurses with "112". "112" returns "112". Any
    ''' other input throws "Pas actualizare necunoscut".
    ''' </summary>
    Private Function sesiunea_111____112(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "111"
                sesiunea_LansareVersiune112()
                versiuneNoua = "112"
            Case "112"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_111____112(versiuneNoua)
    End Function
    Private Sub sesiunea_LansareVersiune112()
    End Sub
    ''' <summary>
    ''' Starting from "112" the chain runs 112.0001, then 112.0002, then 113, and returns "113".
    ''' Starting from "112.0001" it resumes at the second step, so a partly upgraded database
    ''' continues where it stopped.
    ''' </summary>
    Private Function sesiunea_112____113(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "112"
                sesiunea_112_0000____111_0001_Dalrovio_AdaugRapoarteNoi_ListaArticole()
                versiuneNoua = "112.0001"
            Case "112.0001"
                sesiunea_112_0001____111_0002_Dalrovio_OptiuneRaportareNoua()
                versiuneNoua = "112.0002"
            Case "112.0002"
                sesiunea_LansareVersiune113()
                versiuneNoua = "113"
            Case "113"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_112____113(versiuneNoua)

    End Function
    Private Sub sesiunea_112_0000____111_0001_Dalrovio_AdaugRapoarteNoi_ListaArticole()

        ' Registers report files 44 and 45. Their visibility rules are copied below from files 4
        ' and 5.
        AdaugareFisierNou_panaLa217_0019(44, "LA4", "Lista cuprinzand cantitatile totale de articole", 44)
        AdaugareFisierNou_panaLa217_0019(45, "LA5", "Lista cuprinzand cantitatile totale de articole cu detalii", 45)

        '*****************RECALCULAT VIZIBILITATILE*************************
        Dim sql As String = ""

        ' The result of this executeNonQuery is only stored in _NrLiniiAfectate. The rows
        ' themselves are read by the adapter fill below using the same text.
        sql = "SELECT * FROM FisierVizivbilitate WHERE codFisier IN(4,5)"
        _NrLiniiAfectate = executeNonQuery(sql)

        Dim dtVizibilitate As New DataTable
        ' This adapter shares _cmm as its SelectCommand, so setting CommandText on it sets _cmm's
        ' text.
        Dim da As New SqlDataAdapter(_cmm)
        da.SelectCommand.CommandText = sql

        da.Fill(dtVizibilitate)

        Dim row As DataRow

        Dim codfisier As Long
        Dim codFisierNou As Long
        Dim NivelStructuraMinim As Long
        Dim NivelStructuraMaximim As Long
        Dim TipColectie As enum_tipuriColectii
        Dim Vizibil As Boolean

        For Each row In dtVizibilitate.Select
            codfisier = row("codFisier")
            ' Each source rule maps to the new file 40 codes higher: a rule of file 4 goes to 44,
            ' one of file 5 to 45. Levels, collection type and visibility are kept.
            codFisierNou = codfisier + 40

            NivelStructuraMinim = row("NivelStructuraMinim")
            NivelStructuraMaximim = row("NivelStructuraMaxim")
            TipColectie = row("TipColectie")
            Vizibil = row("Vizibil")
            AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(codFisierNou, NivelStructuraMinim, NivelStructuraMaximim, _
                                                                    TipColectie, Vizibil)
        Next
    End Sub
    Private Sub sesiunea_112_0001____111_0002_Dalrovio_OptiuneRaportareNoua()
        AdaugaOptiuneRaportareBoolean(75, "SporDeviz_Recapitulatie_detaliate_pe_tipuri_de_resurse_Afisare", "Sporuri Deviz si Recapitulatie detaliate pe tipuri de resurse", "Descriere optiune", "Afisare")
    End Sub
    Private Sub sesiunea_LansareVersiune113()
    End Sub
    ''' <summary>
    ''' Starting at "113" it runs four steps (113.0001 to 113.0004 in turn), then the 114 marker,
    ''' and returns "114".
    ''' </summary>
    Private Function sesiunea_113____114(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "113"
                sesiunea_113_0000____113_0001_Dalrovio_ModificareListeEchipemente()
                versiuneNoua = "113.0001"
            Case "113.0001"
                sesiunea_113_0001____113_0002_Ion_UpdateProcedurileStocate()
                versiuneNoua = "113.0002"
            Case "113.0002"
                sesiunea_113_0002____113_0003_Ion_StergereOptiuniRaportarepeDevizesiObiecte()
                versiuneNoua = "113.0003"
            Case "113.0003"
                sesiunea_113_0003____113_0004_Garvaza_SetTVA19()
                versiuneNoua = "113.0004"
            Case "113.0004"
                sesiunea_LansareVersiune114()
                versiuneNoua = "114"
            Case "114"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_113____114(versiuneNoua)

    End Function
    Private Sub sesiunea_113_0000____113_0001_Dalrovio_ModificareListeEchipemente()
        Dim sql As String = ""

        ' First every Structura row that has an Echipament row gets the echipament level. The next
        ' statement deletes Deviz rows by that level, so it depends on this update running first.
        sql = "	UPDATE Structura" & vbCrLf & _
              "	SET Nivel = " & enumSpecialeStructura.echipament & vbCrLf & _
              "	FROM Structura INNER JOIN" & vbCrLf & _
              "		Echipament ON Structura.codStructura = Echipament.codStructura"

        _NrLiniiAfectate = executeNonQuery(sql)

        ' Removes Deviz rows attached to any structure now at the echipament level, including
        ' those just reclassified above.
        sql = "	DELETE FROM Deviz" & vbCrLf & _
              "	FROM Structura INNER JOIN" & vbCrLf & _
              "		Deviz ON Structura.codStructura = Deviz.codStructura" & vbCrLf & _
              "	WHERE Structura.Nivel=" & enumSpecialeStructura.echipament
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
    Private Sub sesiunea_113_0001____113_0002_Ion_UpdateProcedurileStocate()
        Dim proceduriStocate As New clsProceduriStocateStringuri

        Dim nrLinii As Long
        Dim index As Integer = 0
        Dim procedura As String = ""
        Dim response As Object = Nothing


        nrLinii = 0
        index = 1
        Do
            ' Same full re-run of procedure texts 1 to 53 as in the 110.0005 step, with empty
            ' texts skipped.
            procedura = proceduriStocate.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(index)

            If procedura <> "" Then
                response = executeNonQuery(procedura)
                nrLinii += CLng(response)
            End If
            index += 1
        Loop While index <= 53

    End Sub
    Private Sub sesiunea_113_0002____113_0003_Ion_StergereOptiuniRaportarepeDevizesiObiecte()
        Dim sql As String = ""

        ' Removes report-option links from every structure node whose level is not investitie.
        ' Links on investitie nodes stay.
        sql = "DELETE FROM Link_OptiuniRaportare_Structura" & vbCrLf & _
              " FROM         Structura INNER JOIN" & vbCrLf & _
              "                      Link_OptiuniRaportare_Structura ON Structura.codStructura = Link_OptiuniRaportare_Structura.codStructura" & vbCrLf & _
              " WHERE     (Structura.Nivel <> " & enumSpecialeStructura.investitie & ")"

        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_113_0003____113_0004_Garvaza_SetTVA19()
        Dim sql As String = ""

        ' Gives deviz-type structure rows a Tva of 19. These are rows that, when the column was
        ' added, kept NULL rather than the default.
        sql = " UPDATE Structura" & vbCrLf & _
              " SET Tva=19" & vbCrLf & _
              " WHERE TipColectie = " & enum_tipuriColectii.nn_deviz
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub
    Private Sub sesiunea_LansareVersiune114()
    End Sub
    ''' <summary>
    ''' Starting at "114" it runs three steps, then the 115 marker, and returns "115".
    ''' </summary>
    Private Function sesiunea_114____115(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "114"
                sesiunea_114_0000____114_0001_Ion_AddColoanaColectieMaterialOferta()
                versiuneNoua = "114.0001"
            Case "114.0001"
                sesiunea_114_0001____114_0002_Melrerix_ModificareProcStocata()
                versiuneNoua = "114.0002"
            Case "114.0002"
                sesiunea_114_0002____114_0003_Garvaza_Adaug_ClaseCAEN()
                versiuneNoua = "114.0003"
            Case "114.0003"
                sesiunea_LansareVersiune115()
                versiuneNoua = "115"
            Case "115"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_114____115(versiuneNoua)

    End Function
    Private Sub sesiunea_114_0000____114_0001_Ion_AddColoanaColectieMaterialOferta()
        ' Adds a nullable Categorie column; existing MaterialOferta rows get NULL.
        Dim sql As String = "ALTER TABLE MaterialOferta ADD Categorie varchar(100)"
        executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_114_0001____114_0002_Melrerix_ModificareProcStocata()
        Dim proceduriStocate As New clsProceduriStocateStringuri


        Dim procedura As String = ""

        ' Re-creates only the procedure text at index 3, not the whole set.
        procedura = proceduriStocate.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(3)

        executeNonQuery(procedura)
    End Sub
    Private Sub sesiunea_114_0002____114_0003_Garvaza_Adaug_ClaseCAEN()
        Dim dac As SqlDataAdapter
        Dim sql As String

        'adauga coduri CAEN noi
        sql = " INSERT INTO CAEN (codCAEN, Denumire, [90-92], [92-97], [97-2000], [00-05], CuvantCheie) " & vbCrLf & _
        " VALUES (4321,'Lucrari de instalatii electrice', 837, 3887, 334, 178.68, 'Lucrari de instalatii electrice');" & vbCrLf & _
        " INSERT INTO CAEN (codCAEN, Denumire, [90-92], [92-97], [97-2000], [00-05], CuvantCheie) " & vbCrLf & _
        " VALUES (4322,'Lucrari de instalatii sanitare, de incalzire si de aer conditionat', 837, 3887, 334, 178.68, 'Lucrari de instalatii sanitare, de incalzire si de aer conditionat'); " & vbCrLf & _
        " INSERT INTO CAEN (codCAEN, Denumire, [90-92], [92-97], [97-2000], [00-05], CuvantCheie) " & vbCrLf & _
        " VALUES (4329,'Alte lucrari de instalatii pentru constructii', 837, 3887, 334, 178.68, 'Alte lucrari de instalatii pentru constructii');"
        executeNonQuery(sql)

        'adauga coduri CPSA noi
        sql = " INSERT INTO CPSA (codCAEN, codCPSA, Denumire) " & vbCrLf & _
             " VALUES (4321,0, 'Diverse'); " & vbCrLf & _
             " INSERT INTO CPSA (codCAEN, codCPSA, Denumire) " & vbCrLf & _
             " VALUES (4322,0, 'Diverse'); " & vbCrLf & _
             " INSERT INTO CPSA (codCAEN, codCPSA, Denumire) " & vbCrLf & _
             " VALUES (4329,0, 'Diverse'); "
        executeNonQuery(sql)

        dac = New SqlDataAdapter
        Dim dtIndic As New dsUpdate.IndiceCAENDataTable
        dac.SelectCommand = _cmm
        ' Copies every IndiceCAEN row stored under codCAEN=0 once for each new code, with the new
        ' code put in codCAEN. The three fills append to one table.
        dac.SelectCommand.CommandText = " SELECT 4321 AS codCAEN, codIndice, Data, PrefixData, Valoare " & _
                                        " FROM IndiceCAEN WHERE codCAEN=0 ORDER BY codIndice"
        dac.Fill(dtIndic)
        ' Adding 100000 and 200000 makes these copies' codIndice values differ from the first
        ' copy's values for the same source row while they sit together in dtIndic. The loop below
        ' replaces them anyway.
        dac.SelectCommand.CommandText = " SELECT 4322 AS codCAEN, codIndice+100000 As codIndice, Data, PrefixData, Valoare " & _
                                        " FROM IndiceCAEN WHERE codCAEN=0  ORDER BY codIndice"
        dac.Fill(dtIndic)
        dac.SelectCommand.CommandText = " SELECT 4329 AS codCAEN, codIndice+200000 As codIndice, Data, PrefixData, Valoare " & _
                                        " FROM IndiceCAEN WHERE codCAEN=0 ORDER BY codIndice "
        dac.Fill(dtIndic)
        Dim maxCod As Long
        sql = "SELECT MAX(codIndice) as codIndice FROM IndiceCAEN "
        ' New keys continue after the current largest codIndice. For example, with a maximum of
        ' 500 and three copies of 10 rows, the rows get 501 to 530.
        maxCod = Optim.getLongValue(executeScalar(sql))
        Dim r1, r2 As DataRow
        For Each r1 In dtIndic.Rows
            maxCod += 1
            r1.Item("codIndice") = maxCod
        Next
        ' Fill leaves rows Unchanged, and renumbering made them Modified. Accepting resets them to
        ' Unchanged so SetAdded is allowed and the adapter sends INSERTs, not UPDATEs.
        dtIndic.AcceptChanges()
        For Each r2 In dtIndic.Rows
            r2.SetAdded()
        Next
        ' _cmm is still the SelectCommand of this adapter and now also becomes its InsertCommand.
        ' Clearing removes leftover parameters before the insert set is added.
        _cmm.Parameters.Clear()
        dac.InsertCommand = _cmm
        dac.InsertCommand.CommandText = " INSERT INTO IndiceCAEN " & _
                                        "(codCAEN, codIndice, Data, PrefixData, Valoare) " & _
                                        "   VALUES (@codCAEN, @codIndice, @Data, @PrefixData, @Valoare)"
        dac.InsertCommand.Parameters.Add("@codCAEN", SqlDbType.BigInt, 0, "codCAEN")
        dac.InsertCommand.Parameters.Add("@codIndice", SqlDbType.BigInt, 0, "codIndice")
        dac.InsertCommand.Parameters.Add("@Data", SqlDbType.DateTime, 0, "Data")
        dac.InsertCommand.Parameters.Add("@PrefixData", SqlDbType.BigInt, 0, "PrefixData")
        dac.InsertCommand.Parameters.Add("@Valoare", SqlDbType.Float, 0, "Valoare")

        dac.Update(dtIndic)
        _cmm.Parameters.Clear()
    End Sub
    Private Sub sesiunea_LansareVersiune115()
    End Sub
    ''' <summary>
    ''' Starting at "115" it runs four steps, then the 116 marker, and returns "116".
    ''' </summary>
    Private Function sesiunea_115____116(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "115"
                sesiunea_115_0000____115_0001_Dalrovio_adaugColoaneMaterialBeneficiar()
                versiuneNoua = "115.0001"
            Case "115.0001"
                sesiunea_115_0001____115_0002_Garvaza_ModificareProcStocata_GetCod()
                versiuneNoua = "115.0002"
            Case "115.0002"
                sesiunea_115_0002____115_0003_Dalrovio_ResetezSimbolPeResrusa()
                versiuneNoua = "115.0003"
            Case "115.0003"
                sesiunea_115_0003____115_0004_Ion_addTabelDataConstruct()
                versiuneNoua = "115.0004"
            Case "115.0004"
                sesiunea_LansareVersiune116()
                versiuneNoua = "116"
            Case "116"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_115____116(versiuneNoua)

    End Function
    Private Sub sesiunea_115_0000____115_0001_Dalrovio_adaugColoaneMaterialBeneficiar()
        Dim sql As String
        Dim listaDeTabele As New List(Of String)
        listaDeTabele.Add("Deviz")
        listaDeTabele.Add("Link_Decont_Deviz")
        listaDeTabele.Add("Structura")

        ' The marker <><><><><><><><> is replaced with each table name, so the same ALTER runs on
        ' Deviz, Link_Decont_Deviz and Structura.
        sql = "   ALTER TABLE <><><><><><><><> " & vbCrLf & _
              "   ADD " & vbCrLf & _
              "       TipMaterialBeneficiar INTEGER DEFAULT 0, " & vbCrLf & _
              "       GreutateMaterialBeneficiar FLOAT DEFAULT 0, " & vbCrLf & _
              "       ValoareMaterialBeneficiar FLOAT DEFAULT 0"
        For Each tabela As String In listaDeTabele
            _NrLiniiAfectate = executeNonQuery(sql.Replace("<><><><><><><><>", tabela))
        Next

        ' Existing rows get NULL in the new nullable columns despite their defaults. This UPDATE
        ' sets them to 0 in all three tables.
        sql = "   UPDATE <><><><><><><><> " & vbCrLf & _
                 "   SET " & vbCrLf & _
                 "       TipMaterialBeneficiar = 0, " & vbCrLf & _
                 "       GreutateMaterialBeneficiar = 0, " & vbCrLf & _
                 "       ValoareMaterialBeneficiar = 0"
        For Each tabela As String In listaDeTabele
            _NrLiniiAfectate = executeNonQuery(sql.Replace("<><><><><><><><>", tabela))
        Next
    End Sub
    Private Sub sesiunea_115_0001____115_0002_Garvaza_ModificareProcStocata_GetCod()
        Dim proceduriStocate As New clsProceduriStocateStringuri
        Dim proc As String
        ' Re-creates only the procedure text at index 3.
        proc = proceduriStocate.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(3)
        _NrLiniiAfectate = executeNonQuery(proc)
    End Sub
    Private Sub sesiunea_115_0002____115_0003_Dalrovio_ResetezSimbolPeResrusa()
        Dim sql As String = ""

        ' Turns the text '0' in Simbol into NULL; other symbols are left alone.
        sql = "UPDATE Resursa SET Simbol=NULL WHERE Simbol='0'"

        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_115_0003____115_0004_Ion_addTabelDataConstruct()
        Dim sql As String = ""

        ' The new table has a single Denumire column of unlimited varchar length.
        sql = "CREATE TABLE DataConstruct(Denumire VARCHAR(MAX))"

        executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_LansareVersiune116()
    End Sub
    ''' <summary>
    ''' Starting at "116" it runs one step, then the 117 marker, and returns "117".
    ''' </summary>
    Private Function sesiunea_116____117(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "116"
                sesiunea_116_0000____116_0001_Garvaza_ModificareProcStocata_GetCod()
                versiuneNoua = "116.0001"
            Case "116.0001"
                sesiunea_LansareVersiune117()
                versiuneNoua = "117"
            Case "117"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_116____117(versiuneNoua)

    End Function
    Private Sub sesiunea_116_0000____116_0001_Garvaza_ModificareProcStocata_GetCod()
        Dim proceduriStocate As New clsProceduriStocateStringuri

        Dim nrLinii As Long
        Dim index As Integer = 0
        Dim procedura As String = ""
        Dim response As Object = Nothing


        nrLinii = 0
        index = 1
        ' Re-runs all non-empty procedure texts 1 to 53, like the earlier full re-creation steps.
        Do
            procedura = proceduriStocate.ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(index)

            If procedura <> "" Then
                response = executeNonQuery(procedura)
                nrLinii += CLng(response)
            End If
            index += 1
        Loop While index <= 53
    End Sub

    Private Sub sesiunea_116_0001____116_0002_developer_actiune()

    End Sub

    Private Sub sesiunea_LansareVersiune117()
    End Sub
    ''' <summary>
    ''' Starting at "117" it runs two steps, then the 118 marker, and returns "118".
    ''' </summary>
    Private Function sesiunea_117____118(ByVal versiuneVeche As String) As String
        Dim versiuneNoua As String
        Select Case versiuneVeche
            Case "117"
                sesiunea_117_0000____117_0001_gaby_AdaugOptiuneDeRaportare()
                versiuneNoua = "117.0001"
            Case "117.0001"
                ' Here the next version is set before the step runs. If the step throws, the
                ' recursion is not reached, so the order has no effect on the returned version.
                versiuneNoua = "117.0002"
                sesiunea_117_0001____117_0002_ion_AdaugC1F6PeToateInvestitiile()
            Case "117.0002"
                sesiunea_LansareVersiune118()
                versiuneNoua = "118"
            Case "118"
                '??? nu mai can!
                Return versiuneVeche
            Case Else
                Throw New Exception("Pas actualizare necunoscut: " + versiuneVeche)
        End Select
        Return sesiunea_117____118(versiuneNoua)

    End Function

End Class
