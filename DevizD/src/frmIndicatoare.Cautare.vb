' Adds search, tree navigation, text replacement and refresh to the indicator form. Each tree node
' code is a database key plus a level base (IndexCol, IndexInd, IndexCap, IndexVar, IndexNorme).
' indexBazaNod returns that base and codNodReal returns the key, and the SQL built here adds the
' same bases so that database rows line up with tree codes. A search runs through the ColapPanel1
' panel and the clsCautare object held in _obCautare, and that object's events move trvIndicatoare
' and the dgvExplorer grid to a hit. Grid edits are written back into the tree source rows, and a
' refresh rebuilds the tree and list, then restores the selected path, expansion and grid row.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Design

Imports GarneTo.Utilitare
Imports GarneTo.PanelControale
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

#Region "Structuri"

#Region "Explorer"

    ''' <summary>
    ''' Runs a search from the node codNod, but only while the panel is open and holds a non-empty
    ''' search text; otherwise nothing happens. Only a root (base 0), collection, indicator or
    ''' chapter start is searched, because deeper levels have nothing below them to look in.
    ''' </summary>
    Private Sub cauta(ByVal codNod As Long)
        Dim indexNod As Long
        If Not ColapPanel1.Collapsed AndAlso ColapPanel1.Denumire.Length > 0 Then

            Me.Cursor = Cursors.WaitCursor

            ' Gives the list table a name when it has none, so the DataView and the copy made from
            ' it by ToTable have a table name.
            If _dtList.TableName.Length = 0 Then _dtList.TableName = "Default"
            indexNod = indexBazaNod(codNod)
            Select Case indexNod
                Case 0, enum_IndexStructura.IndexInd, enum_IndexStructura.IndexCap, enum_IndexStructura.IndexCol
                    Dim dvCautari As New DataView(_dtList)
                    Dim filtru As String = ""
                    ' The lower bound on codNod moves with the start level. From a root or
                    ' collection, codes above IndexInd are kept; from an indicator, codes above
                    ' IndexCap; from a chapter, codes above IndexVar.
                    Select Case indexNod
                        Case 0, enum_IndexStructura.IndexCol
                            filtru = _dtList.codNodColumn.ColumnName & " > " & enum_IndexStructura.IndexInd
                        Case enum_IndexStructura.IndexInd
                            filtru = _dtList.codNodColumn.ColumnName & " > " & enum_IndexStructura.IndexCap
                        Case enum_IndexStructura.IndexCap
                            filtru = _dtList.codNodColumn.ColumnName & " > " & enum_IndexStructura.IndexVar
                    End Select
                    ' getCoduriParintiSubStructuri returns a comma-separated list of parent codes
                    ' under codNod that can go straight into an IN clause.
                    Dim coduriParinti As String = _dtList.getCoduriParintiSubStructuri(codNod, True)
                    If coduriParinti.Length = 0 Then
                        ' With no parent codes, the filter asks for codParinte to be -1 and 0 at
                        ' once. No row can match, so the view comes out empty instead of failing
                        ' on an empty IN list.
                        filtru &= " AND " & _dtList.codParinteColumn.ColumnName & " =-1 AND " & _dtList.codParinteColumn.ColumnName & " =0"
                    Else
                        filtru &= " AND " & _dtList.codParinteColumn.ColumnName & " IN (" & _dtList.getCoduriParintiSubStructuri(codNod, True) & ")"
                    End If

                    dvCautari.RowFilter = filtru

                    ' In this copy, Denumire is overwritten with the ToolTip text, and a leading
                    ' Tabela column gets the table name found from each row's code level.
                    Dim dtExplor As DataTable = dvCautari.ToTable
                    dtExplor.Columns.Add("Tabela")
                    dtExplor.Columns("Tabela").SetOrdinal(0)
                    For Each drCautare As DataRow In dtExplor.Rows
                        drCautare(_dtList.DenumireColumn.ColumnName) = drCautare(_dtList.ToolTipColumn.ColumnName)
                        drCautare("Tabela") = getNumeTabela(indexBazaNod(CLng(drCautare(_dtList.codNodColumn.ColumnName))), True)
                    Next

                    ' The search object is made once and then reset with NewFals for each later
                    ' search, so handlers bound to its events stay attached. It keeps codNodStart
                    ' for repeat searches.
                    If IsNothing(_obCautare) Then
                        _obCautare = New clsCautare(codNod, ColapPanel1)
                    Else
                        _obCautare.NewFals(codNod, ColapPanel1)
                    End If

                    _obCautare.mainCaut(False)
                Case Else

            End Select

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the list of tables the panel may search, based on the level of the current node, and
    ''' hands it to ColapPanel1. A root or collection offers all four kinds, an indicator offers
    ''' chapters and both norm kinds, and a chapter offers only the norm kinds. Any other level
    ''' gives an empty list.
    ''' </summary>
    Private Sub getTabele()
        Dim _dtTab As New dsCautare.TableInfoDataTable

        Select Case indexBazaNod
            Case 0, enum_IndexStructura.IndexCol
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.Indicatoare)
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.Capitole)
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.Norme)
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.NormeCompuse)
            Case enum_IndexStructura.IndexInd
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.Capitole)
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.Norme)
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.NormeCompuse)
            Case enum_IndexStructura.IndexCap
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.Norme)
                adaugaTableInfoRow(_dtTab, enum_TipResursaSelectat.NormeCompuse)
        End Select
        ColapPanel1.setTabele(_dtTab)
    End Sub

    ''' <summary>
    ''' Adds one TableInfo row: display name, id column, parent column, an empty field, symbol and
    ''' name columns, and the SELECT that fills them. Each SELECT adds the level base to the key and
    ''' the parent's base to the parent key. For example, chapter 12 of indicator 3 comes out as
    ''' codNod 12 + IndexCap and codParinte 3 + IndexInd, matching the tree's codes.
    ''' </summary>
    Private Sub adaugaTableInfoRow(ByRef dtTab As dsCautare.TableInfoDataTable, ByVal tip As enum_TipResursaSelectat)
        Select Case tip
            Case enum_TipResursaSelectat.Indicatoare
                dtTab.AddTableInfoRow("Indicatoare", "codNod", "codParinte", "", "Simbol", "Denumire", _
                                       "SELECT 'Indicatoare' AS Tabela, " & vbCrLf & _
                                       "codIndicator + " & enum_IndexStructura.IndexInd & " AS codNod, " & vbCrLf & _
                                               "codColectie + " & enum_IndexStructura.IndexCol & " AS codParinte, Simbol, Denumire " & vbCrLf & _
                                       "FROM Indicatoare")
            Case enum_TipResursaSelectat.Capitole
                dtTab.AddTableInfoRow("Capitole", "codNod", "codParinte", "", "Simbol", "Denumire", _
                                       "SELECT 'Capitole' AS Tabela, " & vbCrLf & _
                                       "codCapitol + " & enum_IndexStructura.IndexCap & " AS codNod, " & vbCrLf & _
                                               "codIndicator + " & enum_IndexStructura.IndexInd & " AS codParinte, Simbol, Denumire " & vbCrLf & _
                                       "FROM Capitole")
            Case enum_TipResursaSelectat.Norme
                ' Norms are variants. Their parent chapter comes through the join to Articole, so
                ' a variant's codParinte is the chapter of its article with the chapter base
                ' added.
                dtTab.AddTableInfoRow("Norme", "codNod", "codParinte", "", "Simbol", "Denumire", _
                                       "SELECT 'Norme' AS Tabela, " & vbCrLf & _
                                       "codVarianta + " & enum_IndexStructura.IndexVar & " AS codNod, " & vbCrLf & _
                                               "codCapitol + " & enum_IndexStructura.IndexCap & " AS codParinte, Variante.Simbol, Variante.Denumire " & vbCrLf & _
                                       "FROM Variante INNER JOIN Articole ON Variante.codArticol = Articole.codArticol")
            Case enum_TipResursaSelectat.NormeCompuse
                ' Compound norms use the IndexNorme base for their own code and, like variants,
                ' take their chapter parent from Articole.
                dtTab.AddTableInfoRow("Norma compusa", "codNod", "codParinte", "", "Simbol", "Denumire", _
                                       "SELECT 'Norma compusa' AS Tabela, " & vbCrLf & _
                                       "codNormaCompusa + " & enum_IndexStructura.IndexNorme & " AS codNod, " & vbCrLf & _
                                               "codCapitol + " & enum_IndexStructura.IndexCap & " AS codParinte, NormaCompusa.Simbol, NormaCompusa.Denumire " & vbCrLf & _
                                       "FROM NormaCompusa INNER JOIN Articole ON NormaCompusa.codArticol = Articole.codArticol")
        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Called after every tree move by mouse or arrow key, so the searchable table list always
    ''' matches the node the user is on.
    ''' </summary>
    Private Sub schimbaNod()
        getTabele()

        If IsNothing(ColapPanel1.dgvRezultate.DataSource) Then
        End If
    End Sub

    'determina schimbarea nodului sistem
    Private Sub trvIndicatoare_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvIndicatoare.MouseUp
        schimbaNod()
    End Sub

    'determina schimbarea nodului sistem
    Private Sub trvIndicatoare_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trvIndicatoare.KeyUp
        ' Only arrow keys move the selection, so other keys such as typing do not rebuild the
        ' table list.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Up, Windows.Forms.Keys.Down, Windows.Forms.Keys.Left, Windows.Forms.Keys.Right
                schimbaNod()
        End Select
    End Sub


    ''' <summary>
    ''' Opens the search keys page of frmComponenteAnexe as a modal dialog; the Using block disposes
    ''' the form when it closes.
    ''' </summary>
    Private Sub ColapPanel1_DeschidereCheiCautareSolicitat() Handles ColapPanel1.DeschidereCheiCautareSolicitat
        Using frmAfisareProprietati As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.CheiCautare, False)
            frmAfisareProprietati.ShowDialog()
        End Using
    End Sub

    Private Sub ColapPanel1_RezultatKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ColapPanel1.RezultatKey
        cauta(trvIndicatoare.GetCodNod)
    End Sub

    ''' <summary>
    ''' A repeat request reuses the start node of the previous search, so the results stay within
    ''' the same subtree even if the tree has moved since then. Before any search has run, the
    ''' current tree node is used.
    ''' </summary>
    Private Sub ColapPanel1_RezultatSys(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColapPanel1.RezultatSys
        If Not IsNothing(_obCautare) Then
            cauta(_obCautare.codNodStart)
        Else
            cauta(trvIndicatoare.GetCodNod)
        End If
    End Sub

    ''' <summary>
    ''' The panel and its splitter are shown and hidden together, so no empty splitter is left when
    ''' the panel collapses.
    ''' </summary>
    Private Sub ColapPanel1_CollapsedChanged() Handles ColapPanel1.CollapsedChanged
        Me.ColapPanel1.Visible = Not Me.ColapPanel1.Collapsed
        Me.Splitter1.Visible = Not Me.ColapPanel1.Collapsed
    End Sub

    Private Sub _obCautare_CautaGrid(ByVal numeCampId As String, ByVal cod As Long) Handles _obCautare.CautaGrid
        utilControale.selectLinieInGrid(dgvExplorer, numeCampId, cod, True)
    End Sub

    ''' <summary>
    ''' Moves the tree to the hit's node first and then selects the grid row whose numeCampId column
    ''' equals cod. The row lookup therefore happens after the tree has moved.
    ''' </summary>
    Private Sub _obCautare_CautaGridTree(ByVal numeCampId As String, ByVal cod As Long, ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long) Handles _obCautare.CautaGridTree
        Me.selectareInTree(codNodTreeReal)
        utilControale.selectLinieInGrid(dgvExplorer, numeCampId, cod, True)
    End Sub

    Private Sub _obCautare_CautaTree(ByVal codNodTreeReal As Long, ByVal codNodParinteReal As Long) Handles _obCautare.CautaTree
        Me.selectareInTree(codNodTreeReal)
    End Sub

    ''' <summary>
    ''' Selects a node in trvIndicatoare by first selecting each of its ancestors from the top down.
    ''' The ancestors are read from the database, given their level bases and queued in order:
    ''' indicator, chapter, then the node itself. For example, variant 7 with codCapitol 5 and
    ''' codIndicator 3 queues 3 + IndexInd, 5 + IndexCap, then the variant's code. Articles are not
    ''' queued, and a query that returns no row leaves only the node itself. An unknown level
    ''' throws.
    ''' </summary>
    Private Sub selectareInTree(ByVal codNodTree As Long)
        Dim codReal As Long
        Dim dt As DataTable
        Dim coduri As New Generic.Queue(Of Long)
        Dim index As Long = indexBazaNod(codNodTree)
        codReal = codNodReal(codNodTree)
        Dim sqlText As String = String.Empty

        Select Case index
            Case enum_IndexStructura.IndexNorme
                ' codReal is a Long, so joining it into the SQL text can only insert digits.
                sqlText = "SELECT     NormaCompusa.codArticol, Articole.codCapitol, Capitole.codIndicator" & vbCrLf & _
                          "FROM         NormaCompusa INNER JOIN" & vbCrLf & _
                          "                      Articole ON NormaCompusa.codArticol = Articole.codArticol INNER JOIN" & vbCrLf & _
                          "                      Capitole ON Articole.codCapitol = Capitole.codCapitol" & vbCrLf & _
                          "WHERE     (NormaCompusa.codNormaCompusa = " & codReal & ")"
                dt = fillDt(sqlText)
                For Each dr As DataRow In dt.Select()
                    coduri.Enqueue(CLng(dr("codIndicator")) + enum_IndexStructura.IndexInd)
                    coduri.Enqueue(CLng(dr("codCapitol")) + enum_IndexStructura.IndexCap)
                Next
            Case enum_IndexStructura.IndexVar
                sqlText = "SELECT     Articole.codCapitol, Capitole.codIndicator, Variante.codArticol" & vbCrLf & _
                          "FROM         Articole INNER JOIN" & vbCrLf & _
                          "                      Capitole ON Articole.codCapitol = Capitole.codCapitol INNER JOIN" & vbCrLf & _
                          "                      Variante ON Articole.codArticol = Variante.codArticol" & vbCrLf & _
                          "WHERE     (Variante.codVarianta = " & codReal & ")"
                dt = fillDt(sqlText)
                For Each dr As DataRow In dt.Select()
                    coduri.Enqueue(CLng(dr("codIndicator")) + enum_IndexStructura.IndexInd)
                    coduri.Enqueue(CLng(dr("codCapitol")) + enum_IndexStructura.IndexCap)
                Next
            Case enum_IndexStructura.IndexCap
                sqlText = "SELECT     codIndicator" & vbCrLf & _
                          "FROM         Capitole" & vbCrLf & _
                          "WHERE     (codCapitol = " & codReal & ")"
                dt = fillDt(sqlText)
                For Each dr As DataRow In dt.Select()
                    coduri.Enqueue(CLng(dr("codIndicator")) + enum_IndexStructura.IndexInd)
                Next
            ' Indicators and collections get no ancestor query; only the node itself is selected.
            Case enum_IndexStructura.IndexInd, enum_IndexStructura.IndexCol
            Case Else
                Throw New Exception("Index necunoscut: " & index)
        End Select

        coduri.Enqueue(codNodTree)
        While coduri.Count > 0
            trvIndicatoare.selectNod(coduri.Dequeue(), False)
        End While
    End Sub

    ''' <summary>
    ''' Runs one SELECT into a new DataTable on a fresh adapter. Fill opens and closes the
    ''' connection by itself when the connection is not already open.
    ''' </summary>
    Private Function fillDt(ByVal sqls As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
        da.Fill(dt)
        da.Dispose()
        Return dt
    End Function

#End Region


#Region "cmn"

    ''' <summary>
    ''' setMeniuriActive runs first to refresh the Enabled state of the context menu items. The
    ''' toolbar then runs the matching menu handler only when that item is enabled, so toolbar and
    ''' menu follow the same rules. The copy, paste and delete buttons below work the same way.
    ''' </summary>
    Private Sub tsbtnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCut.Click
        setMeniuriActive()

        If Me.cmnCut.Enabled Then
            Me.cmnCut_Click(sender, New EventArgs)
        End If

    End Sub

    Private Sub tsbtnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCopy.Click
        setMeniuriActive()

        If Me.cmnCopy.Enabled Then
            Me.cmnCopy_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub tsbtnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPaste.Click
        setMeniuriActive()

        If Me.cmnPaste.Enabled Then
            Me.cmnPaste_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub tsbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDelete.Click
        setMeniuriActive()

        If Me.cmnStergere.Enabled Then
            Me.cmnStergere_Click(sender, New EventArgs)
        End If
    End Sub

    Private Sub tsbtnExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExpand.Click
        ' Expands the selected node and all its children, but only for nodes below level 1.
        If Not IsNothing(trvIndicatoare.SelectedNode) AndAlso trvIndicatoare.SelectedNode.Level > 1 Then ExpandareNodInclusivCopii(trvIndicatoare.SelectedNode, 0)
    End Sub

    Private Sub tsbtnCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCollapse.Click
        If Not IsNothing(trvIndicatoare.SelectedNode) Then RestrangereNoduri()
    End Sub

    Private Sub tsbtnFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnFind.Click
        controlCautare_Click(sender, e)
    End Sub

    Private Sub tsbtnCancelFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnCancelFind.Click
        tsmiAnulareCautare_Click(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' Fills the replace dialog with the current cell's text. If the current cell is in the image
    ''' column, the row's name is used instead, and with no current cell the field starts empty. On
    ''' OK the replacement is applied to every selected cell.
    ''' </summary>
    Private Sub tsmiInlocuire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiInlocuire.Click
        Dim strOldValue As String
        If IsNothing(dgvExplorer.CurrentCell) Then
            strOldValue = String.Empty
        Else
            If dgvExplorer.CurrentCell.ColumnIndex = dgcolImagine.Index Then
                strOldValue = dgvExplorer.CurrentRow.Cells(dgcolDenumire.Index).Value.ToString
            Else
                strOldValue = dgvExplorer.CurrentCell.Value.ToString
            End If
        End If
        Dim frmIstr As New frmInlocuireString(strOldValue)
        If frmIstr.ShowDialog = Windows.Forms.DialogResult.OK Then
            inlocuieste(frmIstr.TextDeInlocuit, frmIstr.TextNou)
        End If

    End Sub

    ''' <summary>
    ''' Applies the replacement to each selected cell and counts the cells that celulaUpdatabila
    ''' rejected. A single message reports the total at the end instead of one message per cell.
    ''' </summary>
    Private Sub inlocuieste(ByVal textVechi As String, ByVal textNou As String)
        Dim countErr As Integer = 0
        For Each dgcell As DataGridViewCell In Me.dgvExplorer.SelectedCells
            InlocuiesteInCelula(dgcell, textVechi, textNou, countErr)
        Next
        If countErr > 0 Then
            MessageBox.Show("Un numar de " & countErr & " inregistrari nu au fost modificate deoarece ar fi dus la valori duplicate", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Replaces text in one grid cell and mirrors the change into the matching TreeViewSourceRow.
    ''' Read-only cells are skipped silently. Visible cells that fail celulaUpdatabila add one to
    ''' countErr. Hidden cells are neither changed nor counted.
    ''' </summary>
    Private Sub InlocuiesteInCelula(ByVal dgcell As DataGridViewCell, ByVal textVechi As String, ByVal textNou As String, ByRef countErr As Integer)
        Dim valNoua As String
        Dim trvRow As DSDate.TreeViewSourceRow

        If dgcell.ReadOnly Then Return

        ' An old text that contains "*", or an empty old text, means the whole value is replaced.
        ' Otherwise String.Replace swaps each exact, case-sensitive occurrence inside the current
        ' value.
        If textVechi.Contains("*") OrElse String.IsNullOrEmpty(textVechi) Then 'inlocuieste tot
            valNoua = textNou
        Else
            valNoua = dgcell.Value.ToString.Replace(textVechi, textNou)
        End If

        If dgcell.Visible Then
            If celulaUpdatabila(dgcell.RowIndex, dgcell.ColumnIndex, valNoua) Then
                dgcell.Value = valNoua

                ' The tree row is found through the code in the row's dgcolCod cell. Rows not in
                ' _dtTree only get the grid change.
                trvRow = _dtTree.FindBycodNod(CLng(dgcell.OwningRow.Cells(dgcolCod.Name).Value))
                If Not IsNothing(trvRow) Then
                    Select Case dgcell.ColumnIndex
                        ' The tree row's Denumire holds a prefix followed by the name, and ToolTip
                        ' holds the name alone. The old ToolTip is cut out and the new name
                        ' appended, so "A1 Zidarie" with ToolTip "Zidarie" and new name "Beton"
                        ' becomes "A1 Beton". With no ToolTip, the new name is appended to the
                        ' whole Denumire.
                        Case dgcolDenumire.Index
                            Dim denNoua As String = trvRow.Denumire & valNoua
                            If Not String.IsNullOrEmpty(trvRow.ToolTip) Then denNoua = trvRow.Denumire.Replace(trvRow.ToolTip, "") & valNoua
                            ' Under Option Compare Text these <> checks ignore case, so a value
                            ' that differs only in letter case is not written.
                            If trvRow.Denumire <> denNoua Then trvRow.Denumire = denNoua
                            If trvRow.ToolTip <> valNoua Then trvRow.ToolTip = valNoua
                        ' The old symbol is removed from Denumire and the new one is put in front.
                        ' For example, Simbol "A1" with Denumire "A1 Beton" and new symbol "B2"
                        ' gives "B2 Beton". With no old symbol, the new one is just prefixed.
                        Case dgcolSimbol.Index
                            Dim denNoua As String

                            If String.IsNullOrEmpty(trvRow.Simbol) Then
                                denNoua = valNoua & trvRow.Denumire
                            Else
                                denNoua = valNoua & trvRow.Denumire.Replace(trvRow.Simbol, String.Empty)
                            End If

                            If trvRow.Simbol <> valNoua Then trvRow.Simbol = valNoua
                            If trvRow.Denumire <> denNoua Then trvRow.Denumire = denNoua
                    End Select
                End If
            Else
                countErr += 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks only the NumarPuncte column. Negative, zero and positive numbers pass. For a
    ''' non-number, Retry keeps the editor open with e.Cancel, and Cancel throws the edit away. A
    ''' NULL result from isDecimal also throws the edit away.
    ''' </summary>
    Private Sub dgvExplorer_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvExplorer.CellValidating
        Select Case e.ColumnIndex
            Case dgvExplorer.Columns.IndexOf(dgcolNumarPuncte)
                Dim isNumeric As Validare.RaspunsNumeric
                isNumeric = Validare.isDecimal(e.FormattedValue.ToString)
                Select Case isNumeric
                    Case Validare.RaspunsNumeric.NEGATIVE, Validare.RaspunsNumeric.POSITIV, Validare.RaspunsNumeric.ZERO
                    Case Validare.RaspunsNumeric.NENUMERIC
                        Dim drRaspuns As DialogResult
                        drRaspuns = MessageBox.Show("Introduceti valori numerice", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
                        Select Case drRaspuns
                            Case Windows.Forms.DialogResult.Retry
                                e.Cancel = True
                            Case Windows.Forms.DialogResult.Cancel
                                Me.dgvExplorer.CancelEdit()
                        End Select
                    Case Validare.RaspunsNumeric.NULL
                        Me.dgvExplorer.CancelEdit()
                End Select
        End Select
    End Sub

    Private Sub dgvExplorer_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvExplorer.CellEndEdit
        ' Applies only when a tree node deeper than the top level is selected and the edited
        ' column is symbol, name, unit or points.
        If Not IsNothing(trvIndicatoare.SelectedNode) AndAlso trvIndicatoare.SelectedNode.Level > 0 Then
            Select Case e.ColumnIndex
                Case dgvExplorer.Columns.IndexOf(dgcolSimbol), dgvExplorer.Columns.IndexOf(dgcolDenumire), _
                     dgvExplorer.Columns.IndexOf(dgcolUM), dgvExplorer.Columns.IndexOf(dgcolNumarPuncte)
                    Dim trvRow As DSDate.TreeViewSourceRow = Nothing
                    Try
                        ' The row behind the grid line is cast to a TreeViewSourceRow. An
                        ' IndexOutOfRangeException from reading it is treated the same as having
                        ' no bound row, and nothing is done.
                        If Not IsNothing(dgvExplorer.Rows(e.RowIndex).DataBoundItem) Then trvRow = CType(CType(dgvExplorer.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, DSDate.TreeViewSourceRow)
                    Catch ex As IndexOutOfRangeException
                        trvRow = Nothing
                    End Try
                    If Not IsNothing(trvRow) Then
                        Dim colDataPrpName As String = dgvExplorer.Columns(e.ColumnIndex).DataPropertyName
                        ' Structura.getSimbolDenumire looks in _dtList using the row's symbol,
                        ' tooltip, parent and code, and returns the values to apply in strucInfo.
                        Dim strucInfo As Structura.StructuraInfo = Structura.getSimbolDenumire(_dtList, _dtList.SimbolColumn.ColumnName, trvRow.Simbol, _
                                                                       _dtList.ToolTipColumn.ColumnName, trvRow.ToolTip, _
                                                                       _dtList.codParinteColumn.ColumnName, _
                                                                       trvRow.codParinte, _
                                                                       _dtList.codNodColumn.ColumnName, CStr(trvRow.codNod))
                        ' The branch is chosen by the column's DataPropertyName matched against
                        ' the list table's column names. A literal 0 goes to the ByRef counter, so
                        ' VB passes a temporary copy and rejections here are not reported.
                        Select Case colDataPrpName
                            Case _dtList.SimbolColumn.ColumnName
                                If Not String.IsNullOrEmpty(strucInfo.Simbol) Then
                                    InlocuiesteInCelula(dgvExplorer.Rows(e.RowIndex).Cells(e.ColumnIndex), trvRow.Simbol, strucInfo.Simbol, 0)
                                End If
                            Case _dtList.ToolTipColumn.ColumnName
                                If Not String.IsNullOrEmpty(strucInfo.Denumire) Then
                                    InlocuiesteInCelula(dgvExplorer.Rows(e.RowIndex).Cells(e.ColumnIndex), trvRow.ToolTip, strucInfo.Denumire, 0)
                                End If
                            Case "UM"
                                If Not String.IsNullOrEmpty(strucInfo.UM) Then
                                    InlocuiesteInCelula(dgvExplorer.Rows(e.RowIndex).Cells(e.ColumnIndex), CType(trvRow, DataRow).Item("UM").ToString, CType(trvRow, DataRow).Item("UM").ToString, 0)
                                End If
                            Case "NumarPuncte"
                                InlocuiesteInCelula(dgvExplorer.Rows(e.RowIndex).Cells(e.ColumnIndex), CStr(CType(trvRow, DataRow).Item("NumarPuncte")), CStr(CType(trvRow, DataRow).Item("NumarPuncte")), 0)
                        End Select

                    End If
            End Select
        End If
    End Sub

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        Me.Cursor = Cursors.WaitCursor

        reimprospatare()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the tree and list, then restores where the user was. The ancestor path of the
    ''' selected node, the selected grid row's code and the node's expanded state are all read
    ''' before mySetupTree and mySetupList run. After the rebuild, the path is selected again from
    ''' the top, the last node is expanded if it was expanded before, and the grid row is selected
    ''' again when one was selected.
    ''' </summary>
    Private Sub reimprospatare()
        Dim coduriParintiTree As Generic.Stack(Of Long) = Me.getArboreGenealogic
        Dim codNodTreeSel As Long
        Dim codSel As Long = 0

        If Not IsNothing(dgvExplorer.CurrentRow) Then codSel = CLng(dgvExplorer.CurrentRow.Cells(dgcolCod.Name).Value)

        Dim expandat As Boolean = Not IsNothing(trvIndicatoare.SelectedNode) AndAlso trvIndicatoare.SelectedNode.IsExpanded

        mySetupTree()
        mySetupList()

        codNodTreeSel = selectNoduri(coduriParintiTree)

        If expandat Then CType(trvIndicatoare.getNod(codNodTreeSel), TreeNode).Expand()

        If codSel <> 0 Then utilControale.selectLinieInGrid(dgvExplorer, dgcolCod.DataPropertyName, codSel, False)

    End Sub

    Public ReadOnly Property getArboreGenealogic() As Generic.Stack(Of Long)
        Get
            Return Me.getArboreGenealogic(trvIndicatoare.SelectedDataSourceNode)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when no tree node has the code codNod, unlike the node overload, which
    ''' returns an empty stack.
    ''' </summary>
    Public ReadOnly Property getArboreGenealogic(ByVal codNod As Long) As Generic.Stack(Of Long)
        Get
            Dim nodGasit As DataSourceTreeNode = trvIndicatoare.getNod(codNod)
            If IsNothing(nodGasit) Then Return Nothing
            Return Me.getArboreGenealogic(nodGasit)
        End Get
    End Property

    ''' <summary>
    ''' Fills a new stack through addParintii. A missing node gives an empty stack.
    ''' </summary>
    Public ReadOnly Property getArboreGenealogic(ByVal nod As DataSourceTreeNode) As Generic.Stack(Of Long)
        Get
            Dim coduri As New Generic.Stack(Of Long)
            If Not IsNothing(nod) Then addParintii(nod, coduri)
            Return coduri
        End Get
    End Property

    ''' <summary>
    ''' Pops the saved codes and selects each node in pop order, then returns the last code popped,
    ''' which reimprospatare treats as the selected node. The codes are pushed back through
    ''' stivaTemp, so the caller's stack keeps its contents and order. For example, a stack a, b, c
    ''' with a on top selects a, b, c, returns c, and ends as a, b, c again. An empty stack returns
    ''' 0.
    ''' </summary>
    Public Function selectNoduri(ByVal coduriParintiTree As Generic.Stack(Of Long)) As Long
        Dim stivaTemp As New Generic.Stack(Of Long)
        Dim codUltim As Long
        While coduriParintiTree.Count > 0
            Dim cod As Long = coduriParintiTree.Pop()
            stivaTemp.Push(cod)
            trvIndicatoare.selectNod(cod, False)
            codUltim = cod
        End While
        While stivaTemp.Count > 0
            coduriParintiTree.Push(stivaTemp.Pop())
        End While
        Return codUltim
    End Function

End Class
