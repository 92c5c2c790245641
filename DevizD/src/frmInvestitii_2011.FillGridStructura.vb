' Reloads the investments form's structure grid and reports grid from the database, choosing the
' query by the Nivel of the node selected in trvInvestitii. SetareSporuriDeviz writes the given
' spor values to Deviz and Structura, then calls FillGridStructura(True) so the grid shows them.
' FillGridStructura fills _dtGridStructura and rebinds dvwInvStructura to the grid. It then sets
' the row filter, the corrected level and the row colours. Last, it stores the selected node in
' _codStructuraFillRapoarte, which FillGridRapoarte reads to rebuild the reports grid, its filter
' buttons and its header labels. Option Compare Text makes the = comparisons of strings here
' ignore case.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient

Imports GarneTo.ErrorReporting
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.UtilInv_2011
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDateGrid
Imports GarneTo.FormatareControale


Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "new DSDate"


#Region "Seteaza Spor Mat Man Uti"
    ''' <summary>
    ''' Builds one SET clause from the arguments that are not Nothing and applies it to both tables.
    ''' Each value goes through Optim.getDecimalValue and utilDB.VirgulaInPunctDec. Example: only
    ''' sporMan and sporTra given gives a newline, indentation, "SporMan = &lt;value&gt;", then a
    ''' newline and ", SporTra = &lt;value&gt;". ResetareSporInitial does not change the statements
    ''' built.
    ''' </summary>
    Private Sub SetareSporuriDeviz(ByVal ResetareSporInitial As Boolean, ByVal coduriStructuri As String, _
                                   ByVal sporMat As Object, ByVal sporMan As Object, ByVal sporUti As Object, ByVal sporTra As Object)
        Dim strSetDate As String = ""

        If sporMat IsNot Nothing Then
            Dim strVirgula As String = ""
            ' Trim sees only the padding, so the first assignment gets two spaces and every later
            ' one gets ", ". The list then never starts with a comma.
            If strSetDate.Trim.Length > 0 Then
                strVirgula &= ", "
            Else
                strVirgula &= "  "
            End If

            strSetDate &= strVirgula & "SporMat = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(sporMat))
        End If
        If sporMan IsNot Nothing Then
            Dim strVirgula As String = ""
            ' Assignments after SporMat start on a new line of the SQL text; this changes only the
            ' layout of the statement.
            strVirgula &= vbCrLf & "       "
            If strSetDate.Trim.Length > 0 Then
                strVirgula &= ", "
            Else
                strVirgula &= "  "
            End If

            strSetDate &= strVirgula & "SporMan = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(sporMan))
        End If
        If sporUti IsNot Nothing Then
            Dim strVirgula As String = ""
            strVirgula &= vbCrLf & "       "
            If strSetDate.Trim.Length > 0 Then
                strVirgula &= ", "
            Else
                strVirgula &= "  "
            End If

            strSetDate &= strVirgula & "SporUti = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(sporUti))
        End If
        If sporTra IsNot Nothing Then
            Dim strVirgula As String = ""
            strVirgula &= vbCrLf & "       "
            If strSetDate.Trim.Length > 0 Then
                strVirgula &= ", "
            Else
                strVirgula &= "  "
            End If

            strSetDate &= strVirgula & "SporTra = " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(sporTra))
        End If

        ' When all four values are Nothing, no UPDATE runs and the grid is not reloaded.
        If strSetDate.Length > 0 Then

            Dim sql As String
            Dim lstSql As New List(Of String)

            ' The same SET text goes to the Deviz rows from getCoduriDeviz and to the Structura
            ' rows from getCoduriSubStructuri(…, True), as two separate executeNonQuery calls.
            sql = "   UPDATE Deviz   SET " & strSetDate & vbCrLf & "   WHERE codDeviz IN(" & getCoduriDeviz(coduriStructuri) & ")"
            utilDB.executeNonQuery(sql)

            sql = "   UPDATE Structura   SET " & strSetDate & vbCrLf & "   WHERE codStructura IN(" & getCoduriSubStructuri(coduriStructuri, True) & ")"
            utilDB.executeNonQuery(sql)

            ' True forces the investment branch to refetch instead of reusing the rows already in
            ' _dtGridStructura.
            FillGridStructura(True)

        End If

    End Sub
#End Region

    ''' <summary>
    ''' FillFortat matters only for levels handled by the investment branch; the collection branches
    ''' always refetch. Any exception is shown through MessageBoxEroare and not rethrown, so callers
    ''' carry on.
    ''' </summary>
    Private Sub FillGridStructura(ByVal FillFortat As Boolean)
        Try
            ' A cell still in edit is committed while its row is in the view: the branches below
            ' detach the view from its table.
            dgvInvestitiiStructura.EndEdit()

            ' The toolbar toggle mirrors the saved setting, and its two-line caption names the
            ' action the next click would take.
            tsbAfiseazaOfertele.Checked = SetariFormatare.AfiseazaStruturaCompletaInvestitieContractata
            If tsbAfiseazaOfertele.Checked Then
                tsbAfiseazaOfertele.Text = "Ascunde" & vbCrLf & "oferta"
            Else
                tsbAfiseazaOfertele.Text = "Afiseaza" & vbCrLf & "oferta"
            End If

            ' Exactly one of the two panels is collapsed: Panel1 for Nivel 1011, Panel2 for every
            ' other level.
            SplitContainer4.Panel1Collapsed = (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1011)      'breviare
            SplitContainer4.Panel2Collapsed = Not (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1011)      'breviare

            _dtConfigurareSP_DevizeSP.Clear()

            ' Timing starts here; each frmCronometru_timpIntermediar call records a labelled step,
            ' and frmCronometru_stopCronometrare closes the run at the end of the Try.
            frmWinDocBase.frmCronometru_startCronometrare()

            ' The branch order matters: 1501, 1012 and 1007 are all at least 100, so they must be
            ' tested before the final ">= 100" branch, which would otherwise take them.
            If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel < 100 Or trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1501 Then
                ' The view is unbound before the table is cleared and refilled, and it is bound
                ' again only after Fill has finished.
                dvwInvStructura.Table = Nothing
                _dtGridStructura.Clear()
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: clear sursa grid")
                Dim codNodCurent As Long = trvInvestitii.SelectedDataSourceNode.codNod
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtine nod curent")
                Dim sql As String = getSQLSFillInvestitiiGrid_2011_Colectie(codNodCurent, _tipFereastra)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtinere sqls fill grid")
                Dim adp As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: initializare adapter")
                adp.Fill(_dtGridStructura)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid " & _dtGridStructura.Rows.Count)
                dvwInvStructura.Table = _dtGridStructura
                ' Collection results are ordered by Pozitie alone.
                dvwInvStructura.Sort = "Pozitie"
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: Set datasource")
            ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1012 Then
                dvwInvStructura.Table = Nothing
                _dtGridStructura.Clear()
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: clear sursa grid")
                ' For Nivel 1012 the collection query uses the parent node's code, not the
                ' selected node's. A parent that is not a DataSourceTreeNode throws, and the Catch
                ' below reports it.
                Dim codNodCurent As Long = CType(trvInvestitii.SelectedDataSourceNode.Parent, DataSourceTreeNode).codNod
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtine nod curent")
                Dim sql As String = getSQLSFillInvestitiiGrid_2011_Colectie(codNodCurent, _tipFereastra)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtinere sqls fill grid")
                Dim adp As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: initializare adapter")
                adp.Fill(_dtGridStructura)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid " & _dtGridStructura.Rows.Count)
                dvwInvStructura.Table = _dtGridStructura
                dvwInvStructura.Sort = "Pozitie"
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: Set datasource")
            ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1007 Then
                dvwInvStructura.Table = Nothing
                _dtGridStructura.Clear()
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: clear sursa grid")
                Dim codNodCurent As Long = trvInvestitii.SelectedDataSourceNode.codNod
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtine nod curent")
                Dim sql As String = getSQLSFillInvestitiiGrid_2011_Colectie(codNodCurent, _tipFereastra)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtinere sqls fill grid")
                Dim adp As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: initializare adapter")
                adp.Fill(_dtGridStructura)
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid " & _dtGridStructura.Rows.Count)
                dvwInvStructura.Table = _dtGridStructura
                dvwInvStructura.Sort = "Pozitie"
                frmWinDocBase.frmCronometru_timpIntermediar("Grid: Set datasource")
            ElseIf trvInvestitii.SelectedDataSourceNode.DataSource.Nivel >= 100 Then
                ' At these levels the whole investment containing the node is loaded;
                ' getCodInvestitie maps the selected node to that investment's code.
                Dim codNodCurent As Long = getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod)

                frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtine nod curent")

                ' Cache test: without FillFortat, the table is reloaded only when at most one row
                ' has CS_1 equal to the investment. Example: moving between two nodes of an
                ' investment already loaded with 40 rows finds 40 matches and skips the query.
                ' Only the row filter below then changes.
                If FillFortat OrElse _dtGridStructura.Select("CS_1=" & codNodCurent).Length <= 1 Then

                    dvwInvStructura.Table = Nothing
                    _dtGridStructura.Clear()
                    frmWinDocBase.frmCronometru_timpIntermediar("Grid: clear sursa grid structura")
                    Dim sql As String = getSQLSFillInvestitiiGrid_2011_Investitie(codNodCurent, _tipFereastra)
                    frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtinere sqls fill grid structura")
                    Dim adp As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                    frmWinDocBase.frmCronometru_timpIntermediar("Grid: initializare adapter structura")

                    ' Fill runs only for the four restriction values listed; any other result
                    ' leaves _dtGridStructura empty, so the grid shows no rows.
                    Select Case Utilizatori.StructuraBlocata(codNodCurent, False, "")
                        Case Utilizatori.enum_RestrictieStructura.Liber
                            adp.Fill(_dtGridStructura)
                            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid structura " & _dtGridStructura.Rows.Count)
                        Case Utilizatori.enum_RestrictieStructura.BlocatDeMine
                            adp.Fill(_dtGridStructura)
                            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid structura " & _dtGridStructura.Rows.Count)
                        Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin
                            adp.Fill(_dtGridStructura)
                            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid structura " & _dtGridStructura.Rows.Count)
                        Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                            adp.Fill(_dtGridStructura)
                            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid structura " & _dtGridStructura.Rows.Count)
                    End Select

                    dvwInvStructura.Table = _dtGridStructura
                    ' Rows are ordered by Poz_1 through Poz_4 in turn, with Pozitie breaking the
                    ' remaining ties.
                    dvwInvStructura.Sort = "Poz_1, Poz_2, Poz_3, Poz_4, Pozitie"
                    frmWinDocBase.frmCronometru_timpIntermediar("Grid: Set datasource structura")

                End If

                ' This runs even when the cache test skipped the reload. It uses the selected
                ' node's own code, not the investment code.
                If trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 1011 Then   'BREVIARE
                    ItializareSituatiePlata(trvInvestitii.SelectedDataSourceNode.codNod)

                End If

            End If
            ' Set anew: Mono links the grid's columns to the view's fields only as its DataSource is set.
            dgvInvestitiiStructura.DataSource = Nothing
            ' Both the fresh-fill and the cached path end here, so the grid is rebound on every
            ' call.
            dgvInvestitiiStructura.DataSource = dvwInvStructura

            ' Collection levels below 100, 1501 and 1007 show the whole table with no filter;
            ' every other level, 1012 included, is narrowed to the selected node.
            If (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel >= 100) AndAlso (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <> 1501) AndAlso (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel <> 1007) Then

                ' The filter keeps the node's own row plus rows whose CS_ column for the node's
                ' depth holds its code. Example: depth 3 and node 57 give "(codStructura=57 OR
                ' CS_3 = 57)".
                dvwInvStructura.RowFilter = "(codStructura=" & trvInvestitii.SelectedDataSourceNode.codNod & " OR " &
                                           "CS_" & getNodLevelFataDeColectie() & " = " & trvInvestitii.SelectedDataSourceNode.codNod & ")"

                If _tipFereastra = enum_TipFereastraInvestitii.CorelareContract Then
                    ' In the contract-correlation window, at Nivel 100 with the full-structure
                    ' setting off, only rows of Nivel 100 or 1011 stay visible.
                    If (trvInvestitii.SelectedDataSourceNode.DataSource.Nivel = 100) AndAlso Not SetariFormatare.AfiseazaStruturaCompletaInvestitieContractata Then
                        dvwInvStructura.RowFilter &= " AND (Nivel=" & 100 & " OR Nivel=" & 1011 & ")"
                    End If
                End If

                ' This part is always appended: it hides every row whose Nivel lies from 1399 to
                ' 1476 inclusive.
                dvwInvStructura.RowFilter &= " AND (NOT (Nivel>=" & 1399 & " AND Nivel<=" & 1476 & ") OR Nivel=" & 1608 & ")"

            Else
                dvwInvStructura.RowFilter = ""
            End If

            frmWinDocBase.frmCronometru_timpIntermediar("Grid: rowfilter")

            'RESEIT NIVEL CORENTAT
#Region "setare niv corectat"
            Dim nivelCorectata As Long = 0
            Dim bCitescSitProp As Boolean = True                  'VARIABILA INDICA FAPTUL CA TREBUIE SAU NU CITITA SI SITUATIA PROPRIE (E PLASATA IN ACEASTA ZONA DEOARECE TREBUIE APELATA UNE DAR NU STIU UNDE)
            Dim lstControaleSituatiiPlata As New List(Of DataGridViewColumn)
            ' paintRows below receives bCitescSitProp and lstControaleSituatiiPlata as they stand
            ' after this call.
            setNivelCorectatTree(nivelCorectata, bCitescSitProp, lstControaleSituatiiPlata)


            'RESEIT COLORARE ROWS
            Dim rowIndex As Integer

            ' RowCount counts only rows that pass the filter just set, so only visible rows are
            ' painted.
            For rowIndex = 0 To dgvInvestitiiStructura.RowCount - 1
                paintRows(rowIndex, bCitescSitProp, lstControaleSituatiiPlata)
            Next

            If dgvInvestitiiStructura.Rows.Count > 0 Then
                ' The current cell moves back to the first displayed cell, so the selection always
                ' belongs to the newly loaded rows.
                dgvInvestitiiStructura.CurrentCell = dgvInvestitiiStructura.FirstDisplayedCell
            End If
#End Region

            ' This must be set before FillGridRapoarte, which builds all its queries from this
            ' field.
            _codStructuraFillRapoarte = trvInvestitii.SelectedDataSourceNode.codNod
            FillGridRapoarte()


            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Desenare completa")

            frmWinDocBase.frmCronometru_stopCronometrare("Grid: Fill/rowfilter Incheiat " & dgvInvestitiiStructura.RowCount & " linii " & trvInvestitii.SelectedDataSourceNode.Text)

        Catch ex As Exception
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare", "A intervenit o eroare in executia functiei va rugam contactati GarneTo pentru raportare.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' All work depends on tsbtnHideReports being checked; otherwise the reports grid, its buttons
    ''' and labels keep their previous contents.
    ''' </summary>
    Private Sub FillGridRapoarte()
        If tsbtnHideReports.Checked Then
            dvwInvRapoarte.Table = Nothing
            _dtGridRapoarte.Clear()
            frmWinDocBase.frmCronometru_timpIntermediar("Grid: clear sursa grid rapoarte")
            ' nivelSelectat also chooses the header text at the end of the method.
            Dim nivelSelectat As Long = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructuraFillRapoarte))
            Dim sql As String = getSQLSFillInvestitiiGrid_2011_Rapoarte_Structura(_codStructuraFillRapoarte, nivelSelectat)
            frmWinDocBase.frmCronometru_timpIntermediar("Grid: obtinere sqls fill grid rapoarte")
            Dim adp As New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
            frmWinDocBase.frmCronometru_timpIntermediar("Grid: initializare adapter rapoarte")

            ' At levels 100 and above, the rows load only for the four restriction values listed;
            ' BlocatDeAltul and any other result leave the reports table empty. Below 100 the rows
            ' always load.
            If Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructuraFillRapoarte)) >= 100 Then
                Dim _codInvInRap As Long = getCodInvestitie(_codStructuraFillRapoarte)

                Select Case Utilizatori.StructuraBlocata(_codInvInRap, False, "")
                    Case Utilizatori.enum_RestrictieStructura.Liber
                        adp.Fill(_dtGridRapoarte)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeMine
                        adp.Fill(_dtGridRapoarte)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDarAdmin
                        adp.Fill(_dtGridRapoarte)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeGarneTo
                        adp.Fill(_dtGridRapoarte)
                    Case Utilizatori.enum_RestrictieStructura.BlocatDeAltul
                End Select

            Else
                adp.Fill(_dtGridRapoarte)
            End If

            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Fill dtgrid rapoarte " & _dtGridRapoarte.Rows.Count)
            dvwInvRapoarte.Table = _dtGridRapoarte
            dvwInvRapoarte.Sort = "Pozitie"
            ' Set anew, as the structure grid is.
            dgvInvestitiiRapoarte.DataSource = Nothing
            ' The reports grid is bound anew each time, in the same way as the structure grid.
            dgvInvestitiiRapoarte.DataSource = dvwInvRapoarte

            ' The filter toolbar is rebuilt on every call: TipRaport buttons first, then a
            ' separator, then TipCumulat buttons.
            _listaButoaneDejaAdaugateTipRaport.Clear()
            tsFiltruRapoarte.Items.Clear()

            Dim valTipRaportSelectat As String = clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "TipRaportSelectat").ToString

            Dim tsbTipRaportSelectat As ToolStripButton = Nothing

            ' One button is made per distinct TipRaport, in OrdineButonTipRaport order. Whether a
            ' value is distinct is judged on its trimmed text, while the button text and Tag keep
            ' the untrimmed value. The Tag holds filter text that keeps rows of that type plus
            ' rows with an empty TipRaport.
            For Each dr As RapoarteSourceRow In _dtGridRapoarte.Select("TipRaport<>''", "OrdineButonTipRaport")
                If Not _listaButoaneDejaAdaugateTipRaport.Contains(dr.TipRaport.Trim) Then
                    Dim tsb As New ToolStripButton(dr.TipRaport)
                    tsb.Tag = "TipRaport='' OR TipRaport='" & dr.TipRaport & "'"
                    tsFiltruRapoarte.Items.Add(tsb)

                    ' The first button is the default choice, and a button whose text matches the
                    ' saved registry value replaces it. Example: with types A, B, C and saved "b",
                    ' B ends up checked.
                    If _listaButoaneDejaAdaugateTipRaport.Count = 0 Then
                        tsbTipRaportSelectat = tsb
                    End If

                    If tsb.Text = valTipRaportSelectat Then
                        tsbTipRaportSelectat = tsb
                    End If
                    _listaButoaneDejaAdaugateTipRaport.Add(dr.TipRaport.Trim)
                End If
            Next

            If tsbTipRaportSelectat IsNot Nothing Then
                tsbTipRaportSelectat.Checked = True
            End If

            ' The separator is added only when at least one TipRaport button exists.
            If tsFiltruRapoarte.Items.Count > 0 Then
                Dim tsbnew As New ToolStripSeparator
                tsFiltruRapoarte.Items.Add(tsbnew)
            End If

            _listaButoaneDejaAdaugateTipCumulat.Clear()
            Dim valTipCumulatSelectat As String = clsFormatareCheckBox.regKey_DevizD_Value(clsProiecte.getCaleRegSetari(_tipFereastra), "TipCumulatSelectat").ToString

            Dim tsbTipCumulatSelectat As ToolStripButton = Nothing

            ' TipCumulat buttons follow the same rules, including the default choice and the
            ' registry match, and are also ordered by OrdineButonTipRaport.
            For Each dr As RapoarteSourceRow In _dtGridRapoarte.Select("TipCumulat<>''", "OrdineButonTipRaport")
                If Not _listaButoaneDejaAdaugateTipCumulat.Contains(dr.TipCumulat.Trim) Then
                    Dim tsb As New ToolStripButton(dr.TipCumulat)
                    tsb.Tag = "TipCumulat='' OR TipCumulat='" & dr.TipCumulat & "'"
                    tsFiltruRapoarte.Items.Add(tsb)

                    If _listaButoaneDejaAdaugateTipCumulat.Count = 0 Then
                        tsbTipCumulatSelectat = tsb
                    End If

                    If tsb.Text = valTipCumulatSelectat Then
                        tsbTipCumulatSelectat = tsb
                    End If
                    _listaButoaneDejaAdaugateTipCumulat.Add(dr.TipCumulat.Trim)
                End If
            Next

            If tsbTipCumulatSelectat IsNot Nothing Then
                tsbTipCumulatSelectat.Checked = True
            End If

            ' An empty toolbar is hidden and the report filter cleared; otherwise
            ' setRowFilterRapoarte applies the checked buttons.
            If tsFiltruRapoarte.Items.Count > 0 Then
                tsFiltruRapoarte.Visible = True
                setRowFilterRapoarte()
            Else
                tsFiltruRapoarte.Visible = False
                dvwInvRapoarte.RowFilter = ""
            End If
            frmWinDocBase.frmCronometru_timpIntermediar("Grid: Set datasource rapoarte")

            'AfisareAntet
            Select Case nivelSelectat
                ' At Nivel 0 both header labels are blank, and the two lines after the Select hide
                ' them.
                Case 0
                    Me.lblRapoarteSus.Text = ""
                    Me.lblRapoarteJos.Text = ""
                Case 1002, 1009       'breviare Proprie
                    ' For 1002 and 1009, the top label names the structure linked to this one
                    ' through Link_SituatiiPlata_Decont, and the bottom label names the selected
                    ' structure's parent.
                    Dim codStructuraInSP As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codStructuraSituatiePlata FROM Link_SituatiiPlata_Decont WHERE codStructuraDecont=" & _codStructuraFillRapoarte))
                    Me.lblRapoarteSus.Text = "Rapoarte: " & Convert.ToString(utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & codStructuraInSP))
                    Me.lblRapoarteJos.Text = "       >>> " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=(SELECT codParinte FROM Structura WHERE codStructura=(" & _codStructuraFillRapoarte & "))").ToString
                Case Else
                    Me.lblRapoarteSus.Text = "Rapoarte: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraFillRapoarte).ToString
                    Me.lblRapoarteJos.Text = ""
            End Select
            ' Each label is shown only when it has visible text.
            Me.lblRapoarteSus.Visible = Me.lblRapoarteSus.Text.Trim.Length > 0
            Me.lblRapoarteJos.Visible = Me.lblRapoarteJos.Text.Trim.Length > 0
            paintRowsRapoarte()
        End If
    End Sub

    ''' <summary>
    ''' Applies the per-row font colour to every row currently in the reports grid.
    ''' </summary>
    Private Sub paintRowsRapoarte()
        Dim rowIndex As Integer
        For rowIndex = 0 To dgvInvestitiiRapoarte.RowCount - 1
            paintRowsRapoarte(rowIndex)
        Next
    End Sub
    ''' <summary>
    ''' A null CuloareFont leaves the row's colour as it is, and an empty one gives Black; any other
    ''' text is passed to Color.FromName as a colour name.
    ''' </summary>
    Private Sub paintRowsRapoarte(ByVal rowIndex As Integer)
        Dim dgvRow As DataGridViewRow = dgvInvestitiiRapoarte.Rows(rowIndex)
        Dim dr As RapoarteSourceRow = CType(CType(dgvRow.DataBoundItem, DataRowView).Row, RapoarteSourceRow)
        If Not dr.IsCuloareFontNull Then
            dgvRow.DefaultCellStyle.ForeColor = Color.FromName(IIf(dr.CuloareFont = "", "Black", dr.CuloareFont).ToString)
        End If
    End Sub

#End Region


End Class
