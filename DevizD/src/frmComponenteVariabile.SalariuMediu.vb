' Manages the energy-price and average-salary grids of a form that edits dated series of values,
' along with the tab switching, OK button and shared context menu that act on whichever tab is
' selected. Each series is a DataTable shown in a grid through a view that a tree of dates
' filters. Editing a date cell runs propagareSchimbData on the row and adds a node to the tab's
' tree, and any salary table change sets the tab's Modificat flag, which the OK button reads.
' Added rows receive the first date from today onward not already in the table. Text comparison
' mode makes every column-name and tab-name match below case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare, GarneTo.DataSourceComponents, GarneTo.Utilitare.utilControale, GarneTo.CommonControlsSharp.MessageBoxCheckReference
Imports GarneTo.FormatareControale
Imports GarneTo.PMFunctions
Imports System.Globalization.CultureInfo
Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form
#Region "Pret Energie"
    ''' <summary>
    ''' Acts only when a row is current and the form was opened to return Retry on double-click. The
    ''' tab is saved before the result is set, so the caller reads stored data once the modal form
    ''' closes.
    ''' </summary>
    Private Sub dgvPretEnergie_DoubleClick(sender As Object, e As EventArgs) Handles dgvPretEnergie.DoubleClick
        If Not IsNothing(dgvPretEnergie.CurrentRow) Then
            If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry Then
                Me.Save(tpPretEnergie)
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub
    ''' <summary>
    ''' The shared right-click helper sees the click first, then the date picker is positioned from
    ''' the click coordinates inside this grid.
    ''' </summary>
    Private Sub dgvPretEnergie_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvPretEnergie.MouseDown
        GarneTo.Utilitare.utilControale.DataGridViewClicDreapta(sender, e)
        Me.pozitionareDtp(e.X, e.Y, dgvPretEnergie)
    End Sub
    ''' <summary>
    ''' Only the price column is checked. A positive value falls through and is accepted; every
    ''' other outcome warns and calls CancelEdit, which restores the cell's previous value instead
    ''' of keeping the user in the cell. Zero is rejected along with negatives.
    ''' </summary>
    Private Sub dgvPretEnergie_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvPretEnergie.CellValidating
        Dim numeColoana As String = dgvPretEnergie.Columns(e.ColumnIndex).Name
        If numeColoana = dgcolPretEnergie.Name Then
            Select Case Validare.isDecimal(e.FormattedValue.ToString)
                Case Validare.RaspunsNumeric.estePozitiv
                Case Validare.RaspunsNumeric.dar_NU_este_format_CORECT
                    MessageBox.Show("Introduceti un numar in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dgvPretEnergie.CancelEdit()
                Case Validare.RaspunsNumeric.nu_este
                    MessageBox.Show("Introduceti un numar", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dgvPretEnergie.CancelEdit()
                Case Validare.RaspunsNumeric.esteNegativ, Validare.RaspunsNumeric.esteZero
                    MessageBox.Show("Introduceti un numar pozitiv", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dgvPretEnergie.CancelEdit()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The date is read after the edit is committed and handed to the tree, so the tree gains a
    ''' node for the new date.
    ''' </summary>
    Private Sub dgvPretEnergie_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPretEnergie.CellEndEdit
        If e.ColumnIndex = dgcolDataPretEnergie.Index Then ' modificare data
            Dim dataNodDeModificat As Date = dgvPretEnergie.Rows(e.RowIndex).Cells(dgcolDataPretEnergie.Name).Value
            propagareSchimbData(dgvPretEnergie.Rows(e.RowIndex))
            addNodInTree(trvPretEnergie, dataNodDeModificat)
        End If
    End Sub
#End Region


#Region "Salariu mediu"
    ''' <summary>
    ''' With no current row the property returns Nothing, which for Date is its default value (year
    ''' 1), so callers must check for that rather than for null.
    ''' </summary>
    Public ReadOnly Property DataSalariuMediu() As Date
        Get
            If Not IsNothing(dgvSalariuMediu.CurrentRow) Then
                Return CDate(dgvSalariuMediu.CurrentRow.Cells(dgcolDataSalariu.Name).Value)
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' -1 can never be a real salary here, because validation rejects zero and negative entries, so
    ''' it signals that no row is selected.
    ''' </summary>
    Public ReadOnly Property ValoareSalariuMediu() As Decimal
        Get
            If Not IsNothing(dgvSalariuMediu.CurrentRow) Then
                Return CDec(dgvSalariuMediu.CurrentRow.Cells(dgcolSalariu.Name).Value)
            Else
                Return -1
            End If
        End Get
    End Property
    Private Sub fillSalariuMediu()
        Dim da As New SqlClient.SqlDataAdapter("SELECT Data,(YEAR(Data)) * 100 + MONTH(Data) AS codNodLuna, YEAR(Data) AS An, Salariu FROM SalariuMediu", GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        da.Fill(_dtSalariuMediu)
        _dtSalariuMediu.DefaultView.Sort = "Data"
        dgvSalariuMediu.AutoGenerateColumns = False
        dgvSalariuMediu.DataSource = _dvwSalariuMediu
        utilControale.SetColumnWidth(dgvSalariuMediu, String.Empty)
        utilControale.FormatareColoanaNumerica(dgcolSalariu, SetariFormatare.NumarZecimalePretTotal)
    End Sub
    ''' <summary>
    ''' Builds a filter expression from the picker's current value with Optim.DataInString; any
    ''' matching row means a salary already exists for that date.
    ''' </summary>
    Private Function existaSalariuMediuLaData() As Boolean
        Dim row() As DataRow
        row = _dtSalariuMediu.Select("Data = " + GarneTo.Utilitare.Optim.DataInString(PanDateTimePicker1.Value))
        If row.Length = 0 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Fires for every column change in any row, including those made while adding a row, so the OK
    ''' button will prompt to save.
    ''' </summary>
    Private Sub _dtSalariuMediu_ColumnChanged(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtSalariuMediu.ColumnChanged
        tpSalariuMediu.Modificat = True
    End Sub
    ''' <summary>
    ''' Selecting a node narrows the grid's view to the dates under that node.
    ''' </summary>
    Private Sub trvSalariuMediu_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvSalariuMediu.AfterSelect
        Me.setFilter(trvSalariuMediu, _dvwSalariuMediu)
    End Sub
    ''' <summary>
    ''' Clicking a date cell opens the shared picker over that cell. If the text does not parse,
    ''' dataVar keeps the Date default and the picker opens on it.
    ''' </summary>
    Private Sub dgvSalariuMediu_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSalariuMediu.CellContentClick
        Dim dataVar As Date
        Dim numeColoana As String = dgvSalariuMediu.Columns(e.ColumnIndex).Name
        If numeColoana = dgcolDataSalariu.Name Then
            Date.TryParse(dgvSalariuMediu.CurrentCell.Value.ToString, dataVar)
            PanDateTimePicker1.Arata(dataVar, dgvSalariuMediu, dgvSalariuMediu.CurrentCell)
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the energy grid: the save happens only in Retry mode with a current row, and
    ''' closing follows the save.
    ''' </summary>
    Private Sub dgvSalariuMediu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSalariuMediu.DoubleClick
        If DialogResultOnDoubleClick = Windows.Forms.DialogResult.Retry Then
            If Not IsNothing(dgvSalariuMediu.CurrentRow) Then
                Me.Save(tpSalariuMediu)
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
        End If
    End Sub
    Private Sub dgvSalariuMediu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvSalariuMediu.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
        Me.pozitionareDtp(e.X, e.Y, dgvSalariuMediu)
    End Sub
    ''' <summary>
    ''' Same rules as the energy price column: only positive decimals are kept; anything else warns
    ''' and reverts the cell.
    ''' </summary>
    Private Sub dgvSalariuMediu_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvSalariuMediu.CellValidating
        Dim numeColoana As String = dgvSalariuMediu.Columns(e.ColumnIndex).Name
        If numeColoana = dgcolSalariu.Name Then
            Select Case Validare.isDecimal(e.FormattedValue.ToString)
                Case Validare.RaspunsNumeric.estePozitiv
                Case Validare.RaspunsNumeric.dar_NU_este_format_CORECT
                    MessageBox.Show("Introduceti un numar in format corect", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dgvSalariuMediu.CancelEdit()
                Case Validare.RaspunsNumeric.nu_este
                    MessageBox.Show("Introduceti un numar", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dgvSalariuMediu.CancelEdit()
                Case Validare.RaspunsNumeric.esteNegativ, Validare.RaspunsNumeric.esteZero
                    MessageBox.Show("Introduceti un numar pozitiv", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dgvSalariuMediu.CancelEdit()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The tree node is built from the cell re-read after propagareSchimbData has run, not from the
    ''' value captured just before it.
    ''' </summary>
    Private Sub dgvSalariuMediu_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSalariuMediu.CellEndEdit
        If e.ColumnIndex = dgcolDataSalariu.Index Then ' modificare data
            Dim dataNodDeModificat As Date = dgvSalariuMediu.Rows(e.RowIndex).Cells(dgcolDataSalariu.Name).Value
            propagareSchimbData(dgvSalariuMediu.Rows(e.RowIndex))
            addNodInTree(trvSalariuMediu, CDate(dgvSalariuMediu.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Shown fires only the first time the form is displayed, so setup runs once, with the form
    ''' already visible.
    ''' </summary>
    Private Sub frmComponenteVariabile_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        setup()
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Saves the tab being left before switching; setup records the page the form opens on.
        If Not IsNothing(_tabAnteriorSelectat) Then
            Save(_tabAnteriorSelectat)
        End If
        _tabAnteriorSelectat = TabControl1.SelectedTab

        ' Tabs are loaded on first visit; fillIfEmpty leaves a tab that already has data
        ' untouched.
        fillIfEmpty(TabControl1.SelectedTab)
    End Sub
    ''' <summary>
    ''' Only a modified tab prompts. The don't-ask-again checkbox state is read from the registry
    ''' before the prompt and written back after it. Yes saves and No discards, both closing with
    ''' Yes; Cancel sets nothing, so the form stays open. An unmodified tab closes with OK. When
    ''' _returnValori is set, these results are skipped.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If CType(TabControl1.SelectedTab, GarneTo.Utilitare.TabPageFilled).Modificat Then
            Dim nuRuNuMaMaiIntreba As Boolean = Optim.getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(caleRegistru, numeRegistru), False)
            Select Case GarneTo.CommonControlsSharp.MessageBoxCheckReference.Show(nuRuNuMaMaiIntreba, DialogResult.Yes, "Nu ma mai deranja, salveaza la toate.", _
                                              "Salvati modificarile efectuate?", "Intrebare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    Save(TabControl1.SelectedTab)
                    If Not _returnValori Then Me.DialogResult = DialogResult.Yes
                Case Windows.Forms.DialogResult.No
                    If Not _returnValori Then Me.DialogResult = DialogResult.Yes
            End Select
            clsFormatareCheckBox.regKey_DevizD_Value(caleRegistru, numeRegistru) = nuRuNuMaMaiIntreba
        Else
            If Not _returnValori Then Me.DialogResult = DialogResult.OK
        End If
        ' In value-return mode only the euro-rate tab can close the form, with Retry and only when
        ' a row is current; on other tabs the form stays open.
        If _returnValori Then
            Select Case TabControl1.SelectedTab.Name
                Case tpCursEuro.Name
                    If Not IsNothing(dgvCursEuro.CurrentRow) Then Me.DialogResult = Windows.Forms.DialogResult.Retry
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Add is enabled only when the table is empty or its last row already has a value, so at most
    ''' one blank new row exists at a time. Modify and Delete need a current row.
    ''' </summary>
    Private Sub cmsGridAltele_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsGridAltele.Opening
        Select Case TabControl1.SelectedTab.Name
            Case tpCursEuro.Name
                tsmiAddValori.Enabled = (dgvCursEuro.Rows.Count = 0) OrElse (dgvCursEuro.Rows(dgvCursEuro.Rows.Count - 1).Cells(dgcolCursEuro.Name).Value.ToString.Length <> 0)
                tsmiModValori.Enabled = Not IsNothing(dgvCursEuro.CurrentRow)
                tsmiDelValori.Enabled = Not IsNothing(dgvCursEuro.CurrentRow)
            Case tpITPC.Name
                Dim rowTest As DataRow
                If _dtITPC.Rows.Count > 0 Then
                    rowTest = _dtITPC.Rows(_dtITPC.Rows.Count - 1)
                Else
                    rowTest = Nothing
                End If
                ' rowTest is Nothing only when the table is empty, and OrElse stops before it is
                ' read. For this tab all three value columns of the last row must be filled.
                tsmiAddValori.Enabled = _dtITPC.Rows.Count = 0 OrElse (rowTest(dgcolValoareITPC.DataPropertyName).ToString.Length <> 0 AndAlso _
                                                             rowTest(dgcolValoareCarburantITPC.DataPropertyName).ToString.Length <> 0 AndAlso _
                                                             rowTest(dgcolValoareEnergieITPC.DataPropertyName).ToString.Length <> 0)
                tsmiModValori.Enabled = Not IsNothing(dgvITPC.CurrentRow)
                tsmiDelValori.Enabled = Not IsNothing(dgvITPC.CurrentRow)
            Case tpPretCarburant.Name
                tsmiAddValori.Enabled = _dtPretCarburant.Rows.Count = 0 OrElse (_dtPretCarburant.Rows(_dtPretCarburant.Rows.Count - 1)(dgcolPretCarburant.DataPropertyName).ToString.Length <> 0)
                tsmiModValori.Enabled = Not IsNothing(dgvPretCarburant.CurrentRow)
                tsmiDelValori.Enabled = Not IsNothing(dgvPretCarburant.CurrentRow)
            Case tpPretEnergie.Name
                tsmiAddValori.Enabled = _dtPretEnergie.Rows.Count = 0 OrElse (_dtPretEnergie.Rows(_dtPretEnergie.Rows.Count - 1)(dgcolPretEnergie.DataPropertyName).ToString.Length <> 0)
                tsmiModValori.Enabled = Not IsNothing(dgvPretEnergie.CurrentRow)
                tsmiDelValori.Enabled = Not IsNothing(dgvPretEnergie.CurrentRow)
            Case tpSalariuMediu.Name
                tsmiAddValori.Enabled = _dtSalariuMediu.Rows.Count = 0 OrElse (_dtSalariuMediu.Rows(_dtSalariuMediu.Rows.Count - 1)(dgcolSalariu.DataPropertyName).ToString.Length <> 0)
                tsmiModValori.Enabled = Not IsNothing(dgvSalariuMediu.CurrentRow)
                tsmiDelValori.Enabled = Not IsNothing(dgvSalariuMediu.CurrentRow)
            Case tpSetCoeficienti.Name
                ' Add stays disabled while any set has an empty or null name. Modify is never
                ' offered here, and tsmiModValori_Click has no date column for this tab.
                tsmiAddValori.Enabled = _dtSetCoeficienti.Select("Denumire='' OR Denumire IS NULL").Length <= 0
                tsmiModValori.Enabled = False
                tsmiDelValori.Enabled = Not IsNothing(dgvSetCoeficienti.CurrentRow)
            ' Tabs not listed get every menu item disabled.
            Case Else
                tsmiAddValori.Enabled = False
                tsmiModValori.Enabled = False
                tsmiDelValori.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' For dated tabs the steps are the same: create a row, give it the first free date, let
    ''' propagareSchimbData update it from that date, add it to the table and the tree, then select
    ''' the value cell of the last grid row and start editing it. The tab is marked modified even
    ''' before the user types.
    ''' </summary>
    Private Sub tsmiAddValori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAddValori.Click
        Select Case TabControl1.SelectedTab.Name
            Case tpCursEuro.Name
                tsmiAdaugareCurs_Click(sender, e)
            Case tpITPC.Name
                Dim row As DataRow = _dtITPC.NewRow
                Dim data As Date = DataDisponibila(_dtITPC)
                row("Data") = data
                propagareSchimbData(row)
                _dtITPC.Rows.Add(row)
                addNodInTree(trvITPC, data)
                selectLastLineInGrid(dgvITPC, dgcolValoareITPC)
                dgvITPC.BeginEdit(True)
                tpITPC.Modificat = True
            Case tpPretCarburant.Name
                Dim row As DataRow = _dtPretCarburant.NewRow
                Dim data As Date = DataDisponibila(_dtPretCarburant)
                row("Data") = data
                propagareSchimbData(row)
                _dtPretCarburant.Rows.Add(row)
                addNodInTree(trvPretCarburant, data)
                selectLastLineInGrid(dgvPretCarburant, dgcolPretCarburant)
                dgvPretCarburant.BeginEdit(True)
                tpPretCarburant.Modificat = True
            Case tpPretEnergie.Name
                Dim row As DataRow = _dtPretEnergie.NewRow
                Dim data As Date = DataDisponibila(_dtPretEnergie)
                row("Data") = data
                propagareSchimbData(row)
                _dtPretEnergie.Rows.Add(row)
                addNodInTree(trvPretEnergie, data)
                selectLastLineInGrid(dgvPretEnergie, dgcolPretEnergie)
                dgvPretEnergie.BeginEdit(True)
                tpPretEnergie.Modificat = True
            Case tpSalariuMediu.Name
                Dim row As DataRow = _dtSalariuMediu.NewRow
                ' Here the free date is written straight into the row and read back with CDate for
                ' the tree node.
                row("Data") = DataDisponibila(_dtSalariuMediu)
                propagareSchimbData(row)
                _dtSalariuMediu.Rows.Add(row)
                addNodInTree(trvSalariuMediu, CDate(row("Data")))
                selectLastLineInGrid(dgvSalariuMediu, dgcolSalariu)
                dgvSalariuMediu.BeginEdit(True)
                tpSalariuMediu.Modificat = True
            Case tpSetCoeficienti.Name
                ' A coefficient set starts with all six surcharges at zero and no name. The empty
                ' name keeps Add disabled in the Opening handler until the user fills it in.
                Dim row As DataRow = _dtSetCoeficienti.NewRow
                row("SporMaterial") = 0
                row("SporManopera") = 0
                row("SporUtilaj") = 0
                row("SporTRA") = 0
                row("SporFraht") = 0
                row("SporSantier") = 0
                _dtSetCoeficienti.Rows.Add(row)

                selectLastLineInGrid(dgvSetCoeficienti, dgcolDenumireSetCoef)
                dgvSetCoeficienti.BeginEdit(True)
                tpSetCoeficienti.Modificat = True
        End Select
    End Sub
    ''' <summary>
    ''' The search starts from today's date.
    ''' </summary>
    Private Function DataDisponibila(ByVal tabel As DataTable) As Date
        Return DataDisponibila(tabel, Today)
    End Function
    ''' <summary>
    ''' Steps forward one day at a time until the filter finds no row for that date. If today and
    ''' tomorrow are taken, the day after tomorrow is returned. Rows with later dates do not affect
    ''' the result.
    ''' </summary>
    Private Function DataDisponibila(ByVal tabel As DataTable, ByVal dataPropusa As Date) As Date
        Dim data As Date = dataPropusa
        Do While tabel.Select("Data = " + GarneTo.Utilitare.Optim.DataInString(data)).Length <> 0
            data = data.AddDays(1)
        Loop
        Return data
    End Function
    ''' <summary>
    ''' dgv stays Nothing on any tab not listed, so nothing is removed there.
    ''' </summary>
    Private Sub tsmiDelValori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDelValori.Click
        Dim dgv As DataGridView
        Select Case TabControl1.SelectedTab.Name
            Case tpCursEuro.Name
                dgv = dgvCursEuro
            Case tpITPC.Name
                dgv = dgvITPC
            Case tpPretCarburant.Name
                dgv = dgvPretCarburant
            Case tpPretEnergie.Name
                dgv = dgvPretEnergie
            Case tpSalariuMediu.Name
                dgv = dgvSalariuMediu
            Case tpSetCoeficienti.Name
                dgv = dgvSetCoeficienti
        End Select

        If Not IsNothing(dgv) Then
            ' The selected rows are gathered into a list first and then removed from the grid. The
            ' tab is flagged modified so OK will offer to save the deletion.
            Dim lDgvr = utilControale.randuriCuSelectie(dgv)
            For Each dgvr As DataGridViewRow In lDgvr
                dgv.Rows.Remove(dgvr)
            Next
            CType(TabControl1.SelectedTab, GarneTo.Utilitare.TabPageFilled).Modificat = True
        End If
    End Sub
    ''' <summary>
    ''' A current row is assumed, because the Opening handler enables Modify only when one exists.
    ''' Each case opens the shared date picker on the current row's date cell; an unparsable value
    ''' opens it on the Date default.
    ''' </summary>
    Private Sub tsmiModValori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModValori.Click
        Dim dgvCell As DataGridViewCell
        Dim dataVar As Date
        Select Case TabControl1.SelectedTab.Name
            Case tpCursEuro.Name
                dgvCell = dgvCursEuro.CurrentRow.Cells(dgcolDataCursEuro.Name)
                Date.TryParse(dgvCell.Value.ToString, dataVar)
                PanDateTimePicker1.Arata(dataVar, dgvCursEuro, dgvCell)
            Case tpITPC.Name
                dgvCell = dgvITPC.CurrentRow.Cells(dgcolDataITPC.Name)
                Date.TryParse(dgvCell.Value.ToString, dataVar)
                PanDateTimePicker1.Arata(dataVar, dgvITPC, dgvCell)
            Case tpPretCarburant.Name
                dgvCell = dgvPretCarburant.CurrentRow.Cells(dgcolDataPretCarburant.Name)
                Date.TryParse(dgvCell.Value.ToString, dataVar)
                PanDateTimePicker1.Arata(dataVar, dgvPretCarburant, dgvCell)
            Case tpPretEnergie.Name
                dgvCell = dgvPretEnergie.CurrentRow.Cells(dgcolDataPretEnergie.Name)
                Date.TryParse(dgvCell.Value.ToString, dataVar)
                PanDateTimePicker1.Arata(dataVar, dgvPretEnergie, dgvCell)
            Case tpSalariuMediu.Name
                dgvCell = dgvSalariuMediu.CurrentRow.Cells(dgcolDataSalariu.Name)
                Date.TryParse(dgvCell.Value.ToString, dataVar)
                PanDateTimePicker1.Arata(dataVar, dgvSalariuMediu, dgvCell)
            ' The set-coefficient tab lands here; Modify is never enabled for it, so reaching this
            ' branch shows an error naming the tab.
            Case Else
                MessageBox.Show("Meniul de modificare nu trebuie sa fie activat in " & TabControl1.SelectedTab.Name, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub
    ''' <summary>
    ''' Add on the euro-rate tab also routes here, so both menu entries use adaugaCurs.
    ''' </summary>
    Private Sub tsmiAdaugareCurs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugareCurs.Click
        adaugaCurs()
    End Sub
End Class
