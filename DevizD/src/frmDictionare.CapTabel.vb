' Lets a dictionary form's term grid be edited, filtered and synchronised with the database,
' keeping _dtTermeni as the shared in-memory table that the grid, the filters and the database
' writes all act on. A background worker loads terms and rebinds the grid when it finishes. Column
' header and cell right-clicks choose between a column-visibility menu and a terms menu. The terms
' menu drives renaming, restoring names and building row filters. Every change to a term's name or
' default flag in _dtTermeni is written straight back to the database by the ColumnChanged
' handler, so any code that edits those columns also updates the database. Option Compare Text
' makes the = and <> comparisons of strings in this file ignore case.
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo.Utilitare

Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

#Region " Variabile membru "

    'lista cuprinzand coloanele din som

    'dictionar folosit pentru salvarea filtrelor aplicate pe coloanele
    'master grid-ului

#End Region

#Region "aducere termeni din indicatori tehnici si resurse"

    ''' <summary>
    ''' Runs on the worker thread, so it only loads data and touches no controls; the argument
    ''' passed to RunWorkerAsync must be a clsAducereTermeni.
    ''' </summary>
    Private Sub bkwAduTermeniIndicatoare_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkwAduTermeniIndicatoare.DoWork

        Dim param As clsAducereTermeni = e.Argument

        aduTermeniIndicatoare(param.codDictionar, param.cuResurse)

    End Sub

    ''' <summary>
    ''' Runs back on the UI thread after the load, whether it failed or not, so the grid handlers
    ''' and binding below are restored in both cases.
    ''' </summary>
    Private Sub bkwAduTermeniIndicatoare_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkwAduTermeniIndicatoare.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
        Else
            ' The grid is only refilled when the load succeeded; on error only the exception
            ' message is shown.
            fillTermeniDictionar()
            MessageBox.Show("transfer terminat!")
        End If
        AddHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
        AddHandler dgvAliasuri.CurrentCellChanged, AddressOf dgvAliasuri_CurrentCellChanged
        dgvAliasuri.AutoGenerateColumns = False
        ' Clearing DataSource before assigning _dtTermeni again forces the grid to rebind even
        ' when it already points at the same table.
        dgvAliasuri.DataSource = Nothing
        dgvAliasuri.DataSource = _dtTermeni
    End Sub

#End Region

#Region "coloane pe care le selecteaza utilizatorul sa fie afisate"

    ''' <summary>
    ''' umple script-ul pentru alegerea coloanelor care se afiseaza pentru tabpage-ul aliasuri
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub umpleCmsCapTabel()
        'curata optiunile meniului
        cmsCapTabel.Items.Clear()

        Dim tsmTemp As ToolStripMenuItem
        ' One checkable menu item per column in _lstColoane; the column itself is kept in Tag so
        ' the click handler can reach it without a lookup.
        For Each col As DataGridViewColumn In _lstColoane
            tsmTemp = New ToolStripMenuItem(col.HeaderText)
            tsmTemp.CheckOnClick = True
            tsmTemp.Tag = col
            ' The check mark starts equal to the column's visibility; because CheckOnClick flips
            ' the mark and ColCapTabel_Click flips Visible on the same click, the two stay in
            ' step.
            tsmTemp.Checked = col.Visible
            AddHandler tsmTemp.Click, AddressOf ColCapTabel_Click
            cmsCapTabel.Items.Add(tsmTemp)
        Next
    End Sub

    ''' <summary>
    ''' Toggles the visibility of the column stored in the clicked item's Tag rather than reading
    ''' the check mark.
    ''' </summary>
    Private Sub ColCapTabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tsmTemp As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim col As DataGridViewColumn = CType(tsmTemp.Tag, DataGridViewColumn)
        col.Visible = Not col.Visible
    End Sub

    ''' <summary>
    ''' intercepteaza tentativa de inchidere a script-ului
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmsCapTabel_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsCapTabel.Closing

        ' Keeps the menu open after an item is clicked so several columns can be shown or hidden
        ' in one go; closing by clicking elsewhere or pressing Escape still works.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then
            e.Cancel = True
        End If

    End Sub

#End Region

#Region "aliasuri (dictionar de coloana)"

    ''' <summary>
    ''' verifica daca exista si daca proprietatea predefinit este deja activata
    ''' pentru termenii cu acelasi simbol al resursei. pot exista termeni care nu au aceeasi denumire
    ''' dar au preluat acelasi denumire din termenii predefiniti.
    ''' </summary>
    ''' <param name="row">linia de date sursa</param>
    ''' <remarks></remarks>
    Private Sub completareDatePredefinit(ByRef row As dsDictionare.TermeniRow)
        ' The grid's CellValueChanged handler is detached while Predefinit values are changed here
        ' and attached again at the end.
        RemoveHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged

        ' Single quotes are doubled because the symbol is placed inside a quoted literal of a
        ' DataTable.Select expression.
        Dim simb As String = row.SimbolResursa.Replace("'", "''")
        Dim codDictionar As Long = row.codDictionar
        Dim codTermen As Long = row.codTermen
        Dim Tip As Integer = row.Tip

        Dim termenTemp As dsDictionare.TermeniRow
        ' Acts as a toggle among terms sharing dictionary, resource symbol and Tip. Example with A
        ' (default), B and C: called on B, A is cleared and B becomes default; called on B again,
        ' B is cleared and the first other match becomes default. Changes to Predefinit here reach
        ' _dtTermeni_ColumnChanged, which writes them to the database.
        If Not row.Predefinit Then
            'trebuie sa se asigure ca nu mai exista alt denumire predefinita
            For Each termenTemp In _dtTermeni.Select("codDictionar=" & codDictionar & " AND SimbolResursa='" & simb & "' AND codTermen<>" & codTermen & " AND Tip = " & Tip)
                termenTemp.Predefinit = False
            Next
            'seteaza tb modificat ca fiind cel default
            row.Predefinit = True
            'predefinit daca nu mai exista alte randuri cu acelasi simbol al resursei
            'mai pot exista termeni dupa ce i-am sters
        ElseIf _dtTermeni.Select("codDictionar=" & codDictionar & " AND SimbolResursa='" & simb & "' AND codTermen<>" & codTermen & " AND Tip=" & Tip).GetUpperBound(0) = -1 Then
            ' The row is already the default and no other term shares its symbol and type, so it
            ' stays default; a group always keeps one default term.
            row.Predefinit = True
        Else
            row.Predefinit = False
            ' The flag passes to the first row returned by Select; this row exists because the
            ' ElseIf above found at least one match.
            termenTemp = _dtTermeni.Select("codDictionar=" & codDictionar & " AND SimbolResursa='" & simb & "' AND codTermen<>" & codTermen & " AND Tip = " & Tip)(0)
            termenTemp.BeginEdit()
            termenTemp.Predefinit = True
            termenTemp.EndEdit()
        End If

        AddHandler dgvAliasuri.CellValueChanged, AddressOf dgvAliasuri_CellValueChanged
    End Sub

    Private Sub dgvAliasuri_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' propaga
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub _dtTermeni_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtTermeni.ColumnChanged
        ' Only Denumire and Predefinit are written back; changes to other columns stay in memory.
        If e.Column.ColumnName = _dtTermeni.DenumireColumn.ColumnName OrElse e.Column.ColumnName = _dtTermeni.PredefinitColumn.ColumnName Then
            'modificarea denumirii unui termen trebuie sa se propage in toate locurile in care 
            'se foloseste denumirea asociata resursei
            Dim row As dsDictionare.TermeniRow = CType(e.Row, dsDictionare.TermeniRow)
            Dim table As String = ""
            Dim col As String = ""
            ' Tip selects which Termeni table and key column hold this term. Example: a Material
            ' term with codTermen 42 updates TermeniMaterial where codTermenMaterial = 42.
            Select Case CType(row.Tip, enum_TipResursaSelectat)
                Case enum_TipResursaSelectat.Varianta
                    table = "TermeniVariante"
                    col = "codTermenVarianta"
                Case enum_TipResursaSelectat.ListaResurse
                    table = "TermeniListaResurse"
                    col = "codTermenListaResurse"
                Case enum_TipResursaSelectat.NormaCompusa
                    table = "TermeniNormaCompusa"
                    col = "codTermenNormaCompusa"
                Case enum_TipResursaSelectat.Material
                    table = "TermeniMaterial"
                    col = "codTermenMaterial"
                Case enum_TipResursaSelectat.Manopera
                    table = "TermeniManopera"
                    col = "codTermenManopera"
                Case enum_TipResursaSelectat.Utilaj
                    table = "TermeniUtilaj"
                    col = "codTermenUtilaj"
                Case enum_TipResursaSelectat.Transport
                    table = "TermeniTransport"
                    col = "codTermenTransport"
            End Select
            ' Both Denumire and Predefinit are sent on every write, so a change to either column
            ' saves the row's current values of both. The name has its quotes doubled for the SQL
            ' literal.
            Dim comanda As String = "UPDATE " & table & " SET Denumire='" & row.Denumire.Replace("'", "''") & "', " & vbCrLf & _
                                    "   Predefinit = " & formatareTip(row.Predefinit, enum_TipFormatare.DB_Num) & vbCrLf & _
                                    "WHERE " & col & " = " & row.codTermen.ToString
            ' A new connection is created for each column change, so every edit is saved on its
            ' own as soon as it happens.
            Dim scon As New SqlConnection(dataBaseConnectionString)
            executeNonQuery(comanda, scon)
        End If

    End Sub

    Private Sub cmsTermeni_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsTermeni.Opening

        ' Every item of the terms menu is disabled while a top-level tree node is selected and
        ' enabled for deeper nodes.
        If trvDictionare.SelectedNode.Level = 0 Then
            For Each it As ToolStripItem In cmsTermeni.Items
                it.Enabled = False
            Next
        Else
            For Each it As ToolStripItem In cmsTermeni.Items
                it.Enabled = True
            Next
        End If

        ' The "remove column filter" submenu is rebuilt on every opening from the keys of filtre,
        ' which are the stored column headers, so it lists exactly the filters currently applied.
        tsmiEliminareFiltruColoana.DropDownItems.Clear()
        Dim tsmiTemp As ToolStripMenuItem
        For Each colHName As String In filtre.Keys
            tsmiTemp = New ToolStripMenuItem("tsmi_Elimina_" & colHName & "_121")
            tsmiTemp.Text = colHName
            AddHandler tsmiTemp.Click, AddressOf tsmiEliminareFiltruCol_Click
            tsmiEliminareFiltruColoana.DropDownItems.Add(tsmiTemp)
        Next

        ' The three text filter panels are only prefilled for string cells; for other cells they
        ' keep whatever they showed before.
        If dgvAliasuri.CurrentCell IsNot Nothing Then
            If dgvAliasuri.CurrentCell.ValueType Is Type.GetType("System.String") Then
                Dim datagridviewcolumncurent As DataGridViewColumn
                datagridviewcolumncurent = dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex)
                ' _dictHeaderColoane gives the column's stored header, because HeaderText itself
                ' may already have been replaced by a filter label.
                tsmiLblFiltruIncepe.TextLabelPanou = _dictHeaderColoane(datagridviewcolumncurent) & " incepe cu"
                ' Only the first word of the cell is proposed as filter text: a cell reading
                ' "Beton armat C20" fills the panel with "Beton".
                tsmiLblFiltruIncepe.TextPanou = dgvAliasuri.CurrentCell.Value.ToString.Split(" "c)(0)
                ' The panel is sized to its text box plus label plus 10 pixels so the whole label
                ' fits inside the menu.
                tsmiLblFiltruIncepe.Width = tsmiLblFiltruIncepe.TextBoxPanou.Width + tsmiLblFiltruIncepe.LabelPanou.Width + 10

                tsmiLblFiltruContine.TextLabelPanou = _dictHeaderColoane(datagridviewcolumncurent) & " contine"
                tsmiLblFiltruContine.TextPanou = dgvAliasuri.CurrentCell.Value.ToString.Split(" "c)(0)
                tsmiLblFiltruContine.Width = tsmiLblFiltruContine.TextBoxPanou.Width + tsmiLblFiltruContine.LabelPanou.Width + 10

                tsmiLblFiltruIncepeContine.TextLabelPanou = _dictHeaderColoane(datagridviewcolumncurent) & " incepe cu si contine"
                tsmiLblFiltruIncepeContine.TextPanou = dgvAliasuri.CurrentCell.Value.ToString.Split(" "c)(0)
                tsmiLblFiltruIncepeContine.Width = tsmiLblFiltruIncepeContine.TextBoxPanou.Width + tsmiLblFiltruIncepeContine.LabelPanou.Width + 10
            End If
        End If
    End Sub

#Region "tsmiPreiaDenumireaOriginala"

    Private Sub tsmiPreiaDenumireaOriginala_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreiaDenumireaOriginala.Click


        ' For each selected row the name is reloaded from the resource's source table; assigning
        ' Denumire then triggers _dtTermeni_ColumnChanged, which saves it to the Termeni table.
        For Each row As DataGridViewRow In getRanduriSelectate()
            Dim scon As New SqlConnection(dataBaseConnectionString)
            Dim rowTemp As dsDictionare.TermeniRow = CType(CType(row.DataBoundItem, DataRowView).Row, dsDictionare.TermeniRow)
            Dim commandText As String
            Dim table As String = ""
            Dim col As String = ""
            ' Varianta and NormaCompusa rows are matched by Simbol, all other types by codEx, both
            ' compared with the term's SimbolResursa.
            Select Case CType(rowTemp.Tip, enum_TipResursaSelectat)
                Case enum_TipResursaSelectat.Varianta
                    table = "Variante"
                    col = "Simbol"
                Case enum_TipResursaSelectat.ListaResurse
                    table = "ListaResurse"
                    col = "codEx"
                Case enum_TipResursaSelectat.NormaCompusa
                    table = "NormaCompusa"
                    col = "Simbol"
                Case enum_TipResursaSelectat.Material
                    table = "MaterialTehnologic"
                    col = "codEx"
                Case enum_TipResursaSelectat.Manopera
                    table = "Manopera"
                    col = "codEx"
                Case enum_TipResursaSelectat.Utilaj
                    table = "Utilaj"
                    col = "codEx"
                Case enum_TipResursaSelectat.Transport
                    table = "Transport"
                    col = "codEx"
            End Select
            commandText = "SELECT Denumire FROM " & table & " WHERE " & col & "='" & rowTemp.SimbolResursa.Replace("'", "''") & "'"
            Dim denumire As Object = executeScalar(commandText, scon)
            ' A DBNull name from the source table leaves the term unchanged.
            If Not IsDBNull(denumire) Then
                rowTemp.BeginEdit()
                rowTemp.Denumire = denumire.ToString
                rowTemp.EndEdit()
            End If
        Next

    End Sub

#End Region

#Region "filtru"

    Private Sub dgvAliasuri_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvAliasuri.MouseDown

        ' Only right-clicks are handled; the context menu to be shown is assigned here, before the
        ' grid opens it.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim htiTemp As DataGridView.HitTestInfo
            htiTemp = dgvAliasuri.HitTest(e.X, e.Y)
            ' On a data cell the clicked cell becomes current and selected, so the terms menu and
            ' its filters act on the cell under the mouse rather than on the previously current
            ' one.
            If htiTemp.RowIndex > -1 AndAlso htiTemp.ColumnIndex > -1 Then 'click pe celula
                Me.dgvAliasuri.ContextMenuStrip = cmsTermeni

                Dim columnIndex As Integer = htiTemp.ColumnIndex
                ' If the clicked column is hidden, the loop ends on the last visible column in the
                ' Columns collection and uses it instead.
                If columnIndex = -1 OrElse Not dgvAliasuri.Columns(columnIndex).Visible Then
                    For Each col As DataGridViewColumn In dgvAliasuri.Columns
                        If col.Visible Then
                            columnIndex = col.Index
                        End If
                    Next
                End If

                dgvAliasuri.CurrentCell = dgvAliasuri.Rows(htiTemp.RowIndex).Cells(columnIndex)
                dgvAliasuri.CurrentCell.Selected = True

            ElseIf htiTemp Is DataGridView.HitTestInfo.Nowhere Then 'click in afara celulelor rand sau cap de tabel
                Me.dgvAliasuri.ContextMenuStrip = cmsTermeni
            ElseIf htiTemp.RowIndex = -1 AndAlso htiTemp.ColumnIndex > -1 Then 'click pe cap de tabel
                ' A column header click shows the column-visibility menu built by
                ' umpleCmsCapTabel.
                Me.dgvAliasuri.ContextMenuStrip = cmsCapTabel
            Else 'click pe randuri
                ' Row headers and the top-left corner also get the terms menu.
                Me.dgvAliasuri.ContextMenuStrip = cmsTermeni
            End If
        End If

    End Sub

#End Region

#Region "Inlocuire "

    Private Sub tsmiInlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuire.Click

        If dgvAliasuri.SelectedCells.Count > 0 Then
            Dim rows As List(Of DataGridViewRow) = getRanduriSelectate()
            ' The dialog is prefilled with the full name of the first selected row.
            Dim inlocuieste As String = rows(0).Cells(dgvtbc_Denumire.Name).Value.ToString
            Dim frmInlocuire As New frmInlocuireString(inlocuieste)
            If frmInlocuire.ShowDialog() = Windows.Forms.DialogResult.OK Then
                inlocuieste = frmInlocuire.txtInlocuieste.Text.Trim
                Dim cu As String = frmInlocuire.txtCu.Text.Trim
                ' "*" replaces the whole name with the new text; any other search text is replaced
                ' inside each name with String.Replace, which matches case exactly: "Beton C16"
                ' with "C16" → "C20" becomes "Beton C20".
                If inlocuieste = "*" Then
                    For Each row As DataGridViewRow In rows
                        row.Cells(dgvtbc_Denumire.Name).Value = cu
                    Next
                Else
                    For Each row As DataGridViewRow In getRanduriSelectate()
                        ' The new value goes through the grid's binding into Denumire, so each
                        ' renamed row is also saved by _dtTermeni_ColumnChanged.
                        row.Cells(dgvtbc_Denumire.Name).Value = row.Cells(dgvtbc_Denumire.Name).Value.ToString.Replace(inlocuieste, cu)
                    Next
                End If
            End If
        End If

    End Sub

#End Region

#Region "Filtre"

    ''' <summary>
    ''' Shared by the three fixed-value filter items; the filter text comes from the current cell,
    ''' and the clicked item decides its kind.
    ''' </summary>
    Private Sub FiltruApelat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFiltruIncepeCuValoare.Click, tsmiFiltruContineValoare.Click, tsmiFiltruIncepeCuSiContineValoare.Click
        If dgvAliasuri.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Dim filtru As String = compuneFiltru(dgvAliasuri, CType(sender, ToolStripMenuItem))
        If filtru = "" Then
            Exit Sub
        End If

        ' Filters are keyed by the stored header, so a second filter on the same column replaces
        ' the first instead of adding to it.
        Dim colHeader As String = _dictHeaderColoane(dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex))
        Dim columnDataProperty As String = dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).DataPropertyName

        ' String columns show the filter in their header text; date and other columns keep their
        ' header and show the filter in the tooltip instead, with the data property name swapped
        ' for the readable header.
        If dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).ValueType Is Type.GetType("System.String") Then
            dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).HeaderText = CType(sender, ToolStripMenuItem).Text.Replace("Valoare", dgvAliasuri.CurrentCell.Value.ToString)
        ElseIf dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).ValueType Is Type.GetType("System.DateTime") Then
            dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).ToolTipText = CType(sender, ToolStripMenuItem).Text.Replace("Valoare", CDate(dgvAliasuri.CurrentCell.Value).ToString("d")).Replace("Camp", colHeader)
        Else
            dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).ToolTipText = filtru.Replace(columnDataProperty, colHeader)
        End If

        If filtre.ContainsKey(colHeader) Then
            filtre.Item(colHeader) = filtru
        Else
            filtre.Add(colHeader, filtru)
        End If

        'construieste filtrul de la toate coloanele
        filtru = ""

        ' All column filters are joined with AND; filtre is never empty here because an entry was
        ' just stored.
        For Each filtruCol As String In filtre.Keys
            filtru = filtru & " AND " & filtre(filtruCol)
        Next

        ' Substring(4) drops the leading "AND" of the first joined clause: " AND X AND Y" becomes
        ' " X AND Y". The tree filter is then added so column filters only narrow the rows of the
        ' selected tree node.
        filtru = filtru.Substring(4) & " AND " & creeazaFiltruDupaSelectieTree()
        _dtTermeni.DefaultView.RowFilter = filtru

    End Sub

#End Region
#Region "Filtru bazat pe campuri de text"

    ''' <summary>
    ''' Applies a "starts with" filter from the text typed in the menu panel once Enter is pressed;
    ''' any other key is ignored.
    ''' </summary>
    Private Sub tsmiLblFiltruIncepe_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiLblFiltruIncepe.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            cmsTermeni.Close()
            If dgvAliasuri.CurrentCell Is Nothing Then
                Exit Sub
            End If
            ' An empty result means the current column is not a string column, and the grid's
            ' filter is left unchanged.
            Dim filtru As String = compuneFiltru(enum_TipuriFiltreDictionar.IncepeCu, tsmiLblFiltruIncepe.TextPanou, dgvAliasuri)
            If filtru = "" Then
                Exit Sub
            End If
            ' The key is the stored header text, because the next line replaces HeaderText with
            ' the filter label.
            Dim colTextHeader As String = _dictHeaderColoane(dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex))
            Dim colValoare As String = dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).DataPropertyName
            dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).HeaderText = tsmiLblFiltruIncepe.TextLabelPanou & " " & tsmiLblFiltruIncepe.TextPanou
            If filtre.ContainsKey(colTextHeader) Then
                filtre.Item(colTextHeader) = filtru
            Else
                filtre.Add(colTextHeader, filtru)
            End If

            'construieste filtrul de la toate coloanele
            filtru = ""

            For Each filtruCol As String In filtre.Keys
                filtru = filtru & " AND " & filtre(filtruCol)
            Next

            filtru = filtru.Substring(4) & " AND " & creeazaFiltruDupaSelectieTree()
            _dtTermeni.DefaultView.RowFilter = filtru

        End If
    End Sub
    ''' <summary>
    ''' Same steps as the "starts with" handler, but the typed text may appear anywhere in the
    ''' value.
    ''' </summary>
    Private Sub tsmiLblFiltruContine_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiLblFiltruContine.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            cmsTermeni.Close()
            If dgvAliasuri.CurrentCell Is Nothing Then
                Exit Sub
            End If
            Dim filtru As String = compuneFiltru(enum_TipuriFiltreDictionar.Contine, tsmiLblFiltruContine.TextPanou, dgvAliasuri)
            If filtru = "" Then
                Exit Sub
            End If
            ' The stored header is used as the key since the header text is overwritten with the
            ' filter label two lines below.
            Dim colTextHeader As String = _dictHeaderColoane(dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex))
            Dim colValoare As String = dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).DataPropertyName
            dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).HeaderText = tsmiLblFiltruContine.TextLabelPanou & " " & tsmiLblFiltruContine.TextPanou
            If filtre.ContainsKey(colTextHeader) Then
                filtre.Item(colTextHeader) = filtru
            Else
                filtre.Add(colTextHeader, filtru)
            End If

            'construieste filtrul de la toate coloanele
            filtru = ""

            For Each filtruCol As String In filtre.Keys
                filtru = filtru & " AND " & filtre(filtruCol)
            Next

            filtru = filtru.Substring(4) & " AND " & creeazaFiltruDupaSelectieTree()
            _dtTermeni.DefaultView.RowFilter = filtru
        End If
    End Sub
    ''' <summary>
    ''' Same steps again with the combined filter: the first typed word must start the value and
    ''' every further word must appear somewhere in it.
    ''' </summary>
    Private Sub tsmiLblFiltruIncepeContine_KeyDownChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsmiLblFiltruIncepeContine.KeyDownChanged
        If e.KeyCode = Keys.Enter Then
            cmsTermeni.Close()
            If dgvAliasuri.CurrentCell Is Nothing Then
                Exit Sub
            End If
            Dim filtru As String = compuneFiltru(enum_TipuriFiltreDictionar.IncepeCuSiContine, tsmiLblFiltruIncepeContine.TextPanou, dgvAliasuri)
            If filtru = "" Then
                Exit Sub
            End If
            Dim colTextHeader As String = _dictHeaderColoane(dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex))
            Dim colValoare As String = dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).DataPropertyName
            dgvAliasuri.Columns(dgvAliasuri.CurrentCell.ColumnIndex).HeaderText = tsmiLblFiltruIncepeContine.TextLabelPanou & " " & tsmiLblFiltruIncepeContine.TextPanou
            If filtre.ContainsKey(colTextHeader) Then
                filtre.Item(colTextHeader) = filtru
            Else
                filtre.Add(colTextHeader, filtru)
            End If

            'construieste filtrul de la toate coloanele
            filtru = ""

            For Each filtruCol As String In filtre.Keys
                filtru = filtru & " AND " & filtre(filtruCol)
            Next

            ' The full filter is rebuilt from every stored column filter plus the tree selection,
            ' so filters set earlier on other columns stay in force.
            filtru = filtru.Substring(4) & " AND " & creeazaFiltruDupaSelectieTree()
            _dtTermeni.DefaultView.RowFilter = filtru
        End If
    End Sub
#End Region

#End Region

#Region "Functii pt crearea filtrelor"

    ''' <summary>
    ''' compune efectiv un filtru pentru coloana selectata pentru obtinerea datelor dintr-un dataview
    ''' criteriul de comparare difera in functie de tipul coloanei (ex. pot compara de la stanga sau de la dreapta daca
    ''' tipul coloanei este String sau pot compara numai in functie de teorma inegalitatii daca tipul coloanei este DateTime
    ''' utilizatorul trebuie sa apese enter pentru a declansa compunerea filtrului
    ''' </summary>
    ''' <param name="Tipfiltru"></param>
    ''' <param name="valoareFiltru"></param>
    ''' <param name="dgv"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function compuneFiltru(ByVal Tipfiltru As enum_TipuriFiltreDictionar, ByVal valoareFiltru As String, ByVal dgv As DataGridView) As String
        ' Builds a RowFilter clause for the current cell's column using its DataPropertyName, not
        ' its header. Only string columns get a filter; any other type, or an unknown filter kind,
        ' yields "", which callers treat as nothing to apply.
        Dim filtru As String
        Dim dataPropertyName As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName

        filtru = ""
        Select Case Tipfiltru
            Case enum_TipuriFiltreDictionar.IncepeCu
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                Else
                    ' Prefix match: typing "bet" on Denumire gives "Denumire LIKE 'bet%'".
                    filtru = dataPropertyName & " LIKE '" & escapeazaValoareLike(valoareFiltru) & "%'"
                End If
            Case enum_TipuriFiltreDictionar.IncepeCuSiContine
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                Else
                    ' The text is split on single spaces: "beton armat C20" gives "Denumire LIKE
                    ' 'beton%' AND Denumire LIKE '%armat%' AND Denumire LIKE '%C20%'". A double
                    ' space yields an empty word whose '%%' clause matches any non-null value.
                    Dim words() As String = valoareFiltru.Split(" "c)
                    filtru = dataPropertyName & " LIKE '" & escapeazaValoareLike(words(0)) & "%'"
                    For i As Integer = 1 To words.Length - 1
                        filtru = filtru & " AND " & dataPropertyName & " LIKE '%" & escapeazaValoareLike(words(i)) & "%'"
                    Next

                End If
            Case enum_TipuriFiltreDictionar.Contine
                If dgv.CurrentCell.ValueType IsNot Type.GetType("System.String") Then
                    Return ""
                Else
                    ' Substring match anywhere in the value: "arm" gives "Denumire LIKE '%arm%'".
                    filtru = dataPropertyName & " LIKE '%" & escapeazaValoareLike(valoareFiltru) & "%'"
                End If
        End Select

        Return filtru
    End Function

#End Region

End Class
