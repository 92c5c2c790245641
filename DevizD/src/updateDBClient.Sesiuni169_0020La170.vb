' Upgrade steps for a client SQL Server database, each a private method that changes schema or
' data in one step. The database work goes through the shared command _cmm, the executeNonQuery
' helper and the counter _NrLiniiAfectate, and every SqlCommand and adapter built here takes
' _cmm's connection and transaction. The steps do the following: import an investment template
' from a file; create Structura nodes for reporting folders and comparatives; fill CPV and
' work-category tables from XML; rebuild a foreign key; rename nodes and link report files to
' structures; add a VAT column to Decont; and set transport codes. A few steps instead raise a
' flag, merge a registry file or do nothing. Option Compare Text makes VB string comparisons in
' this file case-insensitive, but it has no effect on the SQL text.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports GarneTo.Utilitare
Imports DevizD.Load
Imports DevizD.Functii
Imports CommonControls
Partial Public Class updateDBClient

#Region " Vaiabile & Proprietati"


#End Region
#Region "Versionare"
    ''' <summary>
    ''' Imports an investment template from PreviewAntemasuratori.isam in the application folder
    ''' through the import form, on the upgrade's own connection and transaction.
    ''' </summary>
    Private Sub sesiunea_169_0020____169_0021_Mihai_ImportInvestitieSablonOptiuniRaportare_AM()
        If Not System.IO.File.Exists(Application.StartupPath & "\PreviewAntemasuratori.isam") Then
            MessageBox.Show("Lipseste fisierul " & Application.StartupPath & "\PreviewAntemasuratori.isam" &
                            vbCrLf &
                            "Updatul bazei de date nu poate continua fara acest fisier",
                            "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' The message box only informs the user; this exception is what stops the upgrade when
            ' the file is missing, before the form is created.
            Throw New Exception("Lipseste " & Application.StartupPath & "\PreviewAntemasuratori.isam")
        End If
        ' The form is created only to run its import routine and is never shown here.
        Dim frm As New frmImportExportNew2(frmImportExportNew2.tipuriImpExp.ImportInvestitii, -1, -1, -1)
        frm.setExportAM = True
        frm.SetupImportInvestitii(Application.StartupPath & "\PreviewAntemasuratori.isam", _cmm)
        ' The structure code is set before I00_ImportInvestitii runs; -666 is also one of the
        ' parent codes that a later step excludes from its structure snapshot.
        frm.setCodStructura = -666
        ' Passing _cmm's connection and transaction keeps the imported rows in the same
        ' transaction as the other steps.
        frm.I00_ImportInvestitii(Nothing, Nothing, _cmm.Connection, _cmm.Transaction, False)
    End Sub

    ''' <summary>
    ''' Gives every DosarRaportare and ComparativInvestitii row its own child node in Structura and
    ''' repoints the row at that node, then creates and fills the CPV and work-category tables from
    ''' CPVCategorii.xml.
    ''' </summary>
    Private Sub sesiunea_169_0021____169_0022_Ion_SeteazaDosarRapSiComparativInStructura()
        Dim strCommand As String

        ' getCodMax on Structura.codStructura supplies maxCod, the base that ROW_NUMBER is added
        ' to, so new codes follow existing ones: with maxCod 500 and three folders, the codes are
        ' 501, 502 and 503.
        Dim c As New clsGetCod("Structura", "codStructura", _cmm.Connection, _cmm.Transaction)
        Dim maxCod As Long = c.getCodMax()

        ' Each folder becomes a child of the node it currently points to, with Nivel 1606, a
        ' position numbered in codDosarRaportare order and its font colour. codSubContractant
        ' briefly carries codDosarRaportare so that the next UPDATE can find each folder's new
        ' node.
        strCommand = "INSERT INTO Structura (codStructura, codParinte, Pozitie, Denumire, Nivel, tipcolectie, " &
                     "CuloareAfisata, codSubContractant,Expanded) " & vbCrLf &
                     "SELECT     " & maxCod & "+ROW_NUMBER() OVER (ORDER BY codDosarRaportare) as codStructura, " &
                     "S.codStructura as codParinte, " &
                     "ROW_NUMBER() OVER (ORDER BY codDosarRaportare) as Pozitie, " &
                     "D.Denumire, " &
                     "1606 , " &
                     "S.tipcolectie, D.CuloareFont, D.codDosarRaportare, 'False' " &
                     "FROM         DosarRaportare D INNER JOIN Structura S ON D.codStructura=S.codStructura "

        _NrLiniiAfectate = executeNonQuery(strCommand)
        ' Advances maxCod past the codes just used, so the comparative codes cannot overlap them:
        ' from 500 with three rows, maxCod becomes 504 and the comparatives start at 505.
        maxCod = maxCod + Optim.getLongValue(_NrLiniiAfectate) + 1


        ' Matching on codSubContractant moves each folder onto its new node; this must run before
        ' the marker column is cleared.
        strCommand = "UPDATE DosarRaportare SET codStructura=S.codStructura " &
                         "FROM STRUCTURA S INNER JOIN DosarRaportare D " &
                         "ON S.codSubContractant=D.codDosarRaportare"
        _NrLiniiAfectate = executeNonQuery(strCommand)

        ' Sets codSubContractant to 0 on every Structura row, so that folder codes left in the
        ' column cannot match comparative codes in the join that follows.
        strCommand = "UPDATE Structura SET codSubContractant=0"
        _NrLiniiAfectate = executeNonQuery(strCommand)


        ' Same pattern for comparatives: each becomes a child of its current node, with Nivel
        ' 1607, colour 'Magenta' and codes continuing from the advanced maxCod.
        strCommand = "INSERT INTO Structura (codStructura, codParinte, Pozitie, Denumire, Nivel, tipcolectie, " &
                    "CuloareAfisata, codSubContractant,Expanded) " & vbCrLf &
                    "SELECT     " & maxCod & "+ROW_NUMBER() OVER (ORDER BY codComparativ) as codStructura, " &
                    "D.codStructura as codParinte, " &
                    "ROW_NUMBER() OVER (ORDER BY codComparativ) as Pozitie, " &
                    "D.Denumire, " &
                    "1607 , " &
                    "S.tipcolectie, 'Magenta', D.codComparativ,'False' " &
                    "FROM         ComparativInvestitii D INNER JOIN Structura S ON D.codStructura=S.codStructura "

        _NrLiniiAfectate = executeNonQuery(strCommand)

        ' Moves each comparative onto the node whose codSubContractant holds its codComparativ.
        strCommand = "UPDATE ComparativInvestitii SET codStructura=S.codStructura " &
                     "FROM STRUCTURA S INNER JOIN ComparativInvestitii D " &
                     "ON S.codSubContractant=D.codComparativ"

        _NrLiniiAfectate = executeNonQuery(strCommand)

        ' Clears the marker again so no comparative code stays in codSubContractant.
        strCommand = "UPDATE Structura SET codSubContractant=0"
        _NrLiniiAfectate = executeNonQuery(strCommand)
        ' These three statements add the Structura columns and create the two tables that the XML
        ' rows are inserted into below, so they must run first.
        strCommand = agCPV.sqlAddColsInStructura
        executeNonQuery(strCommand)
        strCommand = agCPV.sqlCreateTblCategoriiLucrariStructura
        executeNonQuery(strCommand)
        strCommand = agCPV.sqlCreateTblCPVStructura
        executeNonQuery(strCommand)

        Dim toateFisierele As New DataSet
        ' CPVCategorii.xml must sit in the application folder, or ReadXml throws; the tables are
        ' then looked up by the names CPV_Structura and Categorii_Lucrari_Structura.
        toateFisierele.ReadXml(Application.StartupPath & "\CPVCategorii.xml")

        Dim cmdInsert As New SqlClient.SqlCommand
        Dim daUpdate As SqlClient.SqlDataAdapter

        With cmdInsert
            .Connection = _cmm.Connection
            ' The command timeout borrows the connection's timeout value.
            .CommandTimeout = _cmm.Connection.ConnectionTimeout
            .Transaction = _cmm.Transaction
            .Parameters.Clear()
            ' The parameters map the DataTable columns codCpv and Denumire, so Update sends one
            ' INSERT for each row in the Added state.
            .Parameters.Add("@codCpv", SqlDbType.NVarChar, 240, "codCpv")
            .Parameters.Add("@Denumire", SqlDbType.NVarChar, 400, "Denumire")
            .CommandText = "INSERT INTO CPV_Structura(codCpv, Denumire) VALUES (@codCpv, @Denumire)"
            ' The adapter's select text is empty; only its InsertCommand is used.
            daUpdate = New SqlClient.SqlDataAdapter("", _cmm.Connection)
            daUpdate.InsertCommand = cmdInsert
            daUpdate.Update(toateFisierele.Tables("CPV_Structura"))

        End With

        ' A new command for the second table, so that the CPV parameter mappings do not carry
        ' over.
        cmdInsert = New SqlClient.SqlCommand

        With cmdInsert
            .Connection = _cmm.Connection
            .CommandTimeout = _cmm.Connection.ConnectionTimeout
            .Transaction = _cmm.Transaction
            .Parameters.Clear()
            .Parameters.Add("@codCategorie", SqlDbType.NVarChar, 240, "codCategorie")
            .Parameters.Add("@Denumire", SqlDbType.NVarChar, 400, "Denumire")
            .CommandText = "INSERT INTO Categorii_Lucrari_Structura(codCategorie, Denumire) VALUES (@codCategorie, @Denumire)"
            daUpdate = New SqlClient.SqlDataAdapter("", _cmm.Connection)
            daUpdate.InsertCommand = cmdInsert
            daUpdate.Update(toateFisierele.Tables("Categorii_Lucrari_Structura"))

        End With
    End Sub

    ''' <summary>
    ''' Realigns IndiciDecont.codRecapitulatie with the RecapitulatieDecont row that has the same
    ''' codDeviz and codDecont, then restores the composite foreign key with cascading update and
    ''' delete.
    ''' </summary>
    Private Sub sesiunea_169_0022____169_0023_Gaby_StergSiAdaugSarmaBusita_RecapitulatieDecont_IndiciDecont()
        Dim strCommand As String
        ' The key is dropped first so the rows can be rewritten without a per-row check against
        ' the old key.
        strCommand = "   ALTER TABLE IndiciDecont " & vbCrLf & _
                     "   DROP CONSTRAINT FK____IndiciDecont____RecapitulatieDecont"
        _NrLiniiAfectate = executeNonQuery(strCommand)

        ' Rows with no matching recapitulation keep their old value; if a pair matches several
        ' recapitulations, SQL Server takes the value from any one of them.
        strCommand = "	UPDATE IndiciDecont" & vbCrLf & _
                     "	SET codRecapitulatie = RecapitulatieDecont.codRecapitulatie" & vbCrLf & _
                     "	FROM RecapitulatieDecont INNER JOIN IndiciDecont " & vbCrLf & _
                     "		 ON RecapitulatieDecont.codDeviz = IndiciDecont.codDeviz " & vbCrLf & _
                     "		AND RecapitulatieDecont.codDecont = IndiciDecont.codDecont"
        _NrLiniiAfectate = executeNonQuery(strCommand)
        ' A new constraint is checked against the existing rows, so the ADD fails if any
        ' IndiciDecont triple is left without a match.
        strCommand = "   ALTER TABLE IndiciDecont " & vbCrLf & _
                     "   ADD  CONSTRAINT FK____IndiciDecont____RecapitulatieDecont" & vbCrLf & _
                     "   FOREIGN KEY(codDeviz, codDecont, codRecapitulatie)" & vbCrLf & _
                     "   REFERENCES RecapitulatieDecont (codDeviz, codDecont, codRecapitulatie)" & vbCrLf & _
                     "   ON UPDATE CASCADE" & vbCrLf & _
                     "   ON DELETE CASCADE"
        _NrLiniiAfectate = executeNonQuery(strCommand)
    End Sub

    ''' <summary>
    ''' Renames special Structura nodes, records which report files are visible for two collection
    ''' types, and links those files to the structures that have a Nivel 1008 child and to their
    ''' parents. The work goes through a scratch table that is dropped at the end.
    ''' </summary>
    Private Sub sesiunea_169_0023____169_0024_Ion_Adaugarerapoartec11c10lastructura()
        Dim strCommand As String
        Dim daUpdate As SqlClient.SqlDataAdapter
        Dim toateStructurile As DataSet
        Dim afectate As Integer
        strCommand = ""

        ' These renames filter only on TipColectie or Nivel, so every matching row in every
        ' structure is renamed.
        strCommand = "UPDATE Structura SET Denumire='Cosul de gunoi'" & _
          " WHERE TipColectie=5"

        executeNonQuery(strCommand)


        strCommand = "UPDATE Structura SET Denumire='Proiecte sablon'" & _
           " WHERE TipColectie IN(12,13)"

        executeNonQuery(strCommand)


        strCommand = "UPDATE Structura SET Denumire='Realizare lucrari contractate'" & _
                 " WHERE Nivel=1201"

        executeNonQuery(strCommand)

        strCommand = "UPDATE Structura SET Denumire='Total executie'" & _
                " WHERE Nivel=1204"

        executeNonQuery(strCommand)

        strCommand = "UPDATE Structura SET Denumire='Realizare lucrari contractate'" & _
                 " WHERE Nivel=1301"

        executeNonQuery(strCommand)

        strCommand = "UPDATE Structura SET Denumire='Total executie'" & _
                " WHERE Nivel=1304"

        executeNonQuery(strCommand)

        ' _cmm is reused here as a select command, so any leftover parameters are removed first.
        _cmm.Parameters.Clear()

        ' Picks the parent of each Nivel 1008 node, leaving out TipColectie 3 and 5 and nodes
        ' whose parent is -666 or 0. A parent with several such children appears once per child;
        ' the later GROUP BY removes the repeats.
        _cmm.CommandText = "SELECT S1.codParinte, S1.codStructura, S1.TipColectie FROM Structura S1" & _
                           " INNER JOIN Structura S2 ON S2.codParinte=S1.codStructura" & _
                           " WHERE S2.Nivel=1008" & _
                           "       AND S1.TipColectie<>3" & _
                           " AND S1.TipColectie<>5" & _
                           " AND S1.codParinte<>-666 AND S1.codParinte<>0"


        daUpdate = New SqlClient.SqlDataAdapter("", _cmm.Connection)
        daUpdate.SelectCommand = _cmm

        toateStructurile = New DataSet
        toateStructurile.Tables.Add("StructuriObiecteLista")

        daUpdate.Fill(toateStructurile.Tables("StructuriObiecteLista"))

        ' A real table rather than an in-memory one, so that the link inserts below can join it on
        ' the server; it must not exist yet, or CREATE TABLE fails.
        strCommand = "CREATE TABLE StructuriObiecteLista" & _
          " (codParinte BIGINT NOT NULL, codStructura BIGINT NOT NULL, TipColectie BIGINT NOT NULL)"

        executeNonQuery(strCommand)


        _cmm.Parameters.Clear()
        ' Each BigInt parameter is bound to the DataTable column of the same name, so the adapter
        ' fills it per row.
        _cmm.Parameters.Add("@codParinte", SqlDbType.BigInt, 0, "codParinte")
        _cmm.Parameters.Add("@codStructura", SqlDbType.BigInt, 0, "codStructura")
        _cmm.Parameters.Add("@TipColectie", SqlDbType.BigInt, 0, "TipColectie")

        _cmm.CommandText = "INSERT INTO StructuriObiecteLista(codParinte, codStructura, TipColectie)" & _
                           " VALUES (@codParinte, @codStructura, @Tipcolectie)"

        daUpdate = New SqlClient.SqlDataAdapter("", _cmm.Connection)

        daUpdate.InsertCommand = _cmm
        Dim r As DataRow

        ' Fill accepts changes, which leaves the rows Unchanged; marking them Added makes Update
        ' send one INSERT per row, and without this the scratch table would stay empty.
        For Each r In toateStructurile.Tables("StructuriObiecteLista").Select
            r.SetAdded()
        Next

        daUpdate.Update(toateStructurile.Tables("StructuriObiecteLista"))

        ' Leaves _cmm without parameters for the commands that follow.
        _cmm.Parameters.Clear()

        ' Sixteen visibility rows follow: files 10, 11, 34 and 35, each for TipColectie 1 and 4,
        ' once with the range 100 to 100 and once with the range 101 to 1000.
        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 1, 'true',10)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 1, 'true',11)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 1, 'true',34)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 1, 'true',35)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 4, 'true',10)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 4, 'true',11)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 4, 'true',34)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 100, 100, 4, 'true',35)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 1, 'true',10)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 1, 'true',11)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 1, 'true',34)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 1, 'true',35)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 4, 'true',10)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 4, 'true',11)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 4, 'true',34)"
        executeNonQuery(strCommand)

        strCommand = "INSERT INTO FisierVizivbilitate(NivelStructuraMaxim, NivelStructuraMinim, TipColectie, Vizibil, codFisier)" & _
                     "VALUES( 1000, 101, 4, 'true',35)"
        executeNonQuery(strCommand)

        ' Links a file to the parent of each snapshot row whose TipColectie has a visibility row
        ' for that file. The LEFT JOIN with IS NULL skips links that already exist. GROUP BY is
        ' needed because each TipColectie has two rows per file (one per range); for example, a
        ' structure of type 1 joins twice for file 10 but gets one link.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                    "	SELECT S.codParinte, 10 AS codFisier " & vbCrLf & _
                    "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                    "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                    "       LEFT JOIN Link_Structura_Fisier LSF ON S.codParinte = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                    "	WHERE  " & vbCrLf & _
                    "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =10" & _
                    "    GROUP BY S.codParinte"
        afectate = executeNonQuery(strCommand)

        ' Same insert for file 11.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                    "	SELECT S.codParinte, 11 AS codFisier " & vbCrLf & _
                    "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                    "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                    "       LEFT JOIN Link_Structura_Fisier LSF ON S.codParinte = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                    "	WHERE  " & vbCrLf & _
                    "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =11" & _
                    "    GROUP BY S.codParinte"
        afectate = executeNonQuery(strCommand)


        ' Same insert for file 34.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                     "	SELECT S.codParinte, 34 AS codFisier " & vbCrLf & _
                     "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                     "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                     "       LEFT JOIN Link_Structura_Fisier LSF ON S.codParinte = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                     "	WHERE  " & vbCrLf & _
                     "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =34" & _
                     "    GROUP BY S.codParinte"
        afectate = executeNonQuery(strCommand)

        ' Same insert for file 35.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                     "	SELECT S.codParinte, 35 AS codFisier " & vbCrLf & _
                     "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                     "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                     "       LEFT JOIN Link_Structura_Fisier LSF ON S.codParinte = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                     "	WHERE  " & vbCrLf & _
                     "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =35" & _
                     "    GROUP BY S.codParinte"
        afectate = executeNonQuery(strCommand)

        ' The second group of four links the snapshot structures themselves instead of their
        ' parents, with the same existence check and de-duplication.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                   "	SELECT S.codStructura, 10 AS codFisier" & vbCrLf & _
                   "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                   "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                   "       LEFT JOIN Link_Structura_Fisier LSF ON S.codStructura = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                   "	WHERE  " & vbCrLf & _
                   "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =10" & _
                   "  GROUP BY S.codStructura"
        afectate = executeNonQuery(strCommand)


        ' Same insert for file 11.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                    "	SELECT S.codStructura, 11 AS codFisier" & vbCrLf & _
                    "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                    "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                    "       LEFT JOIN Link_Structura_Fisier LSF ON S.codStructura = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                    "	WHERE  " & vbCrLf & _
                    "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =11" & _
                    "  GROUP BY S.codStructura"
        afectate = executeNonQuery(strCommand)


        ' Same insert for file 34.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                     "	SELECT S.codStructura, 34 AS codFisier" & vbCrLf & _
                     "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                     "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                     "       LEFT JOIN Link_Structura_Fisier LSF ON S.codStructura = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                     "	WHERE  " & vbCrLf & _
                     "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =34" & _
                     "  GROUP BY S.codStructura"
        afectate = executeNonQuery(strCommand)


        ' Same insert for file 35.
        strCommand = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & _
                     "	SELECT S.codStructura, 35 AS codFisier" & vbCrLf & _
                     "	FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & _
                     "		    StructuriObiecteLista S ON FV.TipColectie = S.TipColectie " & vbCrLf & _
                     "       LEFT JOIN Link_Structura_Fisier LSF ON S.codStructura = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & _
                     "	WHERE  " & vbCrLf & _
                     "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier =35" & _
                     "  GROUP BY S.codStructura"
        afectate = executeNonQuery(strCommand)

        ' Removes the scratch table once every link insert has read it.
        strCommand = "DROP Table StructuriObiecteLista"

        executeNonQuery(strCommand)

    End Sub
    ''' <summary>
    ''' Only raises _NecesarRecalculareDevizeOfertate; this step changes no data itself.
    ''' </summary>
    Private Sub sesiunea_169_0024____169_0025_Mihai_Recalculare_DevizeDinColectiileOfertare()
        _NecesarRecalculareDevizeOfertate = True
    End Sub
    ''' <summary>
    ''' Adds a nullable TVA column to Decont, copies the exchange rate, rate date and VAT from
    ''' Link_Decont_Deviz into Decont, then refreshes the link rows from Deviz.
    ''' </summary>
    Private Sub sesiunea_169_0025____169_0026_Claudiu_AdaugareTvaLaDecont()

        Dim strCommand As String

        strCommand = "	ALTER TABLE Decont ADD TVA Float NULL"
        _NrLiniiAfectate = executeNonQuery(strCommand)
        ' Runs before the link rows are refreshed, so Decont receives the values the links held
        ' before this step; a decont with several links takes its values from any one of them.
        strCommand = "UPDATE    Decont" & vbCrLf & _
                     "SET              CursEuro = LDD.CursEuro, DataCurs = LDD.DataCurs, TVA = LDD.Tva" & vbCrLf & _
                     "FROM         Link_Decont_Deviz AS LDD INNER JOIN" & vbCrLf & _
                     "                      Decont ON LDD.codDecont = Decont.codDecont"

        _NrLiniiAfectate = executeNonQuery(strCommand)

        ' The refresh overwrites the link's CursEuro, DataCurs and Tva with the current Deviz
        ' values.
        strCommand = "UPDATE    Link_Decont_Deviz" & vbCrLf & _
                     "SET              CursEuro = D.CursEuro, DataCurs = D.DataCurs, Tva = D.Tva" & vbCrLf & _
                     "FROM         Deviz AS D INNER JOIN" & vbCrLf & _
                     "                      Link_Decont_Deviz ON D.codDeviz = Link_Decont_Deviz.codDeviz"

        _NrLiniiAfectate = executeNonQuery(strCommand)

    End Sub
    ''' <summary>
    ''' Sets Transport.codEx to the Simbol of a linked variant whose Simbol starts with 'TRA' and
    ''' whose codVarianta lies within the listed ranges; transports without such a variant keep
    ''' their codEx.
    ''' </summary>
    Private Sub sesiunea_169_0026____169_0027_Mihai_Updatez_CodEx_ResTransport()
        Dim strCommand As String

        strCommand = "UPDATE   Transport " & vbCrLf & _
                     "SET      codEx = V.Simbol" & vbCrLf & _
                     "FROM         Transport AS T INNER JOIN" & vbCrLf & _
                     "             Link_Variante_Transport LVT ON T.codTransport = LVT.codTransport INNER JOIN" & vbCrLf & _
                     "             Variante V ON LVT.codVarianta = V.codVarianta " & vbCrLf & _
                     "WHERE  V.Simbol LIKE 'TRA%' AND (V.codVarianta<50000000 OR  " & _
                     "(V.codVarianta>=17000000000" & _
                     " AND V.codVarianta<=20020000000))"

        _NrLiniiAfectate = executeNonQuery(strCommand)
    End Sub
    ''' <summary>
    ''' Starts regedt32 in silent mode to merge resetDefaultColoane.reg from the application folder;
    ''' the path is quoted so that spaces survive.
    ''' </summary>
    Private Sub sesiunea_169_0027____169_0028_Ion_AdaugRegColoane()

        ' Process.Start does not wait, so the step returns before the merge ends, and its result
        ' is not checked.
        System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.System) &
                                        "\regedt32.exe",
                                        "/s """ & Application.StartupPath & "\resetDefaultColoane.reg""")

    End Sub

    ''' <summary>
    ''' Empty step: it makes no change.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune170()

    End Sub

#End Region

End Class
