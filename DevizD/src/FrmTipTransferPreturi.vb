' Runs a multi-page dialog that copies resource prices in one of two directions. In Preluare it
' pulls prices from the checked tree nodes into the devize passed to the constructor; in
' SalvarePreturi it saves the prices of those devize into one price base picked in the tree. The
' tab pages gather three settings: the selection, the rule for a resource priced in several source
' devize, and the criterion for matching resources. btnOK hands these to clsTransferaResurse,
' which runs on bgwTransfer, builds one representative row per resource in SQL, then updates, and
' optionally inserts, destination rows one resource at a time. Each step is reported through
' clsMultiProgressBarValue to the progress bar and grid on the UI thread, and Option Compare Text
' makes the string comparisons here, such as tab, button and column names, case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utileAplicatie
Public Class frmTipTransferPreturi
    ''' <summary>
    ''' Adaugare makes the worker also insert a copy of each source resource into destination devize
    ''' that lack it; Ignorare leaves the worker to the UPDATE step only.
    ''' </summary>
    Public Enum enum_ActiuneResurseNoi
        Adaugare
        Ignorare
    End Enum
    ''' <summary>
    ''' Decides which side the tree selection is on: the source devize in Preluare, the destination
    ''' in SalvarePreturi; it also drives the dialog texts, tree checkboxes and click behaviour.
    ''' </summary>
    Public Enum enum_tipPropagarePreturi
        Preluare
        SalvarePreturi
    End Enum
    ''' <summary>
    ''' Chooses the source row that represents a resource held by several source devize. Actual
    ''' takes the row with the latest DataPret, Maxim the one with the highest Pret, RecentSetat the
    ''' latest DataSetarePret. Aleator and Intrebare simply take the largest codDeviz among all
    ''' holders, and Intrebare additionally asks the user when more than one deviz holds the
    ''' resource.
    ''' </summary>
    Private Enum enum_ActiunePreturiMultiple
        RecentSetat
        Actual
        Maxim
        Intrebare
        Aleator
    End Enum
    ''' <summary>
    ''' Simbol matches resources on Tip and Simbol only and skips rows with an empty Simbol;
    ''' SimbolDenumireUM also requires DenumireAlternativa and UM to agree.
    ''' </summary>
    Private Enum enum_CriteriuIdentificare
        Simbol
        SimbolDenumireUM
    End Enum
    ''' <summary>
    ''' Filled by FillStructuri and bound to trvInvestitii; declared WithEvents so every column
    ''' change re-evaluates whether OK may be enabled.
    ''' </summary>
    Private WithEvents _dtTreeStructuri As New TreeViewSourceDataTable
    ''' <summary>
    ''' Comma-separated deviz codes from the caller, pasted as-is into SQL IN lists: the destination
    ''' in Preluare, the source in SalvarePreturi.
    ''' </summary>
    Private _coduriDeviz As String
    ''' <summary>
    ''' SQL fragment containing the placeholder ALIASRESURSA; the worker replaces it with a Resursa
    ''' alias and appends " AND ...", so the fragment must end in a condition. It is used only when
    ''' the first source code is a ColectieResurse and the first destination code a Deviz.
    ''' </summary>
    Private _strInnerJoinDeviz As String
    ''' <summary>
    ''' Stays RecentSetat until one of the duplicate-price radio buttons changes it.
    ''' </summary>
    Private _ActiunePreturiMultiple As enum_ActiunePreturiMultiple = enum_ActiunePreturiMultiple.RecentSetat
    Private _ActiuneResurseNoi As enum_ActiuneResurseNoi = enum_ActiuneResurseNoi.Adaugare
    Private _CriteriuIdentificare As enum_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM
    Private _tipEditor As enum_TipEditor
    ''' <summary>
    ''' True only through the second constructor; it makes the worker keep only resources whose
    ''' codResursa is in _coduriResurseSelectate.
    ''' </summary>
    Private _transferResurseSelectate As Boolean
    Private _coduriResurseSelectate As String
    ''' <summary>
    ''' Passed to UtilInv.getSQLSFillInvestitii when filling the tree and used to find an open
    ''' frmInvestitii_2011 after a new price base is added.
    ''' </summary>
    Private _tipFereastraInvestitii As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Investitii

    Private _connectionString As String
    Private _listaAnterioareTabPages As New List(Of TabPage)
    ''' <summary>
    ''' Se indica tipul preluarii/salvarii preturilor
    ''' </summary>
    Private _tipPropagarePreturi As enum_tipPropagarePreturi

    ''' <summary>
    ''' Recreated by InitTransfer for every run; ProgressChanged looks up its row by codProgress.
    ''' </summary>
    Private _dtProgress As ProgressBarSourceDataTable

    ''' <summary>
    ''' selectie sql tabela Structuri fara anexe si cu anexe la devize pentru Checked=True
    ''' </summary>
    Private Function selectStrCkecked(ByVal checkedColumn As String) As String
        ' Builds a DataTable filter; for "Checked" it yields "Checked = True And (Nivel = 100 OR
        ' Nivel=1012)", so only checked rows at those two levels count. Both OK enabling and the
        ' code collection use this same filter, which keeps them consistent.
        Return checkedColumn & " = True " &
            "And (Nivel = " & 100.ToString & " OR Nivel=" & 1012.ToString & ")"
    End Function

    ''' <summary>
    ''' Maps the editor type to the window type; editor types not listed keep the field default
    ''' Investitii. FormateazaGrid must run after the fields are set because its texts depend on
    ''' _tipPropagarePreturi.
    ''' </summary>
    Public Sub New(ByVal tipEditor As enum_TipEditor,
                   ByVal connectionString As String,
                   ByVal coduriDeviz As String,
                   ByVal tipPropagare As enum_tipPropagarePreturi,
                   ByVal strInnerJoinDeviz As String)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Select Case tipEditor
            Case enum_TipEditor.structuriDeviz
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Investitii
            Case enum_TipEditor.Deviz
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Investitii
            Case enum_TipEditor.Resurse
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.BazaDePreturi
        End Select

        _connectionString = connectionString
        _coduriDeviz = coduriDeviz
        _strInnerJoinDeviz = strInnerJoinDeviz
        _tipEditor = tipEditor
        _tipPropagarePreturi = tipPropagare

        lblTitlu.Height = 21
        ' With AutoGenerateColumns off, only the designer-defined columns show once InitTransfer
        ' binds the grid to PropagarePretResursa.
        Me.DataGridView1.AutoGenerateColumns = False

        FormateazaGrid()
    End Sub

    ''' <summary>
    ''' Same set-up as the first constructor, and it also limits the transfer to the listed
    ''' resources and takes the new-resource action from the caller instead of the default Adaugare.
    ''' </summary>
    Public Sub New(ByVal tipEditor As enum_TipEditor,
                   ByVal connectionString As String,
                   ByVal coduriDeviz As String,
                   ByVal tipPropagare As enum_tipPropagarePreturi,
                   ByVal strInnerJoinDeviz As String, ByVal coduriResSelectate As String, ByVal actiuneResurseNoi As enum_ActiuneResurseNoi)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Select Case tipEditor
            Case enum_TipEditor.structuriDeviz
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Investitii
            Case enum_TipEditor.Deviz
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Investitii
            Case enum_TipEditor.Resurse
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.BazaDePreturi
        End Select


        _ActiuneResurseNoi = actiuneResurseNoi


        _connectionString = connectionString
        _coduriDeviz = coduriDeviz
        _strInnerJoinDeviz = strInnerJoinDeviz
        _tipEditor = tipEditor
        ' With this flag the worker adds "WHERE RToate.codResursa IN (...)" around
        ' coduriResSelectate, so that argument has to be a non-empty comma-separated list of
        ' codes.
        _transferResurseSelectate = True
        _coduriResurseSelectate = coduriResSelectate
        _tipPropagarePreturi = tipPropagare


        lblTitlu.BringToFront()
        Me.DataGridView1.AutoGenerateColumns = False

        FormateazaGrid()
    End Sub

    ''' <summary>
    ''' Applies the shared colours and sets every caption according to the transfer direction; the
    ''' two directions differ in which label shows the progress text and in whether tree nodes get
    ''' checkboxes.
    ''' </summary>
    Private Sub FormateazaGrid()
        lblTitlu.BringToFront()
        SetariFormatare.FormateazaDataGridViewExport(Me.DataGridView1)

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tpEfectuareTransfer.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tpSelectareDevize.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tpPreturiDuplicate.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.tpCriteriuIdentificare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        Select Case Me._tipPropagarePreturi
            Case enum_tipPropagarePreturi.Preluare
                Me.Text = "Preluare preturi din alta baza de pret"
                Me.lblTitlu.Text = "       Preluare in curs..."
                Me.lblAvansat.Text = "•" & vbTab & "Bazele de pret din care preluati pot contine " _
                    & " preturi duplicate la acelasi material." & vbCrLf &
                    "In situtatia preturilor duplicate indicati care pret se va prelua:"
                Me.lblSelectInvBp.Text = "Selectati baza de pret din care doriti sa preluati preturile"
                Me.lblTransfer.Text = ""
                ' In Preluare several source nodes can be checked at once.
                Me.trvInvestitii.CheckBoxes = True
            Case enum_tipPropagarePreturi.SalvarePreturi
                Me.Text = "Salvare baza de pret"
                Me.lblTitlu.Text = ""
                Me.lblAvansat.Text = "Bazele de pret din care preluati pot contine " _
                    & " preturi duplicate la acelasi material." & vbCrLf &
                     "In situtatia preturilor duplicate indicati care pret se va prelua:"
                Me.lblSelectInvBp.Text = "Selectati baza de pret in care doriti sa salvati preturile"
                Me.lblTransfer.Text = "       Salvare in curs..."
                ' Without checkboxes, a target is chosen by the node click handlers, which leave
                ' exactly one row checked.
                Me.trvInvestitii.CheckBoxes = False
        End Select
    End Sub
    ''' <summary>
    ''' Runs on every tab switch, including those made in code by transfera and the advanced
    ''' buttons. A tab page whose name has no Case here throws, so a newly added page needs its own
    ''' branch.
    ''' </summary>
    Private Sub tcTransferPreturi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcTransferPreturi.SelectedIndexChanged
        Select Case tcTransferPreturi.SelectedTab.Name
            Case Me.tpSelectareDevize.Name
                ' The tree loads only on the first visit, because FillStructuri does nothing once
                ' the table has rows and fortat is False.
                FillStructuri(False, True)
                Me.btnAvansatPrMultiplu.Visible = True
            Case Me.tpPreturiDuplicate.Name
                Me.btnAvansatPrMultiplu.Visible = False
            Case Me.tpCriteriuIdentificare.Name
                ' When saving, the criterion radio buttons are disabled, so the criterion keeps
                ' whatever value it already has, SimbolDenumireUM by default.
                If Me._tipPropagarePreturi = enum_tipPropagarePreturi.SalvarePreturi Then
                    Me.rbIdentificareSimbDenUM.Enabled = False
                    Me.rbIdentificareSimbol.Enabled = False
                ElseIf Me._tipPropagarePreturi = enum_tipPropagarePreturi.Preluare Then
                    Me.rbIdentificareSimbDenUM.Enabled = True
                    Me.rbIdentificareSimbol.Enabled = True
                End If
            Case Me.tpEfectuareTransfer.Name
                Me.btnAvansatPrMultiplu.Visible = False
            Case Else
                Throw New Exception(Me.tcTransferPreturi.SelectedTab.Name & " Necunoscut")
        End Select
    End Sub

    ''' <summary>
    ''' Fires for any column, not only Checked, so programmatic edits such as the IsFolder loop in
    ''' FillStructuri also pass through here.
    ''' </summary>
    Private Sub _dtTreeStructuri_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles _dtTreeStructuri.ColumnChanged
        activareBtnOK_dtSursa(sender, "Checked")
    End Sub
    Private Sub activareBtnOK_dtSursa(ByVal sender As Object, ByVal checkedColumn As String)
        ' AcceptChanges commits each edit at once; OK is then enabled only if at least one checked
        ' node at level 100 or 1012 exists, the same rows getCoduriSelectateTreeList walks.
        CType(sender, TreeViewSourceDataTable).AcceptChanges()
        Dim bActivareOK As Boolean = CType(sender, TreeViewSourceDataTable).Select(selectStrCkecked(checkedColumn)).Length > 0
        Me.btnOK.Enabled = bActivareOK
    End Sub
    ''' <summary>
    ''' One handler for all five duplicate-price radio buttons; the sender's name picks the matching
    ''' enum value, and names compare case-insensitively under Option Compare Text.
    ''' </summary>
    Private Sub rbtPreturiMultiple_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtIntreabaPret.CheckedChanged, rbtPretMaxim.CheckedChanged, rbtPretActualSetat.CheckedChanged, rbtPretulActual.CheckedChanged, rbtPretulAleator.CheckedChanged
        Select Case CType(sender, RadioButton).Name
            Case Me.rbtPretulAleator.Name
                Me._ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Aleator
            Case Me.rbtPretulActual.Name
                Me._ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Actual
            Case Me.rbtPretMaxim.Name
                Me._ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Maxim
            Case Me.rbtPretActualSetat.Name
                Me._ActiunePreturiMultiple = enum_ActiunePreturiMultiple.RecentSetat
            Case Me.rbtIntreabaPret.Name
                Me._ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Intrebare
        End Select
    End Sub
    ''' <summary>
    ''' Loads the tree table once, or again when fortat is True; the table is not cleared first. The
    ''' first query brings structure rows with Nivel up to 100 plus the Nivel 1501 rows. The second,
    ''' built with True as first argument, brings rows whose codParinte is a Nivel 1501 structure.
    ''' Both fills append into the same table.
    ''' </summary>
    Private Sub FillStructuri(ByVal fortat As Boolean, ByVal clear As Boolean)
        If _dtTreeStructuri.Count = 0 Or fortat Then
            Dim da As New SqlClient.SqlDataAdapter("", Me._connectionString)

            Dim strSQL As String = "   SELECT * " & vbCrLf &
                   "   FROM (" & UtilInv.getSQLSFillInvestitii(False, True, _tipFereastraInvestitii, False, False, "", False, False) & ") AS xxx " & vbCrLf &
                   "   WHERE Nivel<=" & 100L & vbCrLf &
                   "       OR Nivel = " & 1501L & ""
            da.SelectCommand.CommandText = strSQL
            da.Fill(_dtTreeStructuri)

            strSQL = "   SELECT * " & vbCrLf &
                                  "   FROM (" & UtilInv.getSQLSFillInvestitii(True, True, _tipFereastraInvestitii, False, False, "", False, False) & ") AS BP " & vbCrLf &
                                  "   WHERE codParinte IN (SELECT codStructura FROM Structura WHERE Nivel=" & 1501L.ToString & ")"

            da.SelectCommand.CommandText = strSQL
            da.Fill(_dtTreeStructuri)


            Dim row As TreeViewSourceRow
            ' Rows whose IsFolder is False or NULL are set to True, so after this loop every row
            ' in the table has IsFolder True; each change also fires ColumnChanged.
            For Each row In _dtTreeStructuri.Select("IsFolder=FALSE OR IsFolder IS NULL")
                row.IsFolder = True
            Next


            ' Preluare shows the tree from codParinteTop 0; saving uses the codNod of the first
            ' Nivel 1501 row, which must exist, since indexing an empty Select result with (0)
            ' throws.
            Select Case _tipPropagarePreturi
                Case enum_tipPropagarePreturi.Preluare
                    Me.trvInvestitii.codParinteTop = 0
                Case enum_tipPropagarePreturi.SalvarePreturi
                    Me.trvInvestitii.codParinteTop = Optim.getLongValue(_dtTreeStructuri.Select("Nivel=" & 1501L.ToString)(0).Item("codNod"))
            End Select
            Me.trvInvestitii.DataSource = _dtTreeStructuri

        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        transfera()
    End Sub

    ''' <summary>
    ''' Switching to tpEfectuareTransfer fires SelectedIndexChanged, which hides the advanced
    ''' button. Source and destination codes are gathered here on the UI thread, because they read
    ''' the tree table. The form is passed as _parinte so the worker can show the price dialog
    ''' through Invoke. InitTransfer has to run before RunWorkerAsync, because the first progress
    ''' report looks up the row it creates.
    ''' </summary>
    Private Sub transfera()
        Me.btnOK.Enabled = False
        Me.tcTransferPreturi.SelectedTab = Me.tpEfectuareTransfer
        InitTransfer()


        Dim _coduriSursa As String = Me.getCoduriSursa()
        Dim _coduriDestinatie As String = getCoduriDestinatie()
        Dim TransferAction As New clsTransferaResurse(Me._connectionString, _coduriSursa, _coduriDestinatie, Me._ActiunePreturiMultiple, Me._ActiuneResurseNoi, Me._transferResurseSelectate, Me._coduriResurseSelectate, _tipPropagarePreturi, _strInnerJoinDeviz, _CriteriuIdentificare) With {._parinte = Me}
        bgwTransfer.RunWorkerAsync(TransferAction)

    End Sub

    ''' <summary>
    ''' Mirror of getCoduriSursa: whichever side one returns from the tree selection, the other
    ''' returns the caller's _coduriDeviz.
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
    ''' Turns the checked nodes into a list of deviz codes. A level 1012 node contributes its own
    ''' devize. Any other node contributes the devize of itself plus its substructures, joined as
    ''' "node, sub1, sub2". Each non-empty part is added as ", codes". For example, parts "3, 4" and
    ''' "9" build ", 3, 4, 9", returned as "3, 4, 9". Codes can repeat when a node and its child are
    ''' both checked, which an SQL IN list accepts.
    ''' </summary>
    Public Function getCoduriSelectateTreeList() As String
        Dim coduriSelectate As String = ""
        Dim row As TreeViewSourceRow
        Dim coduri As String

        Dim CodInvestitiiConcatenate As String

        For Each row In _dtTreeStructuri.Select(selectStrCkecked("Checked"))

            Select Case row.Nivel
                Case 1012L
                    coduri = UtilInv.getCoduriDeviz(row.codNod.ToString)
                    If coduri.Length > 0 Then coduriSelectate &= ", " & coduri
                Case Else
                    CodInvestitiiConcatenate = row.codNod.ToString
                    Dim coduriAnexe As String = UtilInv.getCoduriSubStructuri(CodInvestitiiConcatenate, False, False, "")
                    If coduriAnexe.Length > 0 Then coduriAnexe = ", " & coduriAnexe
                    coduriAnexe = row.codNod.ToString & coduriAnexe
                    coduri = UtilInv.getCoduriDeviz(coduriAnexe)
                    If coduri.Length > 0 Then coduriSelectate &= ", " & coduri
            End Select

        Next
        ' Dropping the leading ", " needs at least one non-empty part; with nothing collected,
        ' Substring(2) on an empty string throws.
        coduriSelectate = coduriSelectate.Substring(2)
        Return coduriSelectate
    End Function
    ''' <summary>
    ''' Returns the codNod values of the checked nodes themselves, joined with ", ", with no
    ''' expansion to devize; like the method above, it needs at least one checked row before
    ''' Substring(2).
    ''' </summary>
    Public Function getCoduriStructuriSelectateTreeList() As String
        Dim codInvSelectate As String = ""
        Dim row As TreeViewSourceRow
        For Each row In _dtTreeStructuri.Select(selectStrCkecked("Checked"))
            codInvSelectate &= ", " & row.codNod.ToString
        Next
        codInvSelectate = codInvSelectate.Substring(2)
        Return codInvSelectate
    End Function
    ''' <summary>
    ''' Reads the TipColectie of one deviz through executeScalar and casts the integer to
    ''' enum_tipuriColectii.
    ''' </summary>
    Public Function getTipFisier(ByVal codS As Long) As enum_tipuriColectii
        Dim tip As Integer
        tip = Optim.getIntegerValue(executeScalar("SELECT TipColectie FROM Deviz WHERE CodDeviz=" & codS.ToString), 1)

        Return CType(tip, enum_tipuriColectii)
    End Function


    ''' <summary>
    ''' The single progress row starts with the value 1, matching the index every worker report
    ''' sends. Its bounds run 0 to 100 until the worker sends ValoareMaxima. The grid table is not
    ''' cleared here, so rows from an earlier run in the same form stay visible.
    ''' </summary>
    Private Sub InitTransfer()
        _dtProgress = New ProgressBarSourceDataTable
        _dtProgress.AddProgressBarSourceRow(1, 20, "Transfer", 150, 0, 0, 100, "Green", "Silver")
        MultiProgressBar1.dataSource = _dtProgress
        DataGridView1.DataSource = Me.DsListaPreturi1.PropagarePretResursa
    End Sub
    ''' <summary>
    ''' Holds one transfer's settings and does the database work on the background thread; the
    ''' form's controls are reached only through ReportProgress and the Invoke calls on _parinte.
    ''' </summary>
    Private Class clsTransferaResurse
        Private _backw As System.ComponentModel.BackgroundWorker
        Private _connectionString As String
        Private _coduriSursa As String
        Private _coduriDestinatie As String
        Private _strInnerJoinDevizeSursa As String
        Private _ActiunePreturiMultiple As enum_ActiunePreturiMultiple
        Private _ActiuneResurseNoi As enum_ActiuneResurseNoi
        Private _TransferResSelectate As Boolean
        Private _CriteriuIdentificare As enum_CriteriuIdentificare
        Private _coduriResSelectie As String
        Private _tipTransfer As enum_tipPropagarePreturi
        ' The window that runs the transfer: the price dialog is shown on its thread, owned by it.
        Friend _parinte As frmTipTransferPreturi



        ''' <summary>
        ''' Only stores the settings; all code lists are comma-separated strings that later go
        ''' straight into SQL text.
        ''' </summary>
        Public Sub New(ByVal connectionString As String, _
                       ByVal coduriSursa As String, _
                       ByVal coduriDestinatie As String, _
                       ByVal ActiunePreturiMultiple As enum_ActiunePreturiMultiple, _
                       ByVal ActiuneResurseNoi As enum_ActiuneResurseNoi, _
                       ByVal TransferResSelectate As Boolean, _
                       ByVal coduriResSelectie As String, _
                       ByVal tipTransfer As enum_tipPropagarePreturi, _
                       ByVal strInnerJoinDevizeSursa As String, _
                       ByVal CriteriuIdentificare As enum_CriteriuIdentificare)
            _connectionString = connectionString
            _coduriSursa = coduriSursa
            _strInnerJoinDevizeSursa = strInnerJoinDevizeSursa
            _coduriDestinatie = coduriDestinatie
            _ActiunePreturiMultiple = ActiunePreturiMultiple
            _ActiuneResurseNoi = ActiuneResurseNoi
            _TransferResSelectate = TransferResSelectate
            _coduriResSelectie = coduriResSelectie
            _tipTransfer = tipTransfer
            _CriteriuIdentificare = CriteriuIdentificare
        End Sub

        ''' <summary>
        ''' Builds a query that returns one row per resource, grouped by DenumireAlternativa,
        ''' Simbol, Tip and UM, only for Tip 1 to 4. Each row carries MAX(codDeviz) and
        ''' MAX(codSursa) of the representative rows, and NrDevize counts them. The inner ResurseF
        ''' finds the winning value per resource, and the join back to R keeps only rows holding
        ''' that value. No Select branch exists for other enum values, so the method would return an
        ''' empty string for one.
        ''' </summary>
        Private Function getSQLResurseSursa() As String
            Dim SQL As String = ""
            Select Case _ActiunePreturiMultiple
                Case enum_ActiunePreturiMultiple.Actual
                    ' When the first source code is a ColectieResurse and the first destination a
                    ' Deviz, the source rows come through _strInnerJoinDevizeSursa, with its alias
                    ' filled in, instead of "codDeviz IN". Only the first code of each list is
                    ' checked.
                    If getTipFisier(Optim.getLongValue(_coduriSursa.Split(",")(0))) = enum_tipuriColectii.ColectieResurse Then
                        If getTipFisier(Optim.getLongValue(_coduriDestinatie.Split(",")(0))) = enum_tipuriColectii.Deviz Then
                            ' ISNULL(Simbol,'0') on both sides lets resources with NULL Simbol
                            ' still meet in the equality join. For example, devize 5 and 7 both
                            ' hold X, with DataPret values one day apart, and 7 has the later one:
                            ' then codDeviz is 7 and NrDevize 1.
                            SQL = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf &
                                "	FROM " & vbCrLf &
                                "		(" & vbCrLf &
                                "			SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, ISNULL(Resursa_0.Simbol,'0') AS Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.DataPret) AS DataPret" & vbCrLf &
                                "			FROM Resursa Resursa_0" & vbCrLf &
                                "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (1, 2, 3, 4)" & vbCrLf &
                                "			GROUP BY  Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf &
                                "		) AS ResurseF INNER JOIN" & vbCrLf &
                                "		(" & vbCrLf &
                                "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, ISNULL(Resursa_1.Simbol,'0') AS Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.DataPret" & vbCrLf &
                                "			FROM Resursa Resursa_1" & vbCrLf &
                                "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (1, 2, 3, 4)" & vbCrLf &
                                "		) AS R" & vbCrLf &
                                "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf &
                                "			AND ResurseF.Simbol = R.Simbol " & vbCrLf &
                                "			AND ResurseF.Tip = R.Tip " & vbCrLf &
                                "			AND ResurseF.UM = R.UM " & vbCrLf &
                                "			AND ResurseF.DataPret = R.DataPret" & vbCrLf &
                                "	GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                        End If
                    End If
                    ' Covers every case where the special path above did not apply: sources are
                    ' filtered by codDeviz IN the source list, with the same latest-DataPret rule.
                    If SQL.Length = 0 Then
                        SQL = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf &
                            "	FROM " & vbCrLf &
                            "		(" & vbCrLf &
                            "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, ISNULL(Simbol,'0') AS Simbol, Tip, UM, MAX(DataPret) AS DataPret" & vbCrLf &
                            "			FROM Resursa" & vbCrLf &
                            "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf &
                            "			GROUP BY DenumireAlternativa, Simbol, UM, Tip" & vbCrLf &
                            "		) AS ResurseF INNER JOIN" & vbCrLf &
                            "		(" & vbCrLf &
                            "			SELECT codDeviz, codSursa, DenumireAlternativa, ISNULL(Simbol,'0') AS Simbol, Tip, UM, DataPret" & vbCrLf &
                            "			FROM Resursa AS Resursa_1" & vbCrLf &
                            "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf &
                            "		) AS R" & vbCrLf &
                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf &
                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf &
                            "			AND ResurseF.Tip = R.Tip " & vbCrLf &
                            "			AND ResurseF.UM = R.UM " & vbCrLf &
                            "			AND ResurseF.DataPret = R.DataPret" & vbCrLf &
                            "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
                ' No winner is chosen here: every source deviz holding the resource counts,
                ' codDeviz is simply the largest, and for Intrebare NrDevize above 1 triggers the
                ' question dialog in start.
                Case enum_ActiunePreturiMultiple.Aleator, enum_ActiunePreturiMultiple.Intrebare
                    SQL = "	SELECT MAX(codDeviz) AS codDeviz, MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, COUNT(codDeviz) AS NrDevize" & vbCrLf &
                        "	FROM Resursa R" & vbCrLf &
                        "   WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf &
                        "	GROUP BY  DenumireAlternativa, Simbol, Tip, UM"
                ' Picks the highest Pret. Unlike Actual, Simbol is not wrapped in ISNULL, so rows
                ' with NULL Simbol match nothing in the join and drop out. For example, X priced
                ' 10 in deviz 5 and 12 in deviz 7 gives codDeviz 7 and NrDevize 1; priced 12 in
                ' both, it gives codDeviz 7 and NrDevize 2.
                Case enum_ActiunePreturiMultiple.Maxim
                    If getTipFisier(Optim.getLongValue(_coduriSursa.Split(",")(0))) = enum_tipuriColectii.ColectieResurse Then
                        If getTipFisier(Optim.getLongValue(_coduriDestinatie.Split(",")(0))) = enum_tipuriColectii.Deviz Then
                            SQL = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf &
                                "	FROM " & vbCrLf &
                                "		(" & vbCrLf &
                                "			SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.Pret) AS Pret" & vbCrLf &
                                "			FROM Resursa Resursa_0" & vbCrLf &
                                "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (1, 2, 3, 4)" & vbCrLf &
                                "			GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf &
                                "		) AS ResurseF INNER JOIN" & vbCrLf &
                                "		(" & vbCrLf &
                                "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.Pret" & vbCrLf &
                                "			FROM Resursa  Resursa_1" & vbCrLf &
                                "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (1, 2, 3, 4)" & vbCrLf &
                                "		) AS R" & vbCrLf &
                                "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf &
                                "			AND ResurseF.Simbol = R.Simbol " & vbCrLf &
                                "			AND ResurseF.Tip = R.Tip " & vbCrLf &
                                "			AND ResurseF.UM = R.UM " & vbCrLf &
                                "			AND ResurseF.Pret = R.Pret" & vbCrLf &
                                "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                        End If
                    End If
                    ' Fallback with the same highest-Pret rule, filtered by codDeviz IN the source
                    ' list.
                    If SQL.Length = 0 Then
                        SQL = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf &
                            "	FROM " & vbCrLf &
                            "		(" & vbCrLf &
                            "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MAX(Pret) AS Pret" & vbCrLf &
                            "			FROM Resursa" & vbCrLf &
                            "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf &
                            "			GROUP BY  DenumireAlternativa, Simbol, UM, Tip" & vbCrLf &
                            "		) AS ResurseF INNER JOIN" & vbCrLf &
                            "		(" & vbCrLf &
                            "			SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, Pret" & vbCrLf &
                            "			FROM Resursa AS Resursa_1" & vbCrLf &
                            "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf &
                            "		) AS R" & vbCrLf &
                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf &
                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf &
                            "			AND ResurseF.Tip = R.Tip " & vbCrLf &
                            "			AND ResurseF.UM = R.UM " & vbCrLf &
                            "			AND ResurseF.Pret = R.Pret" & vbCrLf &
                            "	GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
                ' Picks the row with the latest DataSetarePret, with the same routing and the same
                ' NULL Simbol behaviour as Maxim.
                Case enum_ActiunePreturiMultiple.RecentSetat
                    If getTipFisier(Optim.getLongValue(_coduriSursa.Split(",")(0))) = enum_tipuriColectii.ColectieResurse Then
                        If getTipFisier(Optim.getLongValue(_coduriDestinatie.Split(",")(0))) = enum_tipuriColectii.Deviz Then
                            SQL = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf &
                                "	FROM " & vbCrLf &
                                "		(" & vbCrLf &
                                "			SELECT MAX(Resursa_0.codSursa) as codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.DataSetarePret) AS DataSetarePret" & vbCrLf &
                                "			FROM Resursa Resursa_0" & vbCrLf &
                                "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (1, 2, 3, 4)" & vbCrLf &
                                "			GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf &
                                "		) AS ResurseF INNER JOIN" & vbCrLf &
                                "		(" & vbCrLf &
                                "			SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.DataSetarePret" & vbCrLf &
                                "			FROM Resursa AS Resursa_1" & vbCrLf &
                                "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (1, 2, 3, 4)" & vbCrLf &
                                "		) AS R" & vbCrLf & _
                                "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                "			AND ResurseF.UM = R.UM " & vbCrLf & _
                                "			AND ResurseF.DataSetarePret = R.DataSetarePret" & vbCrLf & _
                                "	GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                        End If
                    End If
                    ' Fallback with the same latest-DataSetarePret rule, filtered by codDeviz IN
                    ' the source list.
                    If SQL.Length = 0 Then
                        SQL = "	SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) as codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                            "	FROM " & vbCrLf & _
                            "		(" & vbCrLf & _
                            "			SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MAX(DataSetarePret) AS DataSetarePret" & vbCrLf & _
                            "			FROM Resursa" & vbCrLf & _
                            "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf & _
                            "			GROUP BY DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                            "		) AS ResurseF INNER JOIN" & vbCrLf & _
                            "		(" & vbCrLf & _
                            "			SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, DataSetarePret" & vbCrLf & _
                            "			FROM Resursa AS Resursa_1" & vbCrLf & _
                            "			WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (1, 2, 3, 4)" & vbCrLf & _
                            "		) AS R" & vbCrLf & _
                            "			 ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                            "			AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                            "			AND ResurseF.Tip = R.Tip " & vbCrLf & _
                            "			AND ResurseF.UM = R.UM " & vbCrLf & _
                            "			AND ResurseF.DataSetarePret = R.DataSetarePret" & vbCrLf & _
                            "	GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
            End Select
            Return SQL
        End Function
        ''' <summary>
        ''' Same lookup as the form's getTipFisier, run here from the worker thread.
        ''' </summary>
        Private Function getTipFisier(ByVal codS As Long) As enum_tipuriColectii
            Dim tip As Integer
            tip = Optim.getIntegerValue(executeScalar("SELECT TipColectie FROM Deviz WHERE CodDeviz=" & codS.ToString), 1)

            Return CType(tip, enum_tipuriColectii)
        End Function

        ''' <summary>
        ''' Does the whole transfer on the worker thread, in three phases. First, in Preluare
        ''' between two resource collections, it purges source resources not linked to any group.
        ''' Second, it reads one representative row per resource. Third, for each row it updates the
        ''' matching destination resources and, with Adaugare, inserts missing ones. backW must be
        ''' set first, because every progress report and the cancellation check use _backw.
        ''' </summary>
        Public Sub start(ByRef backW As System.ComponentModel.BackgroundWorker)
            _backw = backW

            Dim isMaterial As Boolean = False
            Dim strFieldNames As String = ""
            Dim strUpd As String = ""
            Dim da As SqlClient.SqlDataAdapter
            Dim cnSqlSursa As SqlClient.SqlConnection

            Dim dt As DataTable
            Dim i As Integer


            Dim strSQL As String

            ' Builds two SQL pieces from Resursa's column list. strFieldNames lists columns for
            ' the INSERT, with placeholders for codDeviz and SursaPret. strUpd lists SET
            ' assignments for every column except the identity ones and codDeviz. For example,
            ' columns codDeviz, codResursa, Pret, SursaPret give "<codDeviz>, codResursa, Pret,
            ' <SursaPret>", and "Pret=ResursaSursa.Pret, SursaPret='...'" in that order.
            For Each row As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Resursa'")
                Select Case row("column_name").ToString.ToLower
                    Case "coddeviz".ToLower
                        ' devizeTinta se initializeaza cu "codDeviz"
                        strFieldNames &= ", <codDeviz>"
                    Case "codresursa".ToLower
                        strFieldNames &= ", " & row("column_name").ToString
                    Case "codsursa".ToLower
                        strFieldNames &= ", " & row("column_name").ToString
                    Case "tip".ToLower
                        strFieldNames &= ", " & row("column_name").ToString
                    Case "denumirealternativa".ToLower
                        strFieldNames &= ", " & row("column_name").ToString
                    Case "um".ToLower
                        strFieldNames &= ", " & row("column_name").ToString
                    Case "simbol".ToLower
                        strFieldNames &= ", " & row("column_name").ToString
                    Case "sursapret".ToLower
                        ' SursaPret is not copied from the source; both UPDATE and INSERT write
                        ' the CopiatDupaCheliDevizFolosit marker into it.
                        strUpd &= "       , ResursaDestinatie.SursaPret='" & utilListePreturi.SursaPret.CopiatDupaCheliDevizFolosit.ToString & "'" & vbCrLf
                        strFieldNames &= ", <SursaPret>"
                    Case Else
                        strUpd &= "       , ResursaDestinatie." & row("column_name").ToString & "=ResursaSursa." & row("column_name").ToString & vbCrLf
                        strFieldNames &= ", " & row("column_name").ToString
                End Select
            Next
            ' Each piece starts with ", ", so Trim then Substring(2) removes the first separator;
            ' if Resursa had only key columns, strUpd would be empty and Substring(2) would throw.
            strUpd = "  " & strUpd.Trim.Substring(2).Trim
            strFieldNames = "  " & strFieldNames.Trim.Substring(2).Trim
            da = New SqlClient.SqlDataAdapter("", Me._connectionString)
            dt = New DataTable

            ' Runs only when pulling from one resource collection into another, judged by the
            ' first code of each list.
            If _tipTransfer = enum_tipPropagarePreturi.Preluare Then
                If getTipFisier(Optim.getLongValue(_coduriSursa.Split(",")(0))) = enum_tipuriColectii.ColectieResurse Then
                    If getTipFisier(Optim.getLongValue(_coduriDestinatie.Split(",")(0))) = enum_tipuriColectii.ColectieResurse Then
                        Dim cmd As New SqlClient.SqlCommand
                        cmd.Connection = New SqlClient.SqlConnection(_connectionString)
                        cmd.CommandTimeout = 300
                        Try
                            cmd.Connection.Open()
                            cmd.Transaction = cmd.Connection.BeginTransaction
                            Try
                                ' Drops a leftover scratch table from an earlier run; the error
                                ' raised when it does not exist is swallowed.
                                strSQL = "DROP TABLE xxxResurseNefolosite"
                                executeNonQuery(strSQL, cmd)
                            Catch ex As Exception

                            End Try
                            ' Collects source resources with no row in Link_GrupResursa_Resursa,
                            ' found by the LEFT JOIN with L.codResursa NULL.
                            strSQL = " SELECT R.codDeviz, R.codResursa " & _
                                     " INTO xxxResurseNefolosite " & _
                                     " FROM Resursa R LEFT JOIN Link_GrupResursa_Resursa L ON R.codDeviz=L.codDeviz AND R.codResursa=L.codResursa " & _
                                     " WHERE R.codDeviz IN (" & _coduriSursa & ") AND L.codResursa IS Null"
                            i = executeNonQuery(strSQL, cmd)
                            strSQL = " UPDATE R SET SursaPret='deleted' " & _
                                     " FROM Resursa R INNER JOIN xxxResurseNefolosite RN ON R.codDeviz=RN.codDeviz AND R.codResursa=RN.codResursa "
                            i = executeNonQuery(strSQL, cmd)
                            ' The DELETE filters on SursaPret alone, so it removes every Resursa
                            ' row carrying 'deleted', not only those marked by the previous
                            ' UPDATE.
                            strSQL = "DELETE FROM Resursa WHERE SursaPret='deleted'"
                            i = executeNonQuery(strSQL, cmd)
                            strSQL = "DROP TABLE xxxResurseNefolosite"
                            i = executeNonQuery(strSQL, cmd)
                            ' The Rollback in Finally throws after a successful Commit, and the
                            ' empty Catch swallows that, so it only undoes work when an exception
                            ' left the transaction open.
                            cmd.Transaction.Commit()
                        Finally
                            Try
                                cmd.Transaction.Rollback()
                            Catch

                            End Try
                            cmd.Connection.Close()
                        End Try
                    End If
                End If

            End If

            ' This connection only reads: its transaction is always rolled back in Finally, which
            ' also undoes the creation of tabeltemporar, while dt keeps the rows already filled.
            cnSqlSursa = New SqlClient.SqlConnection(Me._connectionString)
            cnSqlSursa.Open()
            Dim trn As SqlClient.SqlTransaction
            trn = cnSqlSursa.BeginTransaction
            Try
                Dim cmdSursa As New SqlClient.SqlCommand("", cnSqlSursa, trn)
                cmdSursa.CommandTimeout = cnSqlSursa.ConnectionTimeout
                ' Materialises the representative rows under a fixed table name, so the following
                ' query can join them back to Resursa within the same transaction.
                strSQL = "SELECT * INTO tabeltemporar FROM (" & Me.getSQLResurseSursa & ") as drgsdfgsdfgdgv"
                executeNonQuery(strSQL, cnSqlSursa, trn, 600)
                ' Joins each representative row back to Resursa in its codDeviz to fetch
                ' codResursa, Pret and Moneda. The join always uses Simbol and Tip, and adds
                ' DenumireAlternativa and UM under SimbolDenumireUM. The Simbol criterion keeps
                ' only non-empty symbols, and a selected-resources run also filters on codResursa.
                ' IIf evaluates both branches, so every string here is built whatever the choice.
                strSQL = "   SELECT RDist.*, RToate.codResursa, RToate.Pret, RToate.Moneda" & vbCrLf & _
                       "   FROM tabeltemporar AS RDist INNER JOIN Resursa RToate" & vbCrLf & _
                       "        ON RDist.codDeviz = RToate.codDeviz " & vbCrLf & "" & _
                       IIf(Me._CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM, _
                           "       AND RDist.DenumireAlternativa = RToate.DenumireAlternativa " & vbCrLf & _
                           "       AND RDist.UM       = RToate.UM       ", "").ToString & vbCrLf & _
                           "       AND RDist.Simbol   = RToate.Simbol   " & vbCrLf & _
                           "       AND RDist.Tip      = RToate.Tip      " & vbCrLf & _
                           IIf(Me._TransferResSelectate, _
                                "WHERE RToate.codResursa IN (" & Me._coduriResSelectie & ")" & IIf(Me._CriteriuIdentificare = enum_CriteriuIdentificare.Simbol, " AND  LEN(RToate.Simbol)>0", "").ToString, _
                                IIf(Me._CriteriuIdentificare = enum_CriteriuIdentificare.Simbol, _
                                    "WHERE LEN(RToate.Simbol)>0", _
                                    "").ToString _
                            ).ToString _
                            & vbCrLf & _
                           "   ORDER BY DenumireAlternativa"
                da = New SqlClient.SqlDataAdapter(cmdSursa)
                da.SelectCommand.CommandText = strSQL
                da.SelectCommand.CommandTimeout = 300
                dt = New DataTable
                da.Fill(dt)

                strSQL = "DROP TABLE tabeltemporar"
                executeNonQuery(strSQL, cnSqlSursa, trn)
            Finally
                trn.Rollback()
                cnSqlSursa.Close()
            End Try

            ' Sends the row count as the bar's maximum; AfisareInGrid is False, so the text
            ' arguments are never shown.
            Call raporteazaProgres(1, "ValoareMaxima", dt.Rows.Count, 1, "df", "er", "e", New Decimal(dt.Rows.Count), "drt", False)
            i = 0
            Dim STOP_BUGGING = False
            ' The sort keeps resources of the same tip and codSursa together, and so does the
            ' order of the progress rows in the grid.
            For Each row As DataRow In dt.Select("", "tip, codsursa, denumirealternativa, um, simbol, pret, moneda")
                i = i + 1
                Dim codDeviz As Long = Optim.getLongValue(row.Item("codDeviz"))
                Dim tip As Long = Optim.getLongValue(row("Tip"))

                Dim codSursa As Long = Optim.getLongValue(row.Item("codSursa"))


                Dim Simbol As String = row("Simbol").ToString
                ' DenumireAlternativa goes through utilDB.OptimizareStrForSql before being
                ' inlined, while Simbol and UM only have their apostrophes doubled below.
                Dim denumire As String = utilDB.OptimizareStrForSql(row("DenumireAlternativa").ToString, True)
                Dim UM As String = row("UM").ToString
                Dim pret As Decimal = Optim.getDecimalValue(row("Pret"))
                Dim moneda As String = row("Moneda").ToString

                Dim codResursa As Long = Optim.getLongValue(row("codResursa"))

                Dim clauza As String
                Dim clauzaDestinatie As String
                If isMaterial Then
                    clauza = "                       codResursa=" & codResursa
                    clauzaDestinatie = "                       codResursa=" & codResursa
                Else
                    clauza = "                       tip=" & tip.ToString & vbCrLf & _
                    "                   AND simbol='" & Simbol.ToString.Replace("'", "''") & "'" & vbCrLf & _
                    "                   AND DenumireAlternativa='" & denumire.ToString & "'" & vbCrLf & _
                    "                   AND UM='" & UM.ToString.Replace("'", "''") & "'"
                    ' The INSERT below uses codResursa, or tip, simbol, DenumireAlternativa and UM,
                    ' to test whether a destination deviz already holds this resource.
                    clauzaDestinatie = "                       (codResursa=" & codResursa & " OR (" & clauza.Trim & "))"
                End If

                ' With Intrebare, a resource held by several source devize gets a dialog listing
                ' its distinct price and currency pairs, until the user asks for no more
                ' questions.
                If Optim.getLongValue(row("NrDevize")) > 1 AndAlso Not (STOP_BUGGING) _
                    AndAlso Me._ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Intrebare Then
                    ' Exista mai mult de o resursa cu acelasi nume
                    strSQL = "   SELECT MAX(codDeviz) AS codDeviz, Simbol, DenumireAlternativa, UM, Tip, pret, moneda" & vbCrLf & _
                           "   FROM Resursa" & vbCrLf & _
                           "   WHERE " & vbCrLf & _
                           clauza & vbCrLf & _
                           "               AND codDeviz IN (" & _coduriSursa & ")" & vbCrLf & _
                           "   GROUP BY Simbol, DenumireAlternativa, UM, Tip, pret, moneda"
                    Dim frm As New frmSelectarePretPropagare(Me._connectionString, strSQL)
                    ' The dialog shows only when the pairs really differ; identical prices across
                    ' devize keep the values from the query.
                    If frm.NumarPreturiDiferite > 1 Then
                        ' frm was built on the worker thread, but ShowDialog runs on the UI thread
                        ' through Invoke with the form as owner; the returned DialogResult is cast
                        ' back from Object.
                        If CType(_parinte.Invoke(New Func(Of Windows.Forms.DialogResult)(Function() frm.ShowDialog(_parinte))), Windows.Forms.DialogResult) = Windows.Forms.DialogResult.OK Then
                            ' Only codDeviz drives the copy, because the UPDATE and INSERT read
                            ' the source row from that deviz; pret and moneda here feed only the
                            ' progress grid.
                            codDeviz = frm.codDevizSelectat
                            pret = frm.PretSelectat
                            moneda = frm.MonedaSelectat
                        Else
                            ' A cancelled dialog sets codDeviz to 0, so the later UPDATE and
                            ' INSERT look for the source row in deviz 0.
                            codDeviz = 0
                        End If

                    End If
                    ' Once the dialog's stopBuggingMe is True it stays set, and later duplicates
                    ' keep the values from the query without asking.
                    STOP_BUGGING = STOP_BUGGING Or frm.stopBuggingMe
                    _parinte.Invoke(New Action(AddressOf frm.Dispose))
                End If

                ' Copies all non-identity columns from the chosen source row onto matching rows in
                ' the destination devize. The join uses tip and simbol, plus DenumireAlternativa
                ' and UM under SimbolDenumireUM. The source subquery always filters by clauza,
                ' which includes DenumireAlternativa and UM.
                strSQL = "UPDATE ResursaDestinatie " & vbCrLf & _
                         "SET " & strUpd & vbCrLf & _
                         "FROM Resursa ResursaDestinatie INNER JOIN    ( " & _
                         "      SELECT * " & vbCrLf & _
                         "       FROM Resursa" & vbCrLf & _
                         "       WHERE " & vbCrLf & _
                         clauza & vbCrLf & _
                         "                   AND codDeviz=" & codDeviz.ToString & vbCrLf & _
                         "   ) ResursaSursa" & vbCrLf


                If isMaterial Then
                    strSQL = strSQL & "        ON ResursaDestinatie.codResursa      = ResursaSursa.codResursa"
                Else
                    strSQL = strSQL & "        ON ResursaDestinatie.tip      = ResursaSursa.tip" & vbCrLf & _
                    "       AND ResursaDestinatie.simbol   = ResursaSursa.simbol" & vbCrLf & _
                    IIf(Me._CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM, _
                        "       AND ResursaDestinatie.DenumireAlternativa = ResursaSursa.DenumireAlternativa" & vbCrLf & _
                        "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString
                End If

                ' Restricts the update to the destination devize; nr holds the number of rows
                ' changed and later decides whether the resource is listed in the grid.
                strSQL = strSQL & vbCrLf & "WHERE ResursaDestinatie.codDeviz IN(" & _coduriDestinatie & ")"

                Dim nr As Long = executeNonQuery(strSQL, cnSqlSursa, 120)

                ' This inserts a copy of the source resource into every destination deviz that
                ' lacks this resource, by codResursa or by tip, simbol, DenumireAlternativa and UM.
                ' The CROSS JOIN yields one row per such deviz.
                ' A failed insert is ignored and the loop goes on.
                If Me._ActiuneResurseNoi = enum_ActiuneResurseNoi.Adaugare Then
                    Try
                        ' The placeholders become real column names in the INSERT list and, in the
                        ' SELECT, the destination codDeviz and the literal SursaPret marker. All
                        ' other columns, codResursa included, come from the source row. For
                        ' example, destination devize 10, 11 and 12, with 11 already holding the
                        ' resource, get two new rows, in 10 and 12.
                        strSQL = "INSERT INTO Resursa" & vbCrLf & _
                                 "   (" & strFieldNames.Replace("<codDeviz>", "codDeviz").Replace("<SursaPret>", _
                                                                                                 "SursaPret") & _
                                 ")" & vbCrLf & _
                                 "SELECT " & strFieldNames.Replace("<codDeviz>", "DevizeDestinatie.codDeviz").Replace _
                                          ("<SursaPret>", "'" & utilListePreturi.SursaPret.CopiatDupaCheliDevizFolosit.ToString & _
                                           "'") & vbCrLf & _
                                 "FROM " & vbCrLf & _
                                 "	(" & vbCrLf & _
                                 "		SELECT codDeviz" & vbCrLf & _
                                 "		FROM Deviz " & vbCrLf & _
                                 "		WHERE  codDeviz IN(" & _coduriDestinatie & ") AND codDeviz NOT IN " & vbCrLf & _
                                 "			(" & vbCrLf & _
                                 "				SELECT codDeviz " & vbCrLf & _
                                 "				FROM Resursa " & vbCrLf & _
                                 "				WHERE  " & vbCrLf & _
                                 clauzaDestinatie & vbCrLf & _
                                 "                   AND codDeviz IN(" & _coduriDestinatie & ")" & vbCrLf & _
                                 "			)" & vbCrLf & _
                                 "	) DevizeDestinatie" & vbCrLf & _
                                 "	CROSS JOIN " & vbCrLf & _
                                 "	(" & vbCrLf & _
                                 "		SELECT * " & vbCrLf & _
                                 "		FROM Resursa " & vbCrLf & _
                                 "		WHERE " & vbCrLf & _
                                 clauza & vbCrLf & _
                                 "                   AND codDeviz=" & codDeviz & vbCrLf & _
                                 "	) ResurseSursa	"
                        executeNonQuery(strSQL, cnSqlSursa, 120)
                    Catch
                    End Try

                End If
                ' nr is passed as the Boolean AfisareInGrid and converts implicitly: 0 becomes
                ' False and any other count True, so only resources whose UPDATE changed rows
                ' appear in the grid.
                raporteazaProgres(1, "ValoareActuala", i, tip, Simbol, denumire, UM, pret, moneda, nr)

                ' Cancellation is checked after each resource, so the current one is finished
                ' first; returning ends start without setting e.Cancel.
                If _backw.CancellationPending Then
                    Return
                End If

            Next
        End Sub
        ''' <summary>
        ''' Turns reporting on before each call, since ReportProgress throws when
        ''' WorkerReportsProgress is False; the percentage 1 is constant, and the payload carries
        ''' the real values.
        ''' </summary>
        Private Sub raporteazaProgres(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByVal Tip As Long, ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String, ByVal pret As Decimal, ByVal moneda As String, ByVal AfisareInGrid As Boolean)
            _backw.WorkerReportsProgress = True
            _backw.ReportProgress(1, New clsMultiProgressBarValue(index, coloana, valoare, Tip, Simbol, Denumire, UM, pret, moneda, AfisareInGrid))
        End Sub

    End Class
    ''' <summary>
    ''' Carries one progress update from the worker to the UI thread: which progress row and column
    ''' to set, the value, and the resource fields for an optional grid row.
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

    ''' <summary>
    ''' Runs start on the worker thread; an exception thrown there reaches RunWorkerCompleted as
    ''' e.Error rather than crashing the dialog.
    ''' </summary>
    Private Sub bgwIndicatoare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTransfer.DoWork
        Dim transfer As clsTransferaResurse = e.Argument
        transfer.start(Me.bgwTransfer)
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. It writes the value into the named column of the progress row whose
    ''' codProgress equals index. When the column is ValoareActuala and AfisareInGrid is True, it
    ''' also adds the resource to the grid table.
    ''' </summary>
    Private Sub bgwIndicatoare_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTransfer.ProgressChanged
        Dim datasource As clsMultiProgressBarValue = e.UserState
        Dim rowProgress As ProgressBarSourceRow = _
            _dtProgress.Select("codProgress=" & datasource.index)(0)
        rowProgress(datasource.coloana) = datasource.valoare
        If datasource.coloana = _dtProgress.ValoareActualaColumn.ColumnName And datasource.AfisareInGrid Then
            Me.DsListaPreturi1.PropagarePretResursa.AddPropagarePretResursaRow(0, datasource.Simbol, datasource.Denumire, datasource.UM, datasource.Tip, datasource.pret, datasource.moneda)
        End If
        Me.MultiProgressBar1.Refresh()
    End Sub

    ''' <summary>
    ''' Runs after success, cancellation or failure alike; a failure is only shown as a message.
    ''' Renaming btnCancel to "Inchide" is what makes btnCancel_Click close with OK afterwards, and
    ''' setting DialogResult closes a modal form.
    ''' </summary>
    Private Sub bgwIndicatoare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTransfer.RunWorkerCompleted
        If Not IsNothing(e.Error) Then
            MessageBox.Show(e.Error.Message, "Preluare/salvare preturi esuat!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Me.btnCancel.Text = "Inchide"
        Me.btnCancel.Enabled = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Returning True marks every command key as handled while the tab strip has focus, so keyboard
    ''' shortcuts cannot switch pages behind the wizard's own buttons.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Me.tcTransferPreturi.Focused Then
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Three states: after completion, the button closes with OK; during a run, it requests
    ''' cancellation and closes with OK without waiting for the worker; before any run, it closes
    ''' with Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If btnCancel.Text = "Inchide" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf Me.bgwTransfer.IsBusy Then

            Me.bgwTransfer.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If


    End Sub

    ''' <summary>
    ''' The tree is filled by the tab-change handler when tpSelectareDevize becomes the selected
    ''' tab.
    ''' </summary>
    Private Sub frmTipTransferPreturi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tcTransferPreturi.SelectedTab = Me.tpSelectareDevize
    End Sub

    ''' <summary>
    ''' Creates a new price base from the tree's context menu and selects it. It reads the
    ''' collection node and the highest Nivel 1501 structure code, asks for a name, and adds the
    ''' base in one transaction. It then notifies an open investment window and reloads this tree.
    ''' </summary>
    Private Sub tsmiAddBPNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAddBPNou.Click
        ' Select(...)(0) needs a ColectieBP row in the tree table; the zero test only catches a
        ' row whose codNod is 0.
        Dim codStructura As Long = Optim.getLongValue(_dtTreeStructuri.Select("Nivel=" & enum_NivelStructuri.ColectieBP)(0).Item("codNod"))
        If codStructura = 0 Then Exit Sub
        Dim cn As New SqlClient.SqlConnection(dataBaseConnectionString)
        Dim codBazaDePret As Long = Optim.getLongValue(executeScalar("SELECT MAX(codStructura) FROM Structura WHERE Nivel=" & 1501L.ToString, cn))

        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("SELECT Denumire FROM Deviz WHERE codStructura IN(SELECT codStructura FROM Structura WHERE Nivel=" & 1501L.ToString & ")", dataBaseConnectionString)
        da.Fill(dt)
        ' The dialog receives the existing price-base names from dt, along with the column name
        ' and the prompt.
        Dim msg As New msgSchimbaDenumire(dt, "Denumire", "Introduceti denumirea noii baze de pret!")
        If msg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim denumire As String = msg.Denumire
            cn.Open()
            Dim trn As SqlClient.SqlTransaction
            trn = cn.BeginTransaction
            Dim codDeviz As Long
            Dim codStructuraNou As Long = 0


            ' The new deviz and its structure code are read inside the same transaction;
            ' clsGetCod.SalvareCod runs before Commit, so a failure there also rolls back the
            ' insert.
            Try
                codDeviz = UtilInv.addBazaPretNoua_2011(codBazaDePret, denumire, cn, trn, True)
                codStructuraNou = Optim.getLongValue(utilDB.executeScalar( _
                                                            "SELECT codStructura FROM Deviz WHERE codDeviz=" & codDeviz, cn, trn))
                clsGetCod.SalvareCod()
                trn.Commit()

                ' Only an already open frmInvestitii_2011 of the same window type gets the new
                ' node; none is created here.
                If frmInvestitii_2011.isInstanced(Me._tipFereastraInvestitii) Then
                    frmInvestitii_2011.getInstance(Me._tipFereastraInvestitii).AddStructuraNouaTree(codStructuraNou, False)
                End If
            Finally
                ' After a successful Commit this Rollback throws and is swallowed, so it only
                ' takes effect when an exception left the transaction open.
                Try
                    trn.Rollback()
                Catch

                End Try
                cn.Close()
            End Try

            ' A forced refill reloads the tree so the new base appears, then selects it by its
            ' structure code.
            FillStructuri(True, False)
            Me.trvInvestitii.selectNod(codStructuraNou, True)
        End If

    End Sub

    ''' <summary>
    ''' When saving, a click leaves exactly one row checked, the clicked node's, which the
    ''' single-target getCoduriDestinatie path and the OK check rely on; in Preluare clicks do
    ''' nothing here.
    ''' </summary>
    Private Sub trvInvestitii_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvInvestitii.NodeMouseClick
        If Me._tipPropagarePreturi = enum_tipPropagarePreturi.SalvarePreturi Then
            Dim row As TreeViewSourceRow
            ' "Checked" alone is a valid filter on a Boolean column and returns the currently
            ' checked rows; each change fires ColumnChanged and updates OK.
            For Each row In Me._dtTreeStructuri.Select("Checked")
                row.Checked = False
            Next
            CType(e.Node, DataSourceTreeNode).DataSource.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Same single selection as a click, and then the transfer starts at once without pressing OK.
    ''' </summary>
    Private Sub trvInvestitii_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvInvestitii.NodeMouseDoubleClick
        If Me._tipPropagarePreturi = enum_tipPropagarePreturi.SalvarePreturi Then
            Dim row As TreeViewSourceRow
            For Each row In Me._dtTreeStructuri.Select("Checked")
                row.Checked = False
            Next
            CType(e.Node, DataSourceTreeNode).DataSource.Checked = True
            Me.transfera()
        End If
    End Sub

    ''' <summary>
    ''' Remembers the page shown before the duplicate-price page, so btnRevenirePrMultiplu can
    ''' return to it.
    ''' </summary>
    Dim _tabInainteAvansat As TabPage
    ''' <summary>
    ''' Opens the duplicate-price page and hides the button that opened it; SelectedIndexChanged
    ''' also hides it.
    ''' </summary>
    Private Sub btnAvansatPrMultiplu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvansatPrMultiplu.Click
        _tabInainteAvansat = Me.tcTransferPreturi.SelectedTab
        Me.tcTransferPreturi.SelectedTab = Me.tpPreturiDuplicate
        Me.btnAvansatPrMultiplu.Visible = False
    End Sub

    ''' <summary>
    ''' Moves from the duplicate-price page on to the identification-criterion page.
    ''' </summary>
    Private Sub btnAvansatIdentificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvansatIdentificare.Click
        Me.tcTransferPreturi.SelectedTab = Me.tpCriteriuIdentificare
    End Sub

    ''' <summary>
    ''' Returns to the remembered page and shows the advanced button again.
    ''' </summary>
    Private Sub btnRevenirePrMultiplu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevenirePrMultiplu.Click
        Me.tcTransferPreturi.SelectedTab = _tabInainteAvansat
        Me.btnAvansatPrMultiplu.Visible = True
    End Sub

    ''' <summary>
    ''' The criterion page always goes back to the duplicate-price page, which sits before it in the
    ''' wizard flow.
    ''' </summary>
    Private Sub btnRevenireIdentificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevenireIdentificare.Click
        Me.tcTransferPreturi.SelectedTab = Me.tpPreturiDuplicate
    End Sub

    ''' <summary>
    ''' Shared handler for both criterion radio buttons; the sender's name sets
    ''' _CriteriuIdentificare, which the worker reads once, when it is built in transfera.
    ''' </summary>
    Private Sub rbIdentificareSimbDenUM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIdentificareSimbDenUM.CheckedChanged, rbIdentificareSimbol.CheckedChanged
        Select Case CType(sender, RadioButton).Name
            Case Me.rbIdentificareSimbDenUM.Name
                Me._CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM
            Case Me.rbIdentificareSimbol.Name
                Me._CriteriuIdentificare = enum_CriteriuIdentificare.Simbol
        End Select
    End Sub

End Class
