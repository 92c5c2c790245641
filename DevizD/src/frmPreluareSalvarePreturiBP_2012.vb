Option Compare Text

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utileAplicatie
Imports System.Windows.Forms


Public Class frmPreluareSalvarePreturiBP_2012


    ''' <summary>
    ''' Comma-separated codes of the estimates the caller works on, such as "12, 15". getCoduriSursa
    ''' and getCoduriDestinatie use it as the destination in Preluare and as the source in
    ''' SalvarePreturi, with the tree selection on the other side.
    ''' </summary>
    Private _coduriDeviz As String
    ''' <summary>
    ''' SQL fragment containing the placeholder ALIASRESURSA, which getSQLResurseSursa replaces with
    ''' Resursa_0 or Resursa_1. It is used only when the first source estimate is an Oferta and the
    ''' first destination a BazaPret, in place of the codDeviz IN list. Because the query appends "
    ''' AND ...Tip IN (...)" right after it, the fragment must end where a further AND condition can
    ''' follow.
    ''' </summary>
    Private _strInnerJoinDeviz As String
    ''' <summary>
    ''' Starts as RecentSetat, which matches rbtPretActualSetat, the button FormateazaGrid checks.
    ''' The five price radio buttons overwrite it through rbtPreturiMultiple_CheckedChanged.
    ''' </summary>
    Private _ActiunePreturiMultiple As enum_ActiunePreturiMultiple = enum_ActiunePreturiMultiple.RecentSetat
    Private _ActiuneResurseNoi As enum_ActiuneResurseNoi = enum_ActiuneResurseNoi.Adaugare
    ''' <summary>
    ''' Starts as SimbolDenumireUM and is changed only by rbIdentificareSimbDenUM_CheckedChanged.
    ''' The worker receives the value current when the transfer starts.
    ''' </summary>
    Private _CriteriuIdentificare As enum_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM
    Private _tipEditor As enum_TipEditor
    ''' <summary>
    ''' Lines chosen by the caller; an empty list means every resource of the type. FormateazaGrid
    ''' and the worker read its Count, so the caller must pass a list, not Nothing.
    ''' </summary>
    Private _liniiResurseSelectate As List(Of resurseSelectate)
    ''' <summary>
    ''' Picks which investment window the tree query and the new-price-base handler address. The
    ''' constructor sets it from the editor type; Stoc and any unlisted type keep Obiectiv.
    ''' </summary>
    Private _tipFereastraInvestitii As enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Obiectiv
    Private _tipResursa As enum_TipResursaSelectat = enum_TipResursaSelectat.Material
    Private _listaAnterioareTabPages As New List(Of TabPage)
    ''' <summary>
    ''' Direction of the transfer. It decides where the source and destination codes come from, the
    ''' form captions, whether the tree shows check boxes and how mouse clicks select nodes.
    ''' </summary>
    Dim _tipPropagarePreturi As enum_tipPropagarePreturi

    ''' <summary>
    ''' Rows behind trvInvestitii. Declared WithEvents so every column change runs
    ''' _dtTreeStructuri_ColumnChanged, which keeps btnOK in step with the checked nodes;
    ''' getCoduriSelectateTreeList reads the same Checked values.
    ''' </summary>
    Private WithEvents _dtTreeStructuri As New DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Progress rows for MultiProgressBar1. InitTransfer replaces it before each run, and
    ''' ProgressChanged finds its row by codProgress.
    ''' </summary>
    Dim _dtProgress As ProgressBarSourceDataTable

    ''' <summary>
    ''' Adaugare lets the Ofertare path insert resources the destination lacks; Ignorare leaves them
    ''' out. The NCS path never inserts, whatever this value.
    ''' </summary>
    Public Enum enum_ActiuneResurseNoi
        Adaugare
        Ignorare
    End Enum
    ''' <summary>
    ''' How a resource priced differently in several source estimates is settled. Each value selects
    ''' a different query in getSQLResurseSursa, and Intrebare also lets the worker ask the user
    ''' about each such resource.
    ''' </summary>
    Private Enum enum_ActiunePreturiMultiple
        RecentSetat
        Actual
        Maxim
        Minim
        Intrebare
    End Enum
    ''' <summary>
    ''' Which columns, besides Tip and Simbol, must be equal for a source row and a destination row
    ''' to count as the same resource. Simbol adds none, SimbolUM adds UM, and SimbolDenumireUM adds
    ''' DenumireAlternativa and UM.
    ''' </summary>
    Private Enum enum_CriteriuIdentificare
        Simbol
        SimbolUM
        SimbolDenumireUM
    End Enum
    Public Enum enum_tipPropagarePreturi
        Preluare
        SalvarePreturi
    End Enum

    ''' <summary>
    ''' One resource line picked by the caller. The worker matches it on tip and simbol, plus
    ''' denumire and um as the criterion asks; pret_readonly lines are left out of the filter only
    ''' in preluareSalvare_NCS.
    ''' </summary>
    Public Class resurseSelectate
        Public tip As enum_TipResursaSelectat
        Public simbol As String
        Public denumire As String
        Public um As String
        Public pret_readonly As Boolean
    End Class


    ''' <summary>
    ''' Builds a DataTable.Select filter; for "Checked" it yields "Checked = True And (Nivel = 100
    ''' OR Nivel=1012)". Only checked nodes on these two levels count, both for enabling OK and for
    ''' collecting estimate codes, so a checked node on any other level is ignored.
    ''' </summary>
    Private Function selectStrCkecked(ByVal checkedColumn As String) As String
        Return checkedColumn & " = True And " & _
                            "(Nivel = " & 100.ToString & " OR " & _
                            "Nivel=" & 1012.ToString & ")"
    End Function

    ''' <summary>
    ''' ColumnChanged fires for a change in any column, not only Checked, so the OK state is
    ''' recomputed on every edit of the tree table.
    ''' </summary>
    Private Sub _dtTreeStructuri_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtTreeStructuri.ColumnChanged
        activareBtnOK_dtSursa(sender, "Checked")
    End Sub
    Private Sub activareBtnOK_dtSursa(ByVal sender As Object, ByVal checkedColumn As String)

        ' AcceptChanges commits every pending change in the table and returns all rows to
        ' Unchanged, before the filter is evaluated.
        CType(sender, DSDate.TreeViewSourceDataTable).AcceptChanges()
        Dim areNod As Boolean = CType(sender, DSDate.TreeViewSourceDataTable).Select(selectStrCkecked(checkedColumn)).Length > 0
        ' OK is usable only while at least one node at level 100 or 1012 is checked.
        ' FormateazaGrid may also hide it for an unsupported resource type.
        btnOK.Enabled = areNod
    End Sub

    ''' <summary>
    ''' Stores the caller's choices and formats the form; no data is read here. FillStructuri loads
    ''' the tree when the selection tab is shown, and the transfer starts only from btnOK or a
    ''' double click on a node.
    ''' </summary>
    Public Sub New(ByVal tipEditor As enum_TipEditor, ByVal coduriDeviz As String, ByVal tipPropagare As enum_tipPropagarePreturi, ByVal strInnerJoinDeviz As String _
                   , ByVal liniiResurseSelectate As List(Of resurseSelectate), ByVal actiuneResurseNoi As enum_ActiuneResurseNoi, ByVal tipResursa As enum_TipResursaSelectat)
        InitializeComponent()

        Select Case tipEditor
            Case enum_TipEditor.DecontGeneral
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Obiectiv
            Case enum_TipEditor.Oferta
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Oferta
            Case enum_TipEditor.NotaDeComanda
                _tipFereastraInvestitii = enum_TipFereastraInvestitii.Obiectiv
            Case enum_TipEditor.Stoc
        End Select

        _ActiuneResurseNoi = actiuneResurseNoi
        _coduriDeviz = coduriDeviz
        _strInnerJoinDeviz = strInnerJoinDeviz
        _tipEditor = tipEditor
        _liniiResurseSelectate = liniiResurseSelectate
        _tipResursa = tipResursa
        ' All fields are assigned before FormateazaGrid runs, since it reads _tipPropagarePreturi,
        ' _tipResursa and _liniiResurseSelectate.
        _tipPropagarePreturi = tipPropagare

        Me.lblTitlu.BringToFront()
        ' With AutoGenerateColumns False, the grid shows only its designer columns once
        ' InitTransfer binds it to PropagarePretResursa.
        Me.DataGridView1.AutoGenerateColumns = False
        FormateazaGrid()


    End Sub


    ''' <summary>
    ''' Sets colours, captions and radio defaults from the mode, the resource type and the caller's
    ''' selection. Called once, from the constructor.
    ''' </summary>
    Private Sub FormateazaGrid()

        Me.lblTitlu.BringToFront()

        FormateazaDataGridViewExport(DataGridView1)

        Me.BackColor = CuloareFundalFereastraAplicatie
        Me.tpEfectuareTransfer.BackColor = CuloareFundalFereastraAplicatie
        Me.tpSelectareDevize.BackColor = CuloareFundalFereastraAplicatie


        ' Preluare turns on check boxes so that several sources can be ticked. SalvarePreturi
        ' turns them off, and the mouse handlers below mark exactly one node as Checked instead.
        Select Case _tipPropagarePreturi
            Case enum_tipPropagarePreturi.Preluare
                Me.Text = "Preluare preturi din alta baza de pret/investitie"
                lblTitlu.Text = ""
                grbSelectatiBP.Text = "Selectati BP/Investitia din care doriti sa preluati preturile"
                lblTransfer.Text = "     Preluare in curs..."
                trvInvestitii.CheckBoxes = True
                grbCeSalvam_UndePreluam.Text = "Unde preluam ?"
            Case enum_tipPropagarePreturi.SalvarePreturi
                Me.Text = "Salvare preturi in alta baza de pret"
                lblTitlu.Text = ""
                grbSelectatiBP.Text = "Selectati BP in care doriti sa salvati preturile"
                lblTransfer.Text = "       Salvare in curs..."
                trvInvestitii.CheckBoxes = False
                grbCeSalvam_UndePreluam.Text = "Ce salvam ?"
        End Select

        ' Only Material, ManoperaPersonal, Utilaj and Transport are handled. Any other type shows
        ' a warning and hides OK, but the form stays open and Cancel still works.
        Select Case _tipResursa
            Case enum_TipResursaSelectat.Material
                rbtToateResursele.Text = "Toate Materialele"
                rbtResurseleSelectate.Text = "Materialele selectate"
            Case enum_TipResursaSelectat.ManoperaPersonal
                rbtToateResursele.Text = "Toata Manopera"
                rbtResurseleSelectate.Text = "Manopera selectata"
            Case enum_TipResursaSelectat.Utilaj
                rbtToateResursele.Text = "Toate Utilajele"
                rbtResurseleSelectate.Text = "Utilajele selectate"
            Case enum_TipResursaSelectat.Transport
                rbtToateResursele.Text = "Toate Transporturile"
                rbtResurseleSelectate.Text = "Transporturile selectate"
            Case Else
                MessageBox.Show("Nu puteti apela aceasta functie din aceasta pagina." & vbCrLf _
                                & "Comutati-va pe una din paginile cu resurse:" & vbCrLf _
                                & "- Materiale, Manopera, Utilaje, Transport sau Fraht.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                btnOK.Enabled = False
                btnOK.Visible = False
        End Select

        ' A non-empty list forces "selected resources" and an empty one forces "all resources".
        ' The transfer itself reads only the list's Count, not these buttons.
        If _liniiResurseSelectate.Count > 0 Then
            Me.rbtToateResursele.Enabled = False
            Me.rbtResurseleSelectate.Checked = True
        Else
            Me.rbtToateResursele.Checked = True
            Me.rbtResurseleSelectate.Enabled = False
        End If

        ' Checking this button raises rbtPreturiMultiple_CheckedChanged, which sets RecentSetat,
        ' the same value the field starts with.
        Me.rbtPretActualSetat.Checked = True

    End Sub

    Private Sub tcTransferPreturi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcTransferPreturi.SelectedIndexChanged
        ' Switching to tpSelectareDevize loads the tree. FillStructuri is called unforced, so it
        ' reads the database only while the table is still empty, and later visits keep the
        ' current check marks. Any tab other than the two known ones throws.
        Select Case tcTransferPreturi.SelectedTab.Name
            Case tpSelectareDevize.Name

                FillStructuri(False, True)

            Case tpEfectuareTransfer.Name

            Case Else
                Throw New Exception(tcTransferPreturi.SelectedTab.Name & " Necunoscut")
        End Select
    End Sub


    ''' <summary>
    ''' One handler for the five price buttons. It sets the action from the sender's name without
    ''' testing Checked, so it also runs for the button being cleared.
    ''' </summary>
    Private Sub rbtPreturiMultiple_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtPretulActual.CheckedChanged, rbtPretActualSetat.CheckedChanged, rbtIntreabaPret.CheckedChanged, rbtPretMinim.CheckedChanged, rbtPretMaxim.CheckedChanged
        Dim strName As String = CType(sender, RadioButton).Name

        Select Case strName
            Case rbtPretulActual.Name : _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Actual
            Case rbtPretMaxim.Name : _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Maxim
            Case rbtPretMinim.Name : _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Minim
            Case rbtPretActualSetat.Name : _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.RecentSetat
            Case rbtIntreabaPret.Name : _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Intrebare
        End Select

    End Sub

    ''' <summary>
    ''' Loads the tree only when the table is empty or fortat is True. Two queries fill the same
    ''' table: first the structures up to Nivel 100 plus those at Nivel 1501, then the price bases
    ''' whose parent structure is at Nivel 1501.
    ''' </summary>
    Private Sub FillStructuri(ByVal fortat As Boolean, ByVal clear As Boolean)

        If (_dtTreeStructuri.Count = 0 Or fortat) Then
            ' The adapter opens and closes its connection around each Fill, as a DataAdapter does
            ' with a closed connection.
            Dim da As New SqlDataAdapter("", dataBaseConnectionString())
            Dim strSQL As String
            Dim structuraRow As TreeViewSourceRow

            strSQL = "   SELECT * " & vbCrLf & _
                     "   FROM (" & getSQLSFillInvestitii(False, True, _tipFereastraInvestitii) & ") AS xxx " & vbCrLf & _
                     "   WHERE Nivel<=" & 100 & vbCrLf & _
                     "       OR Nivel = " & 1501
            da.SelectCommand.CommandText = strSQL
            da.Fill(_dtTreeStructuri)

            strSQL = "   SELECT * " & vbCrLf & _
                     "   FROM (" & getSQLSFillInvestitii(True, True, _tipFereastraInvestitii) & ") AS BP " & vbCrLf & _
                     "   WHERE codParinte IN (SELECT codStructura FROM Structura WHERE Nivel=" & 1501.ToString & ")"

            da.SelectCommand.CommandText = strSQL
            da.Fill(_dtTreeStructuri)


            ' Every row is marked as a folder, so each node, leaves included, is shown with the
            ' folder style.
            For Each structuraRow In _dtTreeStructuri.Select("IsFolder=FALSE OR IsFolder=NULL")
                structuraRow.IsFolder = True
            Next

            ' Preluare shows the tree from root 0. SalvarePreturi roots it at the first Nivel 1501
            ' row, so only nodes below it can be chosen; if no such row was loaded, the (0) index
            ' throws IndexOutOfRangeException.
            Select Case _tipPropagarePreturi
                Case enum_tipPropagarePreturi.Preluare : trvInvestitii.codParinteTop = 0
                Case enum_tipPropagarePreturi.SalvarePreturi : trvInvestitii.codParinteTop = Optim.getLongValue(_dtTreeStructuri.Select("Nivel=" & 1501.ToString)(0).Item("codNod"))
            End Select

            trvInvestitii.DataSource = _dtTreeStructuri


        End If

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        transfera()
    End Sub
    ''' <summary>
    ''' Shared by btnOK_Click and the double-click handler; the double-click handler calls it only
    ''' while the worker is idle.
    ''' </summary>
    Private Sub transfera()

        ' Both lists are built first, on the UI thread. When the checked nodes yield no estimate
        ' codes the run does not start.
        Dim codsursa As String = getCoduriSursa()
        Dim codDestinatie As String = getCoduriDestinatie()
        If codsursa.Length = 0 OrElse codDestinatie.Length = 0 Then
            MessageBox.Show("Nu exista devize in structura selectata.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Disabled before the run because RunWorkerAsync throws while the worker is busy.
        btnOK.Enabled = False
        ' Showing tpEfectuareTransfer raises SelectedIndexChanged, whose case for this tab does
        ' nothing, so the tree is not reloaded.
        Me.tcTransferPreturi.SelectedTab = Me.tpEfectuareTransfer

        'presupun ca utilizatorul a confirmat ca doreste efectuarea transferului selectat

        InitTransfer()

        ' Strings and enum settings are captured now, so radio changes made during the run have no
        ' effect; the resource list is the same List object the form holds. _parinte lets the
        ' worker Invoke dialogs on this form.
        Dim objTransferaResurse As New clsTransferaResurse(dataBaseConnectionString, codsursa, codDestinatie, _ActiunePreturiMultiple, _ActiuneResurseNoi, _liniiResurseSelectate, _tipPropagarePreturi, _strInnerJoinDeviz, _CriteriuIdentificare, _tipResursa) With {._parinte = Me}
        ' The object becomes e.Argument of DoWork, which runs it on a worker thread.
        bgwTransfer.RunWorkerAsync(objTransferaResurse)

    End Sub

    ''' <summary>
    ''' In SalvarePreturi the destination is the tree selection, and in Preluare it is the caller's
    ''' codes. getCoduriSursa is the mirror image, so in either mode one side comes from the tree
    ''' and the other from _coduriDeviz.
    ''' </summary>
    Private Function getCoduriDestinatie() As String
        Dim coduriDestinatie As String
        Select Case _tipPropagarePreturi
            Case enum_tipPropagarePreturi.SalvarePreturi : coduriDestinatie = getCoduriSelectateTreeList()
            Case enum_tipPropagarePreturi.Preluare : coduriDestinatie = _coduriDeviz
            Case Else : coduriDestinatie = "destinatie incerta"
        End Select
        Return coduriDestinatie
    End Function
    Private Function getCoduriSursa() As String
        Dim coduriSursa As String
        Select Case _tipPropagarePreturi
            Case enum_tipPropagarePreturi.SalvarePreturi : coduriSursa = _coduriDeviz
            Case enum_tipPropagarePreturi.Preluare : coduriSursa = getCoduriSelectateTreeList()
            Case Else : coduriSursa = "sursa incerta"
        End Select
        Return coduriSursa
    End Function
    ''' <summary>
    ''' Turns the checked nodes into estimate codes through getCoduriDeviz. A Nivel 1012 node passes
    ''' its own code; the other counted nodes (Nivel 100) pass themselves plus their substructures,
    ''' e.g. node 7 with substructures "8, 9" calls getCoduriDeviz("7, 8, 9"). Results are joined
    ''' with ", "; a code found under two checked nodes appears twice, which SQL IN treats as one
    ''' value.
    ''' </summary>
    Function getCoduriSelectateTreeList() As String
        Dim codSt As String = ""
        Dim sdrt As TreeViewSourceRow
        Dim lcoduriDeviz As String
        Dim lcoduriStructuri As String
        Dim lcod As String
        For Each sdrt In _dtTreeStructuri.Select(selectStrCkecked("Checked"))
            Select Case sdrt.Nivel
                Case 1012
                    lcoduriDeviz = getCoduriDeviz(sdrt.codNod.ToString)
                    If lcoduriDeviz.Length > 0 Then codSt &= ", " & lcoduriDeviz
                Case Else
                    lcod = sdrt.codNod.ToString
                    lcoduriStructuri = getCoduriSubStructuri(lcod)
                    If lcoduriStructuri.Length > 0 Then lcoduriStructuri = ", " & lcoduriStructuri
                    lcoduriStructuri = sdrt.codNod.ToString & lcoduriStructuri
                    lcoduriDeviz = getCoduriDeviz(lcoduriStructuri)
                    If lcoduriDeviz.Length > 0 Then codSt &= ", " & lcoduriDeviz
            End Select
        Next
        ' Removes the leading ", ", e.g. ", 12, 15" becomes "12, 15". With nothing collected,
        ' an empty string is returned.
        If codSt.Length > 0 Then codSt = codSt.Substring(2)
        Return codSt
    End Function
    ''' <summary>
    ''' Joins the codNod of every counted checked node, e.g. "7, 12". Unlike
    ''' getCoduriSelectateTreeList it has no empty check: with no such node, Substring(2) on an
    ''' empty string throws ArgumentOutOfRangeException.
    ''' </summary>
    Function getCoduriStructuriSelectateTreeList() As String
        Dim codSt As String = ""
        Dim sdrt As TreeViewSourceRow
        For Each sdrt In _dtTreeStructuri.Select(selectStrCkecked("Checked"))
            codSt &= ", " & sdrt.codNod.ToString
        Next
        codSt = codSt.Substring(2)
        Return codSt

    End Function
    ''' <summary>
    ''' Reads TipColectie of one estimate through executeScalar. The value goes through
    ''' getIntegerValue(obj, 1) and is returned as enum_tipuriColectii by implicit conversion.
    ''' </summary>
    Public Function getTipFisier(ByVal codS As Long) As enum_tipuriColectii
        Dim strSQl As String
        Dim obj As Object

        strSQl = "SELECT TipColectie FROM Deviz WHERE CodDeviz=" & codS.ToString
        obj = executeScalar(strSQl)

        Dim txt As Integer = getIntegerValue(obj, 1)
        getTipFisier = txt
    End Function
    ''' <summary>
    ''' Creates a single progress row with codProgress 1, the index raporteazaProgres always sends.
    ''' It also binds the grid to the dataset table that ProgressChanged fills.
    ''' </summary>
    Private Sub InitTransfer()
        _dtProgress = New ProgressBarSourceDataTable
        _dtProgress.AddProgressBarSourceRow(1, 20, "Transfer", 150, 0, 0, 100, "Green", "Silver")
        Me.MultiProgressBar1.dataSource = _dtProgress
        Me.DataGridView1.DataSource = Me.DsListaPreturi1.PropagarePretResursa
    End Sub

#Region "Transfer"
    ''' <summary>
    ''' Runs on the worker thread; an exception escaping start reaches RunWorkerCompleted as
    ''' e.Error.
    ''' </summary>
    Private Sub bgwIndicatoare_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTransfer.DoWork
        CType(e.Argument, clsTransferaResurse).start(bgwTransfer)
    End Sub
    Private Sub bgwIndicatoare_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTransfer.ProgressChanged
        ' UserState is an Object; the assignment narrows it implicitly to the record that
        ' raporteazaProgres sent.
        Dim state As clsMultiProgressBarValue = e.UserState
        Dim dr As ProgressBarSourceRow = CType(_dtProgress.Select("codProgress=" & state.index)(0), ProgressBarSourceRow)
        ' coloana names the column to set: "ValoareMaxima" once, with the row count, then
        ' "ValoareActuala" with the running counter.
        dr(state.coloana) = state.valoare

        ' A grid row is added only for counter updates flagged AfisareInGrid, which the worker
        ' sets when its UPDATE changed at least one row. A resource that was only inserted, or
        ' matched nothing, is counted but not listed.
        If state.coloana = _dtProgress.ValoareActualaColumn.ColumnName And state.AfisareInGrid Then
            Me.DsListaPreturi1.PropagarePretResursa.AddPropagarePretResursaRow(0, state.Simbol, state.Denumire, state.UM, state.Tip, state.pret, state.moneda)
        End If

        Me.MultiProgressBar1.Refresh()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after success, failure or cancellation alike. It ends with
    ''' DialogResult OK, which closes a modally shown form, so the caller sees OK after every run.
    ''' </summary>
    Private Sub bgwIndicatoare_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTransfer.RunWorkerCompleted
        If Not IsNothing(e.Error) Then
            MessageBox.Show(e.Error.Message, "Preluare/salvare preturi esuat!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Me.btnCancel.Text = "Inchide"
        Me.btnCancel.Enabled = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region


    ''' <summary>
    ''' Returning True marks the key as handled. While the tab control has focus, command keys such
    ''' as Ctrl+Tab are therefore dropped, and the user cannot change tabs from the keyboard.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If tcTransferPreturi.Focused Then
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Three states. After a run the button reads "Inchide" (compared ignoring case) and closes
    ''' with OK; during a run it requests cancellation and closes with OK; before a run it closes
    ''' with Cancel. CancelAsync only sets CancellationPending, which the worker checks after each
    ''' resource, so the current resource's statements still run.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        If Me.btnCancel.Text = "Inchide" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf bgwTransfer.IsBusy Then
            bgwTransfer.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Opens on the selection tab; the tab handler loads the tree.
    ''' </summary>
    Private Sub frmTipTransferPreturi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tcTransferPreturi.SelectedTab = Me.tpSelectareDevize
    End Sub


    ''' <summary>
    ''' Creates a new price base and selects it in the tree. A Nivel 1501 row must exist in the tree
    ''' table, or the (0) index throws. Its code only gates the action; the parent actually used is
    ''' MAX(codStructura) at Nivel 1501, read from the database.
    ''' </summary>
    Private Sub tsmiAddBPNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAddBPNou.Click
        Dim ClientRalvilioCodParinte As Long = Optim.getLongValue(CType(_dtTreeStructuri.Select("Nivel=" & 1501.ToString)(0), DataRow).Item("codNod"))

        If ClientRalvilioCodParinte <> 0 Then
            Dim cn As New SqlConnection(dataBaseConnectionString)
            Dim codParinte As Long
            Dim codBP As Long
            Dim codStructuraCreata As Long
            Dim denumire As String
            Dim da As SqlDataAdapter

            Dim objTransaction As SqlTransaction = Nothing
            codParinte = getLongValue(executeScalar("SELECT MAX(codStructura) FROM Structura WHERE Nivel=" & 1501.ToString, cn))
            Dim dt As New DataTable

            ' Names of the existing price bases under Nivel 1501 structures, handed to
            ' msgSchimbaDenumire along with the column name.
            da = New SqlDataAdapter("SELECT Denumire FROM Deviz WHERE codStructura IN(SELECT codStructura FROM Structura WHERE Nivel=" & 1501.ToString & ")", dataBaseConnectionString)


            da.Fill(dt)

            Dim objSchimba As New msgSchimbaDenumire(dt, "Denumire", "Introduceti denumirea noii baze de pret!")
            If objSchimba.ShowDialog() = Windows.Forms.DialogResult.OK Then
                denumire = objSchimba.Denumire

                ' The connection is opened only after the name is confirmed, so cancelling the
                ' dialog writes nothing.
                cn.Open()

                objTransaction = cn.BeginTransaction
                codStructuraCreata = 0

                ' The new base, the lookup of its structure code and clsGetCod.SalvareCod share
                ' one transaction, so an exception in any of them leaves none of their writes
                ' committed.
                Try
                    codBP = addBazaPretNoua_2011(codParinte, denumire, cn, objTransaction, True)
                    ' codBP is the new estimate's code. Its codStructura is read inside the same
                    ' transaction, where the uncommitted row is visible.
                    codStructuraCreata = getLongValue(executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & codBP, cn, objTransaction))
                    clsGetCod.SalvareCod()

                    objTransaction.Commit()

                    ' The open investments window, if any, gets the new node only after Commit, so
                    ' it never shows an uncommitted structure.
                    If frmInvestitii_2011.isInstanced(_tipFereastraInvestitii) Then
                        frmInvestitii_2011.getInstance(_tipFereastraInvestitii).AddStructuraNouaTree(codStructuraCreata, False)
                    End If

                Finally
                    ' After Commit, Rollback throws and the empty Catch swallows it. If an
                    ' exception came before Commit, Rollback undoes the work and the exception
                    ' then propagates, skipping the tree refresh.
                    Try
                        objTransaction.Rollback()
                    Catch
                    End Try
                    cn.Close()
                End Try


                ' Forced reload. FillStructuri does not clear the table first, so the new rows are
                ' merged or appended according to the table's key.
                Me.FillStructuri(True, False)
                Me.trvInvestitii.selectNod(codStructuraCreata, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' In SalvarePreturi a click acts as single selection: all checked rows are cleared and the
    ''' clicked node's row is checked. Each change raises ColumnChanged, which updates btnOK; in
    ''' Preluare the check boxes handle selection instead.
    ''' </summary>
    Private Sub trvInvestitii_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvInvestitii.NodeMouseClick
        If Me._tipPropagarePreturi = enum_tipPropagarePreturi.SalvarePreturi Then
            Dim row As TreeViewSourceRow

            Dim dnt As DataSourceTreeNode = e.Node

            For Each row In _dtTreeStructuri.Select("Checked")
                row.Checked = False
            Next
            dnt.DataSource.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same single selection as a click. It then starts the transfer at once when the clicked node
    ''' enabled OK (level 100 or 1012) and no run is in progress.
    ''' </summary>
    Private Sub trvInvestitii_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvInvestitii.NodeMouseDoubleClick
        If Me._tipPropagarePreturi = enum_tipPropagarePreturi.SalvarePreturi Then
            Dim row As TreeViewSourceRow

            Dim dnt As DataSourceTreeNode = e.Node

            For Each row In _dtTreeStructuri.Select("Checked")
                row.Checked = False
            Next
            dnt.DataSource.Checked = True

            If btnOK.Enabled AndAlso Not bgwTransfer.IsBusy Then transfera()
        End If
    End Sub

    Private Sub rbIdentificareSimbDenUM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIdentificareSimbDenUM.CheckedChanged, rbIdentificareSimbol.CheckedChanged, rbtIdentificareSimbUM.CheckedChanged
        Dim strName As String = CType(sender, RadioButton).Name

        Select Case strName
            Case rbIdentificareSimbDenUM.Name : _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM
            Case rbtIdentificareSimbUM.Name : _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM
            Case rbIdentificareSimbol.Name : _CriteriuIdentificare = enum_CriteriuIdentificare.Simbol
        End Select

    End Sub

    ''' <summary>
    ''' Worker-side transfer. It holds a copy of the form's choices, builds and runs the SQL, and
    ''' reports each resource through the BackgroundWorker given to start; only _parinte refers back
    ''' to the form.
    ''' </summary>
    Private Class clsTransferaResurse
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
        Friend _parinte As frmPreluareSalvarePreturiBP_2012

        Public Sub New(ByVal connectionString As String, ByVal coduriSursa As String, ByVal coduriDestinatie As String, ByVal ActiunePreturiMultiple As enum_ActiunePreturiMultiple, ByVal ActiuneResurseNoi As enum_ActiuneResurseNoi _
                       , ByVal liniiResurseSelectate As List(Of resurseSelectate), ByVal tipTransfer As enum_tipPropagarePreturi, ByVal strInnerJoinDevizeSursa As String, ByVal CriteriuIdentificare As enum_CriteriuIdentificare, ByVal tipResursa As enum_TipResursaSelectat)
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
        ''' Returns a query with one row per DenumireAlternativa, Simbol, Tip and UM of the source
        ''' resources; codDeviz is the estimate whose row gets copied, and NrDevize counts the rows
        ''' that qualify. ResurseF takes the winning value per key: the latest DataPret for Actual,
        ''' the highest or lowest Pret for Maxim or Minim, the latest DataSetarePret for
        ''' RecentSetat. R joins it back to the rows holding that value, and ties go to the highest
        ''' codDeviz. Example: price 10 in estimate 12 and 14 in 15 under Maxim give codDeviz 15,
        ''' NrDevize 1.
        ''' </summary>
        Private Function getSQLResurseSursa() As String
            Dim strSQL As String = ""
            ' Only the four resource types map to a Tip code, the enum's integer value. Any other
            ' type leaves -1 and the filter becomes Tip IN (-1).
            Dim codTipResursa As Long = -1
            If _tipResursa = enum_TipResursaSelectat.Material OrElse _tipResursa = enum_TipResursaSelectat.ManoperaPersonal OrElse _tipResursa = enum_TipResursaSelectat.Utilaj OrElse _tipResursa = enum_TipResursaSelectat.Transport Then
                codTipResursa = CLng(_tipResursa)
            End If

            Select Case _ActiunePreturiMultiple
                Case enum_ActiunePreturiMultiple.Actual
                    ' Only the first code of each list decides the branch, e.g. "12, 15" is judged
                    ' by estimate 12. For an Oferta source and a BazaPret destination, the source
                    ' rows come through _strInnerJoinDevizeSursa; otherwise they come through
                    ' codDeviz IN the source list.
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta AndAlso getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.BazaPret Then
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, ISNULL(Resursa_0.Simbol,'0') AS Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.DataPret) AS DataPret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa Resursa_0" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY  Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, ISNULL(Resursa_1.Simbol,'0') AS Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.DataPret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa Resursa_1" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.DataPret = R.DataPret" & vbCrLf & _
                                 vbTab & "GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    Else
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(codSursa) As codSursa, DenumireAlternativa, ISNULL(Simbol,'0') AS Simbol, Tip, UM, MAX(DataPret) AS DataPret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT codDeviz, codSursa, DenumireAlternativa, ISNULL(Simbol,'0') AS Simbol, Tip, UM, DataPret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa AS Resursa_1" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.DataPret = R.DataPret" & vbCrLf & _
                                 vbTab & "GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
                ' No winner is chosen here. Every source row with the key counts, codDeviz is
                ' simply the highest estimate, and an NrDevize above 1 is what later makes the
                ' worker offer the price dialog.
                Case enum_ActiunePreturiMultiple.Intrebare
                    strSQL = vbTab & "SELECT MAX(codDeviz) AS codDeviz, MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, COUNT(codDeviz) AS NrDevize" & vbCrLf & _
                             vbTab & "FROM Resursa R" & vbCrLf & _
                             "   WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                             vbTab & "GROUP BY  DenumireAlternativa, Simbol, Tip, UM"
                ' Unlike the Actual queries, Simbol is not passed through ISNULL here. A row with
                ' a NULL Simbol or a NULL Pret therefore never satisfies the join equalities and
                ' yields no output.
                Case enum_ActiunePreturiMultiple.Maxim
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta AndAlso getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.BazaPret Then
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.Pret) AS Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa Resursa_0" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa  Resursa_1" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                 vbTab & "GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    Else
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MAX(Pret) AS Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY  DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa AS Resursa_1" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                 vbTab & "GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
                ' Same shape as Maxim with MIN(Pret), so ties on the lowest price go to the
                ' highest codDeviz.
                Case enum_ActiunePreturiMultiple.Minim
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta AndAlso getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.BazaPret Then
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(Resursa_0.codSursa) As codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MIN(Resursa_0.Pret) AS Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa Resursa_0" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa  Resursa_1" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                 vbTab & "GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    Else
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MIN(Pret) AS Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY  DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, Pret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa AS Resursa_1" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Pret = R.Pret" & vbCrLf & _
                                 vbTab & "GROUP BY R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
                ' The winner is the latest DataSetarePret. Example: equal dates in estimates 12
                ' and 15 give NrDevize 2 and codDeviz 15.
                Case enum_ActiunePreturiMultiple.RecentSetat
                    If getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta AndAlso getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.BazaPret Then
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) As codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(Resursa_0.codSursa) as codSursa, Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.Tip, Resursa_0.UM, MAX(Resursa_0.DataSetarePret) AS DataSetarePret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa Resursa_0" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_0") & " AND Resursa_0.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY Resursa_0.DenumireAlternativa, Resursa_0.Simbol, Resursa_0.UM, Resursa_0.Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT Resursa_1.codDeviz, Resursa_1.codSursa, Resursa_1.DenumireAlternativa, Resursa_1.Simbol, Resursa_1.Tip, Resursa_1.UM, Resursa_1.DataSetarePret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa AS Resursa_1" & vbCrLf & _
                                 "       " & Replace(_strInnerJoinDevizeSursa, "ALIASRESURSA", "Resursa_1") & " AND Resursa_1.Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.DataSetarePret = R.DataSetarePret" & vbCrLf & _
                                 vbTab & "GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    Else
                        strSQL = vbTab & "SELECT MAX(R.codDeviz) AS codDeviz, MAX(R.codSursa) as codSursa, R.DenumireAlternativa, R.Simbol, R.Tip, R.UM, COUNT(R.codDeviz) AS NrDevize" & vbCrLf & _
                                 vbTab & "FROM " & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT MAX(codSursa) As codSursa, DenumireAlternativa, Simbol, Tip, UM, MAX(DataSetarePret) AS DataSetarePret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "GROUP BY DenumireAlternativa, Simbol, UM, Tip" & vbCrLf & _
                                 vbTab & vbTab & ") AS ResurseF INNER JOIN" & vbCrLf & _
                                 vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "SELECT codDeviz, codSursa, DenumireAlternativa, Simbol, Tip, UM, DataSetarePret" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "FROM Resursa AS Resursa_1" & vbCrLf & _
                                 vbTab & vbTab & vbTab & "WHERE codDeviz IN(" & _coduriSursa & ") AND Tip IN (" & codTipResursa.ToString & ")" & vbCrLf & _
                                 vbTab & vbTab & ") AS R" & vbCrLf & _
                                 vbTab & vbTab & vbTab & " ON ResurseF.DenumireAlternativa = R.DenumireAlternativa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Simbol = R.Simbol " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.Tip = R.Tip " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.UM = R.UM " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "AND ResurseF.DataSetarePret = R.DataSetarePret" & vbCrLf & _
                                 vbTab & "GROUP BY  R.DenumireAlternativa, R.Simbol, R.Tip, R.UM"
                    End If
            End Select
            Return strSQL
        End Function

        ''' <summary>
        ''' Same query as the form's getTipFisier, run on the worker thread. Each call is a separate
        ''' database round trip, and start, getSQLResurseSursa and preluareSalvare_Ofertare call it
        ''' several times for the same first codes.
        ''' </summary>
        Private Function getTipFisier(ByVal codS As Long) As enum_tipuriColectii
            Return getIntegerValue(executeScalar("SELECT TipColectie FROM Deviz WHERE CodDeviz=" & codS.ToString), 1)
        End Function

        ''' <summary>
        ''' Chooses the path by the collection type of the first source and destination estimate.
        ''' Oferta or BazaPret on both sides runs preluareSalvare_Ofertare; Oferta or BazaPret into
        ''' a Decont runs preluareSalvare_NCS. Any other pairing does nothing and the worker
        ''' completes normally, so the form still shows a finished run.
        ''' </summary>
        Public Sub start(ByRef backW As BackgroundWorker)
            _backw = backW
            If (getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta OrElse getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.BazaPret) _
                AndAlso (getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Oferta OrElse getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.BazaPret) Then
                preluareSalvare_Ofertare()
            ElseIf (getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta OrElse getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.BazaPret) _
                AndAlso getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Decont Then
                preluareSalvare_NCS()
            End If
        End Sub

        ''' <summary>
        ''' Copies prices into Resursa rows of the destination estimates, in steps. It builds the
        ''' SET and column lists from the table schema; for Preluare between two Oferta estimates it
        ''' first purges unlinked source rows. It then reads the candidate rows through a temporary
        ''' table, and for each row it may ask the user, updates matching destination rows, may
        ''' insert missing ones, reports progress and checks for cancellation.
        ''' </summary>
        Public Sub preluareSalvare_Ofertare()
            Dim da As SqlDataAdapter
            Dim cn As SqlConnection
            Dim dt As DataTable
            Dim contor As Integer
            Dim strColoane As String
            Dim strSQL As String
            Dim strSet As String
            Dim nuMaiIntreba As Boolean
            Dim objTransaction As SqlTransaction
            Dim dupaCodResursa As Boolean = False
            strSet = ""
            strColoane = ""
            Dim rowColoana As DataRow
            Dim cmd As SqlCommand
            Dim nrLinii As Integer
            Dim cmdSelect As SqlCommand
            Dim linie As resurseSelectate
            Dim codDeviz As Long
            Dim codResursa As Long
            Dim codSursa As Long
            Dim strWhereSursa As String
            Dim strWhereCodResursa As String
            Dim denumire As String
            Dim dr As DataRow
            Dim moneda As String
            Dim nrActualizate As Long
            Dim pret As Decimal
            Dim simbol As String
            Dim tip As Long
            Dim um As String
            Dim frmSelectare As frmSelectarePretPropagare
            Dim numeColoana As String

            ' Builds two lists from Resursa's columns: strSet copies each column from ResursaSursa
            ' to ResursaDestinatie, and strColoane lists the columns for the INSERT. codresursa,
            ' codsursa, tip, denumirealternativa, um and simbol go only into the INSERT; the two
            ' cantitate columns go into neither; codDeviz, SursaPret and DataSetarePret appear as
            ' placeholders filled at insert time.
            For Each rowColoana In Information__schema.columns.Selecteaza("table_name='Resursa'")
                numeColoana = rowColoana("column_name").ToString.ToLower
                Select Case numeColoana
                    Case "coddeviz"
                        strColoane &= ", <codDeviz>"
                    Case "cantitatefaraspor", "cantitatecuspor"
                    Case "codresursa", "codsursa", "tip", "denumirealternativa", "um", "simbol"
                        strColoane &= ", " & rowColoana("column_name").ToString
                    Case "sursapret"
                        ' SursaPret is written as the enum member's name text and DataSetarePret
                        ' as today's date literal. Both are constants, not copied from the source
                        ' row.
                        strSet &= "       , ResursaDestinatie.SursaPret='" & SursaPret.Propagare.ToString & "'" & vbCrLf
                        strColoane &= ", <SursaPret>"
                    Case "datasetarepret"
                        strSet &= "       , ResursaDestinatie.DataSetarePret=" & DataInString(Today) & vbCrLf
                        strColoane &= ", <DataSetarePret>"
                    Case Else
                        strSet &= "       , ResursaDestinatie." & rowColoana("column_name").ToString & "=ResursaSursa." & rowColoana("column_name").ToString & vbCrLf
                        strColoane &= ", " & rowColoana("column_name").ToString
                End Select
            Next

            ' Removes the first ", " left by the loop: Trim strips the leading spaces and
            ' Substring(2) the comma and space. For example, "       , ResursaDestinatie.Pret=..."
            ' becomes "ResursaDestinatie.Pret=...", with two spaces put back in front. A table
            ' with no matching columns would make Substring throw.
            strSet = "  " & strSet.Trim.Substring(2).Trim
            strColoane = "  " & strColoane.Trim.Substring(2).Trim

            da = New SqlDataAdapter("", _connectionString)
            dt = New DataTable

            ' Runs only for Preluare when the first source and the first destination estimate are
            ' both Oferta. In its own committed transaction, with a CommandTimeout of 300 seconds,
            ' it deletes from the source estimates the Resursa rows that have no
            ' Link_GrupResursa_Resursa row, using the work table xxxResurseNefolosite. The rest of
            ' the method then reads the purged source.
            If _tipTransfer = enum_tipPropagarePreturi.Preluare AndAlso getTipFisier(getLongValue(_coduriSursa.Split(","c)(0))) = enum_tipuriColectii.Oferta AndAlso getTipFisier(getLongValue(_coduriDestinatie.Split(","c)(0))) = enum_tipuriColectii.Oferta Then
                cmd = New SqlCommand
                cmd.Connection = New SqlConnection(_connectionString)
                cmd.CommandTimeout = 300
                Try
                    cmd.Connection.Open()
                    cmd.Transaction = cmd.Connection.BeginTransaction
                    ' The work table may be left over from an earlier run, so its DROP is tried
                    ' first. Any error, such as the table not existing, is ignored so that SELECT
                    ' INTO can create it.
                    Try
                        strSQL = "DROP TABLE xxxResurseNefolosite"
                        executeNonQuery(strSQL, cmd)
                    Catch
                    End Try
                    strSQL = " SELECT R.codDeviz, R.codResursa  INTO xxxResurseNefolosite  FROM Resursa R LEFT JOIN Link_GrupResursa_Resursa L ON R.codDeviz=L.codDeviz AND R.codResursa=L.codResursa  WHERE R.codDeviz IN (" & _coduriSursa & ") AND L.codResursa IS Null"
                    nrLinii = executeNonQuery(strSQL, cmd)
                    ' Marks the unlinked rows with SursaPret 'deleted'. The DELETE that follows
                    ' removes every Resursa row carrying that value, in any estimate, not only the
                    ' rows just marked.
                    strSQL = " UPDATE R SET SursaPret='deleted'  FROM Resursa R INNER JOIN xxxResurseNefolosite RN ON R.codDeviz=RN.codDeviz AND R.codResursa=RN.codResursa "
                    nrLinii = executeNonQuery(strSQL, cmd)
                    strSQL = "DELETE FROM Resursa WHERE SursaPret='deleted'"
                    nrLinii = executeNonQuery(strSQL, cmd)
                    strSQL = "DROP TABLE xxxResurseNefolosite"
                    nrLinii = executeNonQuery(strSQL, cmd)
                    ' After Commit, the Rollback in Finally throws and is swallowed. If a
                    ' statement fails first, Rollback undoes the purge and the exception ends the
                    ' run.
                    cmd.Transaction.Commit()
                Finally
                    Try
                        cmd.Transaction.Rollback()
                    Catch
                    End Try
                    cmd.Connection.Close()
                End Try
            End If

            cn = New SqlConnection(_connectionString)
            cn.Open()
            ' This transaction only reads. #tabeltemporar is a temporary table private to this
            ' connection, and the Rollback in Finally discards it even if the DROP is never
            ' reached.
            objTransaction = cn.BeginTransaction
            Try
                cmdSelect = New SqlCommand("", cn, objTransaction)
                cmdSelect.CommandTimeout = cn.ConnectionTimeout

                ' Materialises the grouped source query into #tabeltemporar on cn and
                ' objTransaction, where the next SELECT can see it.
                strSQL = "SELECT * INTO #tabeltemporar FROM (" & getSQLResurseSursa() & ") as drgsdfgsdfgdgv"
                executeNonQuery(strSQL, cn, objTransaction, 600)

                ' Joins each chosen row back to every Resursa row of the winning estimate that
                ' matches on Simbol and Tip, plus name and UM as the criterion requires, to fetch
                ' codResursa, Pret and Moneda. Under Simbol or SimbolUM, one chosen row can match
                ' several rows in that estimate, giving several loop iterations for one key.
                strSQL = "   SELECT RDist.*, RToate.codResursa, RToate.Pret, RToate.Moneda" & vbCrLf & _
                         "   FROM #tabeltemporar AS RDist " & vbCrLf & _
                         "       INNER JOIN Resursa RToate" & vbCrLf & _
                         "            ON RDist.codDeviz = RToate.codDeviz "
                If _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM Then
                    strSQL &= vbCrLf & "           AND RDist.DenumireAlternativa = RToate.DenumireAlternativa " & _
                              vbCrLf & "           AND RDist.UM       = RToate.UM       "
                ElseIf _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                    strSQL &= vbCrLf & "           AND RDist.UM       = RToate.UM       "
                End If
                strSQL &= vbCrLf & "           AND RDist.Simbol   = RToate.Simbol   " & _
                          vbCrLf & "           AND RDist.Tip      = RToate.Tip      " & _
                          vbCrLf & "   WHERE 1=1"

                ' Restricts the rows to the caller's lines. "0=1" opens the group so that each
                ' line can be appended with OR, e.g. two lines give "AND (0=1 OR (RToate.Tip=...
                ' AND RToate.Simbol='A') OR (...))". Values go through OptimizareStrForSql before
                ' being quoted.
                If _liniiResurseSelectate.Count > 0 Then
                    strSQL &= vbCrLf & "       AND (0=1 "
                    For Each linie In _liniiResurseSelectate
                        strSQL &= vbCrLf & "               OR (RToate.Tip=" & linie.tip & " AND RToate.Simbol='" & OptimizareStrForSql(linie.simbol, True) & "'"
                        If _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM Then
                            strSQL &= " AND RToate.DenumireAlternativa='" & OptimizareStrForSql(linie.denumire, True) & "' AND RToate.UM='" & OptimizareStrForSql(linie.um, True) & "'"
                        ElseIf _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                            strSQL &= " AND RToate.UM='" & OptimizareStrForSql(linie.um, True) & "'"
                        End If
                        strSQL &= ")"
                    Next
                    strSQL &= vbCrLf & "           )"
                End If

                ' With Simbol or SimbolUM, rows with an empty Simbol are dropped. Under
                ' SimbolDenumireUM they stay, being matched by name and UM as well.
                If _CriteriuIdentificare = enum_CriteriuIdentificare.Simbol OrElse _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                    strSQL &= vbCrLf & "       AND (LEN(RToate.Simbol)>0)"
                End If
                strSQL &= vbCrLf & "   ORDER BY DenumireAlternativa"

                ' The adapter is built on cmdSelect, which carries cn and objTransaction.
                ' #tabeltemporar is visible only on that connection, so a fresh adapter connection
                ' could not read it.
                da = New SqlDataAdapter(cmdSelect)
                da.SelectCommand.CommandText = strSQL
                da.SelectCommand.CommandTimeout = 300
                dt = New DataTable
                da.Fill(dt)

                strSQL = "DROP TABLE #tabeltemporar"
                executeNonQuery(strSQL, cn, objTransaction)
            Finally
                objTransaction.Rollback()
                cn.Close()
            End Try

            ' Sets the bar's maximum to the number of rows to process. The remaining arguments
            ' only fill the record, and with AfisareInGrid False no grid row is added.
            raporteazaProgres(1, "ValoareMaxima", dt.Rows.Count, 1, "df", "er", "e", dt.Rows.Count, "drt", False)
            contor = 0
            nuMaiIntreba = False

            ' An empty filter with this sort string returns all rows ordered by tip, codsursa,
            ' name, UM, symbol, price and currency. This is the order of dialogs, updates and grid
            ' rows.
            For Each dr In dt.Select("", "tip, codsursa, denumirealternativa, um, simbol, pret, moneda")
                contor += 1
                codDeviz = getLongValue(dr("codDeviz"))
                tip = getLongValue(dr("Tip"))
                codSursa = getLongValue(dr("codSursa"))
                simbol = dr("Simbol").ToString
                ' The name is escaped here for direct use inside quotes in strWhereSursa. The
                ' @denumire parameter and the progress record take the raw value from the row
                ' instead.
                denumire = OptimizareStrForSql(dr("DenumireAlternativa").ToString, True)
                um = dr("UM").ToString
                pret = getDecimalValue(dr("Pret"))
                moneda = dr("Moneda").ToString
                codResursa = getLongValue(dr("codResursa"))

                ' dupaCodResursa is never set to True in this method. The source row is therefore
                ' always found by tip, simbol, name and UM, whatever the criterion; the criterion
                ' only shapes the match in the destination.
                If dupaCodResursa Then
                    strWhereSursa = "                       codResursa=" & codResursa
                    strWhereCodResursa = "                       codResursa=" & codResursa
                Else
                    strWhereSursa = "                       tip=" & tip.ToString & vbCrLf & _
                                    "                   AND simbol='" & OptimizareStrForSql(simbol, True) & "'" & vbCrLf & _
                                    "                   AND DenumireAlternativa='" & denumire.ToString & "'" & vbCrLf & _
                                    "                   AND UM='" & OptimizareStrForSql(um, True) & "'"
                    strWhereCodResursa = "                       tip=@tip AND simbol=@simbol" & _
                                         IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM, " AND DenumireAlternativa=@denumire", "").ToString & _
                                         IIf(_CriteriuIdentificare <> enum_CriteriuIdentificare.Simbol, " AND UM=@um", "").ToString
                End If

                ' The dialog appears only in Intrebare mode, for keys found in more than one
                ' source row, and only until the user sets stopBuggingMe. Its query lists the
                ' distinct price and currency pairs of the key across the source estimates.
                If getLongValue(dr("NrDevize")) > 1 AndAlso Not nuMaiIntreba AndAlso _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Intrebare Then
                    strSQL = "   SELECT MAX(codDeviz) AS codDeviz, Simbol, DenumireAlternativa, UM, Tip, pret, moneda" & vbCrLf & _
                             "   FROM Resursa" & vbCrLf & _
                             "   WHERE " & vbCrLf & _
                             strWhereSursa & vbCrLf & _
                             "               AND codDeviz IN (" & _coduriSursa & ")" & vbCrLf & _
                             "   GROUP BY Simbol, DenumireAlternativa, UM, Tip, pret, moneda"
                    frmSelectare = New frmSelectarePretPropagare(_connectionString, strSQL)
                    If frmSelectare.NumarPreturiDiferite > 1 Then
                        ' Invoke runs ShowDialog on the form's thread and blocks the worker until
                        ' the dialog closes. OK replaces the estimate, price and currency; any
                        ' other result sets codDeviz to 0, which becomes the source estimate in
                        ' the UPDATE and INSERT below. pret and moneda only feed the progress
                        ' record, while the UPDATE copies from the row of the chosen estimate.
                        If CType(_parinte.Invoke(New Func(Of Windows.Forms.DialogResult)(Function() frmSelectare.ShowDialog(_parinte))), Windows.Forms.DialogResult) = Windows.Forms.DialogResult.OK Then
                            codDeviz = frmSelectare.codDevizSelectat
                            pret = frmSelectare.PretSelectat
                            moneda = frmSelectare.MonedaSelectat
                        Else
                            codDeviz = 0
                        End If
                    End If
                    ' Or keeps the flag once set, so one tick silences the dialog for the rest of
                    ' the run.
                    nuMaiIntreba = nuMaiIntreba Or frmSelectare.stopBuggingMe
                    ' The dialog was created on the worker thread but shown through the form; it
                    ' is disposed on the form's thread as well.
                    _parinte.Invoke(New Action(AddressOf frmSelectare.Dispose))
                End If

                ' Copies every strSet column from the one source row in codDeviz into all matching
                ' rows of the destination estimates. Example with SimbolUM: the source row in
                ' estimate 15 has Simbol "A1" and UM "kg", and destinations 3 and 4 each hold "A1"
                ' in "kg", so both are updated and nrActualizate is 2.
                strSQL = "UPDATE ResursaDestinatie " & vbCrLf & _
                         "SET " & strSet & vbCrLf & _
                         "FROM Resursa ResursaDestinatie INNER JOIN    (       SELECT * " & vbCrLf & _
                         "       FROM Resursa" & vbCrLf & _
                         "       WHERE " & vbCrLf & _
                         strWhereSursa & vbCrLf & _
                         "                   AND codDeviz=" & codDeviz.ToString & vbCrLf & _
                         "   ) ResursaSursa" & vbCrLf
                If dupaCodResursa Then
                    strSQL &= "        ON ResursaDestinatie.codResursa      = ResursaSursa.codResursa"
                Else
                    ' The join columns follow the criterion: SimbolDenumireUM adds the name and
                    ' UM, SimbolUM adds UM, and Simbol adds nothing beyond tip and simbol.
                    strSQL &= "        ON ResursaDestinatie.tip      = ResursaSursa.tip" & vbCrLf & _
                              "       AND ResursaDestinatie.simbol   = ResursaSursa.simbol" & vbCrLf & _
                              IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM, "       AND ResursaDestinatie.DenumireAlternativa = ResursaSursa.DenumireAlternativa" & vbCrLf & "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString
                    strSQL &= IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM, "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString
                End If
                strSQL &= vbCrLf & "WHERE ResursaDestinatie.codDeviz IN(" & _coduriDestinatie & ")"

                nrActualizate = executeNonQuery(strSQL, cn, 120)

                ' Adds a copy of the source row to each destination estimate that has no row
                ' matching it as the UPDATE above matches (tip and simbol, with the name and UM the
                ' criterion asks for); the CROSS JOIN gives one insert per such estimate. Example:
                ' with destinations 3, 4 and 5, and 4 already holding the resource under any
                ' codResursa, new rows go into 3 and 5 only. A failed insert is ignored and the
                ' loop goes on.
                If _ActiuneResurseNoi = enum_ActiuneResurseNoi.Adaugare Then
                    Try
                        ' strColoane is expanded twice. The column list gets the plain names, and
                        ' the select list gets DevizeDestinatie.codDeviz, today's date and the
                        ' Propagare text, so each insert lands in its destination estimate with
                        ' fresh metadata and takes the other values from the source row.
                        strSQL = "INSERT INTO Resursa" & vbCrLf & _
                                 "   (" & strColoane.Replace("<codDeviz>", "codDeviz").Replace("<DataSetarePret>", "DataSetarePret").Replace("<SursaPret>", "SursaPret") & ")" & vbCrLf & _
                                 "SELECT " & strColoane.Replace("<codDeviz>", "DevizeDestinatie.codDeviz").Replace("<DataSetarePret>", DataInString(Today)).Replace("<SursaPret>", "'" & SursaPret.Propagare.ToString & "'") & vbCrLf & _
                                 "FROM " & vbCrLf & _
                                 vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & "SELECT codDeviz" & vbCrLf & _
                                 vbTab & vbTab & "FROM Deviz " & vbCrLf & _
                                 vbTab & vbTab & "WHERE  codDeviz IN(" & _coduriDestinatie & ") AND codDeviz NOT IN " & vbCrLf & _
                                 vbTab & vbTab & vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & vbTab & vbTab & "SELECT codDeviz " & vbCrLf & _
                                 vbTab & vbTab & vbTab & vbTab & "FROM Resursa " & vbCrLf & _
                                 vbTab & vbTab & vbTab & vbTab & "WHERE  " & vbCrLf & _
                                 strWhereCodResursa & vbCrLf & _
                                 "                   AND codDeviz IN(" & _coduriDestinatie & ")" & vbCrLf & _
                                 vbTab & vbTab & vbTab & ")" & vbCrLf & _
                                 vbTab & ") DevizeDestinatie" & vbCrLf & _
                                 vbTab & "CROSS JOIN " & vbCrLf & _
                                 vbTab & "(" & vbCrLf & _
                                 vbTab & vbTab & "SELECT * " & vbCrLf & _
                                 vbTab & vbTab & "FROM Resursa " & vbCrLf & _
                                 vbTab & vbTab & "WHERE " & vbCrLf & _
                                 strWhereSursa & vbCrLf & _
                                 "                   AND codDeviz=" & codDeviz & vbCrLf & _
                                 vbTab & ") ResurseSursa" & vbTab
                        ' strWhereCodResursa refers to @tip, @simbol, @denumire and @um. All four
                        ' are added whatever the criterion, and @denumire takes the unescaped
                        ' name, since parameters need no quoting.
                        Dim cmdInsert As New SqlCommand(strSQL, cn)
                        cmdInsert.Parameters.AddWithValue("@tip", tip)
                        cmdInsert.Parameters.AddWithValue("@simbol", simbol)
                        cmdInsert.Parameters.AddWithValue("@denumire", dr("DenumireAlternativa").ToString)
                        cmdInsert.Parameters.AddWithValue("@um", um)
                        ' cn is opened just for this insert and closed in the inner Finally. The
                        ' outer empty Catch ignores any failure, including one from Open.
                        cn.Open()
                        Try
                            executeNonQuery(strSQL, cmdInsert, 120)
                        Finally
                            cn.Close()
                        End Try
                    Catch
                    End Try
                End If

                ' AfisareInGrid is True only when the UPDATE changed at least one row. The
                ' reported price is the one chosen in the dialog or the one read from the row.
                raporteazaProgres(1, "ValoareActuala", contor, tip, simbol, dr("DenumireAlternativa").ToString, um, pret, moneda, nrActualizate <> 0)
                ' Checked after each resource. No transaction spans the loop, so updates and
                ' inserts already made stay in place when the loop exits.
                If _backw.CancellationPending Then
                    Exit Sub
                End If
            Next
        End Sub

        ''' <summary>
        ''' Copies prices from Resursa rows of the source estimates into ResursaDecont rows of the
        ''' destination estimates. Selection, ordering and the price dialog work as in
        ''' preluareSalvare_Ofertare, but there is no purge and no insert step. Resources missing
        ''' from the destination therefore stay missing, whatever _ActiuneResurseNoi says.
        ''' </summary>
        Public Sub preluareSalvare_NCS()
            Dim da As SqlDataAdapter
            Dim cn As SqlConnection
            Dim dt As DataTable
            Dim contor As Integer
            Dim strSQL As String
            Dim strSet As String
            Dim nuMaiIntreba As Boolean
            Dim tabelDestinatie As String
            Dim tabelSursa As String
            Dim objTransaction As SqlTransaction
            Dim dupaCodResursa As Boolean = False
            tabelSursa = "Resursa"
            tabelDestinatie = "ResursaDecont"
            strSet = ""
            Dim rowColoana As DataRow
            Dim cmdSelect As SqlCommand
            Dim linie As resurseSelectate
            Dim codDeviz As Long
            Dim codResursa As Long
            Dim codSursa As Long
            Dim strWhereSursa As String
            Dim strWhereCodResursa As String
            Dim denumire As String
            Dim dr As DataRow
            Dim moneda As String
            Dim nrActualizate As Long
            Dim pret As Decimal
            Dim simbol As String
            Dim tip As Long
            Dim um As String
            Dim frmSelectare As frmSelectarePretPropagare
            Dim numeColoana As String

            ' Only ResursaDecont columns whose lowercase name starts with "decontare" are set.
            ' Each takes the ResursaSursa column named by passing the column name through
            ' Replace("decontare", ""); DecontareSursaPret and DecontareDataSetarePret get
            ' constants instead.
            For Each rowColoana In Information__schema.columns.Selecteaza("table_name='" & tabelDestinatie & "'")
                If rowColoana("column_name").ToString.ToLower.IndexOf("decontare") = 0 Then
                    numeColoana = rowColoana("column_name").ToString.ToLower
                    Select Case numeColoana
                        Case "decontaresursapret"
                            strSet &= "       , ResursaDestinatie.DecontareSursaPret='" & SursaPret.Propagare.ToString & "'" & vbCrLf
                        Case "decontaredatasetarepret"
                            ' GETDATE() stores the server's date with time of day, unlike the
                            ' date-only DataInString(Today) used by preluareSalvare_Ofertare.
                            strSet &= "       , ResursaDestinatie.DecontareDataSetarePret=GETDATE() " & vbCrLf
                        Case Else
                            strSet &= "       , ResursaDestinatie." & rowColoana("column_name").ToString & "=ResursaSursa." & rowColoana("column_name").ToString.Replace("decontare", "") & vbCrLf
                    End Select
                End If
            Next

            ' Same prefix removal as in preluareSalvare_Ofertare. With no "decontare" columns,
            ' Substring(2) throws before any data is read.
            strSet = "  " & strSet.Trim.Substring(2).Trim

            da = New SqlDataAdapter("", _connectionString)
            dt = New DataTable

            cn = New SqlConnection(_connectionString)
            cn.Open()
            ' Same pattern as in preluareSalvare_Ofertare: #tabeltemporar lives only on cn, and
            ' the Rollback in Finally discards it.
            objTransaction = cn.BeginTransaction
            Try
                cmdSelect = New SqlCommand("", cn, objTransaction)
                cmdSelect.CommandTimeout = cn.ConnectionTimeout

                strSQL = "SELECT * INTO #tabeltemporar FROM (" & getSQLResurseSursa() & ") as drgsdfgsdfgdgv"
                executeNonQuery(strSQL, cn, objTransaction, 600)

                strSQL = "   SELECT RDist.*, RToate.codResursa, RToate.Pret, RToate.Moneda" & vbCrLf & _
                         "   FROM #tabeltemporar AS RDist " & vbCrLf & _
                         "       INNER JOIN Resursa RToate" & vbCrLf & _
                         "            ON RDist.codDeviz = RToate.codDeviz "
                If _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM Then
                    strSQL &= vbCrLf & "           AND RDist.DenumireAlternativa = RToate.DenumireAlternativa " & _
                              vbCrLf & "           AND RDist.UM       = RToate.UM       "
                ElseIf _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                    strSQL &= vbCrLf & "           AND RDist.UM       = RToate.UM       "
                End If
                strSQL &= vbCrLf & "           AND RDist.Simbol   = RToate.Simbol   " & _
                          vbCrLf & "           AND RDist.Tip      = RToate.Tip      " & _
                          vbCrLf & "   WHERE 1=1"

                ' Lines flagged pret_readonly are skipped. If every line is flagged, the filter
                ' becomes "AND (0=1 )", no rows are returned and nothing is updated.
                If _liniiResurseSelectate.Count > 0 Then
                    strSQL &= vbCrLf & "       AND (0=1 "
                    For Each linie In _liniiResurseSelectate
                        If Not linie.pret_readonly Then
                            strSQL &= vbCrLf & "               OR (RToate.Tip=" & linie.tip & " AND RToate.Simbol='" & OptimizareStrForSql(linie.simbol, True) & "'"
                            If _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM Then
                                strSQL &= " AND RToate.DenumireAlternativa='" & OptimizareStrForSql(linie.denumire, True) & "' AND RToate.UM='" & OptimizareStrForSql(linie.um, True) & "'"
                            ElseIf _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                                strSQL &= " AND RToate.UM='" & OptimizareStrForSql(linie.um, True) & "'"
                            End If
                            strSQL &= ")"
                        End If
                    Next
                    strSQL &= vbCrLf & "           )"
                End If

                If _CriteriuIdentificare = enum_CriteriuIdentificare.Simbol OrElse _CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM Then
                    strSQL &= vbCrLf & "       AND (LEN(RToate.Simbol)>0)"
                End If
                strSQL &= vbCrLf & "   ORDER BY DenumireAlternativa"

                da = New SqlDataAdapter(cmdSelect)
                da.SelectCommand.CommandText = strSQL
                da.SelectCommand.CommandTimeout = 300
                dt = New DataTable
                da.Fill(dt)

                strSQL = "DROP TABLE #tabeltemporar"
                executeNonQuery(strSQL, cn, objTransaction)
            Finally
                objTransaction.Rollback()
                cn.Close()
            End Try

            raporteazaProgres(1, "ValoareMaxima", dt.Rows.Count, 1, "df", "er", "e", dt.Rows.Count, "drt", False)
            contor = 0
            nuMaiIntreba = False

            For Each dr In dt.Select("", "tip, codsursa, denumirealternativa, um, simbol, pret, moneda")
                contor += 1
                codDeviz = getLongValue(dr("codDeviz"))
                tip = getLongValue(dr("Tip"))
                codSursa = getLongValue(dr("codSursa"))
                simbol = dr("Simbol").ToString
                denumire = OptimizareStrForSql(dr("DenumireAlternativa").ToString, True)
                um = dr("UM").ToString
                pret = getDecimalValue(dr("Pret"))
                moneda = dr("Moneda").ToString
                codResursa = getLongValue(dr("codResursa"))

                ' As in preluareSalvare_Ofertare, dupaCodResursa stays False, so the source row is
                ' pinned by tip, simbol, name and UM.
                If dupaCodResursa Then
                    strWhereSursa = "                       codResursa=" & codResursa
                    strWhereCodResursa = "                       codResursa=" & codResursa
                Else
                    strWhereSursa = "                       tip=" & tip.ToString & vbCrLf & _
                                    "                   AND simbol='" & OptimizareStrForSql(simbol, True) & "'" & vbCrLf & _
                                    "                   AND DenumireAlternativa='" & denumire.ToString & "'" & vbCrLf & _
                                    "                   AND UM='" & OptimizareStrForSql(um, True) & "'"
                    strWhereCodResursa = "                       codResursa=" & codResursa
                End If

                If getLongValue(dr("NrDevize")) > 1 AndAlso Not nuMaiIntreba AndAlso _ActiunePreturiMultiple = enum_ActiunePreturiMultiple.Intrebare Then
                    strSQL = "   SELECT MAX(codDeviz) AS codDeviz, Simbol, DenumireAlternativa, UM, Tip, pret, moneda" & vbCrLf & _
                             "   FROM Resursa" & vbCrLf & _
                             "   WHERE " & vbCrLf & _
                             strWhereSursa & vbCrLf & _
                             "               AND codDeviz IN (" & _coduriSursa & ")" & vbCrLf & _
                             "   GROUP BY Simbol, DenumireAlternativa, UM, Tip, pret, moneda"
                    frmSelectare = New frmSelectarePretPropagare(_connectionString, strSQL)
                    If frmSelectare.NumarPreturiDiferite > 1 Then
                        ' Same dialog handling as in preluareSalvare_Ofertare; any result but OK
                        ' again makes codDeviz 0 for the UPDATE below.
                        If CType(_parinte.Invoke(New Func(Of Windows.Forms.DialogResult)(Function() frmSelectare.ShowDialog(_parinte))), Windows.Forms.DialogResult) = Windows.Forms.DialogResult.OK Then
                            codDeviz = frmSelectare.codDevizSelectat
                            pret = frmSelectare.PretSelectat
                            moneda = frmSelectare.MonedaSelectat
                        Else
                            codDeviz = 0
                        End If
                    End If
                    nuMaiIntreba = nuMaiIntreba Or frmSelectare.stopBuggingMe
                    _parinte.Invoke(New Action(AddressOf frmSelectare.Dispose))
                End If

                ' Same UPDATE shape as in preluareSalvare_Ofertare, with ResursaDecont as the
                ' destination and Resursa as the source subquery.
                strSQL = "UPDATE ResursaDestinatie " & vbCrLf & _
                         "SET " & strSet & vbCrLf & _
                         "FROM " & tabelDestinatie & " ResursaDestinatie INNER JOIN    (       SELECT * " & vbCrLf & _
                         "       FROM Resursa" & vbCrLf & _
                         "       WHERE " & vbCrLf & _
                         strWhereSursa & vbCrLf & _
                         "                   AND codDeviz=" & codDeviz.ToString & vbCrLf & _
                         "   ) ResursaSursa" & vbCrLf
                If dupaCodResursa Then
                    strSQL &= "        ON ResursaDestinatie.codResursa      = ResursaSursa.codResursa"
                Else
                    strSQL &= "        ON ResursaDestinatie.tip      = ResursaSursa.tip" & vbCrLf & _
                              "       AND ResursaDestinatie.simbol   = ResursaSursa.simbol" & vbCrLf & _
                              IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolDenumireUM, "       AND ResursaDestinatie.DenumireAlternativa = ResursaSursa.DenumireAlternativa" & vbCrLf & "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString
                    strSQL &= IIf(_CriteriuIdentificare = enum_CriteriuIdentificare.SimbolUM, "       AND ResursaDestinatie.UM       = ResursaSursa.UM", "").ToString
                End If
                strSQL &= vbCrLf & "WHERE ResursaDestinatie.codDeviz IN(" & _coduriDestinatie & ")"
                ' With no caller lines, only destination rows whose OfertarePret is NULL are
                ' updated. With an explicit list, every matching row is updated, whatever
                ' OfertarePret holds.
                If _liniiResurseSelectate.Count = 0 Then
                    strSQL &= vbCrLf & "      AND ResursaDestinatie.OfertarePret IS NULL   "
                End If

                nrActualizate = executeNonQuery(strSQL, cn, 120)

                ' nrActualizate decides AfisareInGrid. With no insert step, a resource is listed
                ' only if some ResursaDecont row was updated.
                raporteazaProgres(1, "ValoareActuala", contor, tip, simbol, dr("DenumireAlternativa").ToString, um, pret, moneda, nrActualizate <> 0)
                If _backw.CancellationPending Then
                    Exit Sub
                End If
            Next
        End Sub

        ''' <summary>
        ''' Sets WorkerReportsProgress before every report, because ReportProgress throws
        ''' InvalidOperationException when it is False. The percentage is always 1; the data travel
        ''' in the UserState record.
        ''' </summary>
        Private Sub raporteazaProgres(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByVal Tip As Long, ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String, ByVal pret As Decimal, ByVal moneda As String, ByVal AfisareInGrid As Boolean)
            _backw.WorkerReportsProgress = True
            _backw.ReportProgress(1, New clsMultiProgressBarValue(index, coloana, valoare, Tip, Simbol, Denumire, UM, pret, moneda, AfisareInGrid))
        End Sub
    End Class

    ''' <summary>
    ''' Carries one progress report from the worker thread to ProgressChanged. It holds which
    ''' progress row and column to set, the value, and the resource details for a grid row when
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


End Class
