' Copies a norms catalogue held in a typed dataset into the database inside one transaction, and
' the whole run is started from the constructor while it reports percentages to a
' BackgroundWorker. Before writing anything, it saves the compound-norm-to-variant links of the
' indicators being imported into a scratch table, then deletes those indicators and the dataset's
' compound norms; at the end it re-adds the saved links whose variants exist again. Core tables go
' in through typed TableAdapters after their rows are re-marked Added or Modified. Resource tables
' and resource-list contents are bulk-copied into empty xxx staging tables and merged by an
' anti-join INSERT, preceded by an UPDATE of existing rows when tratamentul is 0. All steps share
' cnn, tran, cmd and the sql string, and the commit comes only after the package registration
' succeeds.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale


''' <summary>
''' One instance performs one import over its own connection and transaction. Steps insert parents
''' before children: indicators, chapters, articles, variants, norms, resources, and then the link
''' tables.
''' </summary>
Public Class clsImportIndicatoare

    ''' <summary>
    ''' Chooses how the staging steps merge: only when it equals 0 do they overwrite existing
    ''' MaterialTehnologic, Manopera, Utilaj, Transport and ListaResurse rows and the CPSA and COR
    ''' link rows from the import; with any other value existing rows are kept and only missing
    ''' codes are inserted.
    ''' </summary>
    Dim tratamentul As enum_tratareDateImportFisier


    ''' <summary>
    ''' Receives a ReportProgress call with a percentage and a stage message before each step;
    ''' ReportProgress throws unless the worker has WorkerReportsProgress enabled.
    ''' </summary>
    Dim bkgw As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Built with the object and opened once in ExecutaImport. Every command, TableAdapter and
    ''' SqlBulkCopy in the class is bound to it and to tran, because SqlClient refuses to run a
    ''' command on a connection with a pending local transaction unless that command carries the
    ''' transaction.
    ''' </summary>
    Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    ''' <summary>
    ''' Shared command used for the existence lookups in ProcesareNC, ProcesareUtilaj and
    ''' ProcesareTransport. It is created before tran exists, so its Transaction is assigned again
    ''' before each use.
    ''' </summary>
    Dim cmd As SqlCommand = cnn.CreateCommand
    ''' <summary>
    ''' Scratch text for the statement being built; each step overwrites it before executing, so its
    ''' value between steps means nothing.
    ''' </summary>
    Dim sql As String = String.Empty
    ''' <summary>
    ''' Begun in ExecutaImport and committed only after every step and the package registration have
    ''' succeeded; every write of the import runs in it.
    ''' </summary>
    Dim tran As SqlTransaction
    ''' <summary>
    ''' Source of every imported row. This is the caller's own object, so the AcceptChanges,
    ''' SetAdded and SetModified calls made here change the row states the caller sees.
    ''' </summary>
    Dim dataSetulDC As dsImportNormeDC

    ''' <summary>
    ''' The whole import runs before New returns. Failures inside the transaction are shown in a
    ''' dialog and swallowed. A failure to open the connection or begin the transaction propagates
    ''' out of New.
    ''' </summary>
    Public Sub New(ByRef backgroundWorkerul As System.ComponentModel.BackgroundWorker, ByRef datasete As dsImportNormeDC, ByVal tratament As enum_tratareDateImportFisier)
        dataSetulDC = datasete
        bkgw = backgroundWorkerul
        tratamentul = tratament

        ' Starts every row as Unchanged. SetAdded and SetModified throw on rows in any other
        ' state, and WriteToServer with the Unchanged filter would otherwise skip rows.
        dataSetulDC.AcceptChanges()

        ExecutaImport()

    End Sub

    Private Sub ExecutaImport()

        ' Open and BeginTransaction sit outside the Try, so their errors skip the error dialog and
        ' the rollback.
        cnn.Open()
        tran = cnn.BeginTransaction
        ' Separate command enlisted in tran, used only to switch the calculation triggers off and
        ' back on.
        Dim cmdComanda As New SqlCommand("", cnn, tran)
        ' Uses the connection string's connect timeout, in seconds, as the command timeout for the
        ' trigger calls.
        cmdComanda.CommandTimeout = cnn.ConnectionTimeout
        Try

            ' Starts the stopwatch whose intermediate marks below time each stage under its label.
            frmWinDocBase.frmCronometru_startCronometrare()

            bkgw.ReportProgress(2, "Pregatire import")


            ' Triggers are switched off before any row is written. They are switched back on only
            ' on the success path, just before the commit.
            Indicatoare.enableDisableTriggereCalculare(False, cmdComanda)


            ' Must come before stergereIndicator: the backup selects links through the Capitole
            ' rows of the indicators being replaced, so it has to read them before those
            ' indicators are deleted.
            creareBackUpContinutNC()

            ' Deletes the dataset's compound norms and indicators by code, so the inserts that
            ' follow write them anew.
            stergereIndicator()

            frmWinDocBase.frmCronometru_timpIntermediar("Sterge Indicator")


            bkgw.ReportProgress(3, "Optimizare procedura...")

            bkgw.ReportProgress(4, "Transfer Indicatoare")
            ' Each step from here writes rows that may reference codes written by earlier steps. A
            ' child step moved above its parent would write references to codes that are not there
            ' yet.
            ProcesareIndicatoare()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer Indicatoare")

            bkgw.ReportProgress(5, "Procesare si transfer capitole")
            ProcesareCapitole()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer capitole")

            bkgw.ReportProgress(7, "Procesare si transfer Articole")
            ProcesareArticole()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer articole")

            bkgw.ReportProgress(10, "Procesare si transfer Variante")
            ProcesareVariante()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer variante")

            ' Norms are processed after variants, so their links to variants find the package variants.
            bkgw.ReportProgress(10, "Procesare si transfer normecompuse")
            ' Besides the norms, this step writes their ParametriiNC rows and their links to
            ' variants.
            ProcesareNC()

            bkgw.ReportProgress(12, "Procesare si transfer Materiale")
            ' Each resource step merges through a staging table. Utilaj and Transport also write
            ' their groups and their group links.
            ProcesareMaterialTehnologic()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer materiale tehnologice")

            bkgw.ReportProgress(25, "Procesare si transfer Manopera")
            ProcesareManopera()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer manopera")

            bkgw.ReportProgress(40, "Procesare si transfer Utilaj")
            ProcesareUtilaj()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer utilaj")

            bkgw.ReportProgress(50, "Procesare si transfer Transport")
            ProcesareTransport()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer transport")

            bkgw.ReportProgress(70, "Procesare si transfer Liste Resurse")
            ' Resource lists are merged before any link step that refers to them.
            ProcesareListaResurse()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista resurse")

            bkgw.ReportProgress(72, "Procesare si transfer mater")
            procesareLinkMaterialTehnologicCPSA()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer link mat tehn")

            bkgw.ReportProgress(75, "Procesare si transfer manop")
            procesareLinkManoperaCOR()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer Link man cor")

            bkgw.ReportProgress(77, "Procesare si transfer util")
            procesareGrupUtilaj()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer Grup Utilaj")

            bkgw.ReportProgress(79, "Procesare si transfer trans")
            procesareGrupTransport()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer grup transport")

            bkgw.ReportProgress(81, "Procesare si transfer Utilaje liste")
            procesareLinkUtilajGrupUtilaj()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer Link Utilaj Grup utilaj")

            bkgw.ReportProgress(84, "Procesare si transfer transport liste")
            procesareLinkTransportGrupTransport()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer Link Tra Grup Transport")


            bkgw.ReportProgress(87, "Procesare si transfer Liste mat")
            ' Variant-to-resource links are inserted only after both the variants and every
            ' resource table are in place.
            ProcesareLinkVarianteMaterial()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer Link variante Material")

            bkgw.ReportProgress(88, "Procesare si transfer Liste manopera")
            ProcesareLinkVarianteManopera()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer link var man")

            bkgw.ReportProgress(89, "Procesare si transfer Liste Link utilaj")
            ProcesareLinkVarianteUtilaj()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista var ut")

            bkgw.ReportProgress(90, "Procesare si transfer Liste Link transporturi")
            ProcesareLinkVarianteTransport()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer link var tra")

            bkgw.ReportProgress(92, "Procesare si transfer Liste Resurse link")
            ProcesareLinkVarianteListaResurse()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer link var lista resurse")

            bkgw.ReportProgress(93, "Procesare si transfer Liste Resurse art")
            ' The list-content steps insert only pairs not yet present, so existing list contents
            ' are kept and extended rather than replaced.
            ProcesareLinkListeResurseVariante()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista resurse art")

            bkgw.ReportProgress(94, "Procesare si transfer Liste Resurse mat")
            ProcesareLinkListeResurseMaterial()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista resurse mat")

            bkgw.ReportProgress(95, "Procesare si transfer Liste Resurse man")
            ProcesareLinkListeManopera()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista resurse man")

            bkgw.ReportProgress(96, "Procesare si transfer Liste Resurse ut")
            ProcesareLinkListeUtilaje()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista resurse Ut")

            bkgw.ReportProgress(98, "Procesare si transfer Liste Resurse tra")
            ProcesareLinkListeTransport()
            ' Compound-norm resource links come last, after the four resource tables they point to
            ' have been merged.
            proceseareLinkNCresursa()
            frmWinDocBase.frmCronometru_timpIntermediar("Transfer lista resurse Tra")

            frmWinDocBase.frmCronometru_stopCronometrare("Import complet")

            ' Runs after every variant is in place, so saved links whose variants were re-imported
            ' can find them; it also drops the scratch table.
            restaurareContinutNC()

            ' Registers the package through cnn and tran, so a refused registration or any error
            ' rolls the whole import back together with it.
            If Not addInTabelDataconstruct(cnn, tran) Then
                Throw New System.Exception("Inregistrare date transferate")
            End If

            Indicatoare.enableDisableTriggereCalculare(True, cmdComanda)

            bkgw.ReportProgress(100, "OK!")

            ' Commit is the last statement of the Try. Any earlier exception leaves every write of
            ' the import to the rollback.
            tran.Commit()


        Catch ex As Exception
            ' Shows the full exception text, stack trace included. The exception is not rethrown,
            ' so the constructor returns normally after a failed import.
            Dim eroare As New msgErr("Importul datelor a esuat !", "Mesaj eroare:" & vbNewLine & ex.ToString)
            eroare.ShowDialog()
            ' Rollback has its own Try, so an error from it cannot replace the failure already
            ' shown; that error is discarded.
            Try
                tran.Rollback()
            Catch
            End Try
        Finally
            ' Closed after success and failure alike. ExecutaImport is private and runs once, from
            ' the constructor.
            cnn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Reads the package code, maximum code, original name and version from XmlCompatibil and
    ''' registers the package through FrmSelectDB.addPachetTransferat. It returns True when
    ''' registration is skipped or succeeds, and False otherwise.
    ''' </summary>
    Private Function addInTabelDataconstruct(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Boolean
        ' Every path through the body returns, so only the first row is examined. With no rows the
        ' loop falls through and the function returns False, which ExecutaImport turns into an
        ' exception and a rollback.
        For Each dateXMLul As dsImportNormeDC.XmlCompatibilRow In dataSetulDC.XmlCompatibil.Rows
            Dim descr As String = ""

            Dim clsFormatareCelulaGridul As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
            Dim codPachet As String = dateXMLul.codPachet.ToString
            ' codMaxPachet and Versiune pass through getLongValue, while the name and code are
            ' taken as text.
            Dim codMaxPachet As Long = getLongValue(dateXMLul.codMaxPachet)

            Dim denumire As String = dateXMLul("DenumirePachetOriginala").ToString

            Dim versiune As Long = getLongValue(dateXMLul("Versiune"))


            ' Below 17000000000 nothing is registered. For example, 16999999999 returns True at
            ' once, while 17000000000 goes on to addPachetTransferat.
            If codMaxPachet < 17000000000 Then
                Return True
            End If
            Dim idHASPDCImportul As New clsFormatareRadioButton(0)
            Dim frmSelectDBObj As New FrmSelectDB
            ' Passes the current time, the ID_HASP value as text and the connected user name along
            ' with the package data; the Boolean result of addPachetTransferat becomes this
            ' function's result.
            If Not frmSelectDBObj.addPachetTransferat(cnn, tran, codPachet, codMaxPachet, denumire, clsFormatareCelulaGridul.getID_HASP(Type.GetType("System.Int64")).ToString, Now, clsFormatareCelulaGridul.getNumeUserConectat(New Byte() {}, idHASPDCImportul.getSerialFirstPartition.ToString, True), versiune) Then
                Return False
            Else
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Builds the comma-separated indicator code list used in the IN clause of the NC link backup.
    ''' </summary>
    Private ReadOnly Property getCoduriIndicatoare() As String
        Get
            ' Seeded with -1 so the IN list is never empty. With no indicator rows the text is
            ' "-1"; with codes 5 and 7 it becomes "-1, 5, 7".
            getCoduriIndicatoare = "-1"
            For Each indicatorul As dsImportNormeDC.IndicatoareRow In dataSetulDC.Indicatoare.Rows
                getCoduriIndicatoare = getCoduriIndicatoare & ", " & indicatorul.codIndicator
            Next
        End Get
    End Property

    ''' <summary>
    ''' Copies into tmp_Link_NormaCompusa_Variante the current links between compound norms and
    ''' variants that belong to the imported indicators, so restaurareContinutNC can re-add them
    ''' once the import is written.
    ''' </summary>
    Private Sub creareBackUpContinutNC()
        Dim sql$

        ' SELECT INTO fails when its target already exists, so any scratch table left by an
        ' earlier run is dropped first.
        incearcaStergereTabelaTemporara()

        ' Joins variant to article to chapter and keeps only links whose chapter belongs to one of
        ' the imported indicators; all six link columns are copied unchanged.
        sql = "SELECT     Link_NormaCompusa_Variante.Cantitate, Link_NormaCompusa_Variante.CereMaterialLista, Link_NormaCompusa_Variante.codNormaCompusa, " & vbNewLine & _
              "                      Link_NormaCompusa_Variante.codVarianta, Link_NormaCompusa_Variante.Pozitie, Link_NormaCompusa_Variante.sirCalcul" & vbNewLine & _
              "INTO            tmp_Link_NormaCompusa_Variante" & vbNewLine & _
              "FROM         Link_NormaCompusa_Variante INNER JOIN" & vbNewLine & _
              "                      Variante ON Link_NormaCompusa_Variante.codVarianta = Variante.codVarianta INNER JOIN" & vbNewLine & _
              "                      Articole ON Variante.codArticol = Articole.codArticol INNER JOIN" & vbNewLine & _
              "                      Capitole ON Articole.codCapitol = Capitole.codCapitol" & vbNewLine & _
              "WHERE     (Capitole.codIndicator IN (" & getCoduriIndicatoare & "))"

        utilDB.executeNonQuery(sql, cnn, tran)

    End Sub

    ''' <summary>
    ''' Re-adds the saved NC-variant links that can be re-attached, reports how many could not be,
    ''' and removes the scratch table.
    ''' </summary>
    Private Sub restaurareContinutNC()
        Dim sql$


        ' Inserts a saved link only when its variant now exists (the INNER JOIN) and no link with
        ' the same norm, variant and position is already there (the anti-join). Example: 10 saved
        ' rows, 2 pointing to variants absent after the import and 1 already present give 7
        ' inserts.
        sql = "INSERT INTO Link_NormaCompusa_Variante" & vbNewLine & _
              "                      (Cantitate, CereMaterialLista, codNormaCompusa, codVarianta, Pozitie, sirCalcul)" & vbNewLine & _
              "SELECT     tmp_Link_NormaCompusa_Variante.Cantitate, tmp_Link_NormaCompusa_Variante.CereMaterialLista, tmp_Link_NormaCompusa_Variante.codNormaCompusa, " & vbNewLine & _
              "                      tmp_Link_NormaCompusa_Variante.codVarianta, tmp_Link_NormaCompusa_Variante.Pozitie, tmp_Link_NormaCompusa_Variante.sirCalcul" & vbNewLine & _
              "FROM         tmp_Link_NormaCompusa_Variante INNER JOIN" & vbNewLine & _
              "                      Variante ON tmp_Link_NormaCompusa_Variante.codVarianta = Variante.codVarianta LEFT OUTER JOIN" & vbNewLine & _
              "                      Link_NormaCompusa_Variante AS Link_NormaCompusa_Variante_1 ON " & vbNewLine & _
              "                      tmp_Link_NormaCompusa_Variante.codNormaCompusa = Link_NormaCompusa_Variante_1.codNormaCompusa AND " & vbNewLine & _
              "                      tmp_Link_NormaCompusa_Variante.codVarianta = Link_NormaCompusa_Variante_1.codVarianta AND " & vbNewLine & _
              "                      tmp_Link_NormaCompusa_Variante.Pozitie = Link_NormaCompusa_Variante_1.Pozitie" & vbNewLine & _
              "WHERE     (Link_NormaCompusa_Variante_1.codVarianta IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        ' Counts saved rows whose variant code has no match in Variante after the import, i.e. the
        ' links that were not restored.
        sql = "SELECT     COUNT(tmp_Link_NormaCompusa_Variante.codVarianta) AS Numar" & vbNewLine & _
              "FROM         tmp_Link_NormaCompusa_Variante LEFT OUTER JOIN" & vbNewLine & _
              "                      Variante ON tmp_Link_NormaCompusa_Variante.codVarianta = Variante.codVarianta" & vbNewLine & _
              "WHERE     (Variante.codVarianta IS NULL)"

        ' The count is read before the scratch table is dropped, because the query reads that
        ' table.
        Dim nr% = getIntegerValue(utilDB.executeScalar(sql, cnn, tran))


        ' Dropping it here keeps the next import's SELECT INTO from colliding with it.
        incearcaStergereTabelaTemporara()

        ' Counts rows, not distinct variants: three saved links to one missing variant give 3. The
        ' message is non-modal and does not stop the import.
        If nr > 0 Then
            MessageBoxNonModal.Show("Au fost gasite " & nr & " variante fara parinte", "Atentie", MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Drops the NC scratch table. Only a SqlException is swallowed, which covers the table not
    ''' existing; any other exception reaches ExecutaImport.
    ''' </summary>
    Private Sub incearcaStergereTabelaTemporara()
        Try
            utilDB.executeNonQuery("DROP TABLE tmp_Link_NormaCompusa_Variante", cnn, tran)
        Catch ex As SqlException

        End Try

    End Sub

    ''' <summary>
    ''' Deletes by code, one statement per row, first every compound norm in the dataset and then
    ''' every indicator in the dataset.
    ''' </summary>
    Private Sub stergereIndicator()
        Dim sql$


        ' Select with no filter returns every NormaCompusa row of the dataset; code 42, for
        ' example, gives DELETE FROM NormaCompusa WHERE codNormaCompusa=42.
        For Each nc As dsImportNormeDC.NormaCompusaRow In dataSetulDC.NormaCompusa.Select
            sql = "DELETE FROM NormaCompusa WHERE codNormaCompusa=" & nc.codNormaCompusa
            utilDB.executeNonQuery(sql, cnn, tran)
        Next


        ' Indicators are deleted after the compound norms, each by its codIndicator.
        For Each indicatorRow As dsImportNormeDC.IndicatoareRow In dataSetulDC.Indicatoare.Rows
            sql = "DELETE FROM Indicatoare WHERE codIndicator=" & indicatorRow.codIndicator
            utilDB.executeNonQuery(sql, cnn, tran)
        Next

    End Sub


    ''' <summary>
    ''' Inserts every dataset indicator through the typed adapter, bound to the shared connection
    ''' and transaction.
    ''' </summary>
    Private Sub ProcesareIndicatoare()

        Dim IndicatoareTableAdapter As New DevizD.dsImportNormeDCTableAdapters.IndicatoareTableAdapter

        IndicatoareTableAdapter.Connection = cnn
        IndicatoareTableAdapter.Transaction = tran

        For Each indicatorRow As dsImportNormeDC.IndicatoareRow In dataSetulDC.Indicatoare.Rows
            ' Added makes Update issue an INSERT for each row. A database error during Update
            ' propagates to ExecutaImport and rolls back the whole import.
            indicatorRow.SetAdded()
        Next

        IndicatoareTableAdapter.Update(dataSetulDC.Indicatoare)

    End Sub

    ''' <summary>
    ''' Inserts every chapter, after the indicators that the chapters' codIndicator values point to.
    ''' </summary>
    Private Sub ProcesareCapitole()

        Dim CapitoleTableAdapter As New DevizD.dsImportNormeDCTableAdapters.CapitoleTableAdapter

        CapitoleTableAdapter.Connection = cnn
        CapitoleTableAdapter.Transaction = tran
        For Each capitolulRow As dsImportNormeDC.CapitoleRow In dataSetulDC.Capitole.Rows
            capitolulRow.SetAdded()
        Next

        ' Update sends one INSERT per row, since every row was just marked Added.
        CapitoleTableAdapter.Update(dataSetulDC.Capitole)

    End Sub

    ''' <summary>
    ''' Inserts every article, after the chapters that the articles' codCapitol values point to.
    ''' </summary>
    Private Sub ProcesareArticole()

        Dim ArticoleTableAdapter As New DevizD.dsImportNormeDCTableAdapters.ArticoleTableAdapter

        ArticoleTableAdapter.Connection = cnn
        ArticoleTableAdapter.Transaction = tran

        For Each articoluRow As dsImportNormeDC.ArticoleRow In dataSetulDC.Articole.Rows
            articoluRow.SetAdded()
        Next

        ArticoleTableAdapter.Update(dataSetulDC.Articole)

    End Sub

    ''' <summary>
    ''' Inserts every variant, after the articles that the variants' codArticol values point to.
    ''' </summary>
    Private Sub ProcesareVariante()

        Dim VarianteTableAdapter As New DevizD.dsImportNormeDCTableAdapters.VarianteTableAdapter
        VarianteTableAdapter.Connection = cnn
        VarianteTableAdapter.Transaction = tran

        For Each varianteRow As dsImportNormeDC.VarianteRow In dataSetulDC.Variante.Rows
            varianteRow.SetAdded()
        Next

        VarianteTableAdapter.Update(dataSetulDC.Variante)

    End Sub

    ''' <summary>
    ''' Writes compound norms as insert-or-update by code, then inserts all ParametriiNC rows and
    ''' all NC-variant links.
    ''' </summary>
    Private Sub ProcesareNC()

        ' Loads every NormaCompusa row currently in the database, inside the transaction, so the
        ' loop below can tell which imported codes exist already.
        Dim dataSet As New DataSet
        cmd.Transaction = tran
        Dim dataAdapter As New SqlDataAdapter(cmd)
        cmd.CommandText = "SELECT * FROM NormaCompusa"
        dataAdapter.Fill(dataSet)


        Dim NormaCompusaTableAdapter As New DevizD.dsImportNormeDCTableAdapters.NormaCompusaTableAdapter
        NormaCompusaTableAdapter.Connection = cnn
        NormaCompusaTableAdapter.Transaction = tran
        ' Resets every row state to Unchanged, because SetAdded and SetModified throw on rows in
        ' any other state.
        dataSetulDC.AcceptChanges()
        ' Replaces the adapter's UPDATE so a row is matched by codNormaCompusa alone, whatever the
        ' other stored columns hold.
        NormaCompusaTableAdapter.Adapter.UpdateCommand.CommandText = "UPDATE [NormaCompusa] SET [codArticol] = @codArticol, [codNormaCompusa] = @codNormaCompusa, " & _
            vbNewLine & _
            "[Denumire] = @Denumire, [Simbol] = @Simbol, [Um] = @Um " & vbNewLine & _
            "WHERE codNormaCompusa=@codNormaCompusa"

        ' A code found in the database becomes an UPDATE, otherwise an INSERT. With 10 and 11
        ' stored and 11 and 12 imported, 11 is updated and 12 inserted.
        For Each normaCompusaRow As dsImportNormeDC.NormaCompusaRow In dataSetulDC.NormaCompusa.Rows
            Dim exista As Boolean = False
            ' The filter text is built from the code, e.g. "codNormaCompusa=11".
            For Each norma1Row In dataSet.Tables(0).Select("codNormaCompusa=" & normaCompusaRow.codNormaCompusa)
                normaCompusaRow.SetModified()
                exista = True
            Next
            If exista = False Then
                normaCompusaRow.SetAdded()
            End If

        Next

        ' One Update call sends both the UPDATEs and the INSERTs chosen above.
        NormaCompusaTableAdapter.Update(dataSetulDC.NormaCompusa)
        dataSet.Dispose()

        Dim ParametriiNCTableAdapter As New DevizD.dsImportNormeDCTableAdapters.ParametriiNCTableAdapter
        ParametriiNCTableAdapter.Connection = cnn
        ParametriiNCTableAdapter.Transaction = tran
        ' Every ParametriiNC row is inserted, after the norms have been written.
        For Each pnc As DevizD.dsImportNormeDC.ParametriiNCRow In dataSetulDC.ParametriiNC.Rows
            pnc.SetAdded()
        Next
        ParametriiNCTableAdapter.Update(dataSetulDC.ParametriiNC)

        Dim Link_NormaCompusa_VarianteTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_NormaCompusa_VarianteTableAdapter
        Link_NormaCompusa_VarianteTableAdapter.Connection = cnn
        Link_NormaCompusa_VarianteTableAdapter.Transaction = tran

        ' Every NC-variant link is inserted after both the norms and the variants exist.
        For Each link_NC_VariantaRow As DevizD.dsImportNormeDC.Link_NormaCompusa_VarianteRow In dataSetulDC.Link_NormaCompusa_Variante.Rows
            link_NC_VariantaRow.SetAdded()
        Next
        Link_NormaCompusa_VarianteTableAdapter.Update(dataSetulDC.Link_NormaCompusa_Variante)

    End Sub

    ''' <summary>
    ''' Merges technological materials and their CPSA links through staging tables: bulk copy into
    ''' an empty copy of the target, an optional UPDATE of matching rows, an INSERT of missing ones,
    ''' then a drop of the staging table.
    ''' </summary>
    Private Sub ProcesareMaterialTehnologic()
        ' Resets row states so the Unchanged filter of WriteToServer below takes every row of the
        ' table.
        dataSetulDC.AcceptChanges()
        ' Removes a staging table left by an earlier run; the error when it does not exist is
        ' ignored.
        Try
            sql = "DROP TABLE xxxMaterialTehnologic"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' The -1 filter makes SELECT INTO create an empty table with the target's column list and
        ' types. Without ColumnMappings, SqlBulkCopy maps columns by position, so the dataset
        ' table's column order has to match this list.
        sql = "SELECT codEx, codMaterial, Denumire, Greutate, Index449New, Pret449, Pret449New, UM INTO xxxMaterialTehnologic " & _
            "FROM MaterialTehnologic WHERE codMaterial=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulk As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulk.DestinationTableName = "xxxMaterialTehnologic"
        ' Only rows whose state is Unchanged are copied, which after the AcceptChanges above means
        ' every row.
        bulk.WriteToServer(dataSetulDC.MaterialTehnologic, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then

            ' Overwrites every non-key column of each existing material whose codMaterial also
            ' appears in staging; staged codes without a match are left to the INSERT.
            sql = "UPDATE    MaterialTehnologic                                               " & vbNewLine & _
                  "SET              codEx =XM.codEx, Denumire =XM.Denumire,                   " & vbNewLine & _
                  "                 Greutate =XM.Greutate, Index449New =XM.Index449New,       " & vbNewLine & _
                  "                 Pret449 =XM.Pret449, Pret449New =XM.Pret449New, UM =XM.UM " & vbNewLine & _
                  "FROM         xxxMaterialTehnologic AS XM                                   " & vbNewLine & _
                  "               INNER JOIN                                                  " & vbNewLine & _
                  "             MaterialTehnologic MA                                         " & vbNewLine & _
                  "                   ON XM.codMaterial = MA.codMaterial                      "

            utilDB.executeNonQuery(sql, cnn, tran)

        End If

        ' Anti-join: only staged rows whose codMaterial has no target row are inserted. Staging 1,
        ' 2, 3 against a target holding 2 inserts 1 and 3; row 2 changes only when tratamentul is
        ' 0.
        sql = "INSERT INTO MaterialTehnologic                                             " & vbNewLine & _
              "              ( codEx, codMaterial, Denumire, Greutate,                    " & vbNewLine & _
              "               Index449New, Pret449, Pret449New, UM)                       " & vbNewLine & _
              "    SELECT     XLR.codEx, XLR.codMaterial, XLR.Denumire, XLR.Greutate,     " & vbNewLine & _
              "               XLR.Index449New, XLR.Pret449, XLR.Pret449New, XLR.UM        " & vbNewLine & _
              "           FROM         xxxMaterialTehnologic AS XLR                       " & vbNewLine & _
              "                           LEFT OUTER JOIN                                 " & vbNewLine & _
              "                       MaterialTehnologic AS LR                            " & vbNewLine & _
              "                       ON XLR.codMaterial = LR.codMaterial                 " & vbNewLine & _
              "    WHERE  (LR.codMaterial IS NULL)                                        "

        utilDB.executeNonQuery(sql, cnn, tran)


        ' This drop has no Try, so a failure here aborts and rolls back the import.
        sql = "DROP TABLE xxxMaterialTehnologic"
        utilDB.executeNonQuery(sql, cnn, tran)


        Try
            sql = "DROP TABLE xxxLink_MaterialTehnologic_CPSA"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' Same empty-copy trick for the material-to-CPSA links, keyed by codMaterial.
        sql = "SELECT mm.codCAEN, mm.codCPSA, mm.codMaterial INTO xxxLink_MaterialTehnologic_CPSA " & _
            " FROM Link_MaterialTehnologic_CPSA AS mm WHERE mm.codMaterial=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulk2 As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulk2.DestinationTableName = "xxxLink_MaterialTehnologic_CPSA"
        bulk2.WriteToServer(dataSetulDC.Link_MaterialTehnologic_CPSA, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then

            ' Matches on codMaterial alone, so an existing material link takes the CAEN and CPSA
            ' codes of the staged row for that material.
            sql = "UPDATE    Link_MaterialTehnologic_CPSA                         " & vbNewLine & _
                  "SET              codCAEN =XM.codCAEN, codCPSA =XM.codCPSA      " & vbNewLine & _
                  "FROM         xxxLink_MaterialTehnologic_CPSA AS XM             " & vbNewLine & _
                  "               INNER JOIN                                      " & vbNewLine & _
                  "             Link_MaterialTehnologic_CPSA MA                   " & vbNewLine & _
                  "                   ON XM.codMaterial = MA.codMaterial          "

            utilDB.executeNonQuery(sql, cnn, tran, 120)
        End If

        ' Inserts staged links only for materials that have no link row at all yet.
        sql = "INSERT INTO Link_MaterialTehnologic_CPSA                           " & vbNewLine & _
              "              ( codCAEN, codCPSA, codMaterial)                     " & vbNewLine & _
              "    SELECT      XLR.codCAEN, XLR.codCPSA, XLR.codMaterial          " & vbNewLine & _
              "           FROM         xxxLink_MaterialTehnologic_CPSA AS XLR     " & vbNewLine & _
              "                           LEFT OUTER JOIN                         " & vbNewLine & _
              "                       Link_MaterialTehnologic_CPSA AS LR          " & vbNewLine & _
              "                       ON XLR.codMaterial = LR.codMaterial         " & vbNewLine & _
              "           WHERE  (LR.codMaterial IS NULL)                         "

        utilDB.executeNonQuery(sql, cnn, tran)


        sql = "DROP TABLE xxxLink_MaterialTehnologic_CPSA"
        utilDB.executeNonQuery(sql, cnn, tran)


    End Sub

    ''' <summary>
    ''' Merges labour items and their COR links with the same staging sequence as materials, keyed
    ''' by codManopera.
    ''' </summary>
    Private Sub ProcesareManopera()
        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxManopera"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' The -1 filter yields an empty table whose column order the bulk copy of
        ' dataSetulDC.Manopera must match by position.
        sql = "SELECT codEx, codManopera, Denumire, Pret449, UM INTO xxxManopera FROM Manopera WHERE codManopera=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulk2 As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulk2.DestinationTableName = "xxxManopera"
        bulk2.WriteToServer(dataSetulDC.Manopera, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then

            ' Overwrites codEx, Denumire, Pret449 and UM of labour items already present, and only
            ' when tratamentul is 0.
            sql = "UPDATE    Manopera                                         " & vbNewLine & _
                  "SET              codEx =XM.codEx, Denumire =XM.Denumire,   " & vbNewLine & _
                  "                 Pret449 =XM.Pret449, UM =XM.UM            " & vbNewLine & _
                  "FROM         xxxManopera AS XM                             " & vbNewLine & _
                  "               INNER JOIN                                  " & vbNewLine & _
                  "             Manopera MA                                   " & vbNewLine & _
                  "                   ON XM.codManopera = MA.codManopera      "

            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Inserts labour items whose code is not yet in Manopera, whatever tratamentul is.
        sql = "INSERT INTO Manopera                                                               " & vbNewLine & _
              "              (  codEx, codManopera, Denumire, Pret449, UM )                       " & vbNewLine & _
              "    SELECT      XLR.codEx, XLR.codManopera, XLR.Denumire, XLR.Pret449, XLR.UM      " & vbNewLine & _
              "           FROM         xxxManopera AS XLR                                         " & vbNewLine & _
              "                           LEFT OUTER JOIN                                         " & vbNewLine & _
              "                       Manopera AS LR                                              " & vbNewLine & _
              "                       ON XLR.codManopera = LR.codManopera                         " & vbNewLine & _
              "    WHERE  (LR.codManopera IS NULL)                                                "

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxManopera"
        utilDB.executeNonQuery(sql, cnn, tran)

        Try
            sql = "DROP TABLE xxxLink_Manopera_COR"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' Staging for the labour-to-COR links, again created empty through the -1 filter.
        sql = "SELECT codCOR, codCOR2, codManopera INTO xxxLink_Manopera_COR FROM Link_Manopera_COR WHERE codManopera=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulk3 As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulk3.DestinationTableName = "xxxLink_Manopera_COR"
        bulk3.WriteToServer(dataSetulDC.Link_Manopera_COR, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then

            ' Matches on codManopera alone and copies both COR codes from the staged row.
            sql = "UPDATE    Link_Manopera_COR                                " & vbNewLine & _
                  "SET              codCOR =XM.codCOR, codCOR2 =XM.codCOR2    " & vbNewLine & _
                  "FROM         xxxLink_Manopera_COR AS XM                    " & vbNewLine & _
                  "               INNER JOIN                                  " & vbNewLine & _
                  "             Link_Manopera_COR MA                          " & vbNewLine & _
                  "                   ON XM.codManopera = MA.codManopera      "

            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Inserts COR links only for labour items that have none yet.
        sql = "INSERT INTO Link_Manopera_COR                                                          " & vbNewLine & _
              "              (  codCOR, codCOR2, codManopera )                                        " & vbNewLine & _
              "    SELECT      XLR.codCOR, XLR.codCOR2, XLR.codManopera                               " & vbNewLine & _
              "           FROM         xxxLink_Manopera_COR AS XLR                                    " & vbNewLine & _
              "                           LEFT OUTER JOIN                                             " & vbNewLine & _
              "                       Link_Manopera_COR AS LR                                         " & vbNewLine & _
              "                       ON XLR.codManopera = LR.codManopera                             " & vbNewLine & _
              "    WHERE  (LR.codManopera IS NULL)                                                    "

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxLink_Manopera_COR"
        utilDB.executeNonQuery(sql, cnn, tran)

    End Sub

    ''' <summary>
    ''' Merges equipment through staging, then writes equipment groups and equipment-to-group links
    ''' by code lookup. The group and link writes do not depend on tratamentul.
    ''' </summary>
    Private Sub ProcesareUtilaj()
        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxUtilaj"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try

        ' Empty staging copy of Utilaj; the dataset table's column order must match these eleven
        ' columns by position.
        sql = "SELECT codEx, codUtilaj, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretManopera, Tip, UM, pretAlteCheltMoneda, pretManoperaMoneda INTO xxxUtilaj " & _
              "FROM Utilaj WHERE codUtilaj=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulk4 As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulk4.DestinationTableName = "xxxUtilaj"
        bulk4.WriteToServer(dataSetulDC.Utilaj, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then

            ' Overwrites all non-key columns of equipment already present, and only when
            ' tratamentul is 0.
            sql = "UPDATE    Utilaj                                                                                           " & vbNewLine & _
                  "SET              codEx =XM.codEx, ConsumCarburant =XM.ConsumCarburant,                                     " & vbNewLine & _
                  "                 Denumire =XM.Denumire, Pret449 =XM.Pret449,                                               " & vbNewLine & _
                  "                 pretAlteChelt =XM.pretAlteChelt, pretManopera =XM.pretManopera,                           " & vbNewLine & _
                  "                 Tip =XM.Tip, UM =XM.UM,                                                                   " & vbNewLine & _
                  "                 pretAlteCheltMoneda =XM.pretAlteCheltMoneda, pretManoperaMoneda =XM.pretManoperaMoneda    " & vbNewLine & _
                  "FROM         xxxUtilaj AS XM                                                                               " & vbNewLine & _
                  "               INNER JOIN                                                                                  " & vbNewLine & _
                  "             Utilaj MA                                                                                     " & vbNewLine & _
                  "                   ON XM.codUtilaj = MA.codUtilaj                                                          "

            utilDB.executeNonQuery(sql, cnn, tran)
        End If

        ' Inserts equipment whose codUtilaj is not yet in Utilaj.
        sql = "INSERT INTO Utilaj                                                                         " & vbNewLine & _
              "              (   codEx, codUtilaj, ConsumCarburant, Denumire, Pret449, pretAlteChelt,     " & vbNewLine & _
              "                   pretManopera, Tip, UM, pretAlteCheltMoneda, pretManoperaMoneda)         " & vbNewLine & _
              "    SELECT      XLR.codEx, XLR.codUtilaj, XLR.ConsumCarburant, XLR.Denumire,               " & vbNewLine & _
              "               XLR.Pret449, XLR.pretAlteChelt, XLR.pretManopera, XLR.Tip, XLR.UM,          " & vbNewLine & _
              "               XLR.pretAlteCheltMoneda, XLR.pretManoperaMoneda                             " & vbNewLine & _
              "           FROM         xxxUtilaj AS XLR                                                   " & vbNewLine & _
              "                           LEFT OUTER JOIN                                                 " & vbNewLine & _
              "                       Utilaj AS LR                                                        " & vbNewLine & _
              "                       ON XLR.codUtilaj = LR.codUtilaj                                     " & vbNewLine & _
              "    WHERE  (LR.codUtilaj IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxUtilaj"
        utilDB.executeNonQuery(sql, cnn, tran)

        ' The shared command is enlisted in tran again before serving the group lookups.
        cmd.Transaction = tran

        Dim dataSet As DataSet = Nothing
        dataSet = New DataSet
        Dim dataAdapter As New SqlDataAdapter(cmd)
        ' Loads the existing group codes so each imported group can be sent as an UPDATE or an
        ' INSERT.
        cmd.CommandText = "SELECT codGrupUtilaj, Denumire FROM GrupUtilaj"
        dataAdapter.Fill(dataSet)

        Dim GrupUtilajTableAdapter As New DevizD.dsImportNormeDCTableAdapters.GrupUtilajTableAdapter
        GrupUtilajTableAdapter.Connection = cnn
        GrupUtilajTableAdapter.Transaction = tran
        dataSetulDC.AcceptChanges()
        ' The group UPDATE is keyed on codGrupUtilaj and changes only Denumire.
        GrupUtilajTableAdapter.Adapter.UpdateCommand.CommandText = "UPDATE [GrupUtilaj] SET [Denumire] = @Denumire WHERE codGrupUtilaj = @codGrupUtilaj"

        ' Same existence test as for compound norms: a group code present in the database is
        ' updated, otherwise inserted.
        For Each row1 As dsImportNormeDC.GrupUtilajRow In dataSetulDC.GrupUtilaj.Rows
            Dim exista As Boolean = False
            For Each rowR In dataSet.Tables(0).Select("codGrupUtilaj=" & row1.codGrupUtilaj)
                row1.SetModified()
                exista = True
            Next
            If exista = False Then
                row1.SetAdded()
            End If
        Next

        GrupUtilajTableAdapter.Update(dataSetulDC.GrupUtilaj)

        dataSet = Nothing

        ' A fresh DataSet is needed, because Fill into the previous one would merge link rows into
        ' the group table and Tables(0) would no longer hold just the links.
        dataSet = New DataSet
        dataAdapter = New SqlDataAdapter(cmd)
        cmd.CommandText = "SELECT * FROM Link_Utilaj_GrupUtilaj"
        dataAdapter.Fill(dataSet)
        Dim Link_Utilaj_GrupUtilajTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Utilaj_GrupUtilajTableAdapter
        Link_Utilaj_GrupUtilajTableAdapter.Connection = cnn
        Link_Utilaj_GrupUtilajTableAdapter.Transaction = tran
        dataSetulDC.AcceptChanges()
        ' The link UPDATE moves an equipment item to the imported group by codUtilaj, so each
        ' equipment item is treated as having one group row.
        Link_Utilaj_GrupUtilajTableAdapter.Adapter.UpdateCommand.CommandText = "UPDATE [Link_Utilaj_GrupUtilaj] SET [codGrupUtilaj] = @codGrupUtilaj WHERE codUtilaj = @codUtilaj"


        ' An equipment code already linked becomes an UPDATE of its group, otherwise an INSERT;
        ' e.g. a stored link 7 to group 1 and an imported 7 to group 2 leaves 7 in group 2.
        For Each row2 As dsImportNormeDC.Link_Utilaj_GrupUtilajRow In dataSetulDC.Link_Utilaj_GrupUtilaj.Rows
            Dim exista As Boolean = False
            For Each rowR In dataSet.Tables(0).Select("codUtilaj=" & row2.codUtilaj)
                row2.SetModified()
                exista = True
            Next
            If exista = False Then
                row2.SetAdded()
            End If
        Next

        ' Runs after the groups are written, so every link can refer to a group that exists.
        Link_Utilaj_GrupUtilajTableAdapter.Update(dataSetulDC.Link_Utilaj_GrupUtilaj)

    End Sub

    ''' <summary>
    ''' Merges transport items through staging, then writes transport groups and transport-to-group
    ''' links by code lookup, in the same way as ProcesareUtilaj.
    ''' </summary>
    Private Sub ProcesareTransport()
        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxTransport"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' Empty staging copy of Transport; column order must match the dataset table by position
        ' for the bulk copy.
        sql = "SELECT codEx, codTransport, Denumire, Pret449, UM, pretAlteCheltMoneda, pretManoperaMoneda, pretAlteChelt, pretManopera, ConsumCarburant INTO xxxTransport " & _
              "FROM Transport WHERE codTransport=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulk5 As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulk5.DestinationTableName = "xxxTransport"
        bulk5.WriteToServer(dataSetulDC.Transport, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then
            ' Overwrites all non-key columns of transport items already present, and only when
            ' tratamentul is 0.
            sql = "UPDATE    Transport                                                                                        " & vbNewLine & _
                  "SET              codEx =XM.codEx, Denumire =XM.Denumire,                                                   " & vbNewLine & _
                  "                 Pret449 =XM.Pret449, UM =XM.UM,                                                           " & vbNewLine & _
                  "                 pretAlteCheltMoneda =XM.pretAlteCheltMoneda, pretManoperaMoneda =XM.pretManoperaMoneda,   " & vbNewLine & _
                  "                 pretAlteChelt =XM.pretAlteChelt, pretManopera =XM.pretManopera,                           " & vbNewLine & _
                  "                 ConsumCarburant =XM.ConsumCarburant                                                       " & vbNewLine & _
                  "FROM         xxxTransport AS XM                                                                            " & vbNewLine & _
                  "               INNER JOIN                                                                                  " & vbNewLine & _
                  "             Transport MA                                                                                  " & vbNewLine & _
                  "                   ON XM.codTransport = MA.codTransport                                                    "

            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Inserts transport items whose codTransport is not yet in Transport.
        sql = "INSERT INTO Transport                                                                          " & vbNewLine & _
              "              (   codEx, codTransport, Denumire, Pret449, UM, pretAlteCheltMoneda,             " & vbNewLine & _
              "                   pretManoperaMoneda, pretAlteChelt, pretManopera, ConsumCarburant)           " & vbNewLine & _
              "    SELECT      XLR.codEx, XLR.codTransport, XLR.Denumire, XLR.Pret449,                        " & vbNewLine & _
              "               XLR.UM, XLR.pretAlteCheltMoneda, XLR.pretManoperaMoneda, XLR.pretAlteChelt,     " & vbNewLine & _
              "               XLR.pretManopera, XLR.ConsumCarburant                                           " & vbNewLine & _
              "           FROM         xxxTransport AS XLR                                                    " & vbNewLine & _
              "                           LEFT OUTER JOIN                                                     " & vbNewLine & _
              "                       Transport AS LR                                                         " & vbNewLine & _
              "                       ON XLR.codTransport = LR.codTransport                                   " & vbNewLine & _
              "    WHERE  (LR.codTransport IS NULL)                                                           "

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxTransport"
        utilDB.executeNonQuery(sql, cnn, tran)
        ' The shared command is enlisted in tran before the group lookups.
        cmd.Transaction = tran

        '--Adaugare grup transport
        Dim dataAdapter As New SqlDataAdapter(cmd)

        Dim dataSet As New DataSet
        dataAdapter = New SqlDataAdapter(cmd)
        ' Loads the existing transport groups so each imported group can become an UPDATE or an
        ' INSERT.
        cmd.CommandText = "SELECT * FROM GrupTransport"
        dataAdapter.Fill(dataSet)

        Dim GrupTransportTableAdapter As New DevizD.dsImportNormeDCTableAdapters.GrupTransportTableAdapter
        GrupTransportTableAdapter.Connection = cnn
        GrupTransportTableAdapter.Transaction = tran
        dataSetulDC.AcceptChanges()
        ' The group UPDATE is keyed on codGrupTransport and changes only Denumire.
        GrupTransportTableAdapter.Adapter.UpdateCommand.CommandText = "UPDATE [GrupTransport] SET  [Denumire] = @Denumire WHERE codGrupTransport = @codGrupTransport"

        ' A group code present in the database is updated, otherwise inserted.
        For Each row1 As dsImportNormeDC.GrupTransportRow In dataSetulDC.GrupTransport.Rows
            Dim exista As Boolean = False
            For Each rowR In dataSet.Tables(0).Select("codGrupTransport=" & row1.codGrupTransport)
                row1.SetModified()
                exista = True
            Next
            If exista = False Then
                row1.SetAdded()
            End If
        Next

        GrupTransportTableAdapter.Update(dataSetulDC.GrupTransport)

        dataSet = Nothing
        ' A fresh DataSet, so Tables(0) holds only the link rows from this Fill.
        dataSet = New DataSet
        dataAdapter = New SqlDataAdapter(cmd)
        cmd.CommandText = "SELECT * FROM Link_Transport_GrupTransport"
        dataAdapter.Fill(dataSet)
        Dim Link_Transport_GrupTransportTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Transport_GrupTransportTableAdapter
        Link_Transport_GrupTransportTableAdapter.Connection = cnn
        Link_Transport_GrupTransportTableAdapter.Transaction = tran
        dataSetulDC.AcceptChanges()
        ' The link UPDATE reassigns a transport item to the imported group by codTransport.
        Link_Transport_GrupTransportTableAdapter.Adapter.UpdateCommand.CommandText = "UPDATE [Link_Transport_GrupTransport] SET [codGrupTransport] = @codGrupTransport WHERE codTransport = @codTransport"

        ' A transport code already linked becomes an UPDATE of its group, otherwise an INSERT.
        For Each row2 As dsImportNormeDC.Link_Transport_GrupTransportRow In dataSetulDC.Link_Transport_GrupTransport.Rows
            Dim exista As Boolean = False
            For Each rowR In dataSet.Tables(0).Select("codTransport=" & row2.codTransport)
                row2.SetModified()
                exista = True
            Next
            If exista = False Then
                row2.SetAdded()
            End If
        Next
        Link_Transport_GrupTransportTableAdapter.Update(dataSetulDC.Link_Transport_GrupTransport)

    End Sub

    ''' <summary>
    ''' Merges resource lists through a staging table, with the UPDATE of existing lists applied
    ''' only when tratamentul is 0.
    ''' </summary>
    Private Sub ProcesareListaResurse()

        cmd.Transaction = tran

        Try
            sql = "DROP TABLE xxxListaResurse"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' Empty staging copy with codEx, codListaResurse, Denumire, Tip and UM, in the order the
        ' bulk copy maps by position. This step has no AcceptChanges of its own and relies on the
        ' row states left by the steps before it.
        sql = "SELECT codEx, codListaResurse, Denumire, Tip, UM INTO xxxListaResurse FROM ListaResurse WHERE codListaResurse=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkListaRsurse As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulkListaRsurse.DestinationTableName = "xxxListaResurse"
        bulkListaRsurse.WriteToServer(dataSetulDC.ListaResurse, DataRowState.Unchanged)


        'Add  te duci cu actualizarea
        If tratamentul = 0 Then
            ' Overwrites codEx, Denumire, Tip and UM of lists whose code already exists.
            sql = "UPDATE    ListaResurse                                         " & vbNewLine & _
                  "SET              codEx =XM.codEx, Denumire =XM.Denumire,       " & vbNewLine & _
                  "                 Tip =XM.Tip, UM =XM.UM                        " & vbNewLine & _
                  "FROM         xxxListaResurse AS XM                             " & vbNewLine & _
                  "               INNER JOIN                                      " & vbNewLine & _
                  "             ListaResurse MA                                   " & vbNewLine & _
                  "                   ON XM.codListaResurse = MA.codListaResurse  "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Inserts lists whose codListaResurse is not yet in ListaResurse.
        sql = "INSERT INTO ListaResurse                                                       " & vbNewLine & _
              "              (codEx, codListaResurse, Denumire, Tip, UM)                      " & vbNewLine & _
              "    SELECT     XLR.codEx, XLR.codListaResurse, XLR.Denumire, XLR.Tip, XLR.UM   " & vbNewLine & _
              "           FROM         xxxListaResurse AS XLR                                 " & vbNewLine & _
              "                           LEFT OUTER JOIN                                     " & vbNewLine & _
              "                       ListaResurse AS LR                                      " & vbNewLine & _
              "                       ON XLR.codListaResurse = LR.codListaResurse             " & vbNewLine & _
              "    WHERE  (LR.codListaResurse IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxListaResurse"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub

    Private Sub procesareLinkMaterialTehnologicCPSA()

    End Sub

    Private Sub procesareLinkManoperaCOR()

    End Sub

    Private Sub procesareGrupUtilaj()

    End Sub

    Private Sub procesareGrupTransport()

    End Sub

    Private Sub procesareLinkUtilajGrupUtilaj()

    End Sub

    Private Sub procesareLinkTransportGrupTransport()

    End Sub

    ''' <summary>
    ''' Inserts every link between compound norms and material, labour, equipment and transport
    ''' rows. Each row must be Unchanged for SetAdded, which the dataset-wide AcceptChanges at the
    ''' start of ProcesareLinkListeTransport ensures.
    ''' </summary>
    Private Sub proceseareLinkNCresursa()
        Dim LinkNormaCompusa_MaterialTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_NormaCompusa_MaterialTableAdapter
        LinkNormaCompusa_MaterialTableAdapter.Connection = cnn
        LinkNormaCompusa_MaterialTableAdapter.Transaction = tran

        ' Every material link is marked Added, so Update sends one INSERT per row.
        For Each linkNC_materialulRow As DevizD.dsImportNormeDC.Link_NormaCompusa_MaterialRow In dataSetulDC.Link_NormaCompusa_Material.Rows

            linkNC_materialulRow.SetAdded()

        Next
        LinkNormaCompusa_MaterialTableAdapter.Update(dataSetulDC.Link_NormaCompusa_Material)

        Dim LinkNormaCompusa_ManoperaTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_NormaCompusa_ManoperaTableAdapter
        LinkNormaCompusa_ManoperaTableAdapter.Connection = cnn
        LinkNormaCompusa_ManoperaTableAdapter.Transaction = tran
        For Each link_NC_manoperaulRow As DevizD.dsImportNormeDC.Link_NormaCompusa_ManoperaRow In dataSetulDC.Link_NormaCompusa_Manopera.Rows
            link_NC_manoperaulRow.SetAdded()
        Next
        LinkNormaCompusa_ManoperaTableAdapter.Update(dataSetulDC.Link_NormaCompusa_Manopera)

        Dim Link_NormaCompusa_UtilajTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_NormaCompusa_UtilajTableAdapter
        Link_NormaCompusa_UtilajTableAdapter.Connection = cnn
        Link_NormaCompusa_UtilajTableAdapter.Transaction = tran

        For Each link_NC_UtilajulRow As DevizD.dsImportNormeDC.Link_NormaCompusa_UtilajRow In dataSetulDC.Link_NormaCompusa_Utilaj.Rows
            link_NC_UtilajulRow.SetAdded()
        Next
        Link_NormaCompusa_UtilajTableAdapter.Update(dataSetulDC.Link_NormaCompusa_Utilaj)

        Dim Link_NormaCompusa_TransportTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_NormaCompusa_TransportTableAdapter
        Link_NormaCompusa_TransportTableAdapter.Connection = cnn
        Link_NormaCompusa_TransportTableAdapter.Transaction = tran

        For Each link_NC_TransportulRow As DevizD.dsImportNormeDC.Link_NormaCompusa_TransportRow In dataSetulDC.Link_NormaCompusa_Transport.Rows
            link_NC_TransportulRow.SetAdded()
        Next

        Link_NormaCompusa_TransportTableAdapter.Update(dataSetulDC.Link_NormaCompusa_Transport)

    End Sub

    ''' <summary>
    ''' Inserts every variant-to-material link through the typed adapter, with no check for links
    ''' already stored.
    ''' </summary>
    Private Sub ProcesareLinkVarianteMaterial()

        Dim Link_Variante_MaterialTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Variante_MaterialTableAdapter
        Link_Variante_MaterialTableAdapter.Connection = cnn
        Link_Variante_MaterialTableAdapter.Transaction = tran

        For Each link_Variante_MaterialulRow As DevizD.dsImportNormeDC.Link_Variante_MaterialRow In dataSetulDC.Link_Variante_Material.Rows
            link_Variante_MaterialulRow.SetAdded()
        Next

        Link_Variante_MaterialTableAdapter.Update(dataSetulDC.Link_Variante_Material)

    End Sub

    ''' <summary>
    ''' Inserts every variant-to-labour link, in the same way as the material links.
    ''' </summary>
    Private Sub ProcesareLinkVarianteManopera()

        Dim Link_Variante_ManoperaTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Variante_ManoperaTableAdapter
        Link_Variante_ManoperaTableAdapter.Connection = cnn
        Link_Variante_ManoperaTableAdapter.Transaction = tran
        For Each link_Variante_ManoperaulRow As DevizD.dsImportNormeDC.Link_Variante_ManoperaRow In dataSetulDC.Link_Variante_Manopera.Rows
            link_Variante_ManoperaulRow.SetAdded()
        Next
        Link_Variante_ManoperaTableAdapter.Update(dataSetulDC.Link_Variante_Manopera)

    End Sub

    ''' <summary>
    ''' Inserts every variant-to-equipment link.
    ''' </summary>
    Private Sub ProcesareLinkVarianteUtilaj()

        Dim Link_Variante_UtilajTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Variante_UtilajTableAdapter
        Link_Variante_UtilajTableAdapter.Connection = cnn
        Link_Variante_UtilajTableAdapter.Transaction = tran
        For Each link_Variante_UtilajulRow As DevizD.dsImportNormeDC.Link_Variante_UtilajRow In dataSetulDC.Link_Variante_Utilaj.Rows
            link_Variante_UtilajulRow.SetAdded()
        Next

        Link_Variante_UtilajTableAdapter.Update(dataSetulDC.Link_Variante_Utilaj)

    End Sub

    ''' <summary>
    ''' Inserts every variant-to-transport link.
    ''' </summary>
    Private Sub ProcesareLinkVarianteTransport()

        Dim Link_Variante_TransportTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Variante_TransportTableAdapter
        Link_Variante_TransportTableAdapter.Connection = cnn
        Link_Variante_TransportTableAdapter.Transaction = tran
        For Each link_Variante_TransportulRow As DevizD.dsImportNormeDC.Link_Variante_TransportRow In dataSetulDC.Link_Variante_Transport.Rows
            link_Variante_TransportulRow.SetAdded()
        Next
        Link_Variante_TransportTableAdapter.Update(dataSetulDC.Link_Variante_Transport)

    End Sub

    ''' <summary>
    ''' Inserts every variant-to-resource-list link, after both variants and lists have been
    ''' written.
    ''' </summary>
    Private Sub ProcesareLinkVarianteListaResurse()

        Dim Link_Variante_ListaResurseTableAdapter As New DevizD.dsImportNormeDCTableAdapters.Link_Variante_ListaResurseTableAdapter
        Link_Variante_ListaResurseTableAdapter.Connection = cnn
        Link_Variante_ListaResurseTableAdapter.Transaction = tran
        For Each link_Variante_ListaResurseulRow As DevizD.dsImportNormeDC.Link_Variante_ListaResurseRow In dataSetulDC.Link_Variante_ListaResurse.Rows
            link_Variante_ListaResurseulRow.SetAdded()
        Next

        Link_Variante_ListaResurseTableAdapter.Update(dataSetulDC.Link_Variante_ListaResurse)

    End Sub

    ''' <summary>
    ''' Adds list-to-variant rows through staging. There is no UPDATE branch, so rows already stored
    ''' keep their Pozitie, Raport and Tip whatever tratamentul is.
    ''' </summary>
    Private Sub ProcesareLinkListeResurseVariante()

        ' Resets row states so WriteToServer with the Unchanged filter copies every link row.
        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Variante"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        ' Empty staging copy; the -1 filter is on codVarianta here.
        sql = "SELECT codListaResurse, codVarianta, Pozitie, Raport, Tip INTO xxxLink_ListaResurse_Variante FROM Link_ListaResurse_Variante WHERE codVarianta=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkAruculLR As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulkAruculLR.DestinationTableName = "xxxLink_ListaResurse_Variante"
        bulkAruculLR.WriteToServer(dataSetulDC.Link_ListaResurse_Variante, DataRowState.Unchanged)

        ' The anti-join is on the pair of variant and list. Staged (list 3, variant 8) is skipped
        ' when that pair exists, while (list 3, variant 9) is inserted even if list 3 already has
        ' other variants.
        sql = "INSERT INTO Link_ListaResurse_Variante                                                       " & vbNewLine & _
              "              ( codListaResurse, codVarianta, Pozitie, Raport, Tip)" & vbNewLine & _
              "    SELECT     XLR.codListaResurse, XLR.codVarianta, XLR.Pozitie, XLR.Raport, XLR.Tip   " & vbNewLine & _
              "           FROM         xxxLink_ListaResurse_Variante AS XLR                                 " & vbNewLine & _
              "                           LEFT OUTER JOIN                                     " & vbNewLine & _
              "                 Link_ListaResurse_Variante AS LR                                      " & vbNewLine & _
              "            ON XLR.codVarianta = LR.codVarianta  AND XLR.codListaResurse=LR.codListaResurse " & vbNewLine & _
              "    WHERE  (LR.codVarianta IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxLink_ListaResurse_Variante"
        utilDB.executeNonQuery(sql, cnn, tran)

    End Sub

    ''' <summary>
    ''' Adds list-to-material rows through staging, inserting only pairs not already stored.
    ''' </summary>
    Private Sub ProcesareLinkListeResurseMaterial()

        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Material"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        sql = "SELECT codListaResurse, codMaterial, Pozitie, Raport, Tip INTO xxxLink_ListaResurse_Material FROM Link_ListaResurse_Material WHERE codMaterial=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkMaterialulLR As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulkMaterialulLR.DestinationTableName = "xxxLink_ListaResurse_Material"
        bulkMaterialulLR.WriteToServer(dataSetulDC.Link_ListaResurse_Material, DataRowState.Unchanged)

        ' The pair of material and list decides whether a staged row is new; existing pairs are
        ' left unchanged.
        sql = "INSERT INTO Link_ListaResurse_Material                                                       " & vbNewLine & _
              "              ( codListaResurse, codMaterial, Pozitie, Raport, Tip)" & vbNewLine & _
              "    SELECT     XLR.codListaResurse, XLR.codMaterial, XLR.Pozitie, XLR.Raport, XLR.Tip   " & vbNewLine & _
              "           FROM         xxxLink_ListaResurse_Material AS XLR                                 " & vbNewLine & _
              "                           LEFT OUTER JOIN                                     " & vbNewLine & _
              "                 Link_ListaResurse_Material AS LR                                      " & vbNewLine & _
              "            ON XLR.codMaterial = LR.codMaterial  AND XLR.codListaResurse=LR.codListaResurse " & vbNewLine & _
              "    WHERE  (LR.codMaterial IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxLink_ListaResurse_Material"
        utilDB.executeNonQuery(sql, cnn, tran)

    End Sub

    ''' <summary>
    ''' Adds list-to-labour rows through staging, inserting only pairs not already stored.
    ''' </summary>
    Private Sub ProcesareLinkListeManopera()

        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Manopera"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        sql = "SELECT codListaResurse, codManopera, Pozitie, Raport, Tip INTO xxxLink_ListaResurse_Manopera FROM Link_ListaResurse_Manopera WHERE codManopera=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkManoperaulLR As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulkManoperaulLR.DestinationTableName = "xxxLink_ListaResurse_Manopera"
        bulkManoperaulLR.WriteToServer(dataSetulDC.Link_ListaResurse_Manopera, DataRowState.Unchanged)

        ' The pair of labour item and list decides whether a staged row is new.
        sql = "INSERT INTO Link_ListaResurse_Manopera                                                       " & vbNewLine & _
              "              ( codListaResurse, codManopera, Pozitie, Raport, Tip)" & vbNewLine & _
              "    SELECT     XLR.codListaResurse, XLR.codManopera, XLR.Pozitie, XLR.Raport, XLR.Tip   " & vbNewLine & _
              "           FROM         xxxLink_ListaResurse_Manopera AS XLR                                 " & vbNewLine & _
              "                           LEFT OUTER JOIN                                     " & vbNewLine & _
              "                 Link_ListaResurse_Manopera AS LR                                      " & vbNewLine & _
              "            ON XLR.codManopera = LR.codManopera  AND XLR.codListaResurse=LR.codListaResurse " & vbNewLine & _
              "    WHERE  (LR.codManopera IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxLink_ListaResurse_Manopera"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub

    ''' <summary>
    ''' Adds list-to-equipment rows through staging, inserting only pairs not already stored.
    ''' </summary>
    Private Sub ProcesareLinkListeUtilaje()

        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Utilaj"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        sql = "SELECT codListaResurse, codUtilaj, Pozitie, Raport, Tip INTO xxxLink_ListaResurse_Utilaj FROM Link_ListaResurse_Utilaj WHERE codUtilaj=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkUtilajulLR As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulkUtilajulLR.DestinationTableName = "xxxLink_ListaResurse_Utilaj"
        bulkUtilajulLR.WriteToServer(dataSetulDC.Link_ListaResurse_Utilaj, DataRowState.Unchanged)

        ' The pair of equipment item and list decides whether a staged row is new.
        sql = "INSERT INTO Link_ListaResurse_Utilaj                                                       " & vbNewLine & _
              "              ( codListaResurse, codUtilaj, Pozitie, Raport, Tip)" & vbNewLine & _
              "    SELECT     XLR.codListaResurse, XLR.codUtilaj, XLR.Pozitie, XLR.Raport, XLR.Tip   " & vbNewLine & _
              "           FROM         xxxLink_ListaResurse_Utilaj AS XLR                                 " & vbNewLine & _
              "                           LEFT OUTER JOIN                                     " & vbNewLine & _
              "                 Link_ListaResurse_Utilaj AS LR                                      " & vbNewLine & _
              "            ON XLR.codUtilaj = LR.codUtilaj  AND XLR.codListaResurse=LR.codListaResurse " & vbNewLine & _
              "    WHERE  (LR.codUtilaj IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxLink_ListaResurse_Utilaj"
        utilDB.executeNonQuery(sql, cnn, tran)

    End Sub

    ''' <summary>
    ''' Adds list-to-transport rows through staging. Its AcceptChanges leaves every dataset row
    ''' Unchanged for the SetAdded calls in proceseareLinkNCresursa, which runs next.
    ''' </summary>
    Private Sub ProcesareLinkListeTransport()

        dataSetulDC.AcceptChanges()
        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Transport"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception
        End Try
        sql = "SELECT codListaResurse, codTransport, Pozitie, Raport, Tip INTO xxxLink_ListaResurse_Transport FROM Link_ListaResurse_Transport WHERE codTransport=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkTransportuluLR As New SqlBulkCopy(cnn, SqlBulkCopyOptions.Default, tran)
        bulkTransportuluLR.DestinationTableName = "xxxLink_ListaResurse_Transport"
        bulkTransportuluLR.WriteToServer(dataSetulDC.Link_ListaResurse_Transport, DataRowState.Unchanged)

        ' The pair of transport item and list decides whether a staged row is new; existing pairs
        ' keep their stored values.
        sql = "INSERT INTO Link_ListaResurse_Transport                                                       " & vbNewLine & _
              "              ( codListaResurse, codTransport, Pozitie, Raport, Tip)" & vbNewLine & _
              "    SELECT     XLR.codListaResurse, XLR.codTransport, XLR.Pozitie, XLR.Raport, XLR.Tip   " & vbNewLine & _
              "           FROM         xxxLink_ListaResurse_Transport AS XLR                                 " & vbNewLine & _
              "                           LEFT OUTER JOIN                                     " & vbNewLine & _
              "                 Link_ListaResurse_Transport AS LR                                      " & vbNewLine & _
              "            ON XLR.codTransport = LR.codTransport  AND XLR.codListaResurse=LR.codListaResurse " & vbNewLine & _
              "    WHERE  (LR.codTransport IS NULL)"

        utilDB.executeNonQuery(sql, cnn, tran)

        sql = "DROP TABLE xxxLink_ListaResurse_Transport"
        utilDB.executeNonQuery(sql, cnn, tran)


    End Sub

End Class
