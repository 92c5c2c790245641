' Manages the price-list grids of frmLista (materials, labour, equipment, transport and freight
' tabs): number formatting, per-column row filters and opening the resource edit form for the
' selected row. Each tab keeps its own filter collection, keyed by column header text and holding
' one filter expression per column. That collection drives three things: the grid's
' DataView.RowFilter, the green background painted on filtered columns, and the "remove column
' filter" submenu rebuilt each time the context menu opens. Option Compare Text makes every = and
' Select Case string comparison here case-insensitive, including header-text matches and the "cod"
' check.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.ComponentModel

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Functionalitate grid lista preturi"

    ''' <summary>
    ''' Applies the per-column decimal format to every column of all five price grids, so it must
    ''' run after their columns exist.
    ''' </summary>
    Private Sub setNrZecimale()
        For Each cln As DataGridViewColumn In dgvListaPreturiMateriale.Columns
            setNrZecimale(cln)
        Next
        For Each cln As DataGridViewColumn In dgvListaPreturiManopera.Columns
            setNrZecimale(cln)
        Next
        For Each cln As DataGridViewColumn In dgvListaPreturiUtilaj.Columns
            setNrZecimale(cln)
        Next
        For Each cln As DataGridViewColumn In dgvListaPreturiTransport.Columns
            setNrZecimale(cln)
        Next
        For Each cln As DataGridViewColumn In dgvListaPreturiFraht.Columns
            setNrZecimale(cln)
        Next
    End Sub
    ''' <summary>
    ''' Chooses a numeric display format from the column name. The checks run in order:
    ''' quantity-like names first, then unit price, and total price as the fallback. Examples:
    ''' "PretUnitar" gets the unit-price decimals, "PretTotal" contains "prettotal" and gets the
    ''' total decimals, and "Valoare" falls through to the total decimals as well.
    ''' </summary>
    Private Sub setNrZecimale(ByVal c As DataGridViewColumn)
        Dim blnColoanaVizibila As Boolean
        blnColoanaVizibila = True
        ' Because the flag is set True just above, every column passes this test whatever its
        ' Visible state.
        If c.Visible Or blnColoanaVizibila Then
            ' Only columns whose ValueType is exactly Double or Decimal are formatted. Integer,
            ' Single and string columns keep their existing style.
            If c.ValueType Is System.Type.GetType("System.Double") OrElse c.ValueType Is System.Type.GetType("System.Decimal") Then
                If c.Name.ToLower.Contains("cantitate") OrElse c.Name.ToLower.Contains("greutate") OrElse c.Name.ToLower.Contains("ore") OrElse c.Name.ToLower.Contains("distanta") Then
                    ' "N" plus the digit count gives a grouped number format. For example, a
                    ' setting of 3 yields "N3", which shows 1234.5 as 1,234.500 in the current
                    ' culture's separators.
                    c.DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimaleCantitate
                Else
                    If c.Name.ToLower.Contains("pret") AndAlso Not c.Name.ToLower.Contains("prettotal") Then
                        c.DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretUnitar
                    Else
                        c.DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimalePretTotal
                    End If
                End If
                ' Right alignment is applied to every formatted numeric column, whichever of the
                ' three decimal settings it received.
                c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        End If
    End Sub
    Private Sub tsmiCampMaiMicValoareMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
#Region "Filtre pe coloane lista prerturi"
    ''' <summary>
    ''' Builds a DataView RowFilter expression from the filter panel's operator label and text, for
    ''' the grid's current column. It needs dgv.CurrentCell to be set. An empty result means the
    ''' operator does not apply to this column type, or the label is not one of the known ones.
    ''' </summary>
    Private Function compuneFiltruaaaaaaaaaaaaaaaaaaaaaaaaaaa(ByVal dgv As DataGridView, ByVal tsmi As LabelTextBox) As String
        Dim tsmiText As String = tsmi.TextLabelPanou
        ' DataPropertyName is the bound DataTable column name, which is what the RowFilter
        ' expression must reference. HeaderText would not work here.
        Dim field As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName
        Dim textPanou As String = tsmi.TextPanou
        Dim filter As String = ""

        Select Case tsmiText
            ' Comparison operators. Of the string columns, only "cod" is accepted; numeric and
            ' date columns are always accepted.
            Case "Camp < ", "Camp > ", "Camp >= ", "Camp <= ", "Camp = "
                If dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    'daca coloana e string
                    If Not field.ToLower = "cod" Then
                        Return ""
                    End If
                End If

                ' The "Camp" placeholder is replaced by the field name. For example, "Camp >= " on
                ' field Pret becomes "Pret >= ", and the value is appended after it.
                filter = tsmiText.Replace("Camp", field)
                If dgv.CurrentCell.ValueType Is System.Type.GetType("System.DateTime") Then
                    ' Date values are wrapped in single quotes as typed, without escaping, so the
                    ' panel text must be a date the expression parser can read.
                    filter &= "'" & textPanou & "'"
                Else
                    ' CDec throws on text that is not numeric, so a bad entry raises an exception
                    ' instead of returning an empty filter.
                    filter &= utilDB.VirgulaInPunctDec(CDec(textPanou))
                End If
            Case "Incepe cu ... "
                If Not dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    'numai pentru coloanele text
                    Return ""
                End If
                ' Single quotes in the user text are doubled so they stay inside the LIKE literal.
                ' For example, "ab" on Cod gives "Cod LIKE 'ab%'".
                filter = field & " LIKE '" & textPanou.Replace("'", "''") & "%'"

            Case "Incepe cu ... si contine ... "
                If Not dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    'numai pentru coloanele text
                    Return ""
                End If
                ' Quotes are escaped before splitting, so every piece is already safe to embed.
                ' Consecutive spaces produce empty pieces.
                Dim filtreText() As String = textPanou.Replace("'", "''").Split(" ")
                ' The first word is the required prefix.
                filter = field & " LIKE '" & filtreText(0) & "%'"
                If filtreText.Length > 1 Then
                    Dim indNextAnd As String = ""
                    'ii prelucrat mai intai indexul pentru ca mai apare o data folosit
                    For i As Integer = 1 To filtreText.Length - 1
                        ' The remaining words are joined back with single spaces. For example, "ab
                        ' c d" becomes the prefix "ab" and the substring " c d".
                        indNextAnd &= " " & filtreText(i)
                    Next
                    ' Drops the leading space added by the loop, so "ab c d" yields "F LIKE 'ab%'
                    ' AND F LIKE '%c d%'".
                    indNextAnd = indNextAnd.Substring(1)
                    filter &= " AND " & field & " LIKE '%" & indNextAnd & "%'"
                End If
            Case "Contine ... "
                If Not dgv.CurrentCell.ValueType Is System.Type.GetType("System.String") Then
                    'numai pentru coloanele text
                    Return ""
                End If
                Dim filtreText() As String = textPanou.Split(" ")
                ' The whole text, escaped, is matched anywhere in the value. The split result
                ' above plays no part in the expression.
                filter = field & " LIKE '%" & textPanou.Replace("'", "''") & "%'"
        End Select
        Return filter
    End Function

#End Region

#Region "Filtru pentru lista de preturi"
    ''' <summary>
    ''' Clears every filter on the active tab. That means the DataView RowFilter, the column
    ''' tooltips and the filter collection, all reset together so the painting and the remove-column
    ''' menu stay consistent. If the selected tab matches none of the five pages, nothing changes.
    ''' </summary>
    Private Sub tsmiEliminaFiltruTot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEliminaFiltruTotMat.Click, _
                tsmiEliminaFiltruTotTra.Click, _
                tsmiEliminaFiltruTotFraht.Click, _
                tsmiEliminaFiltruTotUtilaj.Click, _
                tsmiEliminaFiltruTotMan.Click

        Dim indexTP As Integer = tcListaResurse.SelectedIndex
        If indexTP = tcListaResurse.TabPages.IndexOf(tabMateriale) Then
            _dtMateriale.DefaultView.RowFilter = ""
            For Each c As DataGridViewColumn In dgvListaPreturiMateriale.Columns
                c.ToolTipText = ""
            Next
            filtreMaterial.Clear()
        Else
            If indexTP = tcListaResurse.TabPages.IndexOf(tabManopera) Then
                _dtManopera.DefaultView.RowFilter = ""
                For Each c As DataGridViewColumn In dgvListaPreturiManopera.Columns
                    c.ToolTipText = ""
                Next
                filtreManopera.Clear()
            Else
                If indexTP = tcListaResurse.TabPages.IndexOf(tabUtilaj) Then
                    _dtUtilaj.DefaultView.RowFilter = ""
                    For Each c As DataGridViewColumn In dgvListaPreturiUtilaj.Columns
                        c.ToolTipText = ""
                    Next
                    filtreUtilaj.Clear()
                Else
                    If indexTP = tcListaResurse.TabPages.IndexOf(tabTransport) Then
                        _dtTransport.DefaultView.RowFilter = ""
                        For Each c As DataGridViewColumn In dgvListaPreturiTransport.Columns
                            c.ToolTipText = ""
                        Next
                        filtreTransport.Clear()
                    Else
                        If indexTP = tcListaResurse.TabPages.IndexOf(tabFraht) Then
                            ' The freight tab filters the MijlocTransport table of the
                            ' DsListaPreturi1 dataset, not one of the _dt table fields used by the
                            ' other tabs.
                            DsListaPreturi1.MijlocTransport.DefaultView.RowFilter = ""
                            For Each c As DataGridViewColumn In dgvListaPreturiFraht.Columns
                                c.ToolTipText = ""
                            Next
                            filtreTransportMaterial.Clear()
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the materials "remove column filter" submenu from scratch each time the menu opens.
    ''' The submenu gets one item per filtered column, whose text is the column header key. Clearing
    ''' first prevents duplicates from earlier openings.
    ''' </summary>
    Private Sub cmsListaPreturiMateriale_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        tsmiEliminaFiltruColoanaMat.DropDownItems.Clear()
        For Each filtruCol As String In filtreMaterial.Keys
            Dim tsmi As New ToolStripMenuItem("tsmi_Mat_" & filtruCol & "_121")
            tsmi.Text = filtruCol
            ' Each item shares one handler, which finds the filter to drop through the clicked
            ' item's Text.
            AddHandler tsmi.Click, AddressOf tsmiEliminaFiltruColMat_Click
            tsmiEliminaFiltruColoanaMat.DropDownItems.Add(tsmi)
        Next
        If dgvListaPreturiMateriale.SelectedCells.Count > 0 Then

            ' Reads the first selected cell. The value must be non-null for ToString to succeed.
            Dim campValoare As String = dgvListaPreturiMateriale.SelectedCells(0).Value.ToString
            setCampValori_TextPanou(campValoare)
        End If
    End Sub
    ''' <summary>
    ''' Keeps only the part of the value before the first space. An empty value is left unsplit.
    ''' </summary>
    Private Sub setCampValori_TextPanou(ByVal valoare As String)
        If valoare.Length > 0 Then
            valoare = valoare.Split(" ")(0)
        End If

    End Sub
    ''' <summary>
    ''' Removes one column's filter, clears the tooltip of the column whose header matches
    ''' (case-insensitively), and rebuilds the materials RowFilter from the filters that remain.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        filtreMaterial.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each col As DataGridViewColumn In dgvListaPreturiMateriale.Columns
            If col.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
            End If
        Next

        Dim filtruFinal As String = ""
        For Each filtruCol As String In filtreMaterial.Keys
            ' The remaining expressions are joined with AND in key order. For example, two filters
            ' give " AND Pret > 5 AND Cod LIKE 'a%'".
            filtruFinal &= " AND " & filtreMaterial(filtruCol)
        Next
        If filtruFinal = "" Then
            ' No filters are left, so an empty RowFilter shows all rows.
            _dtMateriale.DefaultView.RowFilter = filtruFinal
        Else
            ' Substring(4) strips " AND" but leaves one leading space, for example " Pret > 5 AND
            ' Cod LIKE 'a%'", which the expression parser ignores.
            filtruFinal = filtruFinal.Substring(4)
            _dtMateriale.DefaultView.RowFilter = filtruFinal

        End If
    End Sub
    ''' <summary>
    ''' Marks filtered columns by painting their cells light green. The row index is not checked, so
    ''' the column header cell is coloured too.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        ' Column index -1 is the row-header column, which has no entry in Columns and is skipped.
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        If filtreMaterial.ContainsKey(dgvListaPreturiMateriale.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Same submenu rebuild as for materials, using the labour filters.
    ''' </summary>
    Private Sub cmsListaPreturiManopera_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        tsmiEliminaFiltruColMan.DropDownItems.Clear()
        For Each filtruCol As String In filtreManopera.Keys
            Dim tsmi As New ToolStripMenuItem("tsmi_Man_" & filtruCol & "_122")
            tsmi.Text = filtruCol
            AddHandler tsmi.Click, AddressOf tsmiEliminaFiltruColMan_Click
            tsmiEliminaFiltruColMan.DropDownItems.Add(tsmi)
        Next
        If dgvListaPreturiManopera.SelectedCells.Count > 0 Then
            Dim campValoare As String = dgvListaPreturiManopera.SelectedCells(0).Value.ToString
            setCampValori_TextPanou(campValoare)

        End If
    End Sub
    ''' <summary>
    ''' Removes one labour column filter and reapplies the remaining ones joined with AND, as the
    ''' materials handler does.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        filtreManopera.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each col As DataGridViewColumn In dgvListaPreturiManopera.Columns
            If col.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
            End If
        Next

        Dim filtruFinal As String = ""
        For Each filtruCol As String In filtreManopera.Keys
            filtruFinal &= " AND " & filtreManopera(filtruCol)
        Next
        If filtruFinal = "" Then
            _dtManopera.DefaultView.RowFilter = filtruFinal
        Else
            filtruFinal = filtruFinal.Substring(4)
            _dtManopera.DefaultView.RowFilter = filtruFinal
        End If

    End Sub
    ''' <summary>
    ''' Paints filtered labour columns light green, skipping the row-header column.
    ''' </summary>
    Private Sub dgvListaPreturiManopera_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        If filtreManopera.ContainsKey(dgvListaPreturiManopera.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Same submenu rebuild for the equipment grid. Its items share the equipment removal handler.
    ''' </summary>
    Private Sub cmsListaPreturiUtilaje_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        tsmiEliminaFiltruColUti.DropDownItems.Clear()
        For Each filtruCol As String In filtreUtilaj.Keys
            Dim tsmi As New ToolStripMenuItem("tsmi_Uti_" & filtruCol & "_122")
            tsmi.Text = filtruCol
            AddHandler tsmi.Click, AddressOf tsmiEliminaFiltruColUti_Click
            tsmiEliminaFiltruColUti.DropDownItems.Add(tsmi)
        Next
        If dgvListaPreturiUtilaj.SelectedCells.Count > 0 Then
            Dim campValoare As String = dgvListaPreturiUtilaj.SelectedCells(0).Value.ToString
            setCampValori_TextPanou(campValoare)

        End If

    End Sub
    ''' <summary>
    ''' Removes one equipment column filter and rebuilds the equipment RowFilter from what is left.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColUti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        filtreUtilaj.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each col As DataGridViewColumn In dgvListaPreturiUtilaj.Columns
            If col.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
            End If
        Next

        Dim filtruFinal As String = ""
        For Each filtruCol As String In filtreUtilaj.Keys
            filtruFinal &= " AND " & filtreUtilaj(filtruCol)
        Next
        If filtruFinal = "" Then
            _dtUtilaj.DefaultView.RowFilter = filtruFinal
        Else
            filtruFinal = filtruFinal.Substring(4)
            _dtUtilaj.DefaultView.RowFilter = filtruFinal
        End If

    End Sub
    ''' <summary>
    ''' Paints filtered equipment columns light green, skipping the row-header column.
    ''' </summary>
    Private Sub dgvListaPreturiUtilaj_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvListaPreturiUtilaj.CellPainting
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        If filtreUtilaj.ContainsKey(dgvListaPreturiUtilaj.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Same submenu rebuild for the transport grid.
    ''' </summary>
    Private Sub cmsListaPreturiTransport_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsListaPreturiTransport.Opening
        tsmiEliminaFiltruColTra.DropDownItems.Clear()
        For Each filtruCol As String In filtreTransport.Keys
            Dim tsmi As New ToolStripMenuItem("tsmi_Tra_" & filtruCol & "_122")
            tsmi.Text = filtruCol
            AddHandler tsmi.Click, AddressOf tsmiEliminaFiltruColTra_Click
            tsmiEliminaFiltruColTra.DropDownItems.Add(tsmi)
        Next
        If dgvListaPreturiTransport.SelectedCells.Count > 0 Then
            Dim campValoare As String = dgvListaPreturiTransport.SelectedCells(0).Value.ToString
            setCampValori_TextPanou(campValoare)

        End If

    End Sub
    ''' <summary>
    ''' Removes one transport column filter and rebuilds the transport RowFilter.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColTra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        filtreTransport.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each col As DataGridViewColumn In dgvListaPreturiTransport.Columns
            If col.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
            End If
        Next

        Dim filtruFinal As String = ""
        For Each filtruCol As String In filtreTransport.Keys
            filtruFinal &= " AND " & filtreTransport(filtruCol)
        Next
        If filtruFinal = "" Then
            _dtTransport.DefaultView.RowFilter = filtruFinal
        Else
            filtruFinal = filtruFinal.Substring(4)
            _dtTransport.DefaultView.RowFilter = filtruFinal
        End If

    End Sub
    ''' <summary>
    ''' Paints filtered transport columns light green, skipping the row-header column.
    ''' </summary>
    Private Sub dgvListaPreturiTransport_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvListaPreturiTransport.CellPainting
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        If filtreTransport.ContainsKey(dgvListaPreturiTransport.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub
    ''' <summary>
    ''' Same submenu rebuild for the freight grid, driven by filtreTransportMaterial.
    ''' </summary>
    Private Sub cmsTransportMateriale_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        tsmiEliminaFiltruColFraht.DropDownItems.Clear()
        For Each filtruCol As String In filtreTransportMaterial.Keys
            Dim tsmi As New ToolStripMenuItem("tsmi_TraMat_" & filtruCol & "_122")
            tsmi.Text = filtruCol
            AddHandler tsmi.Click, AddressOf tsmiEliminaFiltruColTraMat_Click
            tsmiEliminaFiltruColFraht.DropDownItems.Add(tsmi)
        Next
        If dgvListaPreturiFraht.SelectedCells.Count > 0 Then
            Dim campValoare As String = dgvListaPreturiFraht.SelectedCells(0).Value.ToString
            setCampValori_TextPanou(campValoare)

        End If

    End Sub
    ''' <summary>
    ''' Removes one freight column filter and reapplies the rest to the MijlocTransport view.
    ''' </summary>
    Private Sub tsmiEliminaFiltruColTraMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        filtreTransportMaterial.Remove(CType(sender, ToolStripMenuItem).Text)
        For Each col As DataGridViewColumn In dgvListaPreturiFraht.Columns
            If col.HeaderText = CType(sender, ToolStripMenuItem).Text Then
                col.ToolTipText = ""
            End If
        Next

        Dim filtruFinal As String = ""
        For Each filtruCol As String In filtreTransportMaterial.Keys
            filtruFinal &= " AND " & filtreTransportMaterial(filtruCol)
        Next
        If filtruFinal = "" Then
            DsListaPreturi1.MijlocTransport.DefaultView.RowFilter = filtruFinal
        Else
            filtruFinal = filtruFinal.Substring(4)
            DsListaPreturi1.MijlocTransport.DefaultView.RowFilter = filtruFinal
        End If

    End Sub
    ''' <summary>
    ''' Paints filtered freight columns light green, skipping the row-header column.
    ''' </summary>
    Private Sub dgvListaPreturiTransportMateriale_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        If filtreTransportMaterial.ContainsKey(dgvListaPreturiFraht.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

#End Region

#End Region

#Region "Caracteristici resursa"

    ''' <summary>
    ''' Sends the current row of the active tab to the resource edit form. With RefillDateNecesar
    ''' False, it only acts when an edit form already exists for this form, so keyboard navigation
    ''' keeps an open editor in step without opening a new one. With True, it also reloads the
    ''' form's page for the tab value in tip and shows it.
    ''' </summary>
    Private Sub populeazaCaracteristici(ByVal RefillDateNecesar As Boolean, ByVal tip As frmEditareResursaLista.tabDeschidereExtern)
        Dim c As DataGridViewCell = Nothing
        Dim frmEdit As frmEditareResursaLista

        ' Select Case matches the selected index against each page's position, so the tab order in
        ' the designer does not matter.
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If dgvListaPreturiMateriale.CurrentRow IsNot Nothing Then
                    If RefillDateNecesar OrElse frmEditareResursaLista.isInstanced(Me) Then
                        ' The DenumireAlternativa cell of the current row is the source for both
                        ' the code and the title.
                        c = dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_DenumireAlternativa.Name)
                    End If
                End If
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If dgvListaPreturiManopera.CurrentRow IsNot Nothing Then
                    If RefillDateNecesar OrElse frmEditareResursaLista.isInstanced(Me) Then
                        c = dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_DenumireAlternativa.Name)
                    End If
                End If
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If dgvListaPreturiUtilaj.CurrentRow IsNot Nothing Then
                    If RefillDateNecesar OrElse frmEditareResursaLista.isInstanced(Me) Then
                        c = dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_DenumireAlternativa.Name)
                    End If
                End If
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If dgvListaPreturiTransport.CurrentRow IsNot Nothing Then
                    If RefillDateNecesar OrElse frmEditareResursaLista.isInstanced(Me) Then
                        c = dgvListaPreturiTransport.CurrentRow.Cells(dgvtbcTransport_DenumireAlternativa.Name)
                    End If
                End If
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If dgvListaPreturiFraht.CurrentRow IsNot Nothing Then
                    If RefillDateNecesar OrElse frmEditareResursaLista.isInstanced(Me) Then
                        c = dgvListaPreturiFraht.CurrentRow.Cells(dgvtbcFraht_DenumireAlternativa.Name)
                    End If
                End If
        End Select

        If c IsNot Nothing Then
            frmEdit = frmEditareResursaLista.getInstance(Me)
            ' The text before the first space is taken as the code. For example, "AB12 Cement"
            ' gives "AB12". A value without spaces is used whole.
            Dim cod As String = c.Value.ToString.Split(" ")(0)
            frmEdit.cmbCriteriuFurnizor.Text = cod

            frmEdit.lblTitlu.Text = c.Value.ToString

            If RefillDateNecesar Then
                ' SchimbareSelectie is set before fillDatelePaginii, so the page load runs with
                ' the selection-change flag already on.
                frmEdit.SchimbareSelectie = True
                frmEdit.fillDatelePaginii(tip)

                '''''adaugare formular in lista de ferestre deschise windows
                frmEdit.Show()
            End If


            ' The shared window list is refreshed whenever a cell was picked, including keyboard
            ' updates where no form was shown.
            frmWinDoc.getUniqueInstance.refreshWindowList()
        End If
    End Sub
    Private Sub tsbtnCaracteristici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCaracteristici.Click
        ' The toolbar button always refills and shows the editor, on the unchanged tab.
        Me.populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)

    End Sub
    Private Sub dgvListaPreturiMateriale_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Key presses pass False, so they only retitle an editor that is already open and never
        ' create one.
        Me.populeazaCaracteristici(False, frmEditareResursaLista.tabDeschidereExtern._neschimbat)


    End Sub
    ''' <summary>
    ''' Double-clicking a row header opens the editor for that row with a full refill.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Me.populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)

    End Sub
    Private Sub tsmiCaracteristiciMaterial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciMaterial.Click
        Me.populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern._neschimbat)

    End Sub
    Private Sub tsmiCaracteristiciMaterial_Modificare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciMaterial_Modificare.Click
        ' Opens the editor and passes the Modificare tab value to the page load.
        Me.populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Modificare)

    End Sub
    Private Sub tsmiCaracteristiciMaterial_FurnizoriDeMateriale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCaracteristiciMaterial_FurnizoriDeMateriale.Click
        ' Opens the editor and passes the Furnizori_de_materiale tab value to the page load.
        Me.populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Furnizori_de_materiale)


    End Sub
#End Region


End Class
