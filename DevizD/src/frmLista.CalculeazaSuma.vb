' Adds spreadsheet export, column-visibility menus and selection statistics to the resource price
' list form. Export asks for a file name and can append a new worksheet to an existing workbook
' instead of overwriting it. It writes the visible columns of the grid on the selected tab. Header
' menu items toggle grid columns through their Tag, stay open while items are clicked, and have
' their checked states saved per tab. Selection changes start a timer that asks the MDI parent to
' refresh its status once the selection has been still for 200 ms. The calculeaza functions return
' sum, average, count, maximum and minimum as strings for the focused tab grid.
Imports System.Globalization
Imports System.IO
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row context menus for the equipment and freight grids, which seteazaMeniuContextual assigns
    ''' when the header menu is not wanted.
    ''' </summary>
    Friend WithEvents cmsListaPreturiUtilaje As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsListaPreturiFraht As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Exports the grid on the selected tab. Returns early when the materials tab is selected and
    ''' its grid has no rows.
    ''' </summary>
    Private Sub tsbtnExportToXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExportToExcel.Click
        If tcListaResurse.SelectedTab Is tabMateriale AndAlso dgvListaPreturiMateriale.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Defaults to overwrite, so a save to a file that does not exist yet always builds a fresh
        ' workbook.
        Dim suprascriere As Boolean = True

        ' Each dialog in this handler is bracketed by disabling and re-enabling the always-on-top
        ' state, so the dialog is not hidden behind this window.
        Me.Dezactivare_AlwaysOnTop_Caracteristici()
        If saveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Reactivare_AlwaysOnTop_Caracteristici()

            ' An existing file triggers a second dialog whose radio button chooses between
            ' overwriting and appending. Cancelling that dialog abandons the export.
            If File.Exists(saveFile.FileName) Then
                Dim frmFisier As New frmFisierExportToExcel

                Me.Dezactivare_AlwaysOnTop_Caracteristici()
                If frmFisier.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.Reactivare_AlwaysOnTop_Caracteristici()
                    ' False means append, which makes saveDGVToXLS load the existing workbook and
                    ' add a sheet to it.
                    suprascriere = frmFisier.rbtnSuprascrie.Checked
                Else
                    Me.Reactivare_AlwaysOnTop_Caracteristici()
                    Exit Sub
                End If

            End If

            ' Each case is an IndexOf value computed at run time, so the match follows the tab
            ' order. A grid is exported only when it has focus or the second splitter panel is
            ' collapsed. Otherwise nothing is written and no message is shown.
            Select Case tcListaResurse.SelectedIndex
                Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                    If dgvListaPreturiMateriale.Focused OrElse splContLista.Panel2Collapsed Then
                        saveDGVToXLS(saveFile.FileName, dgvListaPreturiMateriale, suprascriere)
                    End If
                Case tcListaResurse.TabPages.IndexOf(tabManopera)
                    If dgvListaPreturiManopera.Focused OrElse splContLista.Panel2Collapsed Then
                        saveDGVToXLS(saveFile.FileName, dgvListaPreturiManopera, suprascriere)
                    End If
                Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                    If dgvListaPreturiUtilaj.Focused OrElse splContLista.Panel2Collapsed Then
                        saveDGVToXLS(saveFile.FileName, dgvListaPreturiUtilaj, suprascriere)
                    End If
                Case tcListaResurse.TabPages.IndexOf(tabTransport)
                    If dgvListaPreturiTransport.Focused OrElse splContLista.Panel2Collapsed Then
                        saveDGVToXLS(saveFile.FileName, dgvListaPreturiTransport, suprascriere)
                    End If
                Case tcListaResurse.TabPages.IndexOf(tabFraht)
                    If dgvListaPreturiFraht.Focused OrElse splContLista.Panel2Collapsed Then
                        saveDGVToXLS(saveFile.FileName, dgvListaPreturiFraht, suprascriere)
                    End If
            End Select
        End If
        ' Reached on every path that leaves the If, including a cancelled save dialog, so the
        ' state disabled before the first dialog is restored.
        Me.Reactivare_AlwaysOnTop_Caracteristici()
    End Sub
    ''' <summary>
    ''' Builds the workbook in memory: a header row of visible column titles, then one row per grid
    ''' row. Every cell is written as text. Because &amp; binds looser than +, the sheet name for a
    ''' new book is "Lista de resurse 1", and for a loaded book that already holds 2 sheets it is
    ''' "Lista de resurse 3".
    ''' </summary>
    Private Sub saveDGVToXLS(ByVal numeFisier As String, ByVal dgv As DataGridView, ByVal suprascriere As Boolean)
        Dim book As New Workbook()
        Dim row As WorksheetRow

        Dim sheet As Worksheet
        ' In append mode the Stil and StilHeader styles are not added here, yet the cells below
        ' still set those style IDs.
        If (Not suprascriere) Then
            book.Load(numeFisier)
        Else
            Dim styleDate As WorksheetStyle = book.Styles.Add("Stil")
            styleDate.Alignment.Horizontal = StyleHorizontalAlignment.Right

            Dim styleHomeHeader As WorksheetStyle = book.Styles.Add("StilHeader")
            styleHomeHeader.Alignment.Horizontal = StyleHorizontalAlignment.Center
            styleHomeHeader.Font.Bold = True
        End If
        sheet = book.Worksheets.Add("Lista de resurse " & book.Worksheets.Count + 1)

        row = sheet.Table.Rows.Add()
        ' Only visible columns get a header cell. The data loop filters cells on Visible, so each
        ' value lands under its own header.
        For Each col As DataGridViewColumn In dgv.Columns
            If col.Visible Then
                Dim cel1 As WorksheetCell = row.Cells.Add()
                cel1.Data.Type = DataType.String
                cel1.Data.Text = col.HeaderText
                cel1.StyleID = "StilHeader"
            End If
        Next

        ' Export column data    
        For Each dgvRow As DataGridViewRow In dgv.Rows
            Dim nRow As WorksheetRow = sheet.Table.Rows.Add()
            For Each dgvCell As DataGridViewCell In dgvRow.Cells
                If dgvCell.Visible Then
                    Dim cell As WorksheetCell = nRow.Cells.Add()
                    cell.Data.Type = DataType.String
                    ' The branch is chosen by the column's value type. Strings and unknown types
                    ' copy the displayed text. Dates are written as day.month.two-digit-year in
                    ' invariant format. Doubles and decimals use the underlying Value with
                    ' invariant grouping, so 1234.5 becomes "1,234.50". Cells in both of those
                    ' branches are right-aligned through Stil.
                    If dgvCell.ValueType Is Type.GetType("System.String") Then
                        cell.Data.Text = dgvCell.EditedFormattedValue.ToString()
                    ElseIf dgvCell.ValueType Is Type.GetType("System.DateTime") Then
                        cell.Data.Text = Optim.getDateValue(dgvCell.EditedFormattedValue, Today).ToString("dd.MM.yy", DateTimeFormatInfo.InvariantInfo)
                        cell.StyleID = "Stil"
                    ElseIf dgvCell.ValueType Is Type.GetType("System.Double") OrElse dgvCell.ValueType Is Type.GetType("System.Decimal") Then
                        ' Reads Value rather than the formatted text, so the grid's own number
                        ' formatting is not carried into the file.
                        cell.Data.Text = Optim.getDecimalValue(dgvCell.Value, 0D).ToString("###,##0.00", CultureInfo.InvariantCulture)
                        cell.StyleID = "Stil"
                    Else
                        cell.Data.Text = dgvCell.EditedFormattedValue.ToString()
                    End If
                End If
            Next
        Next
        ' Only an IOException is caught and reported as a file that must be closed first. Any
        ' other exception from Save propagates to the caller.
        Try
            book.Save(numeFisier)
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Export incheiat cu succes!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Reactivare_AlwaysOnTop_Caracteristici()
        Catch ex As IO.IOException
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Trebuie sa inchideti fisierul pentru a exporta in Excel!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Reactivare_AlwaysOnTop_Caracteristici()
        End Try

    End Sub
    ''' <summary>
    ''' Debounces status updates. Each selection change pushes the start time forward and enables
    ''' the timer, and the tick handler does the work.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvListaPreturiUtilaj.SelectionChanged, dgvListaPreturiTransport.SelectionChanged
        _MomentInitiereCalculare = Now
        timCalculareSumare.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires repeatedly while enabled and acts only once 200 ms have passed since the last
    ''' selection change. For example, with a 50 ms interval, changes at 0 and 120 ms lead to work
    ''' at the first tick at or after 320 ms. Without an MDI parent the handler returns early and
    ''' the timer stays enabled.
    ''' </summary>
    Private Sub timCalculareSumare_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timCalculareSumare.Tick
        If MdiParent Is Nothing Then
            Exit Sub
        End If
        If Now.Subtract(_MomentInitiereCalculare).TotalMilliseconds < 200 Then
            Exit Sub
        End If
        ' Disabled before the status call, so each burst of selection changes produces a single
        ' refresh.
        timCalculareSumare.Enabled = False
        ' The cast requires the MDI parent to be a frmWinDoc.
        CType(MdiParent, frmWinDoc).afiseazaFunctieStatus()
    End Sub

    ''' <summary>
    ''' Persists the checked state of every column item for the five tabs, writing each one under
    ''' its tab-specific subkey of LocatieRegistriSetari with the item's Name as the value name.
    ''' Only enabled top-level menu items are visited. The inner loop casts each drop-down entry to
    ''' ToolStripMenuItem, so those drop-downs must contain nothing else.
    ''' </summary>
    Private Sub salveazaColoane()
        For Each itemC As ToolStripItem In cmsCapTabelMaterial.Items
            If TypeOf (itemC) Is ToolStripMenuItem AndAlso itemC.Enabled Then
                For Each itemC_col As ToolStripMenuItem In CType(itemC, ToolStripMenuItem).DropDownItems
                    clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Material", itemC_col.Name) = itemC_col.Checked
                Next
            End If
        Next
        For Each itemC As ToolStripItem In cmsCapTabelManopera.Items
            If TypeOf (itemC) Is ToolStripMenuItem AndAlso itemC.Enabled Then
                For Each itemC_col As ToolStripMenuItem In CType(itemC, ToolStripMenuItem).DropDownItems
                    clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Manopera", itemC_col.Name) = itemC_col.Checked
                Next
            End If
        Next
        For Each itemC As ToolStripItem In cmsCapTabelUtilaj.Items
            If TypeOf (itemC) Is ToolStripMenuItem AndAlso itemC.Enabled Then
                For Each itemC_col As ToolStripMenuItem In CType(itemC, ToolStripMenuItem).DropDownItems
                    clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Utilaj", itemC_col.Name) = itemC_col.Checked
                Next
            End If
        Next
        For Each itemC As ToolStripItem In cmsCapTabelTransport.Items
            If TypeOf (itemC) Is ToolStripMenuItem AndAlso itemC.Enabled Then
                For Each itemC_col As ToolStripMenuItem In CType(itemC, ToolStripMenuItem).DropDownItems
                    clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Transport", itemC_col.Name) = itemC_col.Checked
                Next
            End If
        Next
        For Each itemC As ToolStripItem In cmsCapTabelFraht.Items
            If TypeOf (itemC) Is ToolStripMenuItem AndAlso itemC.Enabled Then
                For Each itemC_col As ToolStripMenuItem In CType(itemC, ToolStripMenuItem).DropDownItems
                    clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Fraht", itemC_col.Name) = itemC_col.Checked
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shared click handler for column items, attached outside this file. The item's Tag must hold
    ''' the DataGridViewColumn it controls, and items without a Tag are ignored. The item's current
    ''' Checked state becomes the column's visibility.
    ''' </summary>
    Private Sub ItemCapTabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        If item.Tag Is Nothing Then
            Exit Sub
        End If
        CType(item.Tag, DataGridViewColumn).Visible = item.Checked
    End Sub
    ''' <summary>
    ''' Swaps the focused-tab grid's context menu between the column chooser when header is True and
    ''' the row menu when it is False. Grids on other tabs keep whatever menu they had.
    ''' </summary>
    Private Sub seteazaMeniuContextual(ByVal header As Boolean)
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If header Then
                    dgvListaPreturiMateriale.ContextMenuStrip = Me.cmsCapTabelMaterial
                Else
                    dgvListaPreturiMateriale.ContextMenuStrip = Me.cmsListaPreturiMateriale
                End If
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If header Then
                    dgvListaPreturiManopera.ContextMenuStrip = Me.cmsCapTabelManopera
                Else
                    dgvListaPreturiManopera.ContextMenuStrip = Me.cmsListaPreturiManopera
                End If
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If header Then
                    dgvListaPreturiUtilaj.ContextMenuStrip = Me.cmsCapTabelUtilaj
                Else
                    dgvListaPreturiUtilaj.ContextMenuStrip = Me.cmsListaPreturiUtilaje
                End If
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If header Then
                    dgvListaPreturiTransport.ContextMenuStrip = Me.cmsCapTabelTransport
                Else
                    dgvListaPreturiTransport.ContextMenuStrip = Me.cmsListaPreturiTransport
                End If
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If header Then
                    dgvListaPreturiFraht.ContextMenuStrip = Me.cmsCapTabelFraht
                Else
                    dgvListaPreturiFraht.ContextMenuStrip = Me.cmsListaPreturiFraht
                End If
        End Select
    End Sub
    Private Sub cmsCapTabel_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles cmsCapTabelMaterial.Closing, cmsCapTabelFraht.Closing, _
        cmsCapTabelMaterialDenumire.Closing, cmsCapTabelMaterialCantitate.Closing, cmsCapTabelMaterialCantitatiRealizate.Closing, _
        cmsCapTabelMaterialPretDecontare.Closing, cmsCapTabelMaterialIndiciCaen.Closing, cmsCapTabelMaterialPret.Closing, _
        cmsCapTabelFrahtGreutate.Closing, cmsCapTabelFrahtDenumire.Closing, cmsCapTabelFrahtFraht.Closing, _
        cmsCapTabelFrahtFrahtDecontare.Closing, cmsCapTabelFrahtCantitate.Closing, cmsCapTabelManopera.Closing, _
        cmsCapTabelManoperaDenumire.Closing, cmsCapTabelManoperaCantitate.Closing, cmsCapTabelManoperaPret.Closing, _
        cmsCapTabelManoperaCantitatiRealizate.Closing, cmsCapTabelManoperaPretDecontare.Closing, cmsCapTabelUtilaj.Closing, _
        cmsCapTabelUtilajDenumire.Closing, cmsCapTabelUtilajCantitate.Closing, cmsCapTabelUtilajPret.Closing, _
        cmsCapTabelUtilajCantitatiRealizate.Closing, cmsCapTabelUtilajPretDecontare.Closing, cmsCapTabelTransportPret.Closing, _
        cmsCapTabelTransportCantitatiRealizate.Closing, cmsCapTabelTransport.Closing, cmsCapTabelTransportDenumire.Closing, _
        cmsCapTabelTransportCantitate.Closing, cmsCapTabelTransportPretDecontare.Closing
        ' Cancelling only item-click closes keeps the menu open, so several columns can be toggled
        ' in one visit. Clicking elsewhere or pressing Escape still closes it.
        If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked Then e.Cancel = True
    End Sub
#Region "Calcul suma, medie, etc numerice"
    ''' <summary>
    ''' Returns "0" when the selected tab's grid lacks focus or no case matches. The four sibling
    ''' dispatchers below follow the same pattern.
    ''' </summary>
    Public Function calculeazaSuma() As String
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If dgvListaPreturiMateriale.Focused Then Return calculeazaSumaSelectie(dgvListaPreturiMateriale)
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If dgvListaPreturiManopera.Focused Then Return calculeazaSumaSelectie(dgvListaPreturiManopera)
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If dgvListaPreturiUtilaj.Focused Then Return calculeazaSumaSelectie(dgvListaPreturiUtilaj)
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If dgvListaPreturiTransport.Focused Then Return calculeazaSumaSelectie(dgvListaPreturiTransport)
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If dgvListaPreturiFraht.Focused Then Return calculeazaSumaSelectie(dgvListaPreturiFraht)
        End Select
        Return "0"
    End Function
    ''' <summary>
    ''' Adds only cells whose column type is Double, Decimal, Int32 or Int64, and skips DBNull. Text
    ''' and dates are ignored even if they look numeric. For example, selected values 2.5, 4, DBNull
    ''' and "abc" give 6.5. The result uses the current culture's decimal separator.
    ''' </summary>
    Public Function calculeazaSumaSelectie(ByVal dgv As DataGridView) As String
        If dgv.SelectedCells.Count = 0 Then Return "0"

        Dim suma As Decimal = 0
        For Each cel As DataGridViewCell In dgv.SelectedCells
            If IsDBNull(cel.Value) Then Continue For

            If cel.ValueType Is Type.GetType("System.Double") OrElse cel.ValueType Is Type.GetType("System.Decimal") _
            OrElse cel.ValueType Is Type.GetType("System.Int32") OrElse cel.ValueType Is Type.GetType("System.Int64") Then
                suma += CType(cel.Value, Decimal)
            End If
        Next
        ' With a selection but no numeric cells, suma is still 0, so the result matches the
        ' empty-selection case.
        Return suma.ToString()
    End Function
    Public Function calculeazaMedie() As String
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If dgvListaPreturiMateriale.Focused Then Return calculeazaMedieSelectie(dgvListaPreturiMateriale)
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If dgvListaPreturiManopera.Focused Then Return calculeazaMedieSelectie(dgvListaPreturiManopera)
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If dgvListaPreturiUtilaj.Focused Then Return calculeazaMedieSelectie(dgvListaPreturiUtilaj)
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If dgvListaPreturiTransport.Focused Then Return calculeazaMedieSelectie(dgvListaPreturiTransport)
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If dgvListaPreturiFraht.Focused Then Return calculeazaMedieSelectie(dgvListaPreturiFraht)
        End Select
        Return "0"
    End Function
    ''' <summary>
    ''' The divisor counts only numeric, non-null cells. For example, 2, 4 and DBNull give 6 / 2 =
    ''' 3. Decimal division keeps many digits, so 10 / 3 yields 3.3333333333333333333333333333.
    ''' </summary>
    Public Function calculeazaMedieSelectie(ByVal dgv As DataGridView) As String
        If dgv.SelectedCells.Count = 0 Then Return "0"

        Dim suma As Decimal = 0
        Dim nr As Long = 0
        For Each cel As DataGridViewCell In dgv.SelectedCells
            If IsDBNull(cel.Value) Then Continue For

            If cel.ValueType Is Type.GetType("System.Double") OrElse cel.ValueType Is Type.GetType("System.Decimal") _
            OrElse cel.ValueType Is Type.GetType("System.Int32") OrElse cel.ValueType Is Type.GetType("System.Int64") Then
                suma += CType(cel.Value, Decimal)
                nr += 1
            End If
        Next
        ' Avoids dividing by zero when the selection holds only text, dates or nulls.
        If nr = 0 Then Return "0"
        Return (suma / nr).ToString()
    End Function
    ''' <summary>
    ''' Counts every selected cell, including nulls and text, unlike the other statistics. For
    ''' example, three selected cells with one DBNull give "3" here, while the average divides by 2.
    ''' </summary>
    Public Function calculeazaCount() As String
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If dgvListaPreturiMateriale.Focused Then Return dgvListaPreturiMateriale.SelectedCells.Count.ToString()
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If dgvListaPreturiManopera.Focused Then Return dgvListaPreturiManopera.SelectedCells.Count.ToString()
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If dgvListaPreturiUtilaj.Focused Then Return dgvListaPreturiUtilaj.SelectedCells.Count.ToString()
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If dgvListaPreturiTransport.Focused Then Return dgvListaPreturiTransport.SelectedCells.Count.ToString()
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If dgvListaPreturiFraht.Focused Then Return dgvListaPreturiFraht.SelectedCells.Count.ToString()
        End Select
        Return "0"
    End Function
    Public Function calculeazaMax() As String
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If dgvListaPreturiMateriale.Focused Then Return calculeazaMaxSelectie(dgvListaPreturiMateriale)
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If dgvListaPreturiManopera.Focused Then Return calculeazaMaxSelectie(dgvListaPreturiManopera)
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If dgvListaPreturiUtilaj.Focused Then Return calculeazaMaxSelectie(dgvListaPreturiUtilaj)
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If dgvListaPreturiTransport.Focused Then Return calculeazaMaxSelectie(dgvListaPreturiTransport)
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If dgvListaPreturiFraht.Focused Then Return calculeazaMaxSelectie(dgvListaPreturiFraht)
        End Select
        Return "0"
    End Function
    Public Function calculeazaMaxSelectie(ByVal dgv As DataGridView) As String
        If dgv.SelectedCells.Count = 0 Then Return "0"

        ' gasit decides whether any numeric cell was seen; maxim stays 0 when none is selected.
        Dim maxim As Decimal = 0
        Dim gasit As Boolean = False
        For Each cel As DataGridViewCell In dgv.SelectedCells
            If IsDBNull(cel.Value) Then Continue For

            If cel.ValueType Is Type.GetType("System.Double") OrElse cel.ValueType Is Type.GetType("System.Decimal") _
            OrElse cel.ValueType Is Type.GetType("System.Int32") OrElse cel.ValueType Is Type.GetType("System.Int64") Then
                ' The first numeric cell seeds maxim regardless of the starting 0, so an
                ' all-negative selection such as -5 and -2 returns -2 rather than 0.
                If Not gasit OrElse CType(cel.Value, Decimal) > maxim Then maxim = CType(cel.Value, Decimal)
                gasit = True
            End If
        Next
        Return maxim.ToString()
    End Function
    Public Function calculeazaMin() As String
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(tabMateriale)
                If dgvListaPreturiMateriale.Focused Then Return calculeazaMinSelectie(dgvListaPreturiMateriale)
            Case tcListaResurse.TabPages.IndexOf(tabManopera)
                If dgvListaPreturiManopera.Focused Then Return calculeazaMinSelectie(dgvListaPreturiManopera)
            Case tcListaResurse.TabPages.IndexOf(tabUtilaj)
                If dgvListaPreturiUtilaj.Focused Then Return calculeazaMinSelectie(dgvListaPreturiUtilaj)
            Case tcListaResurse.TabPages.IndexOf(tabTransport)
                If dgvListaPreturiTransport.Focused Then Return calculeazaMinSelectie(dgvListaPreturiTransport)
            Case tcListaResurse.TabPages.IndexOf(tabFraht)
                If dgvListaPreturiFraht.Focused Then Return calculeazaMinSelectie(dgvListaPreturiFraht)
        End Select
        Return "0"
    End Function
    ''' <summary>
    ''' Keeps the smallest numeric, non-null value. For example, 7, DBNull and 3 give 3. Cells of
    ''' other types are skipped, as in the sum.
    ''' </summary>
    Public Function calculeazaMinSelectie(ByVal dgv As DataGridView) As String
        If dgv.SelectedCells.Count = 0 Then Return "0"

        Dim minim As Decimal = 999999999999D
        Dim gasit As Boolean = False
        For Each cel As DataGridViewCell In dgv.SelectedCells
            If IsDBNull(cel.Value) Then Continue For

            If cel.ValueType Is Type.GetType("System.Double") OrElse cel.ValueType Is Type.GetType("System.Decimal") _
            OrElse cel.ValueType Is Type.GetType("System.Int32") OrElse cel.ValueType Is Type.GetType("System.Int64") Then
                If CType(cel.Value, Decimal) < minim Then minim = CType(cel.Value, Decimal)
                gasit = True
            End If
        Next
        ' Without any numeric cell, minim still holds its starting value, so "0" is returned
        ' instead to match the other statistics.
        If Not gasit Then Return "0"
        Return minim.ToString()
    End Function
#End Region
End Class
