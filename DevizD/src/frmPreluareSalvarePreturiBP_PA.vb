' Transfers prices between the Resursa rows of different devize or price lists, in one of two
' directions: taking prices from a chosen source into the form's devize, or saving the form's
' prices into a chosen target. The form gathers the options from radio buttons into private
' fields, then transfera packs them into a clsTransferaResurse and hands it to bgwTransfer. On the
' worker thread, start picks one source row per resource, updates the matching destination rows,
' can insert missing ones, and reports each resource through ReportProgress. ProgressChanged, on
' the UI thread, moves the progress bar and adds rows to the result grid, and RunWorkerCompleted
' shows any error and closes the form. Option Compare Text makes the file's string comparisons
' ignore case, including the caption test in btnCancel_Click and the Select Case on control names.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports GarneTo.Utilitare
Imports System.ComponentModel
Imports GarneTo.DataSourceComponents

Public Class frmPreluareSalvarePreturiBP_PA

    ''' <summary>
    ''' Direction of the transfer. With Preluare the destination is the devize passed to the
    ''' constructor and the source comes from getCoduriSelectateTreeList; with SalvarePreturi the
    ''' roles are swapped, as getCoduriSursa and getCoduriDestinatie show.
    ''' </summary>
    Public Enum enum_tipPropagarePreturi
        Preluare
        SalvarePreturi
    End Enum


    ''' <summary>
    ''' Adaugare makes start insert the chosen source row into destination devize that lack it; with
    ''' Ignorare only rows that already exist in the destination are updated.
    ''' </summary>
    Public Enum enum_ActiuneResurseNoi
        Adaugare
        Ignorare
    End Enum

    ''' <summary>
    ''' Price-picking rule sent to the worker. Its starting value RecentSetat matches
    ''' rbtPretActualSetat, which FormateazaGrid checks.
    ''' </summary>
    Private _ActiunePreturiMultiple As enum_ActiunePreturiMultiple = enum_ActiunePreturiMultiple.RecentSetat
    Private _ActiuneResurseNoi As enum_ActiuneResurseNoi = enum_ActiuneResurseNoi.Adaugare
    ''' <summary>
    ''' Matching rule for linking source and destination rows, set by
    ''' rbIdentificareSimbDenUM_CheckedChanged and read by the join and filter built in start.
    ''' </summary>
    Private _CriteriuIdentificare As enum_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM
    ''' <summary>
    ''' Comma-separated list of deviz codes; it is put straight into SQL IN (...) clauses, so it
    ''' must be a valid list of numbers.
    ''' </summary>
    Private _coduriDeviz As String
    ''' <summary>
    ''' SQL fragment that must hold the placeholder ALIASRESURSA and end in a condition, because
    ''' getSQLResurseSursa replaces the placeholder with a table alias and appends " AND ... Tip IN
    ''' (...)" to it.
    ''' </summary>
    Private _strInnerJoinDeviz As String
    Private _tipEditor As enum_TipEditor
    ''' <summary>
    ''' Resources the user picked beforehand. If it is non-empty, only these are transferred; it
    ''' must not be Nothing, since FormateazaGrid and start read its Count.
    ''' </summary>
    Private _liniiResurseSelectate As List(Of resurseSelectate)
    Private _tipFereastraInvestitii As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.PreturinDevizeDinInvestitii
    Private _tipResursa As enum_TipResursaSelectat = enum_TipResursaSelectat.Material
    Private _listaAnterioareTabPages As List(Of TabPage) = New List(Of TabPage)
    Private _tipPropagarePreturi As enum_tipPropagarePreturi

    ''' <summary>
    ''' One picked resource. tip goes into the SQL filter as a number, while simbol, denumire and um
    ''' are escaped with OptimizareStrForSql; denumire and um are used only by the criteria that
    ''' match on them.
    ''' </summary>
    Public Class resurseSelectate
        Public tip As enum_TipResursaSelectat
        Public simbol As String
        Public denumire As String
        Public um As String
    End Class

    ''' <summary>
    ''' Stores every argument before FormateazaGrid runs, because FormateazaGrid reads
    ''' _tipPropagarePreturi, _tipResursa and _liniiResurseSelectate to set captions and the enabled
    ''' radio buttons.
    ''' </summary>
    Public Sub New(ByVal tipEditor As enum_TipEditor, _
                   ByVal coduriDeviz As String, _
                   ByVal tipPropagare As enum_tipPropagarePreturi, _
                   ByVal strInnerJoinDeviz As String, _
                   ByVal liniiResurseSelectate As List(Of resurseSelectate), _
                   ByVal actiuneResurseNoi As enum_ActiuneResurseNoi, _
                   ByVal tipResursa As enum_TipResursaSelectat)
        InitializeComponent()

        ' Deviz and DevizInvestitii give the same window type, and DevizDeviz gives
        ' PreturiDinDeviz. ListaDeviz leaves the field at its initial PreturinDevizeDinInvestitii.
        Select Case tipEditor
            Case enum_TipEditor.Deviz
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.PreturinDevizeDinInvestitii
            Case enum_TipEditor.DevizDeviz
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.PreturiDinDeviz
            Case enum_TipEditor.DevizInvestitii
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.PreturinDevizeDinInvestitii
            Case enum_TipEditor.ListaDeviz
        End Select

        _ActiuneResurseNoi = actiuneResurseNoi
        _coduriDeviz = coduriDeviz
        _strInnerJoinDeviz = strInnerJoinDeviz
        _tipEditor = tipEditor
        _liniiResurseSelectate = liniiResurseSelectate
        _tipResursa = tipResursa
        _tipPropagarePreturi = tipPropagare

        lblTitlu.BringToFront()
        ' Columns must be defined in the designer, because the grid is later bound to
        ' PropagarePretResursa and will not create its own columns.
        DataGridView1.AutoGenerateColumns = False
        FormateazaGrid()
    End Sub

    ''' <summary>
    ''' Applies the shared look, then sets the captions for the transfer direction and the resource
    ''' type, and enables the radio buttons for all or picked resources.
    ''' </summary>
    Private Sub FormateazaGrid()
        lblTitlu.BringToFront()
        SetariFormatare.FormateazaDataGridViewExport(DataGridView1)
        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tpEfectuareTransfer.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tpSelectareDevize.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        ' Only the texts change here. The actual source and destination swap happens in
        ' getCoduriSursa and getCoduriDestinatie.
        Select Case _tipPropagarePreturi
            Case enum_tipPropagarePreturi.Preluare
                Me.Text = "Preluare preturi din alta baza de pret/investitie"
                lblTitlu.Text = ""
                grbConditiiSalvare.Text = "Selectati BP/Investitia din care doriti sa preluati preturile"
                lblTransfer.Text = "     Preluare in curs..."
                grbCeSalvam_UndePreluam.Text = "Unde preluam ?"
            Case enum_tipPropagarePreturi.SalvarePreturi
                Me.Text = "Salvare preturi in alta baza de pret"
                lblTitlu.Text = ""
                grbConditiiSalvare.Text = "Selectati BP in care doriti sa salvati preturile"
                lblTransfer.Text = "       Salvare in curs..."
                grbCeSalvam_UndePreluam.Text = "Ce salvam ?"
        End Select

        Select Case _tipResursa
            Case enum_TipResursaSelectat.Material
                rbtToateResursele.Text = "Toate Materialele"
                rbtResurseleSelectate.Text = "Materialele selectate"
            Case enum_TipResursaSelectat.Manopera
                rbtToateResursele.Text = "Toata Manopera"
                rbtResurseleSelectate.Text = "Manopera selectata"
            Case enum_TipResursaSelectat.Utilaj
                rbtToateResursele.Text = "Toate Utilajele"
                rbtResurseleSelectate.Text = "Utilajele selectate"
            Case enum_TipResursaSelectat.Transport
                rbtToateResursele.Text = "Toate Transporturile"
                rbtResurseleSelectate.Text = "Transporturile selectate"
            ' Any resource type other than the four handled makes the form unusable: btnOK is
            ' disabled and hidden, so transfera cannot start.
            Case Else
                MessageBox.Show("Nu puteti apela aceasta functie din aceasta pagina." & vbCrLf & _
                                "Comutati-va pe una din paginile cu resurse:" & vbCrLf & _
                                "- Materiale, Manopera, Utilaje, Transport sau Fraht.", _
                                       "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                btnOK.Enabled = False
                btnOK.Visible = False
        End Select

        ' The two scopes exclude each other. With picked resources, "all" cannot be chosen; with
        ' none, "picked" cannot be chosen. start filters on _liniiResurseSelectate itself,
        ' whatever these buttons show.
        If _liniiResurseSelectate.Count > 0 Then
            rbtToateResursele.Enabled = False
            rbtResurseleSelectate.Checked = True
        Else
            rbtToateResursele.Checked = True
            rbtResurseleSelectate.Enabled = False
        End If

        ' Checking this button raises rbtPreturiMultiple_CheckedChanged, which sets
        ' _ActiunePreturiMultiple to RecentSetat, the same as its starting value.
        rbtPretActualSetat.Checked = True
    End Sub
#Region "handlers"

    ''' <summary>
    ''' Guard: adding a tab page whose name is not listed here makes any switch to it throw.
    ''' </summary>
    Private Sub tcTransferPreturi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcTransferPreturi.SelectedIndexChanged
        Select Case tcTransferPreturi.SelectedTab.Name
            Case tpSelectareDevize.Name
            Case tpEfectuareTransfer.Name
            Case Else
                Throw New Exception(tcTransferPreturi.SelectedTab.Name & " Necunoscut")
        End Select
    End Sub

    ''' <summary>
    ''' One handler for the four price-rule buttons. It maps the sender's name to an
    ''' enum_ActiunePreturiMultiple value and stores it for the next transfera. None of these four
    ''' buttons sets Intrebare.
    ''' </summary>
    Private Sub rbtPreturiMultiple_CheckedChanged(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) _
                    Handles rbtPretulActual.CheckedChanged, _
                                rbtPretActualSetat.CheckedChanged, _
                                    rbtPretMaxim.CheckedChanged, _
                                        rbtPretMinim.CheckedChanged
        Select Case CType(sender, RadioButton).Name
            Case rbtPretulActual.Name
                _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Actual
            Case rbtPretMaxim.Name
                _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Maxim
            Case rbtPretMinim.Name
                _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Minim
            Case rbtPretActualSetat.Name
                _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.RecentSetat
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        transfera()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Disabling btnOK first stops a second click from calling
    ''' RunWorkerAsync while the worker is busy, which would throw.
    ''' </summary>
    Private Sub transfera()
        btnOK.Enabled = False
        tcTransferPreturi.SelectedTab = tpEfectuareTransfer
        ' Progress table and grid binding must exist before the worker starts, because
        ' ProgressChanged looks up _dtProgress and writes into DsListaPreturi1.
        InitTransfer()

        ' The two lists swap roles with the direction. For example, with SalvarePreturi and
        ' _coduriDeviz "5,7", the source is "5,7" and the destination comes from
        ' getCoduriSelectateTreeList.
        Dim strCoduriSursa As String = getCoduriSursa()
        Dim strCoduriDestinatie As String = getCoduriDestinatie()
        ' _parinte must be set here, before the worker runs: start uses it to Invoke the price
        ' choice dialog and its Dispose on the UI thread.
        Dim celMaiVechi As New clsTransferaResurse(utilDB.dataBaseConnectionString, strCoduriSursa, strCoduriDestinatie, _ActiunePreturiMultiple, _ActiuneResurseNoi, _liniiResurseSelectate, _tipPropagarePreturi, _strInnerJoinDeviz, _CriteriuIdentificare, _tipResursa) With {._parinte = Me}

        ' The worker object travels in e.Argument and is read back in bgwIndicatoare_DoWork.
        bgwTransfer.RunWorkerAsync(celMaiVechi)
    End Sub

    ''' <summary>
    ''' Returns the destination code list for the current direction. The text after Case Else is
    ''' returned only for a value outside the two defined members.
    ''' </summary>
    Private Function getCoduriDestinatie() As String
        Select Case _tipPropagarePreturi
            Case enum_tipPropagarePreturi.SalvarePreturi
                Return getCoduriSelectateTreeList()
            Case enum_tipPropagarePreturi.Preluare
                Return _coduriDeviz
            Case Else
                Return "destinatie incerta"
        End Select
    End Function

    ''' <summary>
    ''' Mirror of getCoduriDestinatie: SalvarePreturi takes the form's devize as source, and
    ''' Preluare takes the tree list selection.
    ''' </summary>
    Private Function getCoduriSursa() As String
        Select Case _tipPropagarePreturi
            Case enum_tipPropagarePreturi.SalvarePreturi
                Return _coduriDeviz
            Case enum_tipPropagarePreturi.Preluare
                Return getCoduriSelectateTreeList()
            Case Else
                Return "sursa incerta"
        End Select
    End Function

    ''' <summary>
    ''' Returns an empty string. getCoduriSursa and getCoduriDestinatie use it as the selected list
    ''' for one side of the transfer.
    ''' </summary>
    Public Function getCoduriSelectateTreeList() As String
        Return ""
    End Function

    Public Function getCoduriStructuriSelectateTreeList() As String
        Return ""
    End Function

    ''' <summary>
    ''' Reads Deviz.TipColectie for one code and casts it to enum_tipuriColectii, passing
    ''' ListaPreturi as the fallback value to getIntegerValue. The code is concatenated into the SQL
    ''' as a number.
    ''' </summary>
    Public Function getTipFisier(ByVal codS As Long) As enum_tipuriColectii
        Dim tipColectie As Integer = getIntegerValue(executeScalar("SELECT TipColectie FROM Deviz WHERE CodDeviz=" & codS.ToString), enum_tipuriColectii.ListaPreturi)
        Return CType(tipColectie, enum_tipuriColectii)
    End Function

    ''' <summary>
    ''' Worker-side job. It holds a snapshot of the form's options taken when transfera built it, so
    ''' changing the radio buttons during a run does not affect it. start is its single entry point
    ''' and must be called from the BackgroundWorker's DoWork.
    ''' </summary>
    Private Class clsTransferaResurse
        ''' <summary>
        ''' Set by start and used by raporteazaProgres and the cancellation check, so
        ''' raporteazaProgres must not run before start.
        ''' </summary>
        Private _backw As BackgroundWorker
        Private _connectionString As String
        Private _coduriSursa As String
        Private _coduriDestinatie As String
        Private _strInnerJoinDevizeSursa As String
        Private _ActiunePreturiMultiple As enum_ActiunePreturiMultiple
        Private _ActiuneResurseNoi As enum_ActiuneResurseNoi
        Private _CriteriuIdentificare As enum_CriteriuIdentificare
        Private _liniiResurseSelectate As List(Of resurseSelectate)
        Private _tipTransfer As enum_tipPropagarePreturi
        Private _tipResursa As enum_TipResursaSelectat
        ' The window that runs the transfer: the price dialog is shown on its thread, owned by it.
        Friend _parinte As frmPreluareSalvarePreturiBP_PA

        Public Sub New(ByVal connectionString As String, _
                       ByVal coduriSursa As String, _
                       ByVal coduriDestinatie As String, _
                       ByVal ActiunePreturiMultiple As enum_ActiunePreturiMultiple, _
                       ByVal ActiuneResurseNoi As enum_ActiuneResurseNoi, _
                       ByVal liniiResurseSelectate As List(Of resurseSelectate), _
                       ByVal tipTransfer As enum_tipPropagarePreturi, _
                       ByVal strInnerJoinDevizeSursa As String, _
                       ByVal CriteriuIdentificare As enum_CriteriuIdentificare, _
                       ByVal tipResursa As enum_TipResursaSelectat)

            _connectionString = connectionString
            _coduriSursa = coduriSursa
            _strInnerJoinDevizeSursa = strInnerJoinDevizeSursa
            _coduriDestinatie = coduriDestinatie
            _ActiunePreturiMultiple = ActiunePreturiMultiple
            _ActiuneResurseNoi = ActiuneResurseNoi
            _liniiResurseSelectate = liniiResurseSelectate
            _tipTransfer = tipTransfer
            _CriteriuIdentificare = CriteriuIdentificare
            _tipResursa = tipResursa
        End Sub

        ''' <summary>
        ''' Builds a query that returns one row per resource key (DenumireAlternativa, Simbol, Tip,
        ''' UM) from the source devize. Each row carries the deviz holding the value chosen by
        ''' _ActiunePreturiMultiple and, in NrDevize, how many source rows hold that value. start
        ''' wraps it into #tabeltemporar.
        ''' </summary>
        Private Function getSQLResurseSursa() As String
            Dim SQLResurse As String = ""
            ' Stays -1 for any other resource type, so the Tip IN (-1) filter matches only rows
            ' whose Tip is -1. For the four handled types the enum value is used as the Tip
            ' number.
            Dim numarTipResursaSelectat As Long = -1 'toate materialele

            Select Case _tipResursa
                Case enum_TipResursaSelectat.Material
                    numarTipResursaSelectat = _tipResursa
                Case enum_TipResursaSelectat.Manopera
                    numarTipResursaSelectat = _tipResursa
                Case enum_TipResursaSelectat.Utilaj
                    numarTipResursaSelectat = _tipResursa
                Case enum_TipResursaSelectat.Transport
                    numarTipResursaSelectat = _tipResursa
            End Select

            ' Every branch except Intrebare has the same shape. ResurseF takes the chosen
            ' aggregate per key, R joins back to the rows holding that value, and the outer GROUP
            ' BY keeps MAX(codDeviz) and the count. Example with Maxim: a resource priced 10 in
            ' deviz 5 and 12 in devize 7 and 9 gives Pret 12, codDeviz 9 and NrDevize 2.
            Select Case _ActiunePreturiMultiple
                Case enum_ActiunePreturiMultiple.Actual
                    ' Only the first code of each list is checked. When the source is a price list
                    ' and the destination a deviz, the rows are limited by
                    ' _strInnerJoinDevizeSursa instead of codDeviz IN (_coduriSursa), and Exit
                    ' Select skips the general query below.
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.ListaPreturi Then
                        If getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Deviz Then
                            ' Actual picks the rows with the latest DataPret. Simbol goes through
                            ' ISNULL(Simbol,'0') in both halves, so resources without a symbol
                            ' still pair up in the equality join.
                            SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                            "	FROM " & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, ISNULL(Resursa_0.Simbol,'0') AS Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.DataPret) AS DataPret" & vbCrLf & _
                                            "			FROM Resursa Resursa_0" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "			GROUP BY  Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                            "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, ISNULL(Resursa_1.Simbol,'0') AS Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.DataPret" & vbCrLf & _
                                            "			FROM Resursa Resursa_1" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "		) AS R" & vbCrLf & _
                                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                            "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                            "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                            "			AND ResurseF.DataPret = R.DataPret" & vbCrLf & _
                                            "	GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                            Exit Select
                        End If
                    End If
                    ' Same Actual selection with the source limited by codDeviz IN (_coduriSursa);
                    ' this is reached when the price-list-to-deviz case does not apply.
                    SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                    "	FROM " & vbCrLf & _
                                    "		(" & vbCrLf & _
                                    "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, ISNULL(Simbol,'0') AS Simbol, Tip, UM, MAX(DataPret) AS DataPret" & vbCrLf & _
                                    "			FROM Resursa" & vbCrLf & _
                                    "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "			GROUP BY DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                    "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                    "		(" & vbCrLf & _
                                    "			SELECT codDeviz, codSursa, DenumireAlternativa, ISNULL(Simbol,'0') AS Simbol, Tip, UM, DataPret" & vbCrLf & _
                                    "			FROM Resursa AS Resursa_1" & vbCrLf & _
                                    "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "		) AS R" & vbCrLf & _
                                    "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                    "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                    "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                    "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                    "			AND ResurseF.DataPret = R.DataPret" & vbCrLf & _
                                    "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                ' Intrebare takes no aggregate per value. It returns every key with NrDevize
                ' counting all its source rows, so start can ask the user whenever the count is
                ' above 1.
                Case enum_ActiunePreturiMultiple.Intrebare
                    SQLResurse = "	SELECT MAX(codDeviz) AS codDeviz, MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, COUNT(codDeviz) AS NrDevize" & vbCrLf & _
                                    "	FROM Resursa R" & vbCrLf & _
                                    "   WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "	GROUP BY  DenumireAlternativa, Simbol, Tip, UM"
                ' Maxim keeps the rows whose Pret equals the key's highest price. Simbol has no
                ' ISNULL here, so rows with a NULL Simbol get no match in the equality join.
                Case enum_ActiunePreturiMultiple.Maxim
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.ListaPreturi Then
                        If getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Deviz Then
                            SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                            "	FROM " & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.Pret) AS Pret" & vbCrLf & _
                                            "			FROM Resursa Resursa_0" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "			GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                            "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.Pret" & vbCrLf & _
                                            "			FROM Resursa  Resursa_1" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "		) AS R" & vbCrLf & _
                                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                            "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                            "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                            "			AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                            "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                            Exit Select
                        End If
                    End If

                    ' General Maxim query, limited by codDeviz IN (_coduriSursa).
                    SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                    "	FROM " & vbCrLf & _
                                    "		(" & vbCrLf & _
                                    "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MAX(Pret) AS Pret" & vbCrLf & _
                                    "			FROM Resursa" & vbCrLf & _
                                    "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "			GROUP BY  DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                    "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                    "		(" & vbCrLf & _
                                    "			SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, Pret" & vbCrLf & _
                                    "			FROM Resursa AS Resursa_1" & vbCrLf & _
                                    "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "		) AS R" & vbCrLf & _
                                    "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                    "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                    "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                    "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                    "			AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                    "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                ' Minim is the same as Maxim with MIN(Pret). When several devize share the lowest
                ' price, MAX(codDeviz) picks the highest code among them.
                Case enum_ActiunePreturiMultiple.Minim
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.ListaPreturi Then
                        If getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Deviz Then
                            SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                            "	FROM " & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MIN(Resursa_0.Pret) AS Pret" & vbCrLf & _
                                            "			FROM Resursa Resursa_0" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "			GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                            "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.Pret" & vbCrLf & _
                                            "			FROM Resursa  Resursa_1" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "		) AS R" & vbCrLf & _
                                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                            "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                            "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                            "			AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                            "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                            Exit Select
                        End If
                    End If

                    ' General Minim query, limited by codDeviz IN (_coduriSursa).
                    SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                    "	FROM " & vbCrLf & _
                                    "		(" & vbCrLf & _
                                    "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MIN(Pret) AS Pret" & vbCrLf & _
                                    "			FROM Resursa" & vbCrLf & _
                                    "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "			GROUP BY  DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                    "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                    "		(" & vbCrLf & _
                                    "			SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, Pret" & vbCrLf & _
                                    "			FROM Resursa AS Resursa_1" & vbCrLf & _
                                    "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                    "		) AS R" & vbCrLf & _
                                    "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                    "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                    "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                    "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                    "			AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                    "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                ' RecentSetat keeps the rows with the latest DataSetarePret, the date that start
                ' stamps on every row it updates or inserts.
                Case enum_ActiunePreturiMultiple.RecentSetat
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.ListaPreturi Then
                        If getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Deviz Then
                            SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                            "	FROM " & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT MAX(Resursa_0.codSursa) as codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.DataSetarePret) AS DataSetarePret" & vbCrLf & _
                                            "			FROM Resursa Resursa_0" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "			GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                            "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                            "		(" & vbCrLf & _
                                            "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.DataSetarePret" & vbCrLf & _
                                            "			FROM Resursa AS Resursa_1" & vbCrLf & _
                                            "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                            "		) AS R" & vbCrLf & _
                                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                            "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                            "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                            "			AND ResurseF.DataSetarePret = R.DataSetarePret" & vbCrLf & _
                                            "	GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                            Exit Select
                        End If
                    End If

                    ' General RecentSetat query, limited by codDeviz IN (_coduriSursa).
                    SQLResurse = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) as codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                        "	FROM " & vbCrLf & _
                                        "		(" & vbCrLf & _
                                        "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MAX(DataSetarePret) AS DataSetarePret" & vbCrLf & _
                                        "			FROM Resursa" & vbCrLf & _
                                        "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                        "			GROUP BY DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                        "		) AS ResurseF INNER JOIN" & vbCrLf & _
                                        "		(" & vbCrLf & _
                                        "			SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, DataSetarePret" & vbCrLf & _
                                        "			FROM Resursa AS Resursa_1" & vbCrLf & _
                                        "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & numarTipResursaSelectat.ToString & ")" & vbCrLf & _
                                        "		) AS R" & vbCrLf & _
                                        "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                        "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                        "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                        "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                        "			AND ResurseF.DataSetarePret = R.DataSetarePret" & vbCrLf & _
                                        "	GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
            End Select

            Return SQLResurse
        End Function

        ''' <summary>
        ''' Same lookup as the form's getTipFisier, repeated so that the nested class can call it
        ''' from the worker thread without a form instance.
        ''' </summary>
        Private Function getTipFisier(ByVal codS As Long) As enum_tipuriColectii
            Dim tipColectie As Integer = getIntegerValue(executeScalar("SELECT TipColectie FROM Deviz WHERE CodDeviz=" & codS.ToString), enum_tipuriColectii.ListaPreturi)
            Return CType(tipColectie, enum_tipuriColectii)
        End Function

        ''' <summary>
        ''' Three phases in order: build the column lists from the schema, optionally clean the
        ''' source price lists, load the chosen source rows into dtResurseSursa, then loop to update
        ''' and insert per resource. Any exception ends the run and reaches RunWorkerCompleted as
        ''' e.Error.
        ''' </summary>
        Public Sub start(ByRef backW As BackgroundWorker)
            _backw = backW
            ' Set to False and never changed in this method, so the conditions below always match
            ' by tip, simbol, name and UM rather than by codResursa.
            Dim resurseCursor As Boolean = False
            ' Becomes True once the price choice dialog reports stopBuggingMe; from then on no
            ' more dialogs are shown in this run.
            Dim stopBuggingMe As Boolean = False

            Dim daResurseSursa As SqlDataAdapter
            Dim cnResurseSursa As SqlConnection
            Dim dtResurseSursa As DataTable

            Dim drResurseSursa As System.Data.DataRow
            Dim numarInregistrAfectate As Long
            Dim numarLinieCurenta As Integer

            Dim indexResDest, coloaneVal, strSQL As String
            strSQL = ""
            indexResDest = ""
            coloaneVal = ""

            ' Builds two lists from the Resursa columns. coloaneVal is the SET list for the
            ' UPDATE, and indexResDest is the INSERT column list with placeholders in angle
            ' brackets. Example with codDeviz, Simbol and Pret: indexResDest ", <codDeviz>,
            ' Simbol, Pret" and coloaneVal ", ResursaDestinatie.Pret=ResursaSursa.Pret".
            For Each drSchema As dsUtileAplicatie.information_schema___columnsRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Resursa'")
                Select Case drSchema("column_name").ToString.ToLower
                    Case "coddeviz"
                        indexResDest = indexResDest & ", <codDeviz>"
                    ' Both quantity columns are left out of both lists, so updates keep the
                    ' destination quantities and inserted rows take the column defaults.
                    Case "cantitatefaraspor"
                        Continue For
                    Case "cantitatecuspor"
                        Continue For
                    ' Key and identity columns are copied on insert but never overwritten on
                    ' update, so an updated row keeps its own code, symbol, name and unit.
                    Case "codresursa", "codsursa", "tip", "denumirealternativa", "um", "simbol"
                        indexResDest = indexResDest & ", " & drSchema("column_name").ToString
                    Case "sursapret"
                        ' Every touched row is stamped with this price source and today's date on
                        ' update and insert alike; getSQLResurseSursa's RecentSetat rule later
                        ' ranks rows by this date.
                        coloaneVal = coloaneVal & "       , ResursaDestinatie.SursaPret='" & utilListePreturi_2012.SursaPret.Introduse_rapid_in_deviz.ToString & "'" & vbCrLf
                        indexResDest = indexResDest & ", <SursaPret>"
                    Case "datasetarepret"
                        coloaneVal = coloaneVal & "       , ResursaDestinatie.DataSetarePret=" & DataInString(Today) & vbCrLf
                        indexResDest = indexResDest & ", <DataSetarePret>"
                    Case Else
                        coloaneVal = coloaneVal & "       , ResursaDestinatie." & drSchema("column_name").ToString & "=ResursaSursa." & drSchema("column_name").ToString & vbCrLf
                        indexResDest = indexResDest & ", " & drSchema("column_name").ToString
                End Select
            Next

            ' Strips the leading ", " that every entry starts with. If no column reaches a list,
            ' Substring(2) throws on the empty string.
            coloaneVal = "  " + coloaneVal.Trim.Substring(2).Trim
            indexResDest = "  " + indexResDest.Trim.Substring(2).Trim

            daResurseSursa = New SqlDataAdapter("", _connectionString)
            dtResurseSursa = New DataTable()

            ' Only a transfer from a price list into a price list cleans first, and only the first
            ' code of each list is checked. The cleanup removes, inside its own transaction, the
            ' Resursa rows of the source devize that have no Link_GrupResursa_Resursa row.
            If _tipTransfer = enum_tipPropagarePreturi.Preluare Then
                If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.ListaPreturi Then
                    If getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.ListaPreturi Then
                        'golire lista preturi
                        Dim cmdDeleteLista As New SqlCommand
                        cmdDeleteLista.Connection = New SqlConnection(_connectionString)
                        ' Five minutes, set because the cleanup runs several statements over whole
                        ' price lists.
                        cmdDeleteLista.CommandTimeout = 5 * 60
                        Try
                            cmdDeleteLista.Connection.Open()
                            cmdDeleteLista.Transaction = cmdDeleteLista.Connection.BeginTransaction
                            'stergere resurse nefolosite
                            Try
                                strSQL = "DROP TABLE xxxResurseNefolosite"
                                executeNonQuery(strSQL, cmdDeleteLista)
                            Catch
                                'nimic
                            End Try

                            strSQL = " SELECT R.codDeviz, R.codResursa " & _
                                                        " INTO xxxResurseNefolosite " & _
                                                        " FROM Resursa R LEFT JOIN Link_GrupResursa_Resursa L ON R.codDeviz=L.codDeviz AND R.codResursa=L.codResursa " & _
                                                        " WHERE R.codDeviz IN (" & _coduriSursa & ") AND L.codResursa IS Null"
                            numarInregistrAfectate = executeNonQuery(strSQL, cmdDeleteLista)

                            ' Rows are marked rather than deleted by a join. The DELETE that
                            ' follows removes every Resursa row whose SursaPret is 'deleted',
                            ' including rows marked that way before this run.
                            strSQL = " UPDATE R" & _
                                    " SET SursaPret='deleted' " & _
                                    " FROM Resursa R INNER JOIN xxxResurseNefolosite RN ON R.codDeviz=RN.codDeviz AND R.codResursa=RN.codResursa "
                            numarInregistrAfectate = executeNonQuery(strSQL, cmdDeleteLista)

                            strSQL = "DELETE FROM Resursa WHERE SursaPret='deleted'"
                            numarInregistrAfectate = executeNonQuery(strSQL, cmdDeleteLista)

                            strSQL = "DROP TABLE xxxResurseNefolosite"
                            numarInregistrAfectate = executeNonQuery(strSQL, cmdDeleteLista)
                            ' Commit makes the cleanup permanent. The Rollback in Finally then
                            ' throws and is ignored; when a statement fails before Commit, it
                            ' undoes the whole cleanup, including the staging table.
                            cmdDeleteLista.Transaction.Commit()
                        Finally
                            Try
                                cmdDeleteLista.Transaction.Rollback()
                            Catch
                            End Try
                            cmdDeleteLista.Connection.Close()
                        End Try
                    End If
                End If
            End If

            'In acest moment calculam daca exista resurse cu acelasi simbol si denumire unde pretul din lista de preturi s-a modificat mai recent
            cnResurseSursa = New SqlConnection(_connectionString)
            cnResurseSursa.Open()
            ' This transaction is always rolled back in Finally. It only carries the creation and
            ' reading of #tabeltemporar, a temporary table private to this connection, so the table
            ' disappears even when the DROP below is not reached.
            Dim tr As SqlTransaction = cnResurseSursa.BeginTransaction
            ' Everything inside this block uses the connection and transaction tr. SqlClient
            ' requires a command on a connection with an open transaction to carry that
            ' transaction, which is why cmd and the data adapter are built with tr.
            Try
                '---crearea tabelei temporare
                Dim cmd As New SqlCommand("", cnResurseSursa, tr)
                cmd.CommandTimeout = cnResurseSursa.ConnectionTimeout
                ' SQL Server requires an alias on a derived table, so the alias name has no other
                ' role. The statement gets ten minutes, as it runs the whole aggregate query.
                strSQL = "SELECT * INTO #tabeltemporar FROM (" & getSQLResurseSursa() & ") as drgsdfgsdfgdgv"
                executeNonQuery(strSQL, cnResurseSursa, tr, 10 * 60)

                '---populare datatable
                strSQL = "   SELECT RDist.*, RToate.codResursa, RToate.Pret, RToate.Moneda" & vbCrLf & _
                            "   FROM #tabeltemporar AS RDist " & vbCrLf & _
                            "       INNER JOIN Resursa RToate" & vbCrLf & _
                            "            ON RDist.codDeviz = RToate.codDeviz "

                ' SimbolDenumireUM adds name and unit, SimbolUM adds only the unit, and Simbol
                ' matches on symbol and type alone, so one key can then return several rows.
                If _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM Then
                    strSQL = strSQL & vbCrLf & _
                                "           AND RDist.DenumireAlternativa = RToate.DenumireAlternativa " & vbCrLf & _
                                "           AND RDist.UM       = RToate.UM       "
                ElseIf _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                    strSQL = strSQL & vbCrLf & _
                                "           AND RDist.UM       = RToate.UM       "
                End If

                strSQL = strSQL & vbCrLf & _
                            "           AND RDist.Simbol   = RToate.Simbol   " & vbCrLf & _
                            "           AND RDist.Tip      = RToate.Tip      " & vbCrLf & _
                            "   WHERE 1=1"
                'daca e cazul restrangem selectia la resursele selectate
                If _liniiResurseSelectate.Count > 0 Then
                    strSQL = strSQL & vbCrLf & _
                               "       AND (0=1 "
                    For Each i As resurseSelectate In _liniiResurseSelectate
                        strSQL = strSQL & vbCrLf & _
                                   "               OR (RToate.Tip=" & i.tip & " AND RToate.Simbol='" & utilDB.OptimizareStrForSql(i.simbol, True) & "'"
                        If _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM Then
                            strSQL = strSQL & _
                                       " AND RToate.DenumireAlternativa='" & utilDB.OptimizareStrForSql(i.denumire, True) & _
                                       "' AND RToate.UM='" & utilDB.OptimizareStrForSql(i.um, True) & "'"
                        ElseIf _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                            strSQL = strSQL & _
                                       " AND RToate.UM='" & utilDB.OptimizareStrForSql(i.um, True) & "'"
                        End If
                        strSQL = strSQL & ")"
                    Next
                    strSQL = strSQL & vbCrLf & _
                                "           )"

                End If
                ' When matching relies on the symbol without the name, rows with an empty Simbol
                ' are dropped, so blank symbols do not all match each other.
                If _CriteriuIdentificare = enum_CriteriuIdentificare.Simbol OrElse _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                    strSQL = strSQL & vbCrLf & _
                            "       AND (LEN(RToate.Simbol)>0)"
                End If
                strSQL = strSQL & vbCrLf & _
                            "   ORDER BY DenumireAlternativa"
                ' The adapter wraps cmd, so it inherits the connection and transaction tr; the
                ' five-minute timeout set next replaces the connection timeout given to cmd above.
                daResurseSursa = New SqlDataAdapter(cmd)

                daResurseSursa.SelectCommand.CommandText = strSQL
                daResurseSursa.SelectCommand.CommandTimeout = 5 * 60

                dtResurseSursa = New DataTable()
                daResurseSursa.Fill(dtResurseSursa)

                '---stergere tabela temporara
                strSQL = "DROP TABLE #tabeltemporar"
                executeNonQuery(strSQL, cnResurseSursa, tr)
            Finally
                tr.Rollback()
                cnResurseSursa.Close()
            End Try

            'in acest moment avem resursele sursa cu pretul ales

            raporteazaProgres(1, "ValoareMaxima", dtResurseSursa.Rows.Count, 1, "df", "er", "e", dtResurseSursa.Rows.Count, "drt", False)

            'salvam pretul ales in resursele destinatie
            numarLinieCurenta = 0
            stopBuggingMe = False
            Dim pret As Decimal
            Dim coddeviz As Long
            Dim tip As Long
            Dim UM As String
            Dim moneda As String
            Dim sursa As Long
            Dim simbol As String
            Dim denumire As String
            Dim resursaDestinatie As Long

            ' The sort here replaces the SQL ORDER BY, so rows are processed grouped by type, then
            ' source, name, unit, symbol, price and currency.
            For Each drTemp As DataRow In dtResurseSursa.Select("", "tip, codsursa, denumirealternativa, um, simbol, pret, moneda")
                drResurseSursa = drTemp
                numarLinieCurenta = numarLinieCurenta + 1

                coddeviz = getLongValue(drResurseSursa("codDeviz"))
                tip = getLongValue(drResurseSursa("Tip"))
                sursa = getLongValue(drResurseSursa("codSursa"))
                simbol = drResurseSursa("Simbol").ToString
                ' denumire is escaped for SQL here, so it is used as is in the conditions below.
                denumire = utilDB.OptimizareStrForSql(drResurseSursa("DenumireAlternativa").ToString, True)
                UM = drResurseSursa("UM").ToString
                ' pret and moneda only feed the progress report and the result grid. The UPDATE
                ' and INSERT copy their values from the row of coddeviz.
                pret = getDecimalValue(drResurseSursa("Pret"))
                moneda = drResurseSursa("Moneda").ToString
                ' codResursa of the chosen source row. The insert condition uses it to find the
                ' destination devize that already hold a row with the same code.
                resursaDestinatie = getLongValue(drResurseSursa("codResursa"))

                Dim strconditieActualizareResurseDestinatie As String
                Dim strconditieInserareResurse_GasireResurseDeInserat As String
                If resurseCursor Then
                    strconditieActualizareResurseDestinatie = "                       codResursa=" & resursaDestinatie
                    strconditieInserareResurse_GasireResurseDeInserat = "                       codResursa=" & resursaDestinatie
                Else
                    strconditieActualizareResurseDestinatie = "                       tip=" & tip.ToString & _
                                                              vbCrLf & "                   AND simbol='" & utilDB.OptimizareStrForSql(simbol, True) & "'" & vbCrLf & _
                                                              "                   AND DenumireAlternativa='" & denumire.ToString & "'" & vbCrLf & _
                                                              "                   AND UM='" & utilDB.OptimizareStrForSql(UM, True) & "'"
                    strconditieInserareResurse_GasireResurseDeInserat = "                       codResursa=" & resursaDestinatie
                End If


                'daca mai multe devize au resursa, intreaba utiliziatorul pretul dorit
                If getLongValue(drResurseSursa("NrDevize")) > 1 AndAlso stopBuggingMe = False _
                                AndAlso _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Intrebare Then

                    strSQL = "   SELECT MAX(codDeviz) AS codDeviz, Simbol, DenumireAlternativa, UM, Tip, pret, moneda" & vbCrLf & _
                                "   FROM Resursa" & vbCrLf & _
                                "   WHERE " & vbCrLf & _
                    strconditieActualizareResurseDestinatie & vbCrLf & _
                    "               AND codDeviz IN (" & _coduriSursa & ")" & vbCrLf & _
                    "   GROUP BY Simbol, DenumireAlternativa, UM, Tip, pret, moneda"

                    ' The dialog object is built on the worker thread, but it is shown and
                    ' disposed through _parinte.Invoke, so its window lives on the UI thread with
                    ' _parinte as owner.
                    Dim frm As New frmSelectarePretPropagare(_connectionString, strSQL)

                    ' With a single distinct price nothing is shown, and the row from the
                    ' aggregate query is used as it is.
                    If frm.NumarPreturiDiferite > 1 Then
                        If CType(_parinte.Invoke(New Func(Of DialogResult)(Function() frm.ShowDialog(_parinte))), DialogResult) = DialogResult.OK Then
                            coddeviz = frm.codDevizSelectat
                            pret = frm.PretSelectat
                            moneda = frm.MonedaSelectat
                        Else
                            ' After a cancel, the UPDATE and INSERT below take their source rows
                            ' from codDeviz 0 instead of a chosen deviz.
                            coddeviz = 0
                        End If
                    End If
                    ' The OR keeps the flag set once the user asks to stop being prompted; the
                    ' remaining resources keep the values chosen by the aggregate query.
                    stopBuggingMe = stopBuggingMe Or frm.stopBuggingMe
                    _parinte.Invoke(New Action(AddressOf frm.Dispose))
                End If

                'actualizare resurse care exista
                strSQL = "UPDATE ResursaDestinatie " & vbCrLf & _
                            "SET " & coloaneVal & vbCrLf & _
                            "FROM Resursa ResursaDestinatie INNER JOIN    (" & _
                            "       SELECT * " & vbCrLf & _
                            "       FROM Resursa" & vbCrLf & _
                            "       WHERE " & vbCrLf & _
                                       strconditieActualizareResurseDestinatie & vbCrLf & _
                            "                   AND codDeviz=" & coddeviz.ToString & _
                            vbCrLf & _
                            "   ) ResursaSursa" & vbCrLf
                If resurseCursor Then
                    strSQL = strSQL & _
                                "        ON ResursaDestinatie.codResursa      = ResursaSursa.codResursa"
                Else
                    strSQL = strSQL & _
                                "        ON ResursaDestinatie.tip      = ResursaSursa.tip" & vbCrLf & _
                                "       AND ResursaDestinatie.simbol   = ResursaSursa.simbol" & vbCrLf & _
                                     IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM, "       AND ResursaDestinatie.DenumireAlternativa = ResursaSursa.DenumireAlternativa" & vbCrLf & _
                                                                                                              "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString & vbCrLf & _
                                     IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM, "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString

                End If
                strSQL = strSQL & vbCrLf & _
                                "WHERE ResursaDestinatie.codDeviz IN(" & _coduriDestinatie & ")"

                ' This count alone decides whether the resource is shown in the result grid; the
                ' INSERT below does not change it.
                numarInregistrAfectate = executeNonQuery(strSQL, cnResurseSursa, 2 * 60)

                'adaugam resursa in devizele destinatie care nu o au inca
                If _ActiuneResurseNoi = enum_ActiuneResurseNoi.Adaugare Then
                    Try
                        ' The column list takes plain names, while the SELECT list takes
                        ' DevizeDestinatie.codDeviz, today's date and the price source literal in
                        ' place of the placeholders, so both lists keep the same column order.
                        strSQL = "INSERT INTO Resursa" & vbCrLf & _
                                    "   (" & indexResDest.Replace("<codDeviz>", "codDeviz").Replace("<DataSetarePret>", "DataSetarePret").Replace("<SursaPret>", "SursaPret") & ")" & vbCrLf & _
                                    "SELECT " & indexResDest. _
                                            Replace("<codDeviz>", "DevizeDestinatie.codDeviz"). _
                                            Replace("<DataSetarePret>", DataInString(Today)). _
                                            Replace("<SursaPret>", "'" & utilListePreturi_2012.SursaPret.Introduse_rapid_in_deviz.ToString & "'") & vbCrLf & _
                                    "FROM " & vbCrLf & _
                                    "	(" & vbCrLf & _
                                    "		SELECT codDeviz" & vbCrLf & _
                                    "		FROM Deviz " & vbCrLf & _
                                    "		WHERE  codDeviz IN(" & _coduriDestinatie & ") AND codDeviz NOT IN " & vbCrLf & _
                                    "			(" & vbCrLf & _
                                    "				SELECT codDeviz " & vbCrLf & _
                                                        "				FROM Resursa " & vbCrLf & _
                                                        "				WHERE  " & vbCrLf & _
                                                        strconditieInserareResurse_GasireResurseDeInserat & vbCrLf & _
                                                        "                   AND codDeviz IN(" & _coduriDestinatie & ")" & vbCrLf & _
                                                        "			)" & vbCrLf & _
                                                    "	) DevizeDestinatie" & vbCrLf & _
                                                    "	CROSS JOIN " & vbCrLf & _
                                                    "	(" & vbCrLf & _
                                                    "		SELECT * " & vbCrLf & _
                                                    "		FROM Resursa " & vbCrLf & _
                                                    "		WHERE " & vbCrLf & _
                                                        strconditieActualizareResurseDestinatie & vbCrLf & _
                                                        "                   AND codDeviz=" & coddeviz & vbCrLf & _
                                                    "	) ResurseSursa	"

                        ' Any failure of this insert is swallowed, and the loop goes on with the
                        ' next resource.
                        executeNonQuery(strSQL, cnResurseSursa, 2 * 60)
                    Catch
                    End Try
                End If

                raporteazaProgres(1, "ValoareActuala", numarLinieCurenta, tip, simbol, drResurseSursa("DenumireAlternativa").ToString, UM, pret, moneda, numarInregistrAfectate <> 0)
                ' CancelAsync is checked only here, once per resource, so a cancel takes effect
                ' after the current UPDATE and INSERT have finished.
                If _backw.CancellationPending Then Exit Sub
            Next
        End Sub

        ''' <summary>
        ''' Runs on the worker thread. WorkerReportsProgress is set on every call because
        ''' ReportProgress throws while it is False. The percentage is always 1; the payload carries
        ''' the data.
        ''' </summary>
        Private Sub raporteazaProgres(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByVal Tip As Long, ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String, ByVal pret As Decimal, ByVal moneda As String, ByVal AfisareInGrid As Boolean)
            _backw.WorkerReportsProgress = True
            _backw.ReportProgress(1, New clsMultiProgressBarValue(index, coloana, valoare, Tip, Simbol, Denumire, UM, pret, moneda, AfisareInGrid))
        End Sub
    End Class

    ''' <summary>
    ''' Progress payload. ProgressChanged writes valoare into the column named by coloana on the
    ''' progress row with key index, and adds a grid row when coloana is ValoareActuala and
    ''' AfisareInGrid is True.
    ''' </summary>
    Private Class clsMultiProgressBarValue
        Public index As Long
        Public coloana As String
        Public valoare As Object
        Public Simbol As String
        Public Denumire As String
        Public UM As String
        Public Tip As Long
        Public pret As Decimal
        Public moneda As String
        Public AfisareInGrid As Boolean
        Public Sub New(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByVal Tip As Long, ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String, ByVal pret As Decimal, ByVal moneda As String, ByVal afisareInGrid As Boolean)
            Me.index = index
            Me.coloana = coloana
            Me.valoare = valoare
            Me.Simbol = Simbol
            Me.Denumire = Denumire
            Me.UM = UM
            Me.Tip = Tip
            Me.pret = pret
            Me.moneda = moneda
            Me.AfisareInGrid = afisareInGrid
        End Sub
    End Class

    Private _dtProgress As DSDate.ProgressBarSourceDataTable
    ''' <summary>
    ''' Must run on the UI thread before the worker starts. ProgressChanged finds its row with
    ''' codProgress equal to the index 1 that raporteazaProgres sends, and indexing (0) fails if
    ''' that row is missing.
    ''' </summary>
    Private Sub InitTransfer()
        _dtProgress = New DSDate.ProgressBarSourceDataTable
        _dtProgress.AddProgressBarSourceRow(1, 20, "Transfer", 150, 0, 0, 100, "Green", "Silver")
        MultiProgressBar1.dataSource = _dtProgress

        ' Rows added to PropagarePretResursa in ProgressChanged show in the grid as they arrive.
        DataGridView1.DataSource = DsListaPreturi1.PropagarePretResursa
    End Sub

    ''' <summary>
    ''' Runs on a pool thread; anything thrown by start is caught by the BackgroundWorker and passed
    ''' to RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwIndicatoare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTransfer.DoWork
        Dim transferaResurse As clsTransferaResurse = CType(e.Argument, clsTransferaResurse)
        transferaResurse.start(bgwTransfer)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, because RunWorkerAsync was called from it, so the form's table and
    ''' controls can be changed here without Invoke.
    ''' </summary>
    Private Sub bgwIndicatoare_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTransfer.ProgressChanged
        Dim curentProgresValue As clsMultiProgressBarValue = CType(e.UserState, clsMultiProgressBarValue)
        Dim drProg As DSDate.ProgressBarSourceRow = CType(_dtProgress.Select("codProgress=" & curentProgresValue.index)(0), DSDate.ProgressBarSourceRow)
        ' The column named by the payload is written directly, so only ValoareMaxima and
        ' ValoareActuala are sent.
        drProg(curentProgresValue.coloana) = curentProgresValue.valoare

        'afisare rezultate graduale
        If curentProgresValue.coloana = _dtProgress.ValoareActualaColumn.ColumnName And curentProgresValue.AfisareInGrid Then
            ' The first argument is 0 for every row. Only resources whose UPDATE affected rows
            ' reach this point, because AfisareInGrid comes from that count.
            DsListaPreturi1.PropagarePretResursa.AddPropagarePretResursaRow(0, _
                                                                            curentProgresValue.Simbol, _
                                                                            curentProgresValue.Denumire, _
                                                                            curentProgresValue.UM, _
                                                                            curentProgresValue.Tip, _
                                                                            curentProgresValue.pret, _
                                                                            curentProgresValue.moneda)
        End If
        MultiProgressBar1.Refresh()
    End Sub

    ''' <summary>
    ''' Runs after normal completion, an exception or a cancelled exit. Setting DialogResult closes
    ''' the form when it is shown modally, so the "Inchide" caption counts only if it is not.
    ''' </summary>
    Private Sub bgwIndicatoare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTransfer.RunWorkerCompleted
        If Not IsNothing(e.Error) Then
            MessageBox.Show(e.Error.Message, "Preluare/salvare preturi esuat!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        btnCancel.Text = "Inchide"
        btnCancel.Enabled = True
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' While the tab control has focus, every key passed to ProcessCmdKey is swallowed, so tabs
    ''' cannot be switched from the keyboard; transfera and Load change them in code.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If tcTransferPreturi.Focused Then
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The caption test relies on Option Compare Text. During a run, CancelAsync needs
    ''' WorkerSupportsCancellation on bgwTransfer, and the form closes while the worker stops at its
    ''' next check.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If btnCancel.Text = "Inchide" Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            If bgwTransfer.IsBusy Then
                bgwTransfer.CancelAsync()
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Starts on the selection tab; transfera later switches to the transfer tab.
    ''' </summary>
    Private Sub frmTipTransferPreturi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        tcTransferPreturi.SelectedTab = tpSelectareDevize
    End Sub

    Private Enum enum_conditieDataSetare
        DataSetareMaiMareDe
        OriceData
    End Enum

    Private Enum enumm_conditiePretFix
        CuSuprascriere
        FaraSuprascriere
    End Enum

    ''' <summary>
    ''' Rule for choosing among source rows of the same resource in getSQLResurseSursa: latest
    ''' DataSetarePret, latest DataPret, highest or lowest Pret, or asking the user in start.
    ''' </summary>
    Private Enum enum_ActiunePreturiMultiple
        RecentSetat
        Actual
        Maxim
        Minim
        Intrebare
    End Enum

    ''' <summary>
    ''' How rows are matched in start: by symbol and type only, adding the unit, or adding both name
    ''' and unit.
    ''' </summary>
    Private Enum enum_CriteriuIdentificare
        Simbol
        SimbolUM
        SimbolDenumireUM
    End Enum

    ''' <summary>
    ''' Stores the criterion for the next transfera; like the price handler, it maps the sender's
    ''' name to an enum value.
    ''' </summary>
    Private Sub rbIdentificareSimbDenUM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtIdentificareSimbUM.CheckedChanged, rbIdentificareSimbol.CheckedChanged, rbIdentificareSimbDenUM.CheckedChanged
        Select Case CType(sender, RadioButton).Name
            Case rbIdentificareSimbDenUM.Name
                _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM
            Case rbtIdentificareSimbUM.Name
                _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM
            Case rbIdentificareSimbol.Name
                _CriteriuIdentificare = enum_CriteriuIdentificare.Simbol
        End Select
    End Sub
End Class
