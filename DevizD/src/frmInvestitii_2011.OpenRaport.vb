' Opens reports and Excel exports for a selected structure node in the investments window, and
' handles the window's tree and grid events. The report grid handlers pass the chosen report row,
' the window type, the report symbol and the tree table to openRaport. The shared openRaport
' checks access rights, then either runs one report per payment-situation sub-folder or dispatches
' on the file code to an export or the report viewer. The tree handlers use _codStructuraInitial
' to switch between browsing and picking a node. The calculeaza* functions return summary
' statistics over the selected structure-grid cells.
Imports GarneTo.Utilitare.frmWinDocBase
Imports DevizD.frmSituatiiPlata
Imports System.Data.SqlClient
Imports DevizD.Structura
Imports Garneto.ReportTools
Imports GarneTo.Utilitare
Imports Garneto
Imports Garneto.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DataSourceTreeNode
Imports GarneTo.Utilitare.Optim
Imports DevizD.frmImportExportNew2

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Proceduri apelate pe tip fereastra pentru rapoarte"

    'Procedura apelata din Controlul Sursa de date rapoarte
    ' al gridului de rapoarte
    Public Shared Sub openRaport(ByVal codStructura As Long, _
    ByVal codFisier As Long, _
    ByVal tipFereastra As enum_TipFereastraInvestitii, _
    ByVal raport As String, _
    ByVal dtTree As DataSourceComponents.DSDate.TreeViewSourceDataTable, _
    ByVal deschisDinPM As Boolean)
        ' Each window type is checked against its own report access right. A restricted user gets
        ' a message and the method returns before the timer starts or anything is queried.
        If (tipFereastra = enum_TipFereastraInvestitii.Management AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteEstimator)) OrElse (tipFereastra = enum_TipFereastraInvestitii.GestionareAntemasuratori AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteAntemasuratoare)) OrElse (tipFereastra = enum_TipFereastraInvestitii.Decont AndAlso Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteDecont)) Then
            MessageBox.Show("Drepturile dumneavoastra de acces nu va permit deschiderea rapoartelor", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            ' Starts a timer. The intermediate marks below record the time after filling and after
            ' showing each report. The Finally block is empty, so it does no cleanup.
            frmWinDocBase.frmCronometru_startCronometrare()

            ' Reads the level of the chosen structure. The numeric code is concatenated straight
            ' into the SQL text.
            Dim NivelSelectat As Int64 = getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura))
            ' Levels 1401 to 1405 are payment-situation levels. For these, one report is run for
            ' each attached sub-folder instead of for the node itself. For example, Nivel 1403
            ' takes this branch, while 1406 goes to the Select Case below.
            If NivelSelectat > 1400 AndAlso NivelSelectat < 1406 Then
                Dim codNivelDeconturi As enum_NivelStructuri = enum_NivelStructuri.ListaEchipamente  ' = Situatie Plata de pe structuraNivelDeconturi
                Dim codStructuraNivelDeconturi As enum_NivelStructuri = enum_NivelStructuri.Simbol 'nivelul unde sunt atasate Deconturi = ISDP Devize
                ' The defaults set just above are overwritten in both branches. File codes 10, 11,
                ' 34 and 35 look for equipment-list folders at the Situatii level. Every other
                ' code looks for Simbol structures at the ListaEchipamente level.
                If codFisier = 10 OrElse codFisier = 11 OrElse codFisier = 34 OrElse codFisier = 35 Then
                    codStructuraNivelDeconturi = enum_NivelStructuri.ListaEchipamenteFolder
                    codNivelDeconturi = enum_NivelStructuri.Situatii
                Else
                    codStructuraNivelDeconturi = enum_NivelStructuri.Simbol
                    codNivelDeconturi = enum_NivelStructuri.ListaEchipamente
                End If

                ' The sub-folder codes come back as one comma-separated string. An empty string
                ' means nothing decontated is attached, which leads to the message below.
                Dim sir As String = getCoduriSubFolderDecont(codStructura, codStructuraNivelDeconturi, codNivelDeconturi)
                If sir.Length > 0 Then
                    ' Each entry is trimmed, and entries whose value converts to 0 are skipped.
                    ' For example, "12, 0,15" produces reports for 12 and 15 only.
                    For Each codFolderSimbolNew As String In sir.Split(",")
                        If getLongValue(codFolderSimbolNew.Trim) <> 0 Then

                            ' Each report is added to the viewer instance returned by GetInstance
                            ' as its own tab, named raport-NumeTab. The sub-folder code is passed
                            ' as both structure arguments, and the last flag is always False here.
                            Dim docRaport As Garneto.ReportTools.frmReportViewer = Garneto.ReportTools.frmReportViewer.GetInstance
                            Dim rezRap As utilsRapoarte.RezultatRaport
                            rezRap = utilsRapoarte.getRaport(enum_Devize.Deviz_General, codFisier, getLongValue(codFolderSimbolNew), getLongValue(codFolderSimbolNew), False, True, FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, raport, -1, False, False)

                            frmWinDocBase.frmCronometru_timpIntermediar("Fill Raport:" & raport)
                            docRaport.addReport(FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, rezRap.Raport, raport & "-" & rezRap.NumeTab, -1, raport & "-" & rezRap.NumeTab)
                            frmWinDocBase.frmCronometru_timpIntermediar("Afisare Raport:" & raport)
                        End If
                    Next
                Else
                    ' The message names "devize" when the lookup level was ListaEchipamente, and
                    ' "liste de echipamente" otherwise.
                    MessageBox.Show("Aceasta situatie de plata nu are " & IIf(codNivelDeconturi = enum_NivelStructuri.ListaEchipamente, "devize", "liste de echipamente").ToString & " decontate", "Atentie")
                End If
            Else
                ' For other levels, the file code picks either an Excel export or a normal report.
                Select Case codFisier
                    Case 49
                        ' Exports go into an ISDP_Temp folder under the user's temp path, created
                        ' on demand. A new GUID file name keeps repeated exports from overwriting
                        ' each other. Process.Start then opens the file with the program the shell
                        ' associates with .xls.
                        If Not IO.Directory.Exists(IO.Path.GetTempPath & "ISDP_Temp") Then
                            IO.Directory.CreateDirectory(IO.Path.GetTempPath & "ISDP_Temp")
                        End If
                        Dim caleFisier As String = IO.Path.GetTempPath & "ISDP_Temp\" & Guid.NewGuid.ToString & ".xls"
                        Dim par As New R02_Export_CSP.ParametriExport_CSP(codStructura, caleFisier)
                        R02_Export_CSP.R02_Export_CSP(par)
                        Process.Start(caleFisier)

                    ' Codes 52 and 60 first ask for a date interval. Cancelling leaves the Select,
                    ' so no file is written, but the final timer mark is still logged.
                    Case 52, 60
                        Dim fis As New frmInterval(codStructura, frmInterval.TipInterval.DPRTP)
                        If fis.ShowDialog <> DialogResult.OK Then
                            Exit Select
                        End If
                        If Not IO.Directory.Exists(IO.Path.GetTempPath & "ISDP_Temp") Then
                            IO.Directory.CreateDirectory(IO.Path.GetTempPath & "ISDP_Temp")
                        End If
                        Dim caleFisier As String = IO.Path.GetTempPath & "ISDP_Temp\" & Guid.NewGuid.ToString & ".xls"
                        Dim codSituatiiPlata As New List(Of R03_Export_BCSP.ParametriExport_BCSP.codSP_DataSP)
                        ' The tree table is needed to collect the payment situations. It is
                        ' checked only after the interval dialog, and if it is Nothing the method
                        ' shows the stack trace and exits.
                        If IsNothing(dtTree) Then
                            MessageBox.Show("_dtTree este Null, desi apelat din acest context trebuia initializat" & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        ' Picks the children of this structure at the DecontDeviz level, sorted by
                        ' Data. Each date is rebuilt from year, month and day, which drops any
                        ' time-of-day part.
                        For Each drRow As DSDate.TreeViewSourceRow In dtTree.Select("codParinte=" & codStructura & " AND Nivel=" & enum_NivelStructuri.DecontDeviz, "Data")
                            codSituatiiPlata.Add(New R03_Export_BCSP.ParametriExport_BCSP.codSP_DataSP(drRow.codNod, New DateTime(drRow.Data.Year, drRow.Data.Month, drRow.Data.Day)))
                        Next
                        Dim par As New R03_Export_BCSP.ParametriExport_BCSP(fis.DataInceput, fis.DataSfarsit, codStructura, caleFisier, codSituatiiPlata, codFisier)
                        R03_Export_BCSP.R03_Export_BCSP(par)
                        Process.Start(caleFisier)
                    ' Outside the Decont window, code 53 exports immediately with both dates set
                    ' to today. In the Decont window the user picks an interval, and cancelling
                    ' skips the export.
                    Case 53
                        Dim dataInceput As Date = Today
                        Dim dataSfarsit As Date = Today
                        Dim exportNow As Boolean = True
                        If tipFereastra = enum_TipFereastraInvestitii.Decont Then
                            exportNow = False
                            Dim s As New frmInterval(codStructura, frmInterval.TipInterval.DPRTP)
                            If s.ShowDialog = DialogResult.OK Then
                                exportNow = True
                                dataInceput = s.DataInceput
                                dataSfarsit = s.DataSfarsit
                            End If
                        End If
                        If Not exportNow Then
                            Exit Select
                        End If
                        If Not IO.Directory.Exists(IO.Path.GetTempPath & "ISDP_Temp") Then
                            IO.Directory.CreateDirectory(IO.Path.GetTempPath & "ISDP_Temp")
                        End If
                        Dim caleFisier As String = IO.Path.GetTempPath & "ISDP_Temp\" & Guid.NewGuid.ToString & ".xls"
                        Dim par As New R01_Export_DPRTP.ParametriExport_DPRTP(dataInceput, dataSfarsit, codStructura, caleFisier)
                        R01_Export_DPRTP.R01_Export_DPRTP(par)
                        Process.Start(caleFisier)
                    ' Codes 62 and 63 share one exporter. The Boolean argument is True only for
                    ' 63.
                    Case 62, 63
                        If Not IO.Directory.Exists(IO.Path.GetTempPath & "ISDP_Temp") Then
                            IO.Directory.CreateDirectory(IO.Path.GetTempPath & "ISDP_Temp")
                        End If
                        Dim caleFisier As String = IO.Path.GetTempPath & "ISDP_Temp\" & Guid.NewGuid.ToString & ".xls"

                        Dim par As New R04_Export_LA4_5.ParametriExport_LA(codStructura, IIf(codFisier = 63, True, False), caleFisier)
                        R04_Export_LA4_5.R04_Export_LA(par)
                        Process.Start(caleFisier)
                    Case Else
                        ' Any other code opens as a normal report on the node itself, passing
                        ' deschisDinPM through.
                        Dim docRaport As Garneto.ReportTools.frmReportViewer = Garneto.ReportTools.frmReportViewer.GetInstance()
                        Dim rezRap As utilsRapoarte.RezultatRaport = utilsRapoarte.getRaport(enum_Devize.Deviz_General, codFisier, codStructura, codStructura, False, True, FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, raport, -1, False, deschisDinPM)
                        frmWinDocBase.frmCronometru_timpIntermediar("Fill Raport:" & raport)
                        docRaport.addReport(FormatareControale.clsDrepturiAplicatie.drepturiAplicatie.Demo, rezRap.Raport, raport & "-" & rezRap.NumeTab, -1, raport & "-" & rezRap.NumeTab)
                        frmWinDocBase.frmCronometru_timpIntermediar("Afisare Raport:" & raport)
                End Select
            End If

            ' Reached on every path except the early Exit Sub returns.
            frmWinDocBase.frmCronometru_timpIntermediar("Afisare Rapoarte")
        Finally
        End Try

    End Sub

    'Se afiseaza o fereastra de dialog pe care se configureaza numai daca este cazul modul de salvare 
    ' si se restabileste RO sau RW
    Private Function decizieActiuneDevizBlocat(ByVal codStructuraDeviz As Int64, ByVal denumire As String) As String
        ' Builds a message saying who holds the lock on the structure. It shows the user's first
        ' and last name, or the decrypted login when both name parts are empty. It returns the
        ' text of the chosen button, taken from RezultatReturn(0), so callers compare it against
        ' the same Retry, Cancel, ContinueAndDeblock and ContinueReadOnly values.
        Dim u As DevizD.Utilizatori = Structura.getInformatiiUtilizator(codStructuraDeviz)
        Dim utilizatorAccesat As String
        If String.IsNullOrEmpty(u.Nume) AndAlso String.IsNullOrEmpty(u.Prenume) Then
            utilizatorAccesat = Utilizatori.decriptare(u.User)
        Else
            utilizatorAccesat = u.Prenume & " " & u.Nume
        End If
        Dim btnList As New List(Of String)
        btnList.Add(Retry)
        btnList.Add(Cancel)
        btnList.Add(ContinueAndDeblock)
        btnList.Add(ContinueReadOnly)
        Return MessageBoxMultipleOptions.Show("Structura '" & denumire & "' e blocata pentru editare de catre '" & utilizatorAccesat & _
        "' care fie editeaza structura, fie editeaza baza de pret aferenta investitiei.", "Structura blocata", btnList, -1, False, False).RezultatReturn(0)
    End Function

#End Region

    ''' <summary>
    ''' Reacts only in browsing mode, when _codStructuraInitial is 0. In picking mode the
    ''' double-click handler decides instead. The order matters: schimbaNod runs first, then the
    ''' grid is refilled for the new node, then the tree context menu is rebuilt.
    ''' </summary>
    Private Sub Handler_trvInvestitii_AfterSelect(ByVal e As TreeViewEventArgs)
        If _codStructuraInitial = 0 Then
            Call schimbaNod()
            Dim codNod As Int64 = CType(e.Node, DataSourceComponents.DataSourceTreeNode).codNod

            Call FillGridStructura(False)
            Call SeteazaMeniuContextTree()
        End If
    End Sub

    Private Sub Handler_trvInvestitii_BeforeSelect(ByVal e As TreeViewCancelEventArgs)
        ' Runs when leaving a payment-situation node while its save button is still enabled. The
        ' pending-target field is cleared first so that an earlier target is not reused.
        If trvInvestitii.SelectedDataSourceNode IsNot Nothing AndAlso trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = enum_NivelStructuri.DecontDeviz AndAlso tsbtnConfigurareSP_Salvare.Enabled Then
            _codNodDeSelectatDupaSalvareDecont = 0

            Select Case MessageBox.Show("Situatia de plata nu este salvata. Salvati?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                Case Windows.Forms.DialogResult.Yes
                    ' On Yes, the wanted node is remembered and the selection change is cancelled
                    ' before saving. Later code can then move to that node once the save has
                    ' finished.
                    _codNodDeSelectatDupaSalvareDecont = CType(e.Node, DataSourceTreeNode).codNod
                    e.Cancel = True
                    ConfigurareSP_salvare()
                ' On No, the selection proceeds and the unsaved changes are not saved here. On
                ' Cancel, the user stays on the current node.
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only folder rows react. Document-like levels such as Deviz, Oferta or DecontDeviz open the
    ''' editor. Other folder levels move the tree to that node, or open it as a folder when it is
    ''' already selected and editing is enabled.
    ''' </summary>
    Private Sub Handler_dgvInvestitiiStructura_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If CType(sender, DataGridView).CurrentRow Is Nothing Then Exit Sub
        Dim drSursa As DSDateGrid.TreeViewSourceRow = CType(CType(CType(sender, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.TreeViewSourceRow)
        If drSursa.IsFolder Then
            Select Case drSursa.Nivel
                Case enum_NivelStructuri.Deviz, enum_NivelStructuri.Investitie, enum_NivelStructuri.Oferta, enum_NivelStructuri.DecontDeviz, enum_NivelStructuri.Langa, enum_NivelStructuri.LangaTVA, enum_NivelStructuri.FisiereConstructie, enum_NivelStructuri.DevizGeneral
                    Call Handler_tsmiEditare_Click()
                Case Else
                    If trvInvestitii.SelectedDataSourceNode.codNod <> drSursa.codNod Then
                        trvInvestitii.selectNod(drSursa.codNod, False)
                    ElseIf tsmiEditare.Enabled Then
                        openFolder(trvInvestitii.SelectedDataSourceNode)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the report for the double-clicked row. Its symbol is looked up in _dtGridRapoarte by
    ''' codNod.
    ''' </summary>
    Private Sub Handler_dgvInvestitiiRapoarte_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If CType(sender, DataGridView).CurrentRow Is Nothing Then Exit Sub
        Dim drRap As DSDateGrid.RapoarteSourceRow = CType(CType(CType(sender, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, DSDateGrid.RapoarteSourceRow)
        Me.Cursor = Cursors.WaitCursor
        openRaport(drRap, _tipFereastra, _dtGridRapoarte.FindBycodNod(drRap.codNod).Simbol, _dtTree)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Handler_tsmiDeschidereRaport_Click()
        Dim drRaport As DSDateGrid.RapoarteSourceRow

        ' Several selected cells can share a row, so rows are de-duplicated. Otherwise the same
        ' report would open once per selected cell. The cursor is restored in Finally even if a
        ' report fails.
        Dim rowsaSelectate As New List(Of DataGridViewRow)
        For Each cell As DataGridViewCell In dgvInvestitiiRapoarte.SelectedCells
            If Not rowsaSelectate.Contains(cell.OwningRow) Then
                rowsaSelectate.Add(cell.OwningRow)
            End If
        Next
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each rowSelectat As DataGridViewRow In rowsaSelectate
                drRaport = CType(CType(rowSelectat.DataBoundItem, DataRowView).Row, DSDateGrid.RapoarteSourceRow)
                openRaport(drRaport, _tipFereastra, _dtGridRapoarte.FindBycodNod(drRaport.codNod).Simbol, _dtTree)
            Next
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' In picking mode, the dialog accepts when the selected node has the same level as the
    ''' starting node, or when both levels fall in 101 to 1000. For example, starting at 150 and
    ''' picking 900 sets OK and closes the modal form, while picking 1403 only beeps. In browsing
    ''' mode, a double-click opens the folder if editing is allowed.
    ''' </summary>
    Private Sub Handler_trvInvestitii_NodeMouseDoubleClick(ByVal e As TreeNodeMouseClickEventArgs)
        If _codStructuraInitial <> 0 Then
            Dim nodDblClick As DataSourceTreeNode = trvInvestitii.getNod(_codStructuraInitial)
            Dim nivel As Int64 = nodDblClick.DataSource.Nivel

            If nivel = trvInvestitii.SelectedDataSourceNode.DataSource.Nivel Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            ElseIf nivel > 100 AndAlso nivel <= 1000 AndAlso _
                   trvInvestitii.SelectedDataSourceNode.DataSource.Nivel > 100 AndAlso _
                   trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <= 1000 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Exit Sub
            End If
        Else
            If tsmiEditare.Enabled Then
                openFolder(CType(e.Node, DataSourceTreeNode))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid context menu is rebuilt on every mouse-down. The tree handler below rebuilds its
    ''' menu only when focus moves from another control.
    ''' </summary>
    Private Sub Handler_dgvInvestitiiStructura_MouseDown()
        _controlSelectat = dgvInvestitiiStructura
        Call Me.SeteazaMeniuContextGrid()
    End Sub

    Private Sub Handler_trvInvestitii_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs)
    End Sub

    Private Sub Handler_trvInvestitii_MouseDown()
        If _controlSelectat IsNot trvInvestitii Then
            _controlSelectat = trvInvestitii
            Call SeteazaMeniuContextTree()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a cell outside the current selection replaces the selection with that single cell,
    ''' so a following context-menu action targets the clicked cell. Clicking inside an existing
    ''' multi-selection keeps it. Header clicks, which have index -1, are ignored.
    ''' </summary>
    Private Sub Handler_dgvInvestitiiStructura_CellMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            If Not dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected Then
                For Each c As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
                    c.Selected = False
                Next
                dgvInvestitiiStructura.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A root node has no parent, so the button does nothing there.
    ''' </summary>
    Private Sub Handler_tsbParentFolder_Click()
        If trvInvestitii.SelectedNode.Parent Is Nothing Then
            Exit Sub
        End If
        trvInvestitii.SelectedNode = CType(trvInvestitii.SelectedDataSourceNode, TreeNode).Parent
    End Sub

    ''' <summary>
    ''' Adds only cells typed Double, Decimal, Int32 or Int64 that are not DBNull. Text cells are
    ''' ignored. The total is formatted with the current culture.
    ''' </summary>
    Public Function calculeazaSumaSelectie() As String
        If dgvInvestitiiStructura.SelectedCells.Count = 0 Then Return "0"
        Dim suma As Decimal = 0
        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            If Not IsDBNull(cell.Value) AndAlso _
            (cell.ValueType Is Type.GetType("System.Double") OrElse _
            cell.ValueType Is Type.GetType("System.Decimal") OrElse _
            cell.ValueType Is Type.GetType("System.Int32") OrElse _
            cell.ValueType Is Type.GetType("System.Int64")) Then
                suma += CDec(cell.Value)
            End If
        Next
        Return suma.ToString
    End Function

    ''' <summary>
    ''' gasitMax lets the first numeric cell set the starting maximum. With values -5 and -2 this
    ''' returns "-2", not the initial 0. If no cell is numeric, it returns "0".
    ''' </summary>
    Public Function calculeazaMaxSelectie() As String
        If dgvInvestitiiStructura.SelectedCells.Count = 0 Then Return "0"
        Dim max As Decimal = 0
        Dim gasitMax As Boolean = False
        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            If Not IsDBNull(cell.Value) AndAlso _
            (cell.ValueType Is Type.GetType("System.Double") OrElse _
            cell.ValueType Is Type.GetType("System.Decimal") OrElse _
            cell.ValueType Is Type.GetType("System.Int32") OrElse _
            cell.ValueType Is Type.GetType("System.Int64")) Then
                If Not gasitMax OrElse CType(cell.Value, Decimal) > max Then
                    max = CType(cell.Value, Decimal)
                    gasitMax = True
                End If
            End If
        Next
        Return max.ToString
    End Function

    ''' <summary>
    ''' Works like the maximum: gasitMin lets the first numeric cell set the start. With values 3
    ''' and 7 this returns "3", not the initial 0.
    ''' </summary>
    Public Function calculeazaMinSelectie() As String
        If dgvInvestitiiStructura.SelectedCells.Count = 0 Then Return "0"
        Dim min As Decimal = 0
        Dim gasitMin As Boolean = False
        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            If Not IsDBNull(cell.Value) AndAlso _
            (cell.ValueType Is Type.GetType("System.Double") OrElse _
            cell.ValueType Is Type.GetType("System.Decimal") OrElse _
            cell.ValueType Is Type.GetType("System.Int32") OrElse _
            cell.ValueType Is Type.GetType("System.Int64")) Then
                If Not gasitMin OrElse CType(cell.Value, Decimal) < min Then
                    min = CType(cell.Value, Decimal)
                    gasitMin = True
                End If
            End If
        Next
        Return min.ToString
    End Function

    ''' <summary>
    ''' Averages only the numeric cells. For example, selecting 2, 4 and a text cell gives 6 / 2 =
    ''' 3. The nr = 0 check avoids dividing by zero when nothing numeric is selected.
    ''' </summary>
    Public Function calculeazaMedieSelectie() As String
        If dgvInvestitiiStructura.SelectedCells.Count = 0 Then Return "0"
        Dim med As Decimal = 0
        Dim nr As Int64 = 0

        For Each cell As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            If Not IsDBNull(cell.Value) AndAlso _
            (cell.ValueType Is Type.GetType("System.Double") OrElse _
            cell.ValueType Is Type.GetType("System.Decimal") OrElse _
            cell.ValueType Is Type.GetType("System.Int32") OrElse _
            cell.ValueType Is Type.GetType("System.Int64")) Then
                med += CDec(cell.Value)
                nr += 1
            End If
        Next
        If nr = 0 Then
            Return "0"
        Else
            Return (med / nr).ToString
        End If
    End Function

    ''' <summary>
    ''' Unlike the other statistics, this counts every selected cell, including empty and text
    ''' cells.
    ''' </summary>
    Public Function calculeazaCountSelectie() As String
        Return dgvInvestitiiStructura.SelectedCells.Count.ToString
    End Function

End Class
