' Copies terms into a dictionary from the resource and estimate tables, choosing what to read from
' a checked tree held in the shared field _dtDateResBifate. The bkwTermeni worker runs
' aduTermeniResurse, which turns each checked resource node into a SELECT, gathers codes and names
' in one table and hands every row to preiaTermen inside a single transaction; its completion
' handler then rebinds dgvAliasuri and re-attaches the grid handlers. The menu handler lets the
' user check nodes of the indicator tree, stores them in _dtDateResBifate, detaches the grid
' handlers and starts bkwAduTermeniIndicatoare. aduTermeniIndicatoare reads variants and composed
' norms under each checked collection, indicator or chapter, can expand them into their linked
' resources through the two recipe methods, and writes everything through preiaTermen in one
' transaction.
Imports GarneTo.ConstructII
Imports GarneTo.Utilitare
Imports App = Microsoft.Office.Interop.Word.Application
Imports GarneTo.Diagnoza
Imports GarneTo.DataSourceComponents.DataClase
Imports GarneTo.DataSourceComponents.DataClase.modDSDate
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare.dsDictionare
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports System.ComponentModel

Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

#Region "Termeni"

#Region "Aducere termeni cu BackgroundWorker"

    ''' <summary>
    ''' Runs on the worker thread. Any exception thrown by aduTermeniResurse is caught by the
    ''' BackgroundWorker and reaches bkwTermeni_RunWorkerCompleted as e.Error, so a failed transfer
    ''' does not bring down the form. e.Argument arrives as Object and is converted implicitly to
    ''' the Int64 parameter.
    ''' </summary>
    Private Sub bkwTermeni_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkwTermeni.DoWork

        'Ce variabila am transmis la apelaea bkwTermeni.RunWorkerAsync()? - in cazul nost - codul dictionarului

        aduTermeniResurse(e.Argument)

    End Sub

    ''' <summary>
    ''' Runs back on the UI thread once the worker ends, whether it succeeded or failed.
    ''' </summary>
    Private Sub bkwTermeni_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkwTermeni.RunWorkerCompleted

        ' The error is only reported; the steps below still run, so the grid is refreshed and its
        ' handlers restored even after a failed transfer.
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message)
        fillTermeniDictionar()

        ' These two handlers are detached before a transfer starts. Attaching them here, after the
        ' data is reloaded, keeps the grid's edit logic from firing while rows are rebound. Each
        ' AddHandler must be matched by an earlier RemoveHandler, or the handler runs twice per
        ' event.
        AddHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
        AddHandler dgvAliasuri.CurrentCellChanged, AddressOf dgvAliasuri_CurrentCellChanged


        ' Only the grid's predefined columns are shown. Clearing DataSource first forces the grid
        ' to rebind even when _dtTermeni is the same object it was already bound to.
        dgvAliasuri.AutoGenerateColumns = False
        dgvAliasuri.DataSource = Nothing
        dgvAliasuri.DataSource = _dtTermeni

    End Sub

    ''' <summary>
    ''' Reads codes and names from the resource tables for every checked node, then writes each one
    ''' into dictionary codDictionar through preiaTermen. Reads and writes share one connection and
    ''' one transaction, so the writes are committed together or not at all.
    ''' </summary>
    Private Sub aduTermeniResurse(ByVal codDictionar As Int64)

        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
        cn.Open()
        Dim tr As SqlClient.SqlTransaction = cn.BeginTransaction
        Try


            ' Start time of the whole run. The interval up to dtStart measures the reading phase.
            Dim dtRezultat As Date = Date.Now


            ' A single command bound to the open transaction is reused for every query. Commands
            ' on a connection with an open transaction must carry that transaction, or SqlClient
            ' refuses to run them.
            Dim cmd As New SqlCommand("", cn, tr)
            Dim strSql As String = ""
            Dim strCodEx As String
            Dim strDenumire As String
            Dim denumireSqlTable As String
            Dim simbol As String
            Dim simbolSqlTable As String

            Dim codColectie As Int64
            Dim codGrupa As Int64
            Dim codOperatie As Int64
            Dim codCategoriePersonal As Int64
            Dim arondare As Boolean
            Dim pretProbDataReferita As Double

            Dim dtStart As Date
            Dim dtStop As Date
            Dim dtIntervalAducereTermeni As TimeSpan
            Dim dtIntervalPopulareTermeni As TimeSpan

            Dim esteInAducerePrinAlgoritmDeterminare As Boolean = False

            Dim esteInAducereTraditionala As Boolean = False

            ' Accumulates rows from all the queries. It has no primary key, so every Fill appends
            ' and a code reached by two checked nodes appears twice and is passed to preiaTermen
            ' twice.
            Dim dtOrdoneazaTermeniResurse As New DataTable

            'Resurse

            'inlocuiesc adaugarea in Meniu cu populare din Grid - trebuie revenit strict la nivelul de construct de la care am pornit

            Dim selectAdapter As SqlClient.SqlDataAdapter

            Dim selectedRadioButton As frmResurse.TipNodTree

            ' Only checked rows are used, sorted by TipNod, so the queries run grouped by node
            ' kind in enum order. That order is also the order in which terms reach preiaTermen.
            For Each rowDateBifate As DSDate.TreeViewSourceRow In _dtDateResBifate.Select("Checked = true", "TipNod")

                'Daca nodul parinte NU este bifat, preiau termenii ca si cum acesta ar fi nivelul cel mai de Sus la care pot aduce termenii
                'Daca nodul parinte este bifat, atunci preiau termenii de jos in sus, adica numai de pe ramura .....

                selectedRadioButton = CLng(rowDateBifate.Item("TipNod").ToString)
                ' A new adapter wraps the same shared command on each pass. Parameters are cleared
                ' because each case adds its own names, and a leftover parameter from the previous
                ' node would clash or be sent unused.
                selectAdapter = New SqlClient.SqlDataAdapter
                selectAdapter.SelectCommand = cmd
                cmd.Parameters.Clear()

                Select Case selectedRadioButton

                    ' A top-level node reads the whole table. Rows with a null or empty codEx are
                    ' excluded, since the code is what becomes the term.
                    Case frmResurse.TipNodTree.ListeAnexeMateriale
                        cmd.CommandText = "SELECT codEx, Denumire, " & enum_TipResursaSelectat.ListaResurse & " AS Tip " & vbCrLf & _
                                            "FROM ListaResurse WHERE codEx IS NOT NULL AND codEx <> ''"
                        selectAdapter.Fill(dtOrdoneazaTermeniResurse)

                    Case frmResurse.TipNodTree.ListaMateriale

                        ' A child node is queried only when its parent is unchecked; a checked
                        ' parent already reads the whole table, so querying the child too would
                        ' only add duplicates. The parent row must exist in _dtDateResBifate,
                        ' because Checked is read directly from the lookup result.
                        If _dtDateResBifate.FindBycodNod(rowDateBifate.codParinte).Checked = False Then
                            cmd.CommandText = "SELECT codEx, Denumire, " & enum_TipResursaSelectat.ListaResurse & " AS Tip " & vbCrLf & _
                                                "FROM ListaResurse WHERE codListaResurse = @codListaResurse AND codEx IS NOT NULL AND codEx <> ''"
                            ' The parameter value is derived from the tree node code by
                            ' frmResurse.codListaResurseMaterialReal, not taken from codNod as it
                            ' stands.
                            cmd.Parameters.AddWithValue("@codListaResurse", frmResurse.codListaResurseMaterialReal(rowDateBifate.codNod))
                            selectAdapter.Fill(dtOrdoneazaTermeniResurse)
                        End If

                    Case frmResurse.TipNodTree.Materiale

                        cmd.CommandText = "SELECT codEx, Denumire, " & enum_TipResursaSelectat.MaterialeTehnologice & " AS Tip" & vbCrLf & _
                                            "FROM MaterialTehnologic WHERE codEx IS NOT NULL AND codEx <> ''"
                        selectAdapter.Fill(dtOrdoneazaTermeniResurse)

                    Case frmResurse.TipNodTree.MaterialeCAEN

                        ' For a CAEN node, materials are reached through the link table and
                        ' filtered by that node's CAEN code alone.
                        If _dtDateResBifate.FindBycodNod(rowDateBifate.codParinte).Checked = False Then
                            cmd.CommandText = "SELECT MT.codEx, MT.Denumire, " & enum_TipResursaSelectat.MaterialeTehnologice & " AS Tip " & vbCrLf & _
                                            "FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON " & vbCrLf & _
                                            "   MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                                            "WHERE LMTC.codCAEN = @codCAEN AND MT.codEx IS NOT NULL AND MT.codEx<>''"
                            cmd.Parameters.AddWithValue("@codCAEN", frmResurse.codCAENReal(rowDateBifate.codNod))

                            selectAdapter.Fill(dtOrdoneazaTermeniResurse)
                        End If

                    Case frmResurse.TipNodTree.MaterialeCPSA

                        ' A CPSA node sits under a CAEN node. The CAEN value therefore comes from
                        ' codParinte and the CPSA value from codNod, and both must match in the
                        ' link table. Only the immediate parent's checkbox is tested.
                        If _dtDateResBifate.FindBycodNod(rowDateBifate.codParinte).Checked = False Then
                            cmd.CommandText = "SELECT MT.codEX, MT.Denumire, " & enum_TipResursaSelectat.MaterialeTehnologice & " AS Tip " & vbCrLf & _
                                            "FROM MaterialTehnologic MT INNER JOIN Link_MaterialTehnologic_CPSA LMTC ON " & vbCrLf & _
                                            "   MT.codMaterial = LMTC.codMaterial " & vbCrLf & _
                                            "WHERE LMTC.codCAEN = @codCAEN AND LMTC.codCPSA = @codCPSA AND MT.codEx IS NOT NULL AND MT.codEx<>''"
                            cmd.Parameters.AddWithValue("@codCAEN", frmResurse.codCAENReal(rowDateBifate.codParinte))
                            cmd.Parameters.AddWithValue("@codCPSA", frmResurse.codCPSAReal(rowDateBifate.codNod))

                            selectAdapter.Fill(dtOrdoneazaTermeniResurse)
                        End If

                    Case frmResurse.TipNodTree.Manopera

                        ' Labour is read in full, like the other top-level nodes, and tagged with
                        ' the Manopera type.
                        cmd.CommandText = "SELECT codEx, Denumire, " & enum_TipResursaSelectat.Manopera & " AS Tip FROM Manopera WHERE codEx IS NOT NULL AND codEx<>''"
                        selectAdapter.Fill(dtOrdoneazaTermeniResurse)

                    Case frmResurse.TipNodTree.ManoperaCOR

                        ' COR filter on labour through Link_Manopera_COR, skipped when the parent
                        ' node is checked.
                        If _dtDateResBifate.FindBycodNod(rowDateBifate.codParinte).Checked = False Then
                            cmd.CommandText = "SELECT M.codEx, M.Denumire, " & enum_TipResursaSelectat.Manopera & " AS Tip " & vbCrLf & _
                                              "FROM Manopera M INNER JOIN Link_Manopera_COR LMC ON M.codManopera = LMC.codManopera " & vbCrLf & _
                                              "WHERE LMC.codCOR = @codCOR AND M.codEx IS NOT NULL AND M.codEx<>''"
                            cmd.Parameters.AddWithValue("@codCOR", frmResurse.codCORReal(rowDateBifate.codNod))
                            selectAdapter.Fill(dtOrdoneazaTermeniResurse)
                        End If

                    Case frmResurse.TipNodTree.ManoperaCOR2

                        ' Second-level COR node: @codCOR is derived from the parent node and
                        ' @codCOR2 from this node, both through codCORReal, and both must match
                        ' the same link row.
                        If _dtDateResBifate.FindBycodNod(rowDateBifate.codParinte).Checked = False Then
                            cmd.CommandText = "SELECT M.codEx, M.Denumire, " & enum_TipResursaSelectat.Manopera & " AS Tip " & vbCrLf & _
                                              "FROM Manopera M INNER JOIN Link_Manopera_COR LMC ON M.codManopera = LMC.codManopera " & vbCrLf & _
                                              "WHERE LMC.codCOR = @codCOR AND " & _
                                                    " LMC.codCOR2 = @codCOR2 AND M.codEx IS NOT NULL AND M.codEx<>''"
                            cmd.Parameters.AddWithValue("@codCOR", frmResurse.codCORReal(rowDateBifate.codParinte))
                            cmd.Parameters.AddWithValue("@codCOR2", frmResurse.codCORReal(rowDateBifate.codNod))
                            selectAdapter.Fill(dtOrdoneazaTermeniResurse)
                        End If


                    ' Equipment and transport have no child levels here, so they are always read
                    ' in full.
                    Case frmResurse.TipNodTree.Utilaje
                        cmd.CommandText = "SELECT codEx, Denumire, " & enum_TipResursaSelectat.Utilaje & " AS Tip" & vbCrLf & _
                                            "FROM Utilaj WHERE codEx IS NOT NULL AND codEx<>''"
                        selectAdapter.Fill(dtOrdoneazaTermeniResurse)

                    Case frmResurse.TipNodTree.Transport
                        cmd.CommandText = "SELECT codEx, Denumire, " & enum_TipResursaSelectat.Transporturi & " AS Tip " & vbCrLf & _
                                            "FROM Transport WHERE codEx IS NOT NULL AND codEx<>''"
                        selectAdapter.Fill(dtOrdoneazaTermeniResurse)

                End Select

            Next

            ' End of the reading phase and start of the writing phase.
            dtStart = Date.Now

            ' Each row goes to preiaTermen with the shared connection and transaction, so every
            ' term written here is undone if a later call fails.
            For Each rowTermeni As DataRow In dtOrdoneazaTermeniResurse.Select

                preiaTermen(codDictionar, rowTermeni.Item("codEx").ToString, rowTermeni.Item("denumire").ToString, rowTermeni.Item("Tip"), cn, tr)

            Next

            dtStop = Date.Now

            ' Example: a start at 10:00:00, reading done at 10:00:04 and writing done at 10:00:19
            ' gives 4 and 15 seconds.
            dtIntervalAducereTermeni = dtStart.Subtract(dtRezultat)
            dtIntervalPopulareTermeni = dtStop.Subtract(dtStart)
            ' The box is shown after Commit, so the transaction and its locks are released before
            ' the user closes it. TotalSeconds gives the whole interval.
            tr.Commit()

            ' Shows the read seconds, then the write seconds, separated by " ; ".
            MessageBox.Show(dtIntervalAducereTermeni.TotalSeconds.ToString & " ; " & dtIntervalPopulareTermeni.TotalSeconds.ToString)

        Finally
            ' After a successful Commit, Rollback throws and the empty Catch swallows it. When an
            ' exception skipped the Commit, this undoes all writes, and the original exception
            ' still propagates to the worker as e.Error.
            Try
                tr.Rollback()
            Catch : End Try

            ' Runs on every path, so the connection is returned even when a query or preiaTermen
            ' fails.
            cn.Close()
        End Try
    End Sub

#End Region


#Region "Preluare Materiale Materiale TEHNOLOGICE SAU Materiale Componente - doar ca TERMENI"

    'Poate in versiunile urmatoare, atunci cand va fi nevoie sa aduc si materialul principal. Intre timp compun personalizat
    '(Materiale componente - simbol; denumire; Unitate; Consumur util); sau numai Termenii => Daca asa se va decide
    'Ma gandesc de ce nu-l aduc ci numai termenii???

    Private Sub IndicatoareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreiaTermeniIndicatoareTree.Click, tsmiPreiaTermeniIndicatoareGrid.Click

        ' Adu termeni scrise in texteul element/lista element
        If trvDictionare.SelectedNode IsNot Nothing Then

            ' Root nodes are ignored; the action needs a node at level 1 or deeper.
            If trvDictionare.SelectedNode.Level = 0 Then Exit Sub

            ' No new transfer starts while any of the three workers is busy. All of them read the
            ' shared _dtDateResBifate, which is replaced a few lines below.
            If Not bkwAduTermeniIndicatoare.IsBusy AndAlso Not bkwAduTermeniInvestitii.IsBusy AndAlso Not bkwTermeni.IsBusy Then

                Dim codNodParinte As Int64

                ' A level-1 node supplies its own Tag. A deeper node supplies its immediate
                ' parent's Tag, which for a level-2 node is the level-1 node.
                If trvDictionare.SelectedNode.Level = 1 Then
                    codNodParinte = CLng(trvDictionare.SelectedNode.Tag)
                Else
                    codNodParinte = trvDictionare.SelectedNode.Parent.Tag
                End If

                ' The dialog shows the indicator tree with checkboxes. Nothing changes unless the
                ' user confirms with OK.
                Dim frmTreeCuCheck As New frmTreeCuCheck(frmTreeCuCheck.enum_SursaTree.Indicatoare, False)
                If frmTreeCuCheck.ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' Bundles the chosen node code with the dialog's "with resources" choice, and
                    ' is passed as the single worker argument.
                    Dim clsAdu As New clsAducereTermeni(codNodParinte, frmTreeCuCheck.chkCuResurse.Checked)

                    ' Must be assigned before RunWorkerAsync, because the worker reads the checked
                    ' rows from this field.
                    _dtDateResBifate = frmTreeCuCheck.DateTree


                    ' Detached so that edits and cell moves in dgvAliasuri do not run their
                    ' handlers while the background transfer changes the data.
                    ' bkwTermeni_RunWorkerCompleted attaches the same pair again.
                    RemoveHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
                    RemoveHandler dgvAliasuri.CurrentCellChanged, AddressOf dgvAliasuri_CurrentCellChanged


                    ' Starts the transfer off the UI thread. The IsBusy check above guarantees the
                    ' worker is idle here, as RunWorkerAsync throws on a busy worker.
                    bkwAduTermeniIndicatoare.RunWorkerAsync(clsAdu)


                End If
            Else : MessageBox.Show("Asteptati sa se termine transferul de termeni!")
            End If

        End If

    End Sub

#Region "Aduce termeni din ce gaseste direct in tabela: ListaResurse; MaterialTehnologic; Manopera; Utilaj; Transport => Indiferent din ce indicator ar proveni"

    ''' <summary>
    ''' Collects variants and composed norms from the checked indicator-tree nodes, optionally adds
    ''' the resources they use, and writes every collected row into dictionary codDictionar through
    ''' preiaTermen. Reading uses separate connections opened by the adapters; only the writing runs
    ''' in a transaction.
    ''' </summary>
    Private Sub aduTermeniIndicatoare(ByVal codDictionar As Int64, ByVal cuResurse As Boolean)


        Dim selectAdapter As SqlClient.SqlDataAdapter
        Dim cn As SqlClient.SqlConnection

        ' The table's key is Cod plus Tip. With a key present, Fill updates a row whose key
        ' already exists instead of adding a second one, so a resource reached from several
        ' variants or norms is kept only once.
        Dim dtAduTermenii As New DataTable, dcCod As DataColumn, dcSimbol As DataColumn, dcDenumire As DataColumn, dcTip As DataColumn

        dcCod = New DataColumn("Cod", Type.GetType("System.Int64"))

        dcSimbol = New DataColumn("Simbol", Type.GetType("System.String"))
        dcDenumire = New DataColumn("Denumire", Type.GetType("System.String"))
        dcTip = New DataColumn("Tip", Type.GetType("System.Int32"))

        dtAduTermenii.Columns.Add(dcCod)
        dtAduTermenii.Columns.Add(dcSimbol)
        dtAduTermenii.Columns.Add(dcDenumire)
        dtAduTermenii.Columns.Add(dcTip)

        dtAduTermenii.PrimaryKey = {dcCod, dcTip}

        Dim cmdText As String = ""
        ' The adapter opens and closes its own connection on each Fill. The single @cod parameter
        ' is declared once as bigint and given a new value before each query.
        selectAdapter = New SqlClient.SqlDataAdapter("", dataBaseConnectionString)
        selectAdapter.SelectCommand.Parameters.Add("@cod", SqlDbType.BigInt)

        'Fac Fix, insa raman cu o semnatura neclara => Testez tipul din ce e compus codul bifat

        For Each rowDateBifate As DSDate.TreeViewSourceRow In _dtDateResBifate.Select("Checked = true")

            ' Nodes whose parent is checked are skipped, because the parent's query already covers
            ' everything beneath it.
            If _dtDateResBifate.FindBycodNod(rowDateBifate.codParinte).Checked = False Then

                ' The node kind is encoded in the quadrillions place of codNod. Example: codNod
                ' 2000000000000045 divides to 2.000000000000045, Fix gives 2 (indicator), and the
                ' key sent as @cod is 2000000000000045 − 2000000000000000 = 45. Quotients other
                ' than 1, 2 or 3 match no case and are ignored.
                Select Case Fix(rowDateBifate.codNod / CLng(1000000000000000))

                    Case 1 'Colectie indicatoare
                        ' Collection level: the variants of every article in every chapter of
                        ' every indicator in the collection. Rows with an empty Simbol are
                        ' excluded.
                        selectAdapter.SelectCommand.Parameters("@cod").Value = rowDateBifate.codNod - CLng(1000000000000000)
                        cmdText = "SELECT V.codVarianta AS Cod, V.Simbol, V.Denumire, " & enum_TipResursaSelectat.RetetaVarianta & " AS Tip " & vbCrLf & _
                        "FROM ColectiiIndicatoare CI INNER JOIN Indicatoare I ON CI.codColectie = I.codColectie " & vbCrLf & _
                        "   INNER JOIN Capitole C ON I.codIndicator = C.codIndicator INNER JOIN Articole A ON " & vbCrLf & _
                        "   C.codCapitol = A.codCapitol INNER JOIN Variante V ON A.codArticol = V.codArticol " & vbCrLf & _
                        "WHERE CI.codColectie = @cod AND V.Simbol IS NOT NULL AND V.Simbol <> ''"
                        selectAdapter.SelectCommand.CommandText = cmdText
                        selectAdapter.Fill(dtAduTermenii)

                        ' The same path ending in composed norms instead of variants, stored with
                        ' the NormaCompusa type. Its keys cannot collide with the variants'
                        ' because Tip is part of the key.
                        cmdText = "SELECT NC.codNormaCompusa AS Cod, NC.Simbol, NC.Denumire, " & enum_TipResursaSelectat.NormaCompusa & " AS Tip " & vbCrLf & _
                        "FROM ColectiiIndicatoare CI INNER JOIN Indicatoare I ON CI.codColectie = I.codColectie " & vbCrLf & _
                        "   INNER JOIN Capitole C ON I.codIndicator = C.codIndicator INNER JOIN Articole A ON " & vbCrLf & _
                        "   C.codCapitol = A.codCapitol INNER JOIN NormaCompusa NC ON A.codArticol = NC.codArticol " & vbCrLf & _
                        "WHERE CI.codColectie = @cod AND " & _
                        " NC.Simbol IS NOT NULL AND NC.Simbol <> ''"
                        selectAdapter.SelectCommand.CommandText = cmdText
                        selectAdapter.Fill(dtAduTermenii)

                    ' Indicator level: the same two queries, starting from Indicatoare.
                    Case 2  'Indicator
                        selectAdapter.SelectCommand.Parameters("@cod").Value = rowDateBifate.codNod - CLng(2000000000000000)
                        cmdText = "SELECT V.codVarianta AS Cod, V.Simbol, V.Denumire, " & enum_TipResursaSelectat.RetetaVarianta & " AS Tip " & vbCrLf & _
                        "FROM Indicatoare I INNER JOIN Capitole C ON I.codIndicator = C.codIndicator INNER JOIN Articole A ON " & vbCrLf & _
                        "   C.codCapitol = A.codCapitol INNER JOIN Variante V ON A.codArticol = V.codArticol " & vbCrLf & _
                        "WHERE I.codIndicator = @cod AND V.Simbol IS NOT NULL AND V.Simbol <> ''"
                        selectAdapter.SelectCommand.CommandText = cmdText
                        selectAdapter.Fill(dtAduTermenii)

                        cmdText = "SELECT NC.codNormaCompusa AS Cod, NC.Simbol, NC.Denumire, " & enum_TipResursaSelectat.NormaCompusa & " AS Tip " & vbCrLf & _
                        "FROM Indicatoare I INNER JOIN Capitole C ON I.codIndicator = C.codIndicator INNER JOIN Articole A ON " & vbCrLf & _
                        "   C.codCapitol = A.codCapitol INNER JOIN NormaCompusa NC ON A.codArticol = NC.codArticol " & vbCrLf & _
                        "WHERE I.codIndicator = @cod AND " & _
                        " NC.Simbol IS NOT NULL AND NC.Simbol <> ''"
                        selectAdapter.SelectCommand.CommandText = cmdText
                        selectAdapter.Fill(dtAduTermenii)

                    ' Chapter level: the same two queries, starting from Capitole.
                    Case 3 'Capitol
                        selectAdapter.SelectCommand.Parameters("@cod").Value = rowDateBifate.codNod - CLng(3000000000000000)
                        cmdText = "SELECT V.codVarianta AS Cod, V.Simbol, V.Denumire, " & enum_TipResursaSelectat.RetetaVarianta & " AS Tip " & vbCrLf & _
                        "FROM Capitole C INNER JOIN Articole A ON " & vbCrLf & _
                        "   C.codCapitol = A.codCapitol INNER JOIN Variante V ON A.codArticol = V.codArticol " & vbCrLf & _
                        "WHERE C.codCapitol = @cod AND V.Simbol IS NOT NULL AND V.Simbol <> ''"
                        selectAdapter.SelectCommand.CommandText = cmdText
                        selectAdapter.Fill(dtAduTermenii)

                        cmdText = "SELECT NC.codNormaCompusa AS Cod, NC.Simbol, NC.Denumire, " & enum_TipResursaSelectat.NormaCompusa & " AS Tip " & vbCrLf & _
                        "FROM Capitole C INNER JOIN Articole A ON " & vbCrLf & _
                        "   C.codCapitol = A.codCapitol INNER JOIN NormaCompusa NC ON A.codArticol = NC.codArticol " & vbCrLf & _
                        "WHERE C.codCapitol = @cod AND " & _
                        " NC.Simbol IS NOT NULL AND NC.Simbol <> ''"
                        selectAdapter.SelectCommand.CommandText = cmdText
                        selectAdapter.Fill(dtAduTermenii)

                End Select

            End If

        Next


        'Ma gandesc sa termin mai intai Variantele, apoi normele compuse

        If cuResurse = True Then
            ' Select() returns a fixed array of the rows present now. The recipe methods add rows
            ' to dtAduTermenii during this loop, and iterating the table's Rows directly would
            ' fail once the collection changed. Rows added here are not revisited by this loop.
            For Each rowTermen As DataRow In dtAduTermenii.Select()
                Select Case CType(rowTermen.Item("Tip"), enum_TipResursaSelectat)
                    Case enum_TipResursaSelectat.NormaCompusa
                        ' Column "cod" resolves to "Cod" because DataTable column lookup falls
                        ' back to a case-insensitive match.
                        aduTermeniRetetaNormaCompusa(rowTermen.Item("cod"), dtAduTermenii)
                    Case enum_TipResursaSelectat.RetetaVarianta
                        aduTermeniRetetaVarianta(rowTermen.Item("cod"), dtAduTermenii)
                End Select
            Next



        End If

        ' Writing starts only after all reading is done, so the transaction is held only for the
        ' preiaTermen calls.
        cn = New SqlClient.SqlConnection(dataBaseConnectionString)
        cn.Open()
        Dim tr As SqlClient.SqlTransaction = cn.BeginTransaction

        Try
            For Each rowTermeni As DataRow In dtAduTermenii.Select()

                ' Here the term code is Simbol (for resources, their codEx), not the numeric Cod
                ' that served only as the deduplication key.
                preiaTermen(codDictionar, rowTermeni.Item("Simbol").ToString, rowTermeni.Item("Denumire").ToString, rowTermeni.Item("Tip"), cn, tr)

            Next

            tr.Commit()

        Finally
            ' Same pattern as in aduTermeniResurse: after Commit the Rollback throws and is
            ' ignored; after a failure it undoes every term written in this run.
            Try

                tr.Rollback()

            Catch : End Try

            cn.Close()

        End Try


    End Sub

    ''' <summary>
    ''' Adds to dt every resource used by variant cod: materials, labour, equipment, transport and
    ''' resource lists linked directly, then the materials, labour, equipment and transport inside
    ''' those linked lists. Each query yields cod, Simbol, Denumire and Tip, matching the columns of
    ''' the caller's table.
    ''' </summary>
    Private Sub aduTermeniRetetaVarianta(ByVal cod As Int64, ByRef dt As DataTable)

        Dim cmdText As String, selectAdapter As SqlClient.SqlDataAdapter

        cmdText = "SELECT MT.codMaterial AS cod, MT.codEx AS Simbol, MT.Denumire, " & enum_TipResursaSelectat.MaterialeTehnologice & " AS Tip" & vbCrLf & _
        "   FROM Link_Variante_Material LVM INNER JOIN MaterialTehnologic MT ON LVM.codMaterial = MT.codMaterial " & vbCrLf & _
        "WHERE LVM.codVarianta = @cod"
        selectAdapter = New SqlClient.SqlDataAdapter(cmdText, dataBaseConnectionString)
        ' The parameter is added once. Only CommandText changes for the later queries, so all
        ' eight share the same @cod.
        selectAdapter.SelectCommand.Parameters.AddWithValue("@cod", cod)
        selectAdapter.Fill(dt)

        cmdText = "SELECT M.codManopera AS cod, M.codEx AS Simbol, M.Denumire, " & enum_TipResursaSelectat.Manopera & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_Manopera LVM INNER JOIN Manopera M ON LVM.codManopera = M.codManopera " & vbCrLf & _
        "WHERE LVM.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT U.codUtilaj AS cod, U.codEx AS Simbol, U.Denumire, " & enum_TipResursaSelectat.Utilaje & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_Utilaj LVU INNER JOIN Utilaj U ON LVU.codUtilaj = U.codUtilaj " & vbCrLf & _
        "WHERE LVU.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT T.codTransport AS cod, T.codEx AS Simbol, T.Denumire, " & enum_TipResursaSelectat.Transporturi & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_Transport LVT INNER JOIN Transport T ON LVT.codTransport = T.codTransport " & vbCrLf & _
        "WHERE LVT.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)


        ' The resource list itself becomes a term, typed ListaResurse.
        cmdText = "SELECT LR.codListaResurse AS cod, LR.codEx AS Simbol, LR.Denumire, " & enum_TipResursaSelectat.ListaResurse & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_ListaResurse LVLR INNER JOIN ListaResurse LR ON LVLR.codListaResurse = LR.codListaResurse " & vbCrLf & _
        "WHERE LVLR.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        ' Materials reached through a resource list get the same cod and Tip as directly linked
        ' ones. With the caller's key, a material linked both ways stays a single row.
        cmdText = "SELECT MT.codMaterial AS cod, MT.codEx AS Simbol, MT.Denumire, " & enum_TipResursaSelectat.MaterialeTehnologice & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_ListaResurse LVLR INNER JOIN ListaResurse LR ON LVLR.codListaResurse = LR.codListaResurse " & vbCrLf & _
        "   INNER JOIN Link_ListaResurse_Material LLRM ON LR.codListaResurse = LLRM.codListaResurse INNER JOIN " & vbCrLf & _
        "   MaterialTehnologic MT ON LLRM.codMaterial = MT.codMaterial " & vbCrLf & _
        "WHERE LVLR.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT M.codManopera AS cod, M.codEx AS Simbol, M.Denumire, " & enum_TipResursaSelectat.Manopera & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_ListaResurse LVLR INNER JOIN ListaResurse LR ON LVLR.codListaResurse = LR.codListaResurse " & vbCrLf & _
        "   INNER JOIN Link_ListaResurse_Manopera LLRM ON LR.codListaResurse = LLRM.codListaResurse INNER JOIN " & vbCrLf & _
        "   Manopera M ON LLRM.codManopera = M.codManopera " & vbCrLf & _
        "WHERE LVLR.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT U.codUtilaj AS cod, U.codEx AS Simbol, U.Denumire, " & enum_TipResursaSelectat.Utilaje & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_ListaResurse LVLR INNER JOIN ListaResurse LR ON LVLR.codListaResurse = LR.codListaResurse " & vbCrLf & _
        "   INNER JOIN Link_ListaResurse_Utilaj LLRU ON LR.codListaResurse = LLRU.codListaResurse INNER JOIN " & vbCrLf & _
        "   Utilaj U ON LLRU.codUtilaj = U.codUtilaj " & vbCrLf & _
        "WHERE LVLR.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT T.codTransport AS cod, T.codEx AS Simbol, T.Denumire, " & enum_TipResursaSelectat.Transporturi & " AS Tip " & vbCrLf & _
        "FROM Link_Variante_ListaResurse LVLR INNER JOIN ListaResurse LR ON LVLR.codListaResurse = LR.codListaResurse " & vbCrLf & _
        "   INNER JOIN Link_ListaResurse_Transport LLRT ON LR.codListaResurse = LLRT.codListaResurse INNER JOIN " & vbCrLf & _
        "   Transport T ON LLRT.codTransport = T.codTransport " & vbCrLf & _
        "WHERE LVLR.codVarianta = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

    End Sub

    ''' <summary>
    ''' Adds to dt the materials, labour, equipment and transport linked to composed norm cod, then
    ''' the variants linked to it together with each variant's own resources.
    ''' </summary>
    Private Sub aduTermeniRetetaNormaCompusa(ByVal cod As Int64, ByRef dt As DataTable)

        Dim cmdText As String, selectAdapter As SqlClient.SqlDataAdapter

        cmdText = "SELECT MT.codMaterial AS cod, MT.codEx AS Simbol, MT.Denumire, " & enum_TipResursaSelectat.MaterialeTehnologice & " AS Tip" & vbCrLf & _
        "   FROM Link_NormaCompusa_Material LNCM INNER JOIN MaterialTehnologic MT ON LNCM.codMaterial = MT.codMaterial " & vbCrLf & _
        "WHERE LNCM.codNormaCompusa = @cod"
        selectAdapter = New SqlClient.SqlDataAdapter(cmdText, dataBaseConnectionString)
        selectAdapter.SelectCommand.Parameters.AddWithValue("@cod", cod)
        selectAdapter.Fill(dt)

        cmdText = "SELECT M.codManopera AS cod, M.codEx AS Simbol, M.Denumire, " & enum_TipResursaSelectat.Manopera & " AS Tip " & vbCrLf & _
        "FROM Link_NormaCompusa_Manopera LNCM INNER JOIN Manopera M ON LNCM.codManopera = M.codManopera " & vbCrLf & _
        "WHERE LNCM.codNormaCompusa = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT U.codUtilaj AS cod, U.codEx AS Simbol, U.Denumire, " & enum_TipResursaSelectat.Utilaje & " AS Tip " & vbCrLf & _
        "FROM Link_NormaCompusa_Utilaj LNCU INNER JOIN Utilaj U ON LNCU.codUtilaj = U.codUtilaj " & vbCrLf & _
        "WHERE LNCU.codNormaCompusa = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        cmdText = "SELECT T.codTransport AS cod, T.codEx AS Simbol, T.Denumire, " & enum_TipResursaSelectat.Transporturi & " AS Tip " & vbCrLf & _
        "FROM Link_NormaCompusa_Transport LNCT INNER JOIN Transport T ON LNCT.codTransport = T.codTransport " & vbCrLf & _
        "WHERE LNCT.codNormaCompusa = @cod"
        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        ' Linked variants are added as terms themselves, typed RetetaVarianta.
        cmdText = "SELECT V.codVarianta AS cod, V.Simbol AS Simbol, V.Denumire, " & enum_TipResursaSelectat.RetetaVarianta & " AS Tip " & vbCrLf & _
        "FROM Link_NormaCompusa_Variante LNCV INNER JOIN Variante V ON LNCV.codVarianta = V.codVarianta " & vbCrLf & _
        "WHERE LNCV.codNormaCompusa = @cod"

        selectAdapter.SelectCommand.CommandText = cmdText
        selectAdapter.Fill(dt)

        ' The variants query runs a second time into a separate table. The linked variants are
        ' added to dt after the caller's snapshot was taken, so the caller's loop never expands
        ' them, and they must be expanded here.
        Dim dtInTermenVariante As New DataTable

        selectAdapter.Fill(dtInTermenVariante)

        ' Every row of this query carries the RetetaVarianta type, so the filter keeps all of
        ' them. The enum concatenates as its numeric value.
        For Each rowVarianta As DataRow In dtInTermenVariante.Select("Tip = " & enum_TipResursaSelectat.RetetaVarianta)
            aduTermeniRetetaVarianta(rowVarianta.Item("cod"), dt)
        Next


    End Sub

#End Region

#End Region

#End Region

End Class
