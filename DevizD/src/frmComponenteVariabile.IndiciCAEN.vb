' Runs the CAEN index tab of a form: a tree of months drives which index rows the grid shows, and
' users edit, filter, delete or turn those rows into reference prices. Selecting a tree node and
' each filter choice end in setFilterICAEN, which combines the selected month with the three
' filter strings strFiltruDenumire, strFiltruCuvCheie and strFiltruValoare. The grid's context
' menu reads those same strings to decide which cancel items to enable. Cell edits and value
' changes set tpICAEN.Modificat. Reference price generation saves the tab before calling
' IndexareCAEN.GenereazaPreturi, while month deletion marks rows deleted and queues the month's
' date in _listaDatePreturiDeSters.
Option Compare Text

Imports CommonControls.UserPanels
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.PMClase
Imports GarneTo.ConstructPM
Imports GarneTo.DevizGeneral
Imports System.Data.SqlClient
Imports GarneTo.PMClase.DataConstruct.Proiect
Imports GarneTo.PMClase.DataConstruct.Proiect.Situatie
Imports GarneTo.PMClase.DataConstruct.Proiect.Situatie.Capitol
Imports GarneTo.PMClase.DataConstruct.Proiect.Situatie.Capitol.Subcapitol
Imports GarneTo.PMClase.DataConstruct.Export
Imports ICSharpCode.SharpZipLib.Zip

Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the filter string for one column from the criterion chosen in the grid menu, rewrites
    ''' that column's header to describe the filter, colors the header, then reapplies the combined
    ''' filter through setFilterICAEN. Each column keeps its own filter string, so filtering a
    ''' second column narrows the first rather than replacing it. For the two text columns, a
    ''' criterion other than the three text ones throws.
    ''' </summary>
    Private Sub filtreazaIndiciMeniu(ByVal numeColoana As String, ByVal valoare As String, ByVal criteriuFiltrare As TipFiltrare)
        ' Because of Option Compare Text, numeColoana is matched against each column's
        ' DataPropertyName without regard to case.
        Select Case numeColoana
            Case dgcolDenumireCAEN.DataPropertyName
                'filtrare dupa denumire - case sensitive
                Select Case criteriuFiltrare
                    Case TipFiltrare.Incepe
                        ' Single quotes are doubled so the value stays inside the LIKE literal,
                        ' e.g. "O'Neil" gives "Denumire LIKE 'O''Neil%'".
                        strFiltruDenumire = "Denumire LIKE '" & valoare.Replace("'", "''") & "%'"
                        dgcolDenumireCAEN.HeaderCell.Value = "Denumire incepe cu '" & valoare.ToLower & "'"
                    Case TipFiltrare.Contine
                        ' Contine and IncepeContine both delegate to clsCautare.stringLike; they
                        ' differ only in the second boolean argument, True here and False in the
                        ' next case.
                        strFiltruDenumire = clsCautare.stringLike(_denDenumire, valoare, True, True, False)
                        dgcolDenumireCAEN.HeaderCell.Value = "Denumire contine '" & textFormatatHeader(valoare.ToLower) & "'"
                    Case TipFiltrare.IncepeContine
                        strFiltruDenumire = clsCautare.stringLike(_denDenumire, valoare, False, True, False)
                        ' The header splits the value into its first word and the rest. For "beton
                        ' armat turnat": the first word is "beton", and removing "beton " leaves
                        ' "armat turnat", which textFormatatHeader turns into "armat, turnat". For
                        ' a single word the removal finds no trailing space, so the word appears
                        ' in both parts.
                        dgcolDenumireCAEN.HeaderCell.Value = "Denumire incepe cu '" & valoare.Split()(0).ToLower & "' si contine '" & textFormatatHeader(valoare.Replace(valoare.Split()(0) & " ", String.Empty).ToLower) & "'"
                    Case Else
                        Throw New Exception("Coloana Denumire nu poate fi filtrata dupa criteriul " & criteriuFiltrare.ToString)
                End Select
                dgcolDenumireCAEN.HeaderCell.Style.BackColor = CuloareColoanaFiltrata
                setFilterICAEN()
            Case dgcolCuvCheieCAEN.DataPropertyName
                'filtrare dupa cuvantul cheie - case sensitive
                Select Case criteriuFiltrare
                    Case TipFiltrare.Incepe
                        ' Same quoting as the Denumire branch, but the column name is the literal
                        ' CuvantCheie.
                        strFiltruCuvCheie = "CuvantCheie LIKE '" & valoare.Replace("'", "''") & "%'"
                        dgcolCuvCheieCAEN.HeaderCell.Value = "CuvantCheie incepe cu '" & valoare.ToLower & "'"
                    Case TipFiltrare.Contine
                        strFiltruCuvCheie = clsCautare.stringLike("CuvantCheie", valoare, True, True, False)
                        dgcolCuvCheieCAEN.HeaderCell.Value = "CuvantCheie contine '" & textFormatatHeader(valoare.ToLower) & "'"
                    Case TipFiltrare.IncepeContine
                        strFiltruCuvCheie = clsCautare.stringLike("CuvantCheie", valoare, False, True, False)
                        dgcolCuvCheieCAEN.HeaderCell.Value = "CuvantCheie incepe cu '" & valoare.Split()(0).ToLower & "' si contine '" & textFormatatHeader(valoare.Replace(valoare.Split()(0) & " ", String.Empty).ToLower) & "'"
                    Case Else
                        Throw New Exception("Coloana CuvantCheie nu poate fi filtrata dupa criteriul " & criteriuFiltrare.ToString)
                End Select
                dgcolCuvCheieCAEN.HeaderCell.Style.BackColor = CuloareColoanaFiltrata
                setFilterICAEN()
            Case dgcolValoareCAEN.DataPropertyName
                'filtrare dupa valoare
                Select Case criteriuFiltrare
                    Case TipFiltrare.More
                        ' CDec parses the text under the current culture and throws on non-numeric
                        ' input. The decimal goes through utilDB.VirgulaInPunctDec before it is
                        ' concatenated into the filter expression. Any criterion other than the
                        ' five comparisons leaves strFiltruValoare unchanged.
                        strFiltruValoare = "Valoare > " & utilDB.VirgulaInPunctDec(CDec(valoare))
                    Case TipFiltrare.Less
                        strFiltruValoare = "Valoare < " & utilDB.VirgulaInPunctDec(CDec(valoare))
                    Case TipFiltrare.MoreEqual
                        strFiltruValoare = "Valoare >= " & utilDB.VirgulaInPunctDec(CDec(valoare))
                    Case TipFiltrare.LessEqual
                        strFiltruValoare = "Valoare <= " & utilDB.VirgulaInPunctDec(CDec(valoare))
                    Case TipFiltrare.Equal
                        strFiltruValoare = "Valoare = " & utilDB.VirgulaInPunctDec(CDec(valoare))
                End Select
                dgcolValoareCAEN.HeaderCell.Style.BackColor = CuloareColoanaFiltrata
                ' Unlike the text columns, the header shows the raw filter expression itself, e.g.
                ' "Valoare >= 12.5".
                dgcolValoareCAEN.HeaderCell.Value = strFiltruValoare
                setFilterICAEN()
        End Select

    End Sub
    ''' <summary>
    ''' Lowercases the text, turns each space into ", ", then collapses ",," so that input which
    ''' already had a comma stays readable. For example, "a, b" becomes "a,, b" and then "a, b".
    ''' </summary>
    Private Function textFormatatHeader(ByVal text As String) As String
        Return text.ToLower.Replace(" ", ", ").Replace(",,", ",")
    End Function
#Region "Indici CAEN"
    ''' <summary>
    ''' Handles column changes in both the tree table and the grid table, so any edit to either one
    ''' marks the tab as modified.
    ''' </summary>
    Private Sub _dtCAEN_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtTreeCAEN.ColumnChanged, _dtGridCAEN.ColumnChanged
        Me.tpICAEN.Modificat = True
    End Sub
    ''' <summary>
    ''' Reapplying the filter on every tree selection keeps the grid limited to the selected node
    ''' together with the active column filters.
    ''' </summary>
    Private Sub trvData_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvICAEN.AfterSelect
        setFilterICAEN()
    End Sub
    ''' <summary>
    ''' Passes the mouse position and the tree to pozitionareDtp on every mouse press in the tree.
    ''' </summary>
    Private Sub trvData_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvICAEN.MouseDown
        Me.pozitionareDtp(e.X, e.Y, Me.trvICAEN)
    End Sub
    ''' <summary>
    ''' Checks only the Valoare column; the name comparison is case-insensitive under Option Compare
    ''' Text. A correct decimal passes. Non-numeric, negative or zero input shows a warning, and
    ''' empty input is silent; in all of these cases CancelEdit discards the typed text and restores
    ''' the cell's previous value. e.Cancel is not set, so focus can still leave the cell.
    ''' </summary>
    Private Sub dgvIndiciCAEN_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvIndiciCAEN.CellValidating
        Dim colName As String = dgvIndiciCAEN.Columns(e.ColumnIndex).Name
        If colName = Me.dgcolValoareCAEN.Name Then
            Select Case Validare.isDecimal(e.FormattedValue.ToString)
                Case Validare.RaspunsNumeric.Corect
                Case Validare.RaspunsNumeric.NonNumeric
                    MessageBox.Show("Introduceti valori numerice", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.dgvIndiciCAEN.CancelEdit()
                Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.Zero
                    MessageBox.Show("Introduceti valori pozitive", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.dgvIndiciCAEN.CancelEdit()
                Case Validare.RaspunsNumeric.Vid
                    Me.dgvIndiciCAEN.CancelEdit()
            End Select
        End If
    End Sub
    Private Sub dgvIndiciCAEN_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvIndiciCAEN.MouseDown
        ' Right-click handling for the grid is delegated to utilControale.DataGridViewClicDreapta
        ' with the original sender and event args.
        Call utilControale.DataGridViewClicDreapta(sender, e)
    End Sub
    Private Sub dgvIndiciCAEN_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvIndiciCAEN.CellBeginEdit
        Dim cell As DataGridViewCell = Me.dgvIndiciCAEN.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' CStr of Nothing is an empty string, so a cell whose value is Nothing, rather than
        ' DBNull, is normalized to String.Empty before editing starts.
        If Not IsDBNull(cell.Value) AndAlso String.IsNullOrEmpty(CStr(cell.Value)) Then
            cell.Value = String.Empty
        End If
    End Sub
    Private Sub dgvIndiciCAEN_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIndiciCAEN.CellEndEdit
        Dim cell As DataGridViewCell = Me.dgvIndiciCAEN.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If Not IsDBNull(cell.Value) AndAlso String.IsNullOrEmpty(CStr(cell.Value)) Then
        End If
    End Sub
    Private Sub dgvIndiciCAEN_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIndiciCAEN.CellDoubleClick
        ' Acts only when the form was set up with DialogResultOnDoubleClick = Retry and a row is
        ' current. The tab is saved before DialogResult is set, because setting DialogResult on a
        ' modal form closes it.
        If Me.DialogResultOnDoubleClick = DialogResult.Retry Then
            If Not IsNothing(dgvIndiciCAEN.CurrentRow) Then
                Save(Me.tpICAEN)
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub
    Private Sub cmsTreeICAEN_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTreeICAEN.Opening
        ' Only depth-2 nodes enable the price items, and the node text is used as the month label
        ' in the menu captions.
        If Not IsNothing(trvICAEN.SelectedNode) AndAlso trvICAEN.SelectedNode.Level = 2 Then
            tsmiRegenerarePreturiReferintaTree.Text = "Regenerarea preturilor de referinta la luna " & Me.trvICAEN.SelectedNode.Text
            tsmiRegenerarePreturiReferintaTree.Enabled = True
            tsmiCrearePreturiReferintaTree.Text = "Crearea preturilor de referinta la luna " & Me.trvICAEN.SelectedNode.Text
            ' Counts IndexReferinta rows for the selected node's date. Creation stays enabled only
            ' when none exist, while regeneration and overwrite are always enabled at this depth.
            Dim areIndexDate As Boolean = CInt(utilDB.executeScalar("SELECT     COUNT(*) AS numar" & vbCrLf & _
                 "FROM         IndexReferinta" & vbCrLf & _
                 "WHERE     (DataPretReferinta = " & Optim.DataInString(DataSelectataTree(Me.trvICAEN)) & ")", New SqlConnection(utilDB.dataBaseConnectionString))) > 0
            tsmiCrearePreturiReferintaTree.Enabled = Not areIndexDate
            tsmiSuprascrierePreturi.Enabled = True
        Else
            tsmiRegenerarePreturiReferintaTree.Text = "Regenerarea preturilor de referinta"
            tsmiRegenerarePreturiReferintaTree.Enabled = False
            tsmiCrearePreturiReferintaTree.Text = "Crearea preturilor de referinta"
            tsmiCrearePreturiReferintaTree.Enabled = False
            tsmiSuprascrierePreturi.Enabled = False

        End If

        ' The DataConstruct items are shown and enabled only when getID_HASPString returns one of
        ' these two identifiers; for any other value they are hidden and disabled.
        Select Case clsFormatareCelulaGrid.getID_HASPString
            Case "934504003", "2020221449"
                Me.tsmiDCSelectIndiciExport.Enabled = True
                Me.tsmiDCSelectIndiciExport.Visible = True
                Me.tsmiDataConstruct.Enabled = True
                Me.tsmiDataConstruct.Visible = True
                Me.tsmiUpdateCoduriIndici.Enabled = True
                Me.tsmiUpdateCoduriIndici.Visible = True

            Case Else
                Me.tsmiDCSelectIndiciExport.Enabled = False
                Me.tsmiDCSelectIndiciExport.Visible = False
                Me.tsmiDataConstruct.Enabled = False
                Me.tsmiDataConstruct.Visible = False
                Me.tsmiUpdateCoduriIndici.Enabled = False
                Me.tsmiUpdateCoduriIndici.Visible = False
        End Select


    End Sub
    Private Sub AdaugareIndiciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugareIndiciToolStripMenuItem.Click
        ' Adding indices works only on the tpICAEN tab, where it opens PanDateTimePicker1 at the
        ' date of the tree's selected node.
        Select Case Me.TabControl1.SelectedTab.Name
            Case Me.tpICAEN.Name
                Me.PanDateTimePicker1.Arata(DataSelectataTree(Me.trvICAEN), Me.trvICAEN)
            Case Else
                MsgBox("Nu trebuie sa fie functional meniul de adaugare indici")
        End Select
    End Sub
    ''' <summary>
    ''' Shared by the regenerate and create menu items. It collects the codCAEN of every grid row,
    ''' saves the tab, then generates prices for those codes.
    ''' </summary>
    Private Sub tsmiGenerarePreturiReferintaTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRegenerarePreturiReferintaTree.Click, tsmiCrearePreturiReferintaTree.Click
        Dim _listaCAEN As New List(Of Long)
        For Each dgv As DataGridViewRow In Me.dgvIndiciCAEN.Rows
            _listaCAEN.Add(CLng(dgv.Cells(dgcolcodCAEN.Name).Value))
        Next

        Me.Cursor = Cursors.WaitCursor
        ' Saving first means GenereazaPreturi runs only after the tab's pending edits have been
        ' written.
        saveICAEN()

        Dim _creareCateAnCurent As Boolean
        ' The sender decides the last argument to GenereazaPreturi: False for regeneration and
        ' True for creation.
        If sender.Equals(Me.tsmiRegenerarePreturiReferintaTree) Then
            _creareCateAnCurent = False
        ElseIf sender.Equals(Me.tsmiCrearePreturiReferintaTree) Then
            _creareCateAnCurent = True
        Else
            Throw New Exception("Componenta necunoscuta: " & CType(sender, Control).Name)
        End If

        ' The prefix and the date are read from the first grid row only, so all listed rows are
        ' treated as one month; an empty grid makes Rows(0) throw.
        IndexareCAEN.GenereazaPreturi(CLng(Me.dgvIndiciCAEN.Rows(0).Cells(dgcolPrefixDataCAEN.Name).Value), CDate(Me.dgvIndiciCAEN.Rows(0).Cells(dgcolDataCAEN.Name).Value), _listaCAEN, True, _creareCateAnCurent)

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Deleting a month asks twice. The first confirmation removes the month's grid rows and its
    ''' tree row. The second optionally queues the month's date in _listaDatePreturiDeSters, so its
    ''' reference prices can be removed later.
    ''' </summary>
    Private Sub tsmiStergereGrupaCaen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereGrupaCaen.Click
        If Not IsNothing(Me.trvICAEN.SelectedDataSourceNode) Then
            Dim _codNodLuna As Long = Me.trvICAEN.SelectedDataSourceNode.codNod
            ' The month name and the year shown in the prompt are both derived from the node code
            ' through PanDateTimePicker.TreeInfo.
            Dim _numeLuna As String = DataRomaneasca.numeLuna(PanDateTimePicker.TreeInfo.getIndexLuna(_codNodLuna))
            Dim _anGrup As Long = PanDateTimePicker.TreeInfo.getAnReal(_codNodLuna)
            If MessageBox.Show("Sigur stergeti indicii de la luna " & _numeLuna & " " & CStr(_anGrup) & "?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Dim _dr As DataRow
                ' DataTable.Select returns an array, so calling Delete inside the loop does not
                ' disturb the iteration.
                For Each _dr In _dtGridCAEN.Select("codNodLuna = " & CStr(_codNodLuna))
                    _dr.Delete()
                Next
                _dtTreeCAEN.FindBycodNod(_codNodLuna).Delete()

                If MessageBox.Show("Doriti sa stergem si preturile de referinta de la luna " & _numeLuna & " " & CStr(_anGrup) & "?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    _listaDatePreturiDeSters.Add(PanDateTimePicker.TreeInfo.getData(_codNodLuna))
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid menu each time it opens, based on the current cell's column and the
    ''' filters already active.
    ''' </summary>
    Private Sub cmsGridICAEN_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGridICAEN.Opening
        'inainte de "Filtreaza" sau cand randul curent nu e setat filtrele nu sunt active
        Me.tsmiAdaugareValoare.Enabled = (Not IsNothing(dgvIndiciCAEN.CurrentRow))

        If IsNothing(dgvIndiciCAEN.CurrentRow) Then
            tsmiCancelFilterCurrent.Enabled = False
        Else
            ' The current column decides which filter panels appear: Denumire and CuvantCheie get
            ' the three text panels, Valoare gets the five comparison panels, and any other column
            ' hides them all.
            Dim _numeColoana As String = dgvIndiciCAEN.CurrentCell.OwningColumn.Name
            Select Case _numeColoana
                Case dgcolDenumireCAEN.Name
                    ' Cancelling the current column's filter is possible only when that column's
                    ' filter string is non-empty.
                    tsmiCancelFilterCurrent.Enabled = Not String.IsNullOrEmpty(strFiltruDenumire)
                Case dgcolCuvCheieCAEN.Name
                    tsmiCancelFilterCurrent.Enabled = Not String.IsNullOrEmpty(strFiltruCuvCheie)
                Case dgcolValoareCAEN.Name
                    tsmiCancelFilterCurrent.Enabled = Not String.IsNullOrEmpty(strFiltruValoare)
            End Select


            Select Case _numeColoana
                Case dgcolDenumireCAEN.Name, dgcolCuvCheieCAEN.Name
                    Me.ltbIncepeCu.Enabled = True
                    ' The label uses numeCampCaen, the column's DataPropertyName, which is the
                    ' same key filtreazaIndiciMeniu switches on. Each panel is prefilled with the
                    ' current cell's value.
                    Me.ltbIncepeCu.TextLabelPanou = Me.numeCampCaen & " incepe cu "
                    ltbIncepeCu.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbIncepeCu.Visible = True

                    Me.ltbContine.Enabled = True
                    Me.ltbContine.TextLabelPanou = Me.numeCampCaen & " contine "
                    ltbContine.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbContine.Visible = True

                    Me.ltbIncepeContine.Enabled = True
                    Me.ltbIncepeContine.TextLabelPanou = Me.numeCampCaen & " incepe si contine "
                    ltbIncepeContine.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbIncepeContine.Visible = True

                    Me.ltbMore.Enabled = False
                    Me.ltbMore.Visible = False
                    Me.ltbLess.Enabled = False
                    Me.ltbLess.Visible = False
                    Me.ltbMoreEqual.Enabled = False
                    Me.ltbMoreEqual.Visible = False
                    Me.ltbLessEqual.Enabled = False
                    Me.ltbLessEqual.Visible = False
                    Me.ltbEqual.Enabled = False
                    Me.ltbEqual.Visible = False

                Case dgcolValoareCAEN.Name
                    Me.ltbIncepeCu.Enabled = False
                    Me.ltbIncepeCu.Visible = False

                    Me.ltbContine.Enabled = False
                    Me.ltbContine.Visible = False

                    Me.ltbIncepeContine.Enabled = False
                    Me.ltbIncepeContine.Visible = False

                    Me.ltbMore.Enabled = True
                    Me.ltbMore.TextLabelPanou = Me.numeCampCaen & " > "
                    ltbMore.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbMore.Visible = True

                    Me.ltbLess.Enabled = True
                    Me.ltbLess.TextLabelPanou = Me.numeCampCaen & " < "
                    ltbLess.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbLess.Visible = True

                    Me.ltbMoreEqual.Enabled = True
                    Me.ltbMoreEqual.TextLabelPanou = Me.numeCampCaen & " >= "
                    ltbMoreEqual.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbMoreEqual.Visible = True

                    Me.ltbLessEqual.Enabled = True
                    Me.ltbLessEqual.TextLabelPanou = Me.numeCampCaen & " <= "
                    ltbLessEqual.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbLessEqual.Visible = True

                    Me.ltbEqual.Enabled = True
                    Me.ltbEqual.TextLabelPanou = Me.numeCampCaen & " = "
                    ltbEqual.TextBoxPanou.Text = dgvIndiciCAEN.CurrentCell.Value.ToString
                    Me.ltbEqual.Visible = True
                Case Else

                    Me.ltbIncepeCu.Enabled = False
                    Me.ltbIncepeCu.Visible = False

                    Me.ltbContine.Enabled = False
                    Me.ltbContine.Visible = False

                    Me.ltbIncepeContine.Enabled = False
                    Me.ltbIncepeContine.Visible = False

                    Me.ltbMore.Enabled = False
                    Me.ltbMore.Visible = False

                    Me.ltbLess.Enabled = False
                    Me.ltbLess.Visible = False

                    Me.ltbMoreEqual.Enabled = False
                    Me.ltbMoreEqual.Visible = False

                    Me.ltbLessEqual.Enabled = False
                    Me.ltbLessEqual.Visible = False

                    Me.ltbEqual.Enabled = False
                    Me.ltbEqual.Visible = False

            End Select
        End If
        ' The concatenation is non-empty exactly when at least one of the three filters is set.
        Me.tsmiCancelFilterAll.Enabled = Not String.IsNullOrEmpty(strFiltruDenumire & strFiltruCuvCheie & strFiltruValoare)
        ' Uses the same depth-2 rule as the tree menu for the grid's reference price item.
        If Not IsNothing(Me.trvICAEN.SelectedNode) AndAlso Me.trvICAEN.SelectedNode.Level = 2 Then
            Me.tsmiCrearePreturiReferintaGrid.Enabled = True
            Me.tsmiCrearePreturiReferintaGrid.Text = "Regenerarea preturilor de referinta la luna " & Me.trvICAEN.SelectedNode.Text
        Else
            Me.tsmiCrearePreturiReferintaGrid.Enabled = False
            Me.tsmiCrearePreturiReferintaGrid.Text = "Regenerarea preturilor de referinta"
        End If

        ' The paste item uses the same two-identifier gate as the tree menu's DataConstruct items.
        Select Case clsFormatareCelulaGrid.getID_HASPString
            Case "934504003", "2020221449"
                Me.tsmiDCPaste.Enabled = True
                Me.tsmiDCPaste.Visible = True
            Case Else
                Me.tsmiDCPaste.Enabled = False
                Me.tsmiDCPaste.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Returns the current column's DataPropertyName, or an empty string when there is no current
    ''' cell or the column index is negative.
    ''' </summary>
    Private Function numeCampCaen() As String
        If Not IsNothing(dgvIndiciCAEN.CurrentCell) AndAlso dgvIndiciCAEN.CurrentCell.OwningColumn.Index > -1 Then
            Return dgvIndiciCAEN.CurrentCell.OwningColumn.DataPropertyName
        Else
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Keeps reopening the value dialog until the entry is a positive decimal or the user cancels.
    ''' A valid value is written as text to the Valoare cell of every selected row; when no rows are
    ''' selected it goes to the current row only.
    ''' </summary>
    Private Sub tsmiAdaugareValoare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareValoare.Click
        Dim frmEditNod1 As New frmEditNod("Introduceti valoarea", String.Empty, True)
        Do
            Dim result As DialogResult = frmEditNod1.ShowDialog
            If result <> System.Windows.Forms.DialogResult.OK Then
                Exit Do
            End If
            Select Case Validare.isDecimal(frmEditNod1.Denumire)
                Case Validare.RaspunsNumeric.Corect
                    If dgvIndiciCAEN.SelectedRows.Count > 0 Then
                        For Each dgr As DataGridViewRow In dgvIndiciCAEN.SelectedRows
                            dgr.Cells(dgcolValoareCAEN.Name).Value = frmEditNod1.Denumire
                        Next

                    ElseIf Not IsNothing(dgvIndiciCAEN.CurrentRow) Then
                        dgvIndiciCAEN.CurrentRow.Cells(dgcolValoareCAEN.Name).Value = frmEditNod1.Denumire
                    End If
                    Exit Do
                ' Non-numeric, negative and zero entries show a warning and fall through to
                ' another pass of the loop, so the dialog is shown again.
                Case Validare.RaspunsNumeric.NonNumeric
                    MessageBox.Show("Introduceti valori numerice", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.Zero
                    MessageBox.Show("Introduceti valori numerice pozitive", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' An empty entry leaves the loop without writing anything, the same as cancelling
                ' the dialog.
                Case Validare.RaspunsNumeric.Vid
                    Exit Do

            End Select
        Loop

        ' This line runs on every exit from the loop, so the tab is marked modified even when the
        ' dialog was cancelled.
        Me.tpICAEN.Modificat = True
    End Sub
#End Region
End Class
