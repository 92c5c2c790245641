' Copies the link rows of Link_Variante_Material, Link_Variante_Manopera, Link_Variante_Utilaj,
' Link_Variante_Transport and Link_Variante_ListaResurse from one indicator's variants onto the
' variants of another indicator that have the same Simbol. The public Sincronizeaza asks the user
' for two options and opens a connection and a transaction, then runs the private overload. That
' overload builds working tables for the variant pairing and the grouped source links. It then
' optionally creates missing variants, deletes or counts surplus links, updates quantities,
' inserts missing links, writes the report and drops the working tables. Every step shares one
' SqlCommand, so all statements run in a single transaction. The report text grows in a field that
' each step appends to in call order.
Option Compare Text
Option Explicit On

Imports GarneTo.Utilitare

''' <summary>
''' A new connection is made for each public Sincronizeaza call and closed in its Finally, so no
''' connection is kept between calls.
''' </summary>
Public Class clsSincronizareIndicatoare
    ''' <summary>
    ''' Indicator whose variants receive the links. It is concatenated as a number into the pairing
    ''' query, the new chapter row and the final recalculation, so it must be set before
    ''' Sincronizeaza is called.
    ''' </summary>
    Public codIndicatorCurent As Long
    ''' <summary>
    ''' Indicator whose variants supply the links. Only the pairing query reads it, so it must also
    ''' be set before the call.
    ''' </summary>
    Public codIndicatorSursa As Long

#Region "Configurari aducere resurse - Variante"
    ''' <summary>
    ''' Set from the dialog on each run. When True, current links with no matching grouped source
    ''' row are deleted; otherwise they are only counted into the report.
    ''' </summary>
    Private stergemCeLipsesteInSursa As Boolean
    ''' <summary>
    ''' Set from the dialog on each run. When True, source variants with no Simbol match in the
    ''' current indicator are copied into a new chapter before the links are synced.
    ''' </summary>
    Private aducemVarianteNoi As Boolean
#End Region

#Region "Raportare"
    ''' <summary>
    ''' Built by appending in call order. It is reset at the start of each public run and shown only
    ''' when the transaction commits.
    ''' </summary>
    Private raportRezultatSincronizare As String = String.Empty
#End Region

    ''' <summary>
    ''' Entry point. It reads the options, owns the connection and transaction, and ends by showing
    ''' either the error text or the report.
    ''' </summary>
    Sub Sincronizeaza()
        ' Clearing here keeps text from an earlier run on the same instance out of this report.
        Me.raportRezultatSincronizare = String.Empty

        ' The option texts double as keys: the selected items are matched back by List.Contains,
        ' so any text change must be made in both places.
        Dim listConfigurari As New List(Of String)
        listConfigurari.Add("Stergem resursele care lipsesc din indicatorul sursa")
        listConfigurari.Add("Adaugam variantele care lipsesc din indicatorul destinatie")

        Dim listConfiguratiiSelectate As List(Of String) = GarneTo.Utilitare.MessageBoxMultipleOptions.Show("Configurare import", "Configurare", listConfigurari, -1, True, False).RezultatReturn
        ' List.Contains compares strings exactly and is not affected by Option Compare Text, so
        ' case and spacing must match the added text.
        Me.stergemCeLipsesteInSursa = listConfiguratiiSelectate.Contains("Stergem resursele care lipsesc din indicatorul sursa")
        Me.aducemVarianteNoi = listConfiguratiiSelectate.Contains("Adaugam variantele care lipsesc din indicatorul destinatie")

        Dim cmm As New SqlClient.SqlCommand
        cmm.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' CommandTimeout is in seconds, so each statement gets as many seconds as the connection's
        ' open timeout. For example, a connection timeout of 15 gives every query 15 seconds.
        cmm.CommandTimeout = cmm.Connection.ConnectionTimeout

        Dim reusit As Boolean = False

        Try
            cmm.Connection.Open()
            ' Every later statement, including the SELECT INTO and DROP TABLE of the working
            ' tables, runs in this transaction. A rollback therefore also removes the working
            ' tables, and no partial sync remains.
            cmm.Transaction = cmm.Connection.BeginTransaction

            ' The same command object is handed to every step, carrying the open connection and
            ' transaction; steps overwrite its CommandText as they go.
            Sincronizeaza(cmm)

            cmm.Transaction.Commit()
            ' Set only after Commit returns, so the report is never shown for a run that threw.
            reusit = True
        Catch ex As Exception
            Try
                ' Wrapped so that a failing rollback cannot hide the original error. For example,
                ' if Open threw, Transaction is still Nothing and this call fails.
                cmm.Transaction.Rollback()
            Catch
            End Try

            ' The shown text includes the stack trace. No report is shown on this path, even if
            ' some steps had appended to it.
            MessageBoxNonModal.Show("Eroare la sincronizare: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Info", MessageBoxIcon.Error)
        Finally
            Try
                ' Runs on both the success and failure paths. A failure while closing is swallowed
                ' so it cannot replace the outcome already reached.
                cmm.Connection.Close()
            Catch

            End Try
        End Try

        If reusit Then
            ' Shown with Show rather than as a dialog, so the window does not block the return
            ' from this method.
            Dim frm As New msgErr(Me.raportRezultatSincronizare, "Info")

            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs the sync steps in a fixed order on one command. Working tables come first because every
    ''' later step joins them. New variants are added before the delete, update and insert steps so
    ''' their pairing rows are filled and they receive links in the same run. The report lists are
    ''' read before the tables are dropped, and the recalculation runs last, after all link changes.
    ''' </summary>
    Private Sub Sincronizeaza(ByRef cmm As SqlClient.SqlCommand)
        creareTabeleTemporare(cmm)

        ' The grouped source link tables are already built, but they key on the source variant.
        ' Filling codVariantaCurent afterwards is therefore enough for the new variants to be
        ' picked up by the insert step.
        If Me.aducemVarianteNoi Then
            aducereVarianteNoi(cmm)
        End If

        If Me.stergemCeLipsesteInSursa Then
            ' The delete joins also reach variants present only in the current indicator. Their
            ' codVariantaSursa is NULL, so the LEFT JOIN never matches and all their links are
            ' removed.
            deleteLink_Variante_Material(cmm)
            deleteLink_Variante_Manopera(cmm)
            deleteLink_Variante_Utilaj(cmm)
            deleteLink_Variante_Transport(cmm)
            deleteLink_Variante_ListaResurse(cmm)
        Else
            ' This header is written only in this branch. In the delete branch the report instead
            ' starts with the variant lists appended later.
            Me.raportRezultatSincronizare &= "Au fost gasite urmatoarele resurse in plus:"

            ' Each select call appends one line with the count of current link rows that the
            ' matching delete method would have removed.
            selectLink_Variante_Material(cmm)
            selectLink_Variante_Manopera(cmm)
            selectLink_Variante_Utilaj(cmm)
            selectLink_Variante_Transport(cmm)
            selectLink_Variante_ListaResurse(cmm)
        End If

        ' Runs before the insert step, so only links present on both sides are touched here. Rows
        ' added by the insert step already carry the source quantity.
        updateLink_Variante_Material(cmm)
        updateLink_Variante_Manopera(cmm)
        updateLink_Variante_Utilaj(cmm)
        updateLink_Variante_Transport(cmm)
        updateLink_Variante_ListaResurse(cmm)


        ' Inserts only the resource codes the current variant lacks. Together with the update
        ' step, each paired current variant ends up holding every grouped source resource with the
        ' source quantity.
        insertLink_Variante_Material(cmm)
        insertLink_Variante_Manopera(cmm)
        insertLink_Variante_Utilaj(cmm)
        insertLink_Variante_Transport(cmm)
        insertLink_Variante_ListaResurse(cmm)


        ' Both lists read the pairing table, so they must run before stergereTabeleTemporare drops
        ' it.
        filldtCurente(cmm)
        filldtSursa(cmm)
        stergereTabeleTemporare(cmm)

        ' Runs in the same transaction after all link changes, so it sees the synced rows. Its
        ' arguments are the current indicator code as text and two empty strings.
        Indicatoare.calculeazaNumarNormeCapitol(cmm, Me.codIndicatorCurent.ToString, "", "")
    End Sub

#Region "Creare tabele temporare"
    ''' <summary>
    ''' The pairing table is built first, since each grouped link table is created by joining it on
    ''' codVariantaSursa.
    ''' </summary>
    Private Sub creareTabeleTemporare(ByRef cmm As SqlClient.SqlCommand)
        creareTabelTemporarCorespondenta(cmm)

        creareLink_Variante_Material(cmm)
        creareLink_Variante_Manopera(cmm)
        creareLink_Variante_Utilaj(cmm)
        creareLink_Variante_Transport(cmm)
        creareLink_Variante_ListaResurse(cmm)
    End Sub

    ''' <summary>
    ''' Builds tmpCorespondentaVariante with a FULL OUTER JOIN on Simbol of the two indicators'
    ''' variants, each reached through Capitole, Articole and Variante. A row is a matched pair, a
    ''' current-only variant (codVariantaSursa NULL) or a source-only variant (codVariantaCurent
    ''' NULL). Example: current symbols A and B with source symbols B and C give rows for A with
    ''' NULL, B with B, and NULL with C. A Simbol repeated within one indicator yields one row per
    ''' combination.
    ''' </summary>
    Private Sub creareTabelTemporarCorespondenta(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     VarianteC.codVarianta AS codVariantaCurent, VarianteS.codVarianta AS codVariantaSursa" & vbCrLf _
                             & "INTO            tmpCorespondentaVariante" & vbCrLf _
                             & "FROM         (SELECT     VarianteCurent.codVarianta, VarianteCurent.Simbol" & vbCrLf _
                             & "                       FROM          Capitole AS CapitoleCurent INNER JOIN" & vbCrLf _
                             & "                                              Articole AS ArticoleCurent ON CapitoleCurent.codCapitol = ArticoleCurent.codCapitol INNER JOIN" & vbCrLf _
                             & "                                              Variante AS VarianteCurent ON ArticoleCurent.codArticol = VarianteCurent.codArticol" & vbCrLf _
                             & "                       WHERE      (CapitoleCurent.codIndicator = " & Me.codIndicatorCurent & ")) AS VarianteC FULL OUTER JOIN" & vbCrLf _
                             & "                          (SELECT     VarianteSursa.codVarianta, VarianteSursa.Simbol" & vbCrLf _
                             & "                            FROM          Capitole AS CapitoleSursa INNER JOIN" & vbCrLf _
                             & "                                                   Articole AS ArticoleSursa ON CapitoleSursa.codCapitol = ArticoleSursa.codCapitol INNER JOIN" & vbCrLf _
                             & "                                                   Variante AS VarianteSursa ON ArticoleSursa.codArticol = VarianteSursa.codArticol" & vbCrLf _
                             & "                            WHERE      (CapitoleSursa.codIndicator = " & Me.codIndicatorSursa & ")) AS VarianteS ON VarianteC.Simbol = VarianteS.Simbol"

        ' SELECT INTO creates the table, so the name must be free when the run starts.
        ' stergereTabel drops it at the end of a successful run.
        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Collapses the source rows of each paired source variant to one row per CodMaterial:
    ''' Cantitate is summed and the lowest Pozitie is kept. Example: rows for material 5 with
    ''' Cantitate 2 at Pozitie 4 and Cantitate 3 at Pozitie 7 become one row with Cantitate 5 and
    ''' Pozitie 4. Only source variants present in the pairing table are read.
    ''' </summary>
    Private Sub creareLink_Variante_Material(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     SUM(Link_Variante_Material.Cantitate) AS Cantitate, Link_Variante_Material.CodMaterial, Link_Variante_Material.codVarianta, MIN(Link_Variante_Material.Pozitie) " & vbCrLf _
                             & "                      AS Pozitie" & vbCrLf _
                             & "INTO            tmpLink_Variante_Material" & vbCrLf _
                             & "FROM         Link_Variante_Material INNER JOIN" & vbCrLf _
                             & "                      tmpCorespondentaVariante ON Link_Variante_Material.codVarianta = tmpCorespondentaVariante.codVariantaSursa" & vbCrLf _
                             & "GROUP BY Link_Variante_Material.CodMaterial, Link_Variante_Material.codVarianta"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same grouping for Link_Variante_Manopera: one row per codManopera and source variant, with
    ''' quantities summed and the lowest Pozitie kept.
    ''' </summary>
    Private Sub creareLink_Variante_Manopera(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     SUM(Link_Variante_Manopera.Cantitate) AS Cantitate, Link_Variante_Manopera.codManopera, Link_Variante_Manopera.codVarianta, " & vbCrLf _
                             & "                      MIN(Link_Variante_Manopera.Pozitie) AS Pozitie" & vbCrLf _
                             & "INTO            tmpLink_Variante_Manopera" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Manopera ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_Manopera.codVarianta" & vbCrLf _
                             & "GROUP BY Link_Variante_Manopera.codManopera, Link_Variante_Manopera.codVarianta"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same grouping for Link_Variante_Utilaj, keyed on codUtilaj and the source variant.
    ''' </summary>
    Private Sub creareLink_Variante_Utilaj(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     SUM(Link_Variante_Utilaj.Cantitate) AS Cantitate, Link_Variante_Utilaj.codUtilaj, Link_Variante_Utilaj.codVarianta, MIN(Link_Variante_Utilaj.Pozitie) AS Pozitie" & vbCrLf _
                             & "INTO            tmpLink_Variante_Utilaj" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Utilaj ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_Utilaj.codVarianta" & vbCrLf _
                             & "GROUP BY Link_Variante_Utilaj.codUtilaj, Link_Variante_Utilaj.codVarianta"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same grouping for Link_Variante_Transport, keyed on codTransport and the source variant.
    ''' </summary>
    Private Sub creareLink_Variante_Transport(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     SUM(Link_Variante_Transport.Cantitate) AS Cantitate, Link_Variante_Transport.codTransport, Link_Variante_Transport.codVarianta, " & vbCrLf _
                             & "                      MIN(Link_Variante_Transport.Pozitie) AS Pozitie" & vbCrLf _
                             & "INTO            tmpLink_Variante_Transport" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Transport ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_Transport.codVarianta" & vbCrLf _
                             & "GROUP BY Link_Variante_Transport.codTransport, Link_Variante_Transport.codVarianta"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same grouping keyed on codListaResurse. DenumireLista, FiltruResurse, FiltruUM, Pozitie and
    ''' PozitieImplicit are each reduced with MIN on their own. When duplicate rows differ, the kept
    ''' values can therefore come from different source rows.
    ''' </summary>
    Private Sub creareLink_Variante_ListaResurse(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     SUM(Link_Variante_ListaResurse.Cantitate) AS Cantitate, Link_Variante_ListaResurse.codListaResurse, Link_Variante_ListaResurse.codVarianta, " & vbCrLf _
                             & "                      MIN(Link_Variante_ListaResurse.DenumireLista) AS DenumireLista, MIN(Link_Variante_ListaResurse.FiltruResurse) AS FiltruResurse, " & vbCrLf _
                             & "                      MIN(Link_Variante_ListaResurse.FiltruUM) AS FiltruUM, MIN(Link_Variante_ListaResurse.Pozitie) AS Pozitie, MIN(Link_Variante_ListaResurse.PozitieImplicit) " & vbCrLf _
                             & "                      AS PozitieImplicit" & vbCrLf _
                             & "INTO            tmpLink_Variante_ListaResurse" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_ListaResurse ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ListaResurse.codVarianta" & vbCrLf _
                             & "GROUP BY Link_Variante_ListaResurse.codListaResurse, Link_Variante_ListaResurse.codVarianta"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub
#End Region


    ''' <summary>
    ''' Copies source-only variants into a new chapter and article of the current indicator. It then
    ''' records them in the pairing table, so the later steps treat them as matched pairs.
    ''' </summary>
    Private Sub aducereVarianteNoi(ByRef cmm As SqlClient.SqlCommand)
        ' Counts pairing rows that have no current variant, that is, the source-only variants.
        Dim strSQl As String = "SELECT     COUNT(codVariantaSursa) AS numar" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante" & vbCrLf _
                             & "WHERE     (codVariantaCurent IS NULL)"

        Dim nrVarianteNoi As Integer = Optim.getIntegerValue(utilDB.executeScalar(strSQl, cmm))

        ' With zero such rows nothing is created, so no empty chapter is added.
        If nrVarianteNoi > 0 Then
            Dim codArticol As Long
            ' The value from getCodMax is used directly as the new chapter key.
            Dim codCapitol As Long = New clsGetCod("Capitole", "codCapitol", cmm).getCodMax

            ' The chapter name is fixed text followed by today's date in long format, so chapters
            ' made on the same day share a name.
            strSQl = "INSERT INTO Capitole" & vbCrLf _
                            & "                      (codCapitol, codIndicator, Denumire)" & vbCrLf _
                            & "VALUES     (" & codCapitol & "," & Me.codIndicatorCurent & ",'Capitol nou " & Date.Now.ToLongDateString & "')"
            utilDB.executeNonQuery(strSQl, cmm)

            ' checkAddArticol supplies the single article that receives every new variant of this
            ' run.
            codArticol = frmIndicatoare.checkAddArticol(codCapitol, cmm)

            ' One is subtracted because ROW_NUMBER starts at 1. If getCodMax returns 500, three
            ' new variants get codVarianta 500, 501 and 502, in order of their source codVarianta.
            Dim codVariantaNou As Long = New clsGetCod("Variante", "codVarianta", cmm).getCodMax - 1

            ' Triggers are switched off only around the variant insert and switched back on right
            ' after it.
            Indicatoare.enableDisableTriggereCalculare(False, cmm)

            ' Each new variant copies Denumire, Personalizata, Simbol, Um, codUtilizator and
            ' NumarPuncte from its source variant. Only codArticol and codVarianta are new.
            strSQl = "INSERT INTO Variante" & vbCrLf _
                        & "                      (codArticol, codVarianta, Denumire, Personalizata, Simbol, Um, codUtilizator, NumarPuncte)" & vbCrLf _
                        & "SELECT     " & codArticol & " AS codArticol, ROW_NUMBER() OVER (ORDER BY VarianteSursa.codVarianta) + " & codVariantaNou & " AS codVarianta, VarianteSursa.Denumire, " & vbCrLf _
                        & "VarianteSursa.Personalizata, VarianteSursa.Simbol, VarianteSursa.Um, VarianteSursa.codUtilizator, VarianteSursa.NumarPuncte " & vbCrLf _
                        & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                        & "                      Variante AS VarianteSursa ON tmpCorespondentaVariante.codVariantaSursa = VarianteSursa.codVarianta" & vbCrLf _
                        & "WHERE     (tmpCorespondentaVariante.codVariantaCurent IS NULL)"
            utilDB.executeNonQuery(strSQl, cmm)

            Indicatoare.enableDisableTriggereCalculare(True, cmm)

            ' Fills codVariantaCurent for the still-NULL rows by matching Simbol only against
            ' variants in the new article. Same-symbol variants elsewhere in the database are
            ' therefore not picked up.
            strSQl = "UPDATE    tmpCorespondentaVariante" & vbCrLf _
                   & "SET              codVariantaCurent = VarianteCurent.codVarianta" & vbCrLf _
                   & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                   & "                      Variante AS VarianteSursa ON tmpCorespondentaVariante.codVariantaSursa = VarianteSursa.codVarianta INNER JOIN" & vbCrLf _
                   & "                      Variante AS VarianteCurent ON VarianteSursa.Simbol = VarianteCurent.Simbol" & vbCrLf _
                   & "WHERE     (tmpCorespondentaVariante.codVariantaCurent IS NULL) AND (VarianteCurent.codArticol = " & codArticol & ")"
            utilDB.executeNonQuery(strSQl, cmm)
        End If
    End Sub

#Region "Stergere resurse Varianta"
    ''' <summary>
    ''' Deletes each link of a current variant whose CodMaterial has no grouped row for the paired
    ''' source variant. Pairing rows with a NULL codVariantaCurent never join, so nothing is deleted
    ''' for source-only variants.
    ''' </summary>
    Private Sub deleteLink_Variante_Material(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "DELETE FROM Link_Variante_Material" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Material ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Material.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Material AS Link_Variante_MaterialSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_MaterialSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Material.CodMaterial = Link_Variante_MaterialSursa.CodMaterial" & vbCrLf _
                             & "WHERE     (Link_Variante_MaterialSursa.codVarianta IS NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same rule for Link_Variante_Manopera, compared on codManopera against
    ''' tmpLink_Variante_Manopera.
    ''' </summary>
    Private Sub deleteLink_Variante_Manopera(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "DELETE FROM Link_Variante_Manopera" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Manopera ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Manopera.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Manopera AS Link_Variante_ManoperaSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ManoperaSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Manopera.codManopera = Link_Variante_ManoperaSursa.codManopera" & vbCrLf _
                             & "WHERE     (Link_Variante_ManoperaSursa.codVarianta IS NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same rule for Link_Variante_Utilaj, compared on codUtilaj.
    ''' </summary>
    Private Sub deleteLink_Variante_Utilaj(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "DELETE FROM Link_Variante_Utilaj" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Utilaj ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Utilaj.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Utilaj AS Link_Variante_UtilajSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_UtilajSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Utilaj.codUtilaj = Link_Variante_UtilajSursa.codUtilaj" & vbCrLf _
                             & "WHERE     (Link_Variante_UtilajSursa.codVarianta IS NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same rule for Link_Variante_Transport, compared on codTransport.
    ''' </summary>
    Private Sub deleteLink_Variante_Transport(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "DELETE FROM Link_Variante_Transport" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Transport ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Transport.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Transport AS Link_Variante_TransportSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_TransportSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Transport.codTransport = Link_Variante_TransportSursa.codTransport" & vbCrLf _
                             & "WHERE     (Link_Variante_TransportSursa.codVarianta IS NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same rule for Link_Variante_ListaResurse, compared on codListaResurse only; differing
    ''' filters or names do not cause a delete.
    ''' </summary>
    Private Sub deleteLink_Variante_ListaResurse(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "DELETE FROM Link_Variante_ListaResurse" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_ListaResurse ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_ListaResurse.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_ListaResurse AS Link_Variante_ListaResurseSursa ON " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ListaResurseSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_ListaResurse.codListaResurse = Link_Variante_ListaResurseSursa.codListaResurse" & vbCrLf _
                             & "WHERE     (Link_Variante_ListaResurseSursa.codVarianta IS NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub
#End Region

#Region "Selecteaza resursele care nu mai exista in articolul sursa"
    ''' <summary>
    ''' Uses the same joins and WHERE clause as deleteLink_Variante_Material but counts instead of
    ''' deleting. The two must stay in step for the report to describe what a delete run would do.
    ''' </summary>
    Private Sub selectLink_Variante_Material(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     COUNT(*) AS NumarMateriale" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Material ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Material.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Material AS Link_Variante_MaterialSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_MaterialSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Material.CodMaterial = Link_Variante_MaterialSursa.CodMaterial" & vbCrLf _
                             & "WHERE     (Link_Variante_MaterialSursa.codVarianta IS NULL)"

        ' COUNT(*) without GROUP BY always yields one row, zero when nothing matches, so a number
        ' is always appended.
        Me.raportRezultatSincronizare &= vbCrLf & utilDB.executeScalar(strSql, cmm).ToString & " materiale"
    End Sub

    ''' <summary>
    ''' Counterpart of deleteLink_Variante_Manopera; appends the count followed by manopere.
    ''' </summary>
    Private Sub selectLink_Variante_Manopera(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     COUNT(*) AS NumarManopere" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Manopera ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Manopera.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Manopera AS Link_Variante_ManoperaSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ManoperaSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Manopera.codManopera = Link_Variante_ManoperaSursa.codManopera" & vbCrLf _
                             & "WHERE     (Link_Variante_ManoperaSursa.codVarianta IS NULL)"

        Me.raportRezultatSincronizare &= vbCrLf & utilDB.executeScalar(strSql, cmm).ToString & " manopere"
    End Sub

    ''' <summary>
    ''' Counterpart of deleteLink_Variante_Utilaj; appends the count followed by utilaje.
    ''' </summary>
    Private Sub selectLink_Variante_Utilaj(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     COUNT(*) AS NumarUtilaje" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Utilaj ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Utilaj.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Utilaj AS Link_Variante_UtilajSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_UtilajSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Utilaj.codUtilaj = Link_Variante_UtilajSursa.codUtilaj" & vbCrLf _
                             & "WHERE     (Link_Variante_UtilajSursa.codVarianta IS NULL)"

        Me.raportRezultatSincronizare &= vbCrLf & utilDB.executeScalar(strSql, cmm).ToString & " utilaje"
    End Sub

    ''' <summary>
    ''' Counterpart of deleteLink_Variante_Transport; appends the count followed by transporturi.
    ''' </summary>
    Private Sub selectLink_Variante_Transport(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = " SELECT     COUNT(*) AS NumarTransporturi" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Transport ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Transport.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Transport AS Link_Variante_TransportSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_TransportSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Transport.codTransport = Link_Variante_TransportSursa.codTransport" & vbCrLf _
                             & "WHERE     (Link_Variante_TransportSursa.codVarianta IS NULL)"

        Me.raportRezultatSincronizare &= vbCrLf & utilDB.executeScalar(strSql, cmm).ToString & " transporturi"
    End Sub

    ''' <summary>
    ''' Counterpart of deleteLink_Variante_ListaResurse; appends the count followed by liste.
    ''' </summary>
    Private Sub selectLink_Variante_ListaResurse(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     COUNT(*) AS NumarListe" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_ListaResurse ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_ListaResurse.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_ListaResurse AS Link_Variante_ListaResurseSursa ON " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ListaResurseSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_ListaResurse.codListaResurse = Link_Variante_ListaResurseSursa.codListaResurse" & vbCrLf _
                             & "WHERE     (Link_Variante_ListaResurseSursa.codVarianta IS NULL)"

        Me.raportRezultatSincronizare &= vbCrLf & utilDB.executeScalar(strSql, cmm).ToString & " liste"
    End Sub
#End Region

#Region "Updateare resursele existente"
    ''' <summary>
    ''' Overwrites Cantitate of each current link with the summed source quantity for the same
    ''' CodMaterial in the paired source variant, leaving Pozitie unchanged. If the current variant
    ''' holds the same material twice, both rows get the same sum. Resources present on only one
    ''' side are not touched here.
    ''' </summary>
    Private Sub updateLink_Variante_Material(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "UPDATE    Link_Variante_Material" & vbCrLf _
                             & "SET              Cantitate = Link_Variante_MaterialSursa.Cantitate" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Material ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Material.codVarianta INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Material AS Link_Variante_MaterialSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_MaterialSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Material.CodMaterial = Link_Variante_MaterialSursa.CodMaterial"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same update for Link_Variante_Manopera, joined on codManopera; only Cantitate changes.
    ''' </summary>
    Private Sub updateLink_Variante_Manopera(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "UPDATE    Link_Variante_Manopera" & vbCrLf _
                             & "SET              Cantitate = Link_Variante_ManoperaSursa.Cantitate" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Manopera ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Manopera.codVarianta INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Manopera AS Link_Variante_ManoperaSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ManoperaSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Manopera.codManopera = Link_Variante_ManoperaSursa.codManopera"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same update for Link_Variante_Utilaj, joined on codUtilaj; only Cantitate changes.
    ''' </summary>
    Private Sub updateLink_Variante_Utilaj(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "UPDATE    Link_Variante_Utilaj" & vbCrLf _
                             & "SET              Cantitate = Link_Variante_UtilajSursa.Cantitate" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Utilaj ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Utilaj.codVarianta INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Utilaj AS Link_Variante_UtilajSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_UtilajSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Utilaj.codUtilaj = Link_Variante_UtilajSursa.codUtilaj"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same update for Link_Variante_Transport, joined on codTransport; only Cantitate changes.
    ''' </summary>
    Private Sub updateLink_Variante_Transport(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = " UPDATE    Link_Variante_Transport" & vbCrLf _
                             & "SET              Cantitate = Link_Variante_TransportSursa.Cantitate" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_Transport ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Transport.codVarianta INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Transport AS Link_Variante_TransportSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_TransportSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_Transport.codTransport = Link_Variante_TransportSursa.codTransport"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same update for Link_Variante_ListaResurse, joined on codListaResurse. Only Cantitate
    ''' changes; DenumireLista and the filter columns keep their current values.
    ''' </summary>
    Private Sub updateLink_Variante_ListaResurse(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "UPDATE    Link_Variante_ListaResurse" & vbCrLf _
                             & "SET              Cantitate = Link_Variante_ListaResurseSursa.Cantitate" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Link_Variante_ListaResurse ON tmpCorespondentaVariante.codVariantaCurent = Link_Variante_ListaResurse.codVarianta INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_ListaResurse AS Link_Variante_ListaResurseSursa ON " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ListaResurseSursa.codVarianta AND " & vbCrLf _
                             & "                      Link_Variante_ListaResurse.codListaResurse = Link_Variante_ListaResurseSursa.codListaResurse"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub
#End Region

#Region "Inserare resurse inexistente"
    ''' <summary>
    ''' Inserts grouped source rows whose CodMaterial is missing from the paired current variant,
    ''' with the source Cantitate and Pozitie. The IS NOT NULL test skips source-only variants still
    ''' without a current variant, which would otherwise produce rows with a NULL codVarianta.
    ''' </summary>
    Private Sub insertLink_Variante_Material(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "INSERT INTO Link_Variante_Material" & vbCrLf _
                             & "                      (Cantitate, CodMaterial, codVarianta, Pozitie)" & vbCrLf _
                             & "SELECT     Link_Variante_MaterialSursa.Cantitate, Link_Variante_MaterialSursa.CodMaterial, tmpCorespondentaVariante.codVariantaCurent, " & vbCrLf _
                             & "                      Link_Variante_MaterialSursa.Pozitie" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Material AS Link_Variante_MaterialSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_MaterialSursa.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      Link_Variante_Material AS Link_Variante_Material_1 ON Link_Variante_MaterialSursa.CodMaterial = Link_Variante_Material_1.CodMaterial AND " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Material_1.codVarianta" & vbCrLf _
                             & "WHERE     (Link_Variante_Material_1.codVarianta IS NULL) AND (tmpCorespondentaVariante.codVariantaCurent IS NOT NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same insert for Link_Variante_Manopera, matched on codManopera, with the same skip of
    ''' unpaired source variants.
    ''' </summary>
    Private Sub insertLink_Variante_Manopera(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "INSERT INTO Link_Variante_Manopera" & vbCrLf _
                             & "                      (Cantitate, codManopera, codVarianta, Pozitie)" & vbCrLf _
                             & "SELECT     Link_Variante_ManoperaSursa.Cantitate, Link_Variante_ManoperaSursa.codManopera, tmpCorespondentaVariante.codVariantaCurent, " & vbCrLf _
                             & "                      Link_Variante_ManoperaSursa.Pozitie" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Manopera AS Link_Variante_ManoperaSursa ON " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ManoperaSursa.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      Link_Variante_Manopera AS Link_Variante_Manopera_1 ON Link_Variante_ManoperaSursa.codManopera = Link_Variante_Manopera_1.codManopera AND " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Manopera_1.codVarianta" & vbCrLf _
                             & "WHERE     (Link_Variante_Manopera_1.codVarianta IS NULL) AND (tmpCorespondentaVariante.codVariantaCurent IS NOT NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same insert for Link_Variante_Utilaj, matched on codUtilaj, with the same skip of unpaired
    ''' source variants.
    ''' </summary>
    Private Sub insertLink_Variante_Utilaj(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "INSERT INTO Link_Variante_Utilaj" & vbCrLf _
                             & "                      (Cantitate, codUtilaj, codVarianta, Pozitie)" & vbCrLf _
                             & "SELECT     Link_Variante_UtilajSursa.Cantitate, Link_Variante_UtilajSursa.codUtilaj, tmpCorespondentaVariante.codVariantaCurent, Link_Variante_UtilajSursa.Pozitie" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Utilaj AS Link_Variante_UtilajSursa ON tmpCorespondentaVariante.codVariantaSursa = Link_Variante_UtilajSursa.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      Link_Variante_Utilaj AS Link_Variante_Utilaj_1 ON Link_Variante_UtilajSursa.codUtilaj = Link_Variante_Utilaj_1.codUtilaj AND tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Utilaj_1.codVarianta" & vbCrLf _
                             & "WHERE     (Link_Variante_Utilaj_1.codVarianta IS NULL) AND (tmpCorespondentaVariante.codVariantaCurent IS NOT NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same insert for Link_Variante_Transport, matched on codTransport, with the same skip of
    ''' unpaired source variants.
    ''' </summary>
    Private Sub insertLink_Variante_Transport(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "INSERT INTO Link_Variante_Transport" & vbCrLf _
                             & "                      (Cantitate, codTransport, codVarianta, Pozitie)" & vbCrLf _
                             & "SELECT     Link_Variante_TransportSursa.Cantitate, Link_Variante_TransportSursa.codTransport, tmpCorespondentaVariante.codVariantaCurent, " & vbCrLf _
                             & "                      Link_Variante_TransportSursa.Pozitie" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_Transport AS Link_Variante_TransportSursa ON " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaSursa = Link_Variante_TransportSursa.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      Link_Variante_Transport AS Link_Variante_Transport_1 ON Link_Variante_TransportSursa.codTransport = Link_Variante_Transport_1.codTransport AND " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaCurent = Link_Variante_Transport_1.codVarianta" & vbCrLf _
                             & "WHERE     (Link_Variante_Transport_1.codVarianta IS NULL) AND (tmpCorespondentaVariante.codVariantaCurent IS NOT NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub

    ''' <summary>
    ''' Same insert for Link_Variante_ListaResurse, matched on codListaResurse. It also copies the
    ''' MIN-reduced DenumireLista, FiltruResurse, FiltruUM, Pozitie and PozitieImplicit from the
    ''' grouped table.
    ''' </summary>
    Private Sub insertLink_Variante_ListaResurse(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "INSERT INTO Link_Variante_ListaResurse" & vbCrLf _
                             & "                      (Cantitate, codListaResurse, codVarianta, DenumireLista, FiltruResurse, FiltruUM, Pozitie, PozitieImplicit)" & vbCrLf _
                             & "SELECT     Link_Variante_ListaResurseSursa.Cantitate, Link_Variante_ListaResurseSursa.codListaResurse, tmpCorespondentaVariante.codVariantaCurent, " & vbCrLf _
                             & "                      Link_Variante_ListaResurseSursa.DenumireLista, Link_Variante_ListaResurseSursa.FiltruResurse, Link_Variante_ListaResurseSursa.FiltruUM, " & vbCrLf _
                             & "                      Link_Variante_ListaResurseSursa.Pozitie, Link_Variante_ListaResurseSursa.PozitieImplicit" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      tmpLink_Variante_ListaResurse AS Link_Variante_ListaResurseSursa ON " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaSursa = Link_Variante_ListaResurseSursa.codVarianta LEFT OUTER JOIN" & vbCrLf _
                             & "                      Link_Variante_ListaResurse AS Link_Variante_ListaResurse_1 ON " & vbCrLf _
                             & "                      Link_Variante_ListaResurseSursa.codListaResurse = Link_Variante_ListaResurse_1.codListaResurse AND " & vbCrLf _
                             & "                      tmpCorespondentaVariante.codVariantaCurent = Link_Variante_ListaResurse_1.codVarianta" & vbCrLf _
                             & "WHERE     (Link_Variante_ListaResurse_1.codVarianta IS NULL) AND (tmpCorespondentaVariante.codVariantaCurent IS NOT NULL)"

        utilDB.executeNonQuery(strSql, cmm)
    End Sub
#End Region

#Region "Fill dt care afiseaza resursele care exista doar in unul din indicatoare"
    ''' <summary>
    ''' Appends the Simbol of each variant that exists only in the current indicator, after a header
    ''' that is written even when no symbols follow.
    ''' </summary>
    Private Sub filldtCurente(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     Variante.Simbol" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Variante ON tmpCorespondentaVariante.codVariantaCurent = Variante.codVarianta WHERE tmpCorespondentaVariante.codVariantaSursa IS NULL"

        cmm.CommandText = strSql

        ' The adapter takes cmm as its select command, so the query runs on the already open
        ' connection inside the transaction.
        Dim da As New SqlClient.SqlDataAdapter(cmm)
        Dim dtCurente As New DataTable
        da.Fill(dtCurente)

        Me.raportRezultatSincronizare &= vbCrLf & "Urmatoarele norme nu exista in articolul sursa:"
        ' Select with no filter returns every row of the table.
        For Each dtr As DataRow In dtCurente.Select
            Me.raportRezultatSincronizare &= vbCrLf & dtr("Simbol").ToString
        Next
    End Sub

    ''' <summary>
    ''' Appends the Simbol of each source variant that still has no current variant. When
    ''' aducereVarianteNoi ran and paired them all, only the header is written.
    ''' </summary>
    Private Sub filldtSursa(ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "SELECT     Variante.Simbol" & vbCrLf _
                             & "FROM         tmpCorespondentaVariante INNER JOIN" & vbCrLf _
                             & "                      Variante ON tmpCorespondentaVariante.codVariantaSursa = Variante.codVarianta WHERE tmpCorespondentaVariante.codVariantaCurent IS NULL"

        ' CommandText is set directly because the adapter runs whatever text the shared command
        ' holds at Fill time.
        cmm.CommandText = strSql

        Dim dtsursa As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(cmm)
        da.Fill(dtsursa)

        Me.raportRezultatSincronizare &= vbCrLf & "Urmatoarele norme exista doar in articolul sursa:"
        For Each dtr As DataRow In dtsursa.Select
            Me.raportRezultatSincronizare &= vbCrLf & dtr("Simbol").ToString
        Next
    End Sub
#End Region

#Region "Stergere tabele temporare"
    ''' <summary>
    ''' Drops all six working tables, leaving their names free for the next run. It is reached only
    ''' on the success path; on failure the rollback removes them instead.
    ''' </summary>
    Private Sub stergereTabeleTemporare(ByRef cmm As SqlClient.SqlCommand)
        stergereTabelTemporarCorespondenta(cmm)

        stergereLink_Variante_Material(cmm)
        stergereLink_Variante_Manopera(cmm)
        stergereLink_Variante_Utilaj(cmm)
        stergereLink_Variante_Transport(cmm)
        stergereLink_Variante_ListaResurse(cmm)
    End Sub

    Private Sub stergereTabelTemporarCorespondenta(ByRef cmm As SqlClient.SqlCommand)
        ' The pairing table is dropped first; the grouped link tables do not depend on it once
        ' created.
        stergereTabel("tmpCorespondentaVariante", cmm)
    End Sub

    Private Sub stergereLink_Variante_Material(ByRef cmm As SqlClient.SqlCommand)
        stergereTabel("tmpLink_Variante_Material", cmm)
    End Sub

    Private Sub stergereLink_Variante_Manopera(ByRef cmm As SqlClient.SqlCommand)
        stergereTabel("tmpLink_Variante_Manopera", cmm)
    End Sub

    Private Sub stergereLink_Variante_Utilaj(ByRef cmm As SqlClient.SqlCommand)
        stergereTabel("tmpLink_Variante_Utilaj", cmm)
    End Sub

    Private Sub stergereLink_Variante_Transport(ByRef cmm As SqlClient.SqlCommand)
        stergereTabel("tmpLink_Variante_Transport", cmm)
    End Sub

    Private Sub stergereLink_Variante_ListaResurse(ByRef cmm As SqlClient.SqlCommand)
        stergereTabel("tmpLink_Variante_ListaResurse", cmm)
    End Sub

    ''' <summary>
    ''' Each caller passes one of the fixed names created by the SELECT INTO statements, so the two
    ''' sets of names must stay in step.
    ''' </summary>
    Private Sub stergereTabel(ByVal numeTabel As String, ByRef cmm As SqlClient.SqlCommand)
        Dim strSql As String = "DROP TABLE " & numeTabel

        utilDB.executeNonQuery(strSql, cmm)
    End Sub
#End Region
End Class
