' Keeps per-chapter norm counts and per-variant estimated values up to date in the SQL Server
' database. The shared count routine builds a grouped count into a scratch table, copies it onto
' Capitole and drops the table, either in its own transaction or inside a caller's. The estimate
' runs on a BackgroundWorker: the public entry point picks the price mode and packs the arguments,
' and the worker builds one large SELECT INTO query, copies its totals onto Variante and drops the
' scratch table while reporting progress to a shared progress form. The completion handler hides
' that form, shows any error and raises CalculareTerminata.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On

Imports GarneTo.Utilitare
Imports System.Data.SqlClient

''' <summary>
''' Instances own the background worker and progress form used for the estimate; the norm counting
''' and price-mode members are Shared and need no instance.
''' </summary>
Public Class Indicatoare

#Region "Calcul numar norme capitole"

    ''' <summary>
    ''' Overload that owns the whole unit of work: it opens a new connection, runs the command-based
    ''' overload inside one transaction and commits, so either every count update lands or none
    ''' does.
    ''' </summary>
    Public Shared Sub calculeazaNumarNormeCapitol(Optional ByVal coduriIndicatoare As String = "", Optional ByVal coduriCapitole As String = "", Optional ByVal coduriArticole As String = "")
        Dim cmm As New SqlCommand
        cmm.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        ' Reuses the connection's timeout in seconds as the command timeout, so each statement of
        ' the count gets the same limit as opening the connection.
        cmm.CommandTimeout = cmm.Connection.ConnectionTimeout

        Try
            cmm.Connection.Open()
            ' BeginTransaction needs the connection opened on the line above, and the command must
            ' carry the transaction because SqlClient rejects commands on a connection with a
            ' pending local transaction otherwise.
            cmm.Transaction = cmm.Connection.BeginTransaction

            calculeazaNumarNormeCapitol(cmm, coduriIndicatoare, coduriCapitole, coduriArticole)

            cmm.Transaction.Commit()

        Finally
            Try
                ' After a successful Commit the transaction is finished and Rollback throws, which
                ' the empty Catch absorbs; when anything failed before Commit this undoes the
                ' partial work, and the original exception still propagates after the Finally
                ' block. If Open itself failed, Transaction is Nothing and that error is absorbed
                ' too.
                cmm.Transaction.Rollback()
            Catch
            End Try
            Try
                ' Closing runs whether the count succeeded or not; a failure to close is ignored
                ' so it cannot replace an earlier exception.
                cmm.Connection.Close()
            Catch
            End Try

        End Try
    End Sub

    ''' <summary>
    ''' Runs three statements on the caller's command, so its connection must be open and any
    ''' transaction already set on it. Each code argument is a comma-separated list spliced into an
    ''' IN clause as is, for example "3,7"; an empty or Nothing string means no filter at that
    ''' level. With all three empty, every chapter is recounted.
    ''' </summary>
    Public Shared Sub calculeazaNumarNormeCapitol(ByVal cmm As SqlCommand, Optional ByVal coduriIndicatoare As String = "", Optional ByVal coduriCapitole As String = "", Optional ByVal coduriArticole As String = "")

        Dim sql As String

        ' UNION ALL counts simple variants and composite norms together, so a chapter's total is
        ' the sum of both tables. Chapters with no norms produce no row here and are set to 0 at
        ' the update below.
        sql = "SELECT     Articole.codCapitol, COUNT(qNorme.codNorma) AS numarNorme" & vbCrLf & "INTO            tmpNumarNorme" & vbCrLf & _
                    "FROM         Articole INNER JOIN" & vbCrLf & _
                    "                          (SELECT     codArticol, codVarianta AS codNorma" & vbCrLf & "                            FROM          Variante" & vbCrLf & "                            UNION ALL" & vbCrLf & _
                            "                            SELECT     codArticol, codNormaCompusa AS codNorma" & vbCrLf & "                            FROM         NormaCompusa) AS qNorme ON Articole.codArticol = qNorme.codArticol INNER JOIN" & vbCrLf & _
                    "                      Capitole ON Articole.codCapitol = Capitole.codCapitol" & vbCrLf

        ' These filters narrow which chapters get a row in tmpNumarNorme; the same filters are
        ' repeated on the update so that chapters outside the selection keep their current count
        ' instead of being reset by the left join.
        If Not String.IsNullOrEmpty(coduriIndicatoare) Then
            utilDB.addConditieLaSql(sql, "Capitole.codIndicator IN (" & coduriIndicatoare & ")")
        End If

        If Not String.IsNullOrEmpty(coduriCapitole) Then
            utilDB.addConditieLaSql(sql, "Capitole.codCapitol IN (" & coduriCapitole & ")")
        End If

        If Not String.IsNullOrEmpty(coduriArticole) Then
            utilDB.addConditieLaSql(sql, "Articole.codArticol IN (" & coduriArticole & ")")
        End If

        ' The grouping is appended after the optional conditions so that they land before GROUP
        ' BY.
        sql = sql & "GROUP BY Articole.codCapitol"

        ' SELECT INTO creates tmpNumarNorme, so no table with that name may exist when this runs;
        ' the DROP at the end of this method restores that state for the next call.
        utilDB.executeNonQuery(sql, cmm)

        ' The join on codCapitol matches at most one row per chapter because tmpNumarNorme was
        ' grouped by chapter. Example: a chapter whose articles hold two variants and one
        ' composite norm has a row of 3 and is set to 3.
        sql = "UPDATE    Capitole" & vbCrLf & "SET              numarNorme = ISNULL(tmpNumarNorme.numarNorme, 0)" & vbCrLf & _
                    "FROM         Capitole LEFT OUTER JOIN" & vbCrLf & "                      tmpNumarNorme ON tmpNumarNorme.codCapitol = Capitole.codCapitol" & vbCrLf

        If Not String.IsNullOrEmpty(coduriIndicatoare) Then
            utilDB.addConditieLaSql(sql, "Capitole.codIndicator IN (" & coduriIndicatoare & ")")
        End If

        If Not String.IsNullOrEmpty(coduriCapitole) Then
            utilDB.addConditieLaSql(sql, "Capitole.codCapitol IN (" & coduriCapitole & ")")
        End If

        If Not String.IsNullOrEmpty(coduriArticole) Then
            ' Capitole has no article column, so an article filter becomes the set of chapters
            ' containing any of the listed articles.
            utilDB.addConditieLaSql(sql, "Capitole.codCapitol IN (SELECT codCapitol FROM Articole WHERE codArticol IN (" & coduriArticole & "))")
        End If

        utilDB.executeNonQuery(sql, cmm)

        ' Dropped on the same command, so inside a transaction the creation, the update and the
        ' drop commit or roll back together.
        sql = "DROP TABLE tmpNumarNorme"

        utilDB.executeNonQuery(sql, cmm)
    End Sub

    ''' <summary>
    ''' Switches the three triggers on each of Variante and NormaCompusa, the two tables the count
    ''' reads, all through the caller's command and therefore its connection and transaction. The
    ''' same flag goes to all six in a fixed order; if one call throws, the triggers after it keep
    ''' their previous state.
    ''' </summary>
    Public Shared Sub enableDisableTriggereCalculare(ByVal enable As Boolean, ByRef cmm As SqlCommand)
        utilDB.enableDisableTrigger(enable, "AdaugatVarianta", "Variante", cmm)
        utilDB.enableDisableTrigger(enable, "ModificatVarianta", "Variante", cmm)
        utilDB.enableDisableTrigger(enable, "StersVarianta", "Variante", cmm)
        utilDB.enableDisableTrigger(enable, "AdaugatNormaCompusa", "NormaCompusa", cmm)
        utilDB.enableDisableTrigger(enable, "ModificatNormaCompusa", "NormaCompusa", cmm)
        utilDB.enableDisableTrigger(enable, "StersNormaCompusa", "NormaCompusa", cmm)
    End Sub

#End Region

#Region "Variabile private"
    'valori necesare pentru calculul valorii estimate a normelor
    Private WithEvents bgw As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Field initializers run in declaration order, so bgw already exists when the progress form
    ''' receives it; this single form instance is shown and hidden by every run and never recreated
    ''' here.
    ''' </summary>
    Private frmprb As New frmProgres(bgw, False)

    ''' <summary>
    ''' Carries the three inputs of a run into the worker thread, since RunWorkerAsync accepts a
    ''' single object argument.
    ''' </summary>
    Private Class parametriCalculVariante
        Public tipCalculPret As enum_tipCalculPret
        Public coduriVariante As String
        Public doarVarianteNecalculate As Boolean

    End Class

    ''' <summary>
    ''' Raised from the completion handler after every run, whether it updated values, did nothing
    ''' because no query was built, or ended with an error.
    ''' </summary>
    Public Event CalculareTerminata()
#End Region

#Region "Calcul valoare estimata norme"

    ''' <summary>
    ''' Starts the estimate without blocking the caller: the price mode is resolved and the progress
    ''' form shown on the calling thread, then the database work runs on the worker. One run at a
    ''' time per instance; coduriVariante is a comma-separated list used in an IN clause, and an
    ''' empty value selects every variant.
    ''' </summary>
    Public Sub CalculareValoareEstimataNorme(ByVal coduriVariante As String, ByVal doarVarianteNecalculate As Boolean, ByVal arataFereastraTipCalculPret As Boolean)
        ' Must be True before the worker calls ReportProgress, which otherwise throws
        ' InvalidOperationException; setting it on each call also covers the first run.
        bgw.WorkerReportsProgress = True

        ' IsBusy is checked before the dialog and the form, so a request made during a run only
        ' shows the error message and changes nothing.
        If Not bgw.IsBusy Then
            Dim x As enum_tipCalculPret

            If arataFereastraTipCalculPret Then
                ' When the dialog gives an empty result this is -1; the run still starts, but
                ' getSqlsPrincipal returns an empty string for it, the worker touches no data and
                ' the form is hidden at completion.
                x = getTipCalculPret()
            Else
                ' Without the dialog the mode stored in Versiune is used, falling back to Actual
                ' as the property getter does.
                x = tipCalculPretBD
            End If

            frmprb.Show()
            frmprb.BringToFront()

            Dim param As New parametriCalculVariante
            With param
                .coduriVariante = coduriVariante
                .tipCalculPret = x
                .doarVarianteNecalculate = doarVarianteNecalculate
            End With

            ' The parameter object is read back from e.Argument in the DoWork handler, which runs
            ' on a thread-pool thread.
            bgw.RunWorkerAsync(param)
        Else
            MessageBox.Show("Deja este in executie un proces de recalculare. Asteptati terminarea procesului curent", _
                            "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Does the whole estimate on the worker thread in one transaction: build the query, create XXX
    ''' from it, copy Valoare onto Variante, drop XXX. Progress steps are fixed percentages (1, 50,
    ''' 90, 99, 100) rather than measured work. Exceptions are not caught here; they leave the
    ''' worker and arrive in RunWorkerCompleted as e.Error. Returns False when no query was built.
    ''' </summary>
    Private Shared Function CalculareValoareEstimataArticole(ByVal bgw As System.ComponentModel.BackgroundWorker, _
                                                             ByVal e As System.ComponentModel.DoWorkEventArgs) As Boolean

        ' DirectCast matches exactly because the only RunWorkerAsync call passes a
        ' parametriCalculVariante.
        Dim param As parametriCalculVariante = DirectCast(e.Argument, parametriCalculVariante)

        ' The query is built before any connection opens; in Actual mode building it already reads
        ' the reference price index from the database.
        bgw.ReportProgress(1, "Citire interogare")
        Dim sql As String = getSqlsPrincipal(param.tipCalculPret, param.coduriVariante, param.doarVarianteNecalculate)

        ' An empty query comes only from a price mode outside the four named ones, such as -1, and
        ' then nothing is opened or changed.
        If Not String.IsNullOrEmpty(sql) Then
            Dim cmm As SqlCommand
            Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
            cmm = conn.CreateCommand
            conn.Open()
            ' Open and BeginTransaction sit outside the Try, so a failure there goes straight to
            ' e.Error without reaching the rollback code.
            cmm.Transaction = conn.BeginTransaction
            ' Each of the three statements may run up to 600 seconds; the SELECT INTO aggregates
            ' every price and link table of the selection in one statement.
            cmm.CommandTimeout = 600

            Try
                bgw.ReportProgress(50, "Creare tabel temporar")
                ' SELECT INTO creates XXX with one row per variant, so no table named XXX may
                ' exist yet; running it inside the transaction means a later failure rolls its
                ' creation back too.
                utilDB.executeNonQuery(sql, cmm)

                ' The inner join updates only variants that received a total; variants with no
                ' priced resource keep whatever ValoareEstimata they had.
                sql = "UPDATE    Variante" & vbCrLf & "SET              ValoareEstimata = XXX.Valoare" & vbCrLf & _
                                        "FROM         XXX INNER JOIN" & vbCrLf & _
                                        "                      Variante ON XXX.codVarianta = Variante.codVarianta"
                bgw.ReportProgress(90, "Actualizare valoare")
                utilDB.executeNonQuery(sql, cmm)

                ' Dropped inside the transaction before Commit, so success leaves no XXX behind
                ' and a rollback removes it as well.
                sql = "DROP TABLE XXX"
                bgw.ReportProgress(99, "Stergere tabel temporar")
                utilDB.executeNonQuery(sql, cmm)

                cmm.Transaction.Commit()
            Finally
                Try
                    ' After Commit this Rollback throws and is ignored; on any earlier failure it
                    ' undoes the created table and the update before the exception continues out
                    ' of the worker.
                    cmm.Transaction.Rollback()
                Catch
                End Try
                Try
                    cmm.Connection.Close()
                Catch
                End Try
            End Try

            ' Reached only when the Finally block completes without an exception; on failure the
            ' bar stays at the last step reported.
            bgw.ReportProgress(100, "Terminat")

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Shows a single-choice dialog with the four modes, preselecting the one stored in Versiune,
    ''' and stores a new choice back there. Returns -1 cast to the enum when the dialog yields an
    ''' empty string, a value outside the four named members that callers have to accept.
    ''' </summary>
    Private Shared Function getTipCalculPret() As enum_tipCalculPret
        Dim listaOptiuni As New List(Of String)
        listaOptiuni.Add("Maxim")
        listaOptiuni.Add("Mediu")
        listaOptiuni.Add("Minim")
        listaOptiuni.Add("Actual")
        Dim indexSel As Integer

        ' The indexes follow the order in which the options were added above, so reordering the
        ' list means changing this mapping too; a stored value outside the four modes preselects
        ' Actual.
        Select Case tipCalculPretBD
            Case enum_tipCalculPret.Maxim
                indexSel = 0
            Case enum_tipCalculPret.Mediu
                indexSel = 1
            Case enum_tipCalculPret.Minim
                indexSel = 2
            Case enum_tipCalculPret.Actual
                indexSel = 3
            Case Else
                indexSel = 3
        End Select

        ' RezultatReturn(0) is taken as the single chosen label and compared with the same labels
        ' below.
        Dim rez As String = MessageBoxMultipleOptions.Show("Alegeti tipul de calcul", "Calcul valoare estimata", listaOptiuni, indexSel, False, False).RezultatReturn(0)

        Dim enumRez As enum_tipCalculPret
        ' Under Option Compare Text the match ignores case, so "maxim" also selects Maxim; any
        ' other non-empty text throws.
        Select Case rez
            Case "Maxim"
                enumRez = enum_tipCalculPret.Maxim
            Case "Mediu"
                enumRez = enum_tipCalculPret.Mediu
            Case "Minim"
                enumRez = enum_tipCalculPret.Minim
            Case "Actual"
                enumRez = enum_tipCalculPret.Actual
            Case String.Empty
                enumRez = CType(-1, enum_tipCalculPret)
            Case Else
                Throw New Exception("neprevazut: " & rez)
        End Select

        ' -1 is never written, so an empty choice leaves the stored mode unchanged.
        If enumRez <> CType(-1, enum_tipCalculPret) Then
            tipCalculPretBD = enumRez
        End If

        Return enumRez
    End Function

    ''' <summary>
    ''' Stored as an integer in the TipCalculValoareEstimata column of Versiune; each Get and Set
    ''' goes to the database, and nothing is cached here.
    ''' </summary>
    Public Shared Property tipCalculPretBD() As enum_tipCalculPret
        Get

            ' Only InvalidCastException is caught: a stored value that cannot be converted to the
            ' enum yields Actual, while connection or query errors still propagate. A convertible
            ' integer outside the enum's members is returned as is.
            Try
                Return CType(utilDB.executeScalar("SELECT     TipCalculValoareEstimata FROM         Versiune"), enum_tipCalculPret)
            Catch ex As InvalidCastException

            End Try

            Return enum_tipCalculPret.Actual
        End Get
        Set(value As enum_tipCalculPret)
            ' The enum's numeric value is written; the statement has no WHERE, so every row of
            ' Versiune receives it.
            utilDB.executeNonQuery("UPDATE    Versiune SET              TipCalculValoareEstimata = " & CType(value, Integer))
        End Set
    End Property


    ''' <summary>
    ''' Builds one SELECT INTO statement that fills XXX with codVarianta and a summed Valoare per
    ''' variant, or returns an empty string for any mode other than the four named ones. Both
    ''' branches share a shape: a UNION ALL of eight parts, four for resources linked to a variant
    ''' directly and four for resources reached through resource lists, wrapped as PreturiNorme and
    ''' grouped by variant.
    ''' </summary>
    Private Shared Function getSqlsPrincipal(ByVal x As enum_tipCalculPret, ByVal coduriVariante As String, ByVal doarVarianteNecalculate As Boolean) As String
        Dim sql As String

        Select Case x
            Case enum_tipCalculPret.Maxim, enum_tipCalculPret.Mediu, enum_tipCalculPret.Minim

                ' A directly linked resource is grouped by variant and resource, so it contributes
                ' AVG(quantity) times the aggregate named by Optim.getNumeFunctie over all its
                ' price rows. Resources in a list are first valued per resource the same way, then
                ' averaged per list: a list whose two materials are valued 10 and 30 adds 20 to
                ' the variant, not 40. Resources without a price row drop out through the inner
                ' joins.
                sql = "SELECT     PreturiNorme.codVarianta, SUM(Valoare) AS Valoare" & vbCrLf & _
                                    "INTO XXX" & vbCrLf & _
                    "FROM         (SELECT     Link_Variante_Material.codVarianta, AVG(Link_Variante_Material.Cantitate) * " & Optim.getNumeFunctie(x) & "(PretMaterialTehnologic.Pret) AS Valoare" & vbCrLf & _
                    "                       FROM          Link_Variante_Material INNER JOIN" & vbCrLf & _
                    "                                              PretMaterialTehnologic ON Link_Variante_Material.CodMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
                    "                       GROUP BY Link_Variante_Material.codVarianta, Link_Variante_Material.CodMaterial" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     Link_Variante_Manopera.codVarianta, AVG(Link_Variante_Manopera.Cantitate) * " & Optim.getNumeFunctie(x) & "(PretManopera.Pret) AS Valoare" & vbCrLf & _
                    "                       FROM         PretManopera INNER JOIN" & vbCrLf & _
                    "                                             Link_Variante_Manopera ON PretManopera.codManopera = Link_Variante_Manopera.codManopera" & vbCrLf & _
                    "                       GROUP BY Link_Variante_Manopera.codVarianta, Link_Variante_Manopera.codManopera" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     Link_Variante_Utilaj.codVarianta, AVG(Link_Variante_Utilaj.Cantitate) * " & Optim.getNumeFunctie(x) & "(PretUtilaj.Pret) AS Valoare" & vbCrLf & _
                    "                       FROM         PretUtilaj INNER JOIN" & vbCrLf & _
                    "                                             Link_Variante_Utilaj ON PretUtilaj.codUtilaj = Link_Variante_Utilaj.codUtilaj" & vbCrLf & _
                    "                       GROUP BY Link_Variante_Utilaj.codVarianta, Link_Variante_Utilaj.codUtilaj" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     Link_Variante_Transport.codVarianta, AVG(Link_Variante_Transport.Cantitate) * " & Optim.getNumeFunctie(x) & "(PretTransport.Pret) AS Valoare" & vbCrLf & _
                    "                       FROM         PretTransport INNER JOIN" & vbCrLf & _
                    "                                             Link_Variante_Transport ON PretTransport.codTransport = Link_Variante_Transport.codTransport" & vbCrLf & _
                    "                       GROUP BY Link_Variante_Transport.codVarianta, Link_Variante_Transport.codTransport" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse.codVarianta, Link_ListaResurse_Material.codListaResurse, AVG(Link_Variante_ListaResurse.Cantitate) " & vbCrLf & _
                    "                                                                     * " & Optim.getNumeFunctie(x) & "(PretMaterialTehnologic_2.Pret) AS Valoare" & vbCrLf & _
                    "                                              FROM          Link_Variante_ListaResurse INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Material ON Link_Variante_ListaResurse.codListaResurse = Link_ListaResurse_Material.codListaResurse INNER JOIN" & vbCrLf & _
                    "                                                                     PretMaterialTehnologic AS PretMaterialTehnologic_2 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Material.codMaterial = PretMaterialTehnologic_2.codMaterial" & vbCrLf & _
                    "                                              GROUP BY Link_Variante_ListaResurse.codVarianta, Link_ListaResurse_Material.codListaResurse, Link_ListaResurse_Material.codMaterial) AS MedieMaterialeLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse_3.codVarianta, Link_ListaResurse_Manopera.codListaResurse, AVG(Link_Variante_ListaResurse_3.Cantitate) " & vbCrLf & _
                    "                                                                     * " & Optim.getNumeFunctie(x) & "(PretManopera_2.Pret) AS Valoare" & vbCrLf & _
                    "                                              FROM          PretManopera AS PretManopera_2 INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Manopera ON PretManopera_2.codManopera = Link_ListaResurse_Manopera.codManopera INNER JOIN" & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse AS Link_Variante_ListaResurse_3 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Manopera.codListaResurse = Link_Variante_ListaResurse_3.codListaResurse" & vbCrLf & _
                    "                                              GROUP BY Link_Variante_ListaResurse_3.codVarianta, Link_ListaResurse_Manopera.codListaResurse, Link_ListaResurse_Manopera.codManopera) AS MedieManopereLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse_2.codVarianta, Link_ListaResurse_Utilaj.codListaResurse, AVG(Link_Variante_ListaResurse_2.Cantitate) " & vbCrLf & _
                    "                                                                     * " & Optim.getNumeFunctie(x) & "(PretUtilaj_2.Pret) AS Valoare" & vbCrLf & _
                    "                                              FROM          PretUtilaj AS PretUtilaj_2 INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Utilaj ON PretUtilaj_2.codUtilaj = Link_ListaResurse_Utilaj.codUtilaj INNER JOIN" & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse AS Link_Variante_ListaResurse_2 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Utilaj.codListaResurse = Link_Variante_ListaResurse_2.codListaResurse" & vbCrLf & _
                    "                                              GROUP BY Link_Variante_ListaResurse_2.codVarianta, Link_ListaResurse_Utilaj.codListaResurse, Link_ListaResurse_Utilaj.codUtilaj) AS MedieUtilajeLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse_1.codVarianta, Link_ListaResurse_Transport.codListaResurse, AVG(Link_Variante_ListaResurse_1.Cantitate) " & vbCrLf & _
                    "                                                                     * " & Optim.getNumeFunctie(x) & "(PretTransport_2.Pret) AS Valoare" & vbCrLf & _
                    "                                              FROM          PretTransport AS PretTransport_2 INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Transport ON PretTransport_2.codTransport = Link_ListaResurse_Transport.codTransport INNER JOIN" & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse AS Link_Variante_ListaResurse_1 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Transport.codListaResurse = Link_Variante_ListaResurse_1.codListaResurse" & vbCrLf & _
                    "                                              GROUP BY Link_Variante_ListaResurse_1.codVarianta, Link_ListaResurse_Transport.codListaResurse, Link_ListaResurse_Transport.codTransport) AS MedieTransporturiLista" & vbCrLf & _
                     "                       GROUP BY codVarianta, codListaResurse) AS PreturiNorme" & vbCrLf & _
                     adaugariComune(coduriVariante, doarVarianteNecalculate) & _
                    "GROUP BY PreturiNorme.codVarianta"

            Case enum_tipCalculPret.Actual
                ' Only price rows whose IndexPretReferinta equals this value take part in the
                ' Actual totals; the integer is spliced into the text of each part.
                Dim prefixPretRefActual As Integer = Optim.getIntegerValue(utilDB.executeScalar("SELECT PrefixPretRef FROM Versiune"))

                ' No per-resource grouping here: each link row times each matching price row is
                ' one term, so a direct part adds quantity times price per row. In list parts all
                ' terms of a list are averaged together; a list with terms 10, 20 and 60 adds 30
                ' to its variant. The outer SUM then adds all parts per variant.
                sql = "SELECT     PreturiNorme.codVarianta, SUM(Valoare) AS Valoare" & vbCrLf & _
                        "INTO            XXX" & vbCrLf & _
                    "FROM         (SELECT     Link_Variante_Material.codVarianta, Link_Variante_Material.Cantitate * PretMaterialTehnologic.Pret AS Valoare" & vbCrLf & _
                    "                       FROM          Link_Variante_Material INNER JOIN" & vbCrLf & _
                    "                                              PretMaterialTehnologic ON Link_Variante_Material.CodMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
                    "                       WHERE      (PretMaterialTehnologic.IndexPretReferinta = " & prefixPretRefActual & ")" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     Link_Variante_Manopera.codVarianta, Link_Variante_Manopera.Cantitate * PretManopera.Pret AS Valoare" & vbCrLf & _
                    "                       FROM         PretManopera INNER JOIN" & vbCrLf & _
                    "                                             Link_Variante_Manopera ON PretManopera.codManopera = Link_Variante_Manopera.codManopera" & vbCrLf & _
                    "                       WHERE     (PretManopera.IndexPretReferinta = " & prefixPretRefActual & ")" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     Link_Variante_Utilaj.codVarianta, Link_Variante_Utilaj.Cantitate * PretUtilaj.Pret AS Valoare" & vbCrLf & _
                    "                       FROM         PretUtilaj INNER JOIN" & vbCrLf & _
                    "                                             Link_Variante_Utilaj ON PretUtilaj.codUtilaj = Link_Variante_Utilaj.codUtilaj" & vbCrLf & _
                    "                       WHERE     (PretUtilaj.IndexPretReferinta = " & prefixPretRefActual & ")" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     Link_Variante_Transport.codVarianta, Link_Variante_Transport.Cantitate * PretTransport.Pret AS Valoare" & vbCrLf & _
                    "                       FROM         PretTransport INNER JOIN" & vbCrLf & _
                    "                                             Link_Variante_Transport ON PretTransport.codTransport = Link_Variante_Transport.codTransport" & vbCrLf & _
                    "                       WHERE     (PretTransport.IndexPretReferinta = " & prefixPretRefActual & ")" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse.codVarianta, Link_ListaResurse_Material.codListaResurse, " & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse.Cantitate * PretMaterialTehnologic_2.Pret AS Valoare" & vbCrLf & _
                    "                                              FROM          Link_Variante_ListaResurse INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Material ON Link_Variante_ListaResurse.codListaResurse = Link_ListaResurse_Material.codListaResurse INNER JOIN" & vbCrLf & _
                    "                                                                     PretMaterialTehnologic AS PretMaterialTehnologic_2 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Material.codMaterial = PretMaterialTehnologic_2.codMaterial" & vbCrLf & _
                    "                                              WHERE      (PretMaterialTehnologic_2.IndexPretReferinta = " & prefixPretRefActual & ")) AS MedieMaterialeLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse_3.codVarianta, Link_ListaResurse_Manopera.codListaResurse, " & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse_3.Cantitate * PretManopera_2.Pret AS Valoare" & vbCrLf & _
                    "                                              FROM          PretManopera AS PretManopera_2 INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Manopera ON PretManopera_2.codManopera = Link_ListaResurse_Manopera.codManopera INNER JOIN" & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse AS Link_Variante_ListaResurse_3 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Manopera.codListaResurse = Link_Variante_ListaResurse_3.codListaResurse" & vbCrLf & _
                    "                                              WHERE      (PretManopera_2.IndexPretReferinta = " & prefixPretRefActual & ")) AS MedieManopereLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse_2.codVarianta, Link_ListaResurse_Utilaj.codListaResurse, " & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse_2.Cantitate * PretUtilaj_2.Pret AS Valoare" & vbCrLf & _
                    "                                              FROM          PretUtilaj AS PretUtilaj_2 INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Utilaj ON PretUtilaj_2.codUtilaj = Link_ListaResurse_Utilaj.codUtilaj INNER JOIN" & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse AS Link_Variante_ListaResurse_2 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Utilaj.codListaResurse = Link_Variante_ListaResurse_2.codListaResurse" & vbCrLf & _
                    "                                              WHERE      (PretUtilaj_2.IndexPretReferinta = " & prefixPretRefActual & ")) AS MedieUtilajeLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse" & vbCrLf & _
                    "                       UNION ALL" & vbCrLf & _
                    "                       SELECT     codVarianta, AVG(Valoare) AS Valoare" & vbCrLf & _
                    "                       FROM         (SELECT     Link_Variante_ListaResurse_1.codVarianta, Link_ListaResurse_Transport.codListaResurse, " & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse_1.Cantitate * PretTransport_2.Pret AS Valoare" & vbCrLf & _
                    "                                              FROM          PretTransport AS PretTransport_2 INNER JOIN" & vbCrLf & _
                    "                                                                     Link_ListaResurse_Transport ON PretTransport_2.codTransport = Link_ListaResurse_Transport.codTransport INNER JOIN" & vbCrLf & _
                    "                                                                     Link_Variante_ListaResurse AS Link_Variante_ListaResurse_1 ON " & vbCrLf & _
                    "                                                                     Link_ListaResurse_Transport.codListaResurse = Link_Variante_ListaResurse_1.codListaResurse" & vbCrLf & _
                    "                                              WHERE      (PretTransport_2.IndexPretReferinta = " & prefixPretRefActual & ")) AS MedieTransporturiLista" & vbCrLf & _
                    "                       GROUP BY codVarianta, codListaResurse) AS PreturiNorme" & vbCrLf & _
                    adaugariComune(coduriVariante, doarVarianteNecalculate) & _
                    "GROUP BY PreturiNorme.codVarianta"

            ' The -1 returned by getTipCalculPret for an empty choice lands here.
            Case Else
                Return String.Empty
        End Select

        Return sql
    End Function

    ''' <summary>
    ''' Returns the text placed between the PreturiNorme derived table and its GROUP BY, or an empty
    ''' string when neither option is set. The join to Variante and its WHERE are built first, so
    ''' any code filter is added after them by addConditieLaSql.
    ''' </summary>
    Private Shared Function adaugariComune(ByVal coduriVariante As String, ByVal doarVarianteNecalculate As Boolean) As String
        Dim adaugari As String = String.Empty

        ' Null and 0 both count as not yet calculated, so a variant whose total is exactly 0 is
        ' recomputed on every such run.
        If doarVarianteNecalculate Then
            'adaug tabela Variante si campul calculat
            adaugari = adaugari & " INNER JOIN" & vbCrLf & _
                        "                      Variante ON PreturiNorme.codVarianta = Variante.codVarianta" & vbCrLf & _
            "WHERE     (Variante.ValoareEstimata IS NULL OR" & vbCrLf & _
             "                      Variante.ValoareEstimata = 0)"
        End If

        ' The codes are spliced into the IN list unchanged; for example "5,8" gives
        ' PreturiNorme.codVarianta IN (5,8).
        If Not String.IsNullOrEmpty(coduriVariante) Then
            'limitez la variantele date
            utilDB.addConditieLaSql(adaugari, "     (PreturiNorme.codVarianta IN (" & coduriVariante & "))" & vbCrLf)
        End If

        Return adaugari
    End Function

    ''' <summary>
    ''' Runs on a thread-pool thread; exceptions from the estimate propagate from here to
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        CalculareValoareEstimataArticole(bgw, e)
    End Sub

    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        ' Raised on the thread that started the worker, so the form's controls can be set
        ' directly; every ReportProgress call above passes a message string, which ToString needs
        ' to be non-null.
        frmprb.pbProgres.Value = e.ProgressPercentage
        frmprb.lblMesaj.Text = e.UserState.ToString
    End Sub

    ''' <summary>
    ''' Hides rather than closes the form so the next run can show the same instance; the message
    ''' box is modal, so handlers of CalculareTerminata run only after the user dismisses any error.
    ''' </summary>
    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        frmprb.Hide()
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        RaiseEvent CalculareTerminata()
    End Sub

#End Region

End Class
