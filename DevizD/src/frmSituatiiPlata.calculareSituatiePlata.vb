' Holds the form's actions for the selected investment structure: bulk-setting values in grid
' cells, recalculating the deconturi inside one SQL transaction, opening decont editors and the
' resource list after lock checks, and running background workers that attach deconturi to the
' structure. Edits, opened editors and finished workers call SeteazaCalculatSP(False) to clear the
' calculated state, and only calculareSituatiePlata sets it back to True. Expand and collapse act
' on whichever control _ControlActiv holds, which mouse clicks and tab changes keep up to date.
' Option Compare Text makes every string comparison here case-insensitive, including column names
' and the option strings returned by the message boxes.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for one value and writes it to every selected cell of the RtDB column on the deviz tab,
    ''' or the Renuntat column on the equipment tab. On the deviz tab only rows of the shallowest
    ''' selected Nivel are changed: with cells selected on Nivel-2 and Nivel-3 rows, only the
    ''' Nivel-2 rows get the value. _setareExternaCalculatSP is True only while these writes run.
    ''' SeteazaCalculatSP(False) is called only if at least one row was written.
    ''' </summary>
    Private Sub tsmiRenuntPartial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRenuntPartial.Click
        Dim Msg As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti Cantitatea", "")
        If Msg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Procent As Decimal = Msg.Suma
            Dim modificareaEfectuata As Boolean = False
            _setareExternaCalculatSP = True
            Select Case tcDevize.SelectedTab.Name
                Case tpDevize.Name
                    For Each r As dsDeviz.corpDevizRow In getSelectedRows_ColoanaDeviz(dgvCD_col_RtDB)
                        modificareaEfectuata = True
                        r.RtDB = Procent
                    Next
                Case tpEchipamente.Name
                    For Each r As dsEchipamente.EchipamenteAtasateRow In getSelectedRows_ColoanaEchipament(dgvtbc_Renuntat)
                        modificareaEfectuata = True
                        r.Renuntat = Procent
                    Next
            End Select
            If modificareaEfectuata Then
                SeteazaCalculatSP(False)
            End If
            _setareExternaCalculatSP = False
        End If
    End Sub

    ''' <summary>
    ''' Sorts the fully selected grid rows into three buckets by Nivel (1 to 3) and returns the
    ''' first bucket that is not empty. Selecting rows of Nivel 3, 2 and 2 returns the two Nivel-2
    ''' rows. An empty selection returns an empty list. A Nivel outside 1 to 3 would index past the
    ''' three buckets.
    ''' </summary>
    Private Shared Function getSelectedRows_Linii(ByVal grid As DataGridView) As List(Of DataRow)
        Dim rowsNivel As New List(Of List(Of DataRow))
        rowsNivel.Add(New List(Of DataRow))
        rowsNivel.Add(New List(Of DataRow))
        rowsNivel.Add(New List(Of DataRow))

        For Each row As DataGridViewRow In grid.SelectedRows
            Dim r As dsDeviz.corpDevizRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            rowsNivel(r.Nivel - 1).Add(r)
        Next

        Dim coloanaSelectata As List(Of DataRow) = New List(Of DataRow)
        For nivel As Integer = 0 To rowsNivel.Count - 1
            If rowsNivel(nivel).Count > 0 Then
                coloanaSelectata = rowsNivel(nivel)
                Exit For
            End If
        Next
        Return coloanaSelectata
    End Function
    ''' <summary>
    ''' Works like getSelectedRows_Linii, but starts from the selected cells of one column, matched
    ''' by name, instead of whole selected rows. Row indices are stored without duplicates and
    ''' mapped back to corpDeviz rows at the end. The order of the result follows the enumeration
    ''' order of SelectedCells.
    ''' </summary>
    Private Function getSelectedRows_ColoanaDeviz(ByRef coloana As DataGridViewTextBoxColumn) As List(Of dsDeviz.corpDevizRow)
        Dim coloanaSelectata0 As List(Of Integer)
        Dim rowsNivel As New List(Of List(Of Integer))
        rowsNivel.Add(New List(Of Integer))
        rowsNivel.Add(New List(Of Integer))
        rowsNivel.Add(New List(Of Integer))

        For Each cell As DataGridViewCell In dgvCorpDeviz.SelectedCells
            If cell.OwningColumn.Name = coloana.Name Then
                Dim row As DataGridViewRow = cell.OwningRow
                Dim r As dsDeviz.corpDevizRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
                If Not rowsNivel(r.Nivel - 1).Contains(row.Index) Then rowsNivel(r.Nivel - 1).Add(row.Index)
            End If
        Next

        coloanaSelectata0 = New List(Of Integer)
        For nivel As Integer = 0 To rowsNivel.Count - 1
            If rowsNivel(nivel).Count > 0 Then
                coloanaSelectata0 = rowsNivel(nivel)
                Exit For
            End If
        Next

        Dim coloanaSelectata As New List(Of dsDeviz.corpDevizRow)
        For Each indexRow As Integer In coloanaSelectata0
            Dim r As dsDeviz.corpDevizRow
            r = CType(CType(dgvCorpDeviz.Rows(indexRow).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            coloanaSelectata.Add(r)
        Next
        Return coloanaSelectata
    End Function
    ''' <summary>
    ''' Does the same as getSelectedRows_ColoanaDeviz for the equipment grid, but without grouping
    ''' by level. Every row that has a selected cell in the given column is returned once.
    ''' </summary>
    Private Function getSelectedRows_ColoanaEchipament(ByRef coloana As DataGridViewTextBoxColumn) As List(Of dsEchipamente.EchipamenteAtasateRow)
        Dim coloanaSelectata0 As New List(Of Integer)
        For Each cell As DataGridViewCell In dgvEchipamenteAtasate.SelectedCells
            If cell.OwningColumn.Name = coloana.Name Then
                Dim row As DataGridViewRow = cell.OwningRow
                Dim r As dsEchipamente.EchipamenteAtasateRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsEchipamente.EchipamenteAtasateRow)
                If Not coloanaSelectata0.Contains(row.Index) Then coloanaSelectata0.Add(row.Index)
            End If
        Next

        Dim coloanaSelectata As New List(Of dsEchipamente.EchipamenteAtasateRow)
        For Each indexRow As Integer In coloanaSelectata0
            Dim r As dsEchipamente.EchipamenteAtasateRow
            r = CType(CType(dgvEchipamenteAtasate.Rows(indexRow).DataBoundItem, DataRowView).Row, dsEchipamente.EchipamenteAtasateRow)
            coloanaSelectata.Add(r)
        Next
        Return coloanaSelectata
    End Function

    ''' <summary>
    ''' The deviz and decont codes are derived from the root node of the deviz tree. Only cod1 goes
    ''' to CalculareDeconturi, using prices without VAT. Cursor and timer are restored and
    ''' SeteazaCalculatSP(True) runs only when the calculation finishes without an exception. An
    ''' exception leaves through the Finally block after the rollback and skips those steps.
    ''' </summary>
    Private Sub calculareSituatiePlata()
        Cursor = Cursors.WaitCursor
        frmWinDocBase.frmCronometru_startCronometrare()
        Dim cod1 As String = ""
        Dim cod2 As String = ""
        SeteazaCoduriDecontDeviz(CType(trvInvestitiiDeviz.Nodes(0), DataSourceTreeNode).codNod, cod1, cod2)
        frmWinDocBase.frmCronometru_timpIntermediar("setare coduri deviz decont")
        Dim Con As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        Con.Open()
        Dim Tran As SqlTransaction = Con.BeginTransaction()
        Try
            utilCalculDecontDeviz.CalculareDeconturi(Con, Tran, _
                                                       cod1, _
                                                       utilCalculDecontDeviz.tipPreturiCalculDecont.FaraTVA, _
                                                       True)
            Tran.Commit()
        Finally
            ' After a successful Commit, Rollback raises an InvalidOperationException, which the
            ' empty Catch absorbs. After a failure, the same call undoes the partial work. Either
            ' way the connection is closed.
            Try
                Tran.Rollback()
            Catch : End Try
            Con.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("calculare situatie de plata")
        SeteazaCalculatSP(True)
        Cursor = Cursors.Default
    End Sub

    Private Sub tsmiEditareDecontDeviz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditareDecontDeviz.Click
        DeschidereDecont(False)
    End Sub

    Private Sub EditareNCSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditareNCSToolStripMenuItem.Click
        DeschidereDecont(True)
    End Sub


    ''' <summary>
    ''' Opens one decont editor for each decont structure code found under the selected tree node.
    ''' The display name for each editor is taken from _dtTreeDeviz.
    ''' </summary>
    Private Sub DeschidereDecont(ByVal NCS As Boolean)
        For Each CodT As Long In getCoduriStructuriDecontDeviz(trvInvestitiiDeviz.SelectedDataSourceNode.codNod)
            DeschidereDecont(NCS, CodT, _dtTreeDeviz.FindBycodNod(CodT).Denumire)
        Next
    End Sub
    ''' <summary>
    ''' Decides whether the decont opens editable or read-only (Blocat). If another user holds the
    ''' lock, the user chooses: Retry repeats the whole check recursively, ContinueAndDeblock takes
    ''' the lock, ContinueReadOnly opens read-only, and any other answer aborts. If no user lock
    ''' exists but the price base is locked, Yes opens read-only and No aborts. Otherwise the lock
    ''' is taken before opening.
    ''' </summary>
    Private Sub DeschidereDecont(ByVal NCS As Boolean, ByVal codStructuraDecont As Long, ByVal Denumire As String)
        Dim Blocat As Boolean = False
        Select Case Utilizatori.DevizBlocat(codStructuraDecont)
            Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin, Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                Select Case decizieActiuneDevizBlocat(codStructuraDecont, Denumire)
                    Case Retry
                        DeschidereDecont(NCS, codStructuraDecont, Denumire)
                        Exit Sub
                    Case ContinueAndDeblock
                        Utilizatori.BlocareDeviz(codStructuraDecont.ToString())
                    Case ContinueReadOnly
                        Blocat = True
                    Case Else
                        Exit Sub
                End Select
            Case Else
                Dim bifat1 As String = String.Empty
                If Structura.Blocata(Structura.AreBazaPretBlocata(codStructuraDecont, bifat1)) Then
                    Select Case MessageBox.Show(Structura.msgDeschidereDecontDeschisBazaPret(bifat1), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        Case Windows.Forms.DialogResult.Yes
                            Blocat = True
                        Case Windows.Forms.DialogResult.No
                            Exit Sub
                    End Select
                Else
                    Utilizatori.BlocareDeviz(codStructuraDecont.ToString())
                End If
        End Select
        ' Looks up the decont belonging to the structure so the editor can be opened on that
        ' decont.
        Dim codDecontBloc As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & codStructuraDecont))
        Dim _frmDeviz As frmDeviz = frmDeviz.getInstance(codDecontBloc, enum_TipEditor.EditareDecont0_incarcare, Blocat)
        _frmDeviz.Set_frmSituatiiPlata() = Me
        _frmDeviz.MdiParent = MdiParent
        _frmDeviz.BringToFront()
        ' The NCS part is opened before Show, so the editor appears already in that state.
        If NCS Then _frmDeviz.DeschidereNCS()
        _frmDeviz.Show()
        SeteazaCalculatSP(False)
    End Sub

    ''' <summary>
    ''' Builds the name of the lock holder from first and last name. When both are empty it falls
    ''' back to the result of Utilizatori.decriptare on the User field. Returns the first chosen
    ''' option string, which the caller compares against the same Retry, Cancel, ContinueAndDeblock
    ''' and ContinueReadOnly values offered here.
    ''' </summary>
    Private Function decizieActiuneDevizBlocat(ByVal codStructuraDeviz As Long, ByVal denumire As String) As String
        Dim info As Utilizatori = Structura.getInformatiiUtilizator(codStructuraDeviz)
        Dim locuitor As String
        If String.IsNullOrEmpty(info.Nume) AndAlso String.IsNullOrEmpty(info.Prenume) Then
            locuitor = Utilizatori.decriptare(info.User)
        Else
            locuitor = info.Prenume & " " & info.Nume
        End If
        Dim Butoane As New List(Of String)
        Butoane.Add(Retry)
        Butoane.Add(Cancel)
        Butoane.Add(ContinueAndDeblock)
        Butoane.Add(ContinueReadOnly)
        Return MessageBoxMultipleOptions.Show("Structura '" & denumire & _
                        "' e blocata pentru editare de catre '" & locuitor & _
                        "' care fie editeaza structura, fie editeaza baza de pret aferenta investitiei.", _
                        "Structura blocata", _
                        Butoane, -1, False, False).RezultatReturn(0)
    End Function

    ''' <summary>
    ''' Records which of the two trees or the deviz grid was clicked last. tsb___Expand_Click and
    ''' tsb___Colapse_Click act on that control.
    ''' </summary>
    Private Sub dgvCorpDeviz_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvInvestitiiDeviz.MouseDown, dgvCorpDeviz.MouseDown, trvInvestitiiEchip.MouseDown
        _ControlActiv = sender
    End Sub

    ''' <summary>
    ''' On a tab change, makes the tab's tree the active control. Any other tab clears it, so expand
    ''' and collapse then do nothing.
    ''' </summary>
    Private Sub tcDevize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcDevize.SelectedIndexChanged
        Select Case tcDevize.SelectedIndex
            Case tcDevize.TabPages.IndexOf(tpDevize)
                _ControlActiv = trvInvestitiiDeviz
            Case tcDevize.TabPages.IndexOf(tpEchipamente)
                _ControlActiv = trvInvestitiiEchip
            Case Else
                _ControlActiv = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Errors from toggling visibility are ignored.
    ''' </summary>
    Private Sub tsbtnAfisare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAfisare.CheckedChanged
        Try
            trvInvestitiiDeviz.Visible = tsbtnAfisare.Checked
            splInvestitiiDeviz.Visible = tsbtnAfisare.Checked
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Empty, whitespace-only and numeric entries pass without a prompt. Non-numeric text is
    ''' questioned only in the four Rt and Rz columns. Retry keeps the cursor in the cell through
    ''' e.Cancel. Any other answer, including when the warning is switched off through the check-box
    ''' setting, reverts the edit.
    ''' </summary>
    Private Sub dgvCorpDeviz_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCorpDeviz.CellValidating
        If Not e.FormattedValue.ToString.Trim.Length > 0 OrElse _
            IsNumeric(e.FormattedValue) Then Exit Sub
        Select Case dgvCorpDeviz.Columns(e.ColumnIndex).Name
            Case dgvCD_col_RtAntDB.Name, dgvCD_col_RtDB.Name, _
                    dgvCD_col_RzAntDB.Name, dgvCD_col_RzDB.Name
                Select Case MessageBoxCheckReference.Show( _
                                SetAplVolatile.ValoareNumericaGresita.bifat, _
                                SetAplVolatile.ValoareNumericaGresita.rezultat, _
                                "NU ma mai avertiza in aceasta privinta", _
                                "Introducet o valoare numerica!", _
                                "Valoare nenumerica", _
                                MessageBoxButtons.RetryCancel _
                                )
                    Case Windows.Forms.DialogResult.Retry
                        e.Cancel = True
                    Case Else
                        dgvCorpDeviz.CancelEdit()
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Exports with today's date as both the start and end parameter.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim parametri As New frmImportExportNew2.R01_Export_DPRTP.ParametriExport_DPRTP(Today, Today, 4, "c:\xxx.xls")
        frmImportExportNew2.R01_Export_DPRTP.Exporta(parametri)
    End Sub

    ''' <summary>
    ''' Collects the distinct highest TipDecont of every decont node in the tree, and opens the
    ''' resource list only when exactly one type is found. With nodes of types Manopera, Manopera
    ''' and Utilaj, two types are found and the list is refused. The lock checks then run in order:
    ''' deviz locked by others, price base locked, deviz locked by this user, deconturi locked. The
    ''' first check that matches decides Editabil or aborts.
    ''' </summary>
    Private Sub tsbtnListaResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnListaResurse.Click
        Dim tipDecont As enum_tipDecont
        Dim tipuriDeconturi As New List(Of enum_tipDecont)
        tipDecont = enum_tipDecont.Subcontractant_Mat
        For Each r As dsDate.TreeViewSourceRow In _dtTreeDeviz.Select("Nivel=" & enum_Nivel.DecontBlocat)
            ' The scalar returned by the query is converted implicitly to the enum. The list keeps
            ' each type only once, so the Count below is the number of distinct types.
            tipDecont = utilDB.executeScalar("SELECT MAX(TipDecont) FROM Decont WHERE codStructura=" & r.codNod)
            If Not tipuriDeconturi.Contains(tipDecont) Then tipuriDeconturi.Add(tipDecont)
        Next
        If tipuriDeconturi.Count = 0 Then
            MessageBox.Show("Nu aveti nici un deviz decontat. Pentru a putea deschide baza de pret trebuie minim un deviz decontat", "Atentie")
        ElseIf tipuriDeconturi.Count > 1 Then
            MessageBox.Show("Aceasta situatie de plata contine deconturi cu mai multe tipuri de actualizare. Baza de pret nu se poate deschide", "Atentie")
        Else
            Dim PornireIntiala As enum_pornireInitialaListeResurse = enum_pornireInitialaListeResurse.Deviz_explicativ_Subcontract
            Select Case tipDecont
                Case enum_tipDecont.Subcontractant_Mat
                    PornireIntiala = enum_pornireInitialaListeResurse.Deviz_explicativ_Subcontract
                Case enum_tipDecont.Manopera
                    PornireIntiala = enum_pornireInitialaListeResurse.Deviz_Manopera
                Case enum_tipDecont.Manopera_Utilaj
                    PornireIntiala = enum_pornireInitialaListeResurse.Deviz_general
                Case enum_tipDecont.Utilaj
                    PornireIntiala = enum_pornireInitialaListeResurse.Deviz_Utilaje
                Case enum_tipDecont.Material
                    PornireIntiala = enum_pornireInitialaListeResurse.Deviz_Materiale
            End Select
            Dim Editabil As Boolean = False
            Dim deviz_BP_Blocat As String = String.Empty
            If Structura.AreDevizeVerishoriBlocateDeAltii(_codStructura, False, deviz_BP_Blocat) Then
                Select Case MessageBox.Show(Structura.msgDeschidereBazaPretDeschisDeviz(deviz_BP_Blocat), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    Case Windows.Forms.DialogResult.Yes
                        Editabil = True
                    Case Windows.Forms.DialogResult.No
                        Exit Sub
                End Select
            Else
                Dim deviz_Blocat As String = String.Empty
                If Structura.Blocata(Structura.AreBazaPretBlocata(_codStructura, deviz_Blocat)) Then
                    Dim Butoane As New List(Of String)
                    Butoane.Add(Retry)
                    Butoane.Add(Cancel)
                    Butoane.Add(ContinueAndDeblock)
                    Butoane.Add(ContinueReadOnly)
                    Dim rasp As String = MessageBoxMultipleOptions.Show("Baza de pret este blocata de " & deviz_Blocat, _
                                    "Atentie", _
                                    Butoane, -1, False, False).RezultatReturn(0)
                    ' Retry re-runs the whole handler, including the type queries and every lock
                    ' check. ContinueAndDeblock leaves Editabil False. ContinueReadOnly sets it
                    ' True.
                    Select Case rasp
                        Case Retry
                            tsbtnListaResurse_Click(sender, e)
                            Exit Sub
                        Case ContinueAndDeblock
                        Case ContinueReadOnly
                            Editabil = True
                        Case Else
                            Exit Sub
                    End Select
                Else
                    If Structura.AreDevizeBlocateDeEl(_codStructura, False, deviz_BP_Blocat) Then
                        Select Case MessageBox.Show(Structura.msgDeschidereBazaPretDeschisDeviz(deviz_BP_Blocat), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            Case Windows.Forms.DialogResult.Yes
                                Editabil = True
                            Case Windows.Forms.DialogResult.No
                                Exit Sub
                        End Select
                    ElseIf Structura.AreDeconturiBlocateDeEl(_codStructura, deviz_BP_Blocat) OrElse _
                            Structura.AreDeconturiBlocateDeAltii(_codStructura, deviz_BP_Blocat) Then
                        Select Case MessageBox.Show(Structura.msgDeschidereBazaPretDeschisDecont(deviz_BP_Blocat), "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            Case Windows.Forms.DialogResult.Yes
                                Editabil = True
                            Case Windows.Forms.DialogResult.No
                                Exit Sub
                        End Select
                    End If
                End If
            End If

            ' Editabil is passed as-is to getInstanceInvestitie. After the list is shown, the
            ' calculated state is cleared.
            Dim _frm As frmLista_2012 = frmLista_2012.getInstanceInvestitie(_codStructura, Editabil, True)
            _frm.Show()
            _frm.MdiParent = MdiParent
            SeteazaCalculatSP(False)
        End If
    End Sub

    ''' <summary>
    ''' On the grid, expansion is written to the XpnDB field of the selected rows of the shallowest
    ''' level only, not to the grid display directly.
    ''' </summary>
    Private Sub tsb___Expand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Expand.Click
        If _ControlActiv Is trvInvestitiiDeviz Then
            trvInvestitiiDeviz.SelectedDataSourceNode.ExpandAll()
        ElseIf _ControlActiv Is dgvCorpDeviz Then
            For Each r As dsDeviz.corpDevizRow In getSelectedRows_Linii(dgvCorpDeviz)
                r.XpnDB = True
            Next
        ElseIf _ControlActiv Is trvInvestitiiEchip Then
            trvInvestitiiEchip.SelectedDataSourceNode.ExpandAll()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors tsb___Expand_Click. Trees collapse only the selected node, while the grid clears
    ''' XpnDB on the selected shallowest-level rows.
    ''' </summary>
    Private Sub tsb___Colapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Colapse.Click
        If _ControlActiv Is trvInvestitiiDeviz Then
            trvInvestitiiDeviz.SelectedDataSourceNode.Collapse()
        ElseIf _ControlActiv Is dgvCorpDeviz Then
            For Each r As dsDeviz.corpDevizRow In getSelectedRows_Linii(dgvCorpDeviz)
                r.XpnDB = False
            Next
        ElseIf _ControlActiv Is trvInvestitiiEchip Then
            trvInvestitiiEchip.SelectedDataSourceNode.Collapse()
        End If
    End Sub

    ''' <summary>
    ''' Attaches or creates each decont in one transaction for the structure and _dataSP, so a
    ''' failure on any code rolls back all of them. WorkerReportsProgress must be True before
    ''' ReportProgress, which throws otherwise. The percentage is the zero-based index times 100
    ''' over the count, rounded to Integer. With 3 codes it reports 0, 33 and 67, and never 100. An
    ''' exception reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwDevize_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDevize.DoWork
        Dim codDecont As List(Of Long) = CType(e.Argument, List(Of Long))
        Dim Con As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        Con.Open()
        Dim Tran As SqlTransaction = Con.BeginTransaction()
        Try
            For Each cd As Long In codDecont
                AtasareCreareDecontDeviz(_codStructura, cd, Con, Tran, _dataSP)
                bgwDevize.WorkerReportsProgress = True
                bgwDevize.ReportProgress(codDecont.IndexOf(cd) * 100 / codDecont.Count)
            Next
            Tran.Commit()
        Finally
            Try
                Tran.Rollback()
            Catch : End Try
            Con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' BackgroundWorker raises this event on the thread that started the worker, so the progress
    ''' bar can be updated here directly.
    ''' </summary>
    Private Sub bgwDevize_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDevize.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Hides the progress bar and shows any worker error. Because deconturi changed, the calculated
    ''' state is cleared, and the tree is rebuilt whether or not the worker failed.
    ''' </summary>
    Private Sub bgwDevize_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDevize.RunWorkerCompleted
        ProgressBar1.Visible = False
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        SeteazaCalculatSP(False)
        FillTree()
    End Sub

    ''' <summary>
    ''' Same as bgwDevize_DoWork, but attaches equipment deconturi. 4 codes report 0, 25, 50 and 75.
    ''' </summary>
    Private Sub bgwEchipamente_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwEchipamente.DoWork
        Dim codDecont As List(Of Long) = CType(e.Argument, List(Of Long))
        Dim Con As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        Con.Open()
        Dim Tran As SqlTransaction = Con.BeginTransaction()
        Try
            For Each cd As Long In codDecont
                AtasareCreareDecontEchipament(_codStructura, cd, Con, Tran, _dataSP)
                bgwEchipamente.WorkerReportsProgress = True
                bgwEchipamente.ReportProgress(codDecont.IndexOf(cd) * 100 / codDecont.Count)
            Next
            Tran.Commit()
        Finally
            Try
                Tran.Rollback()
            Catch : End Try
            Con.Close()
        End Try
    End Sub
    Private Sub bgwEchipamente_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwEchipamente.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Unlike bgwDevize_RunWorkerCompleted, this does not clear the calculated state. It only hides
    ''' the progress bar, reports any error and rebuilds the tree.
    ''' </summary>
    Private Sub bgwEchipamente_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwEchipamente.RunWorkerCompleted
        ProgressBar1.Visible = False
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        FillTree()
    End Sub

    ''' <summary>
    ''' A pending cell edit is committed, or cancelled if it fails validation, before calculating.
    ''' Totals, equipment sums and the grid are refreshed only after calculareSituatiePlata, so they
    ''' show the recalculated values.
    ''' </summary>
    Private Sub tsbtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCalcul.Click
        If Not dgvCorpDeviz.EndEdit() Then dgvCorpDeviz.CancelEdit()
        calculareSituatiePlata()
        SetTotaluriEditor()
        SeteazaSumareEchipamente()
        FillGridDevize()
    End Sub

    ''' <summary>
    ''' Totals are recomputed only when the panel is being shown.
    ''' </summary>
    Private Sub tsbtnAfiseazaSumare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAfiseazaSumare.CheckedChanged
        splitterTotaluriDeviz.Visible = tsbtnAfiseazaSumare.Checked
        panTotaluriDeviz.Visible = tsbtnAfiseazaSumare.Checked
        If tsbtnAfiseazaSumare.Checked Then SetTotaluriEditor()
    End Sub
End Class
