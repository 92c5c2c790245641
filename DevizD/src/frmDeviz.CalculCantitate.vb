' Handles a group of estimate-editor actions on the main estimate grid (dgvCorpDeviz) and its side
' panels. The quantity-calculation dialog opens for one selected article line, and
' MutaCatreUrmatorulGrupResursaCalculCantitate takes that dialog instance so it can be moved to
' the next eligible article. Other handlers lay out the totals grid, reject non-numeric input in
' numeric columns, run the search box and row-height commands, open the project's reporting
' options and keep the firm-price percentage fields in step. Option Compare Text makes every "="
' and "<>" string test below case-insensitive, including the Sursa codes and the search
' placeholder.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.Utilitare.DataGridViewExport
Imports GarneTo.Utilitare.utilGUI

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Imports CarlosAg.ExcelXmlWriter
Imports System.Management
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp


Imports GarneTo.ConstanteBackupAutomat
Imports GarneTo.ConstruPMModule


Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the quantity-calculation dialog for the current grid row. Resource rows (Tip 1 to 5)
    ''' and composite-norm rows (Sursa "NC") are refused. The dialog is modal and receives this
    ''' form, the project line code, the decont and estimate codes, the row's group and position
    ''' data, and the quantity it should start from.
    ''' </summary>
    Private Sub tsmiCalculCantitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculCantitate.Click, tsbtnSirCalculCantitate.Click, SirCalculCantitateToolStripMenuItem.Click
        ' A grid with no current row, or with the new-row placeholder current, has nothing to
        ' attach a calculation to.
        If IsNothing(Me.dgvCorpDeviz.CurrentRow) OrElse Me.dgvCorpDeviz.CurrentRow.Index < 0 Then
            MessageBox.Show("Selectati o linie din deviz pentru a putea adauga siruri de calcul ale cantitatii!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim dr As dsDeviz.corpDevizRow = CType(CType(Me.dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        Dim deviz_cantitate As Decimal
        ' Tip is tested first, so a resource row is refused with the resource message whatever its
        ' Sursa is.
        If dr.Tip >= 1 And dr.Tip <= 5 Then
            MessageBox.Show("Functia nu este valida pentru resurse!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf dr.Sursa = "NC" Then
            MessageBox.Show("Functia nu este valida pentru norme compuse!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            ' The nested query climbs three levels from the estimate: Deviz gives its folder in
            ' Structura, the folder's parent is the object, and that object's parent is returned
            ' as the project line. The query runs on the estimate-editor connection string, not on
            ' utilDB.dataBaseConnectionString.
            Dim codLinieDeviz As Long = getLongValue(utilDB.executeScalar("   SELECT codParinte AS codInvestitie " & vbNewLine & _
              "   FROM Structura AS StructuraObiect " & vbNewLine & _
              "   WHERE codStructura = " & vbNewLine & _
              "   (" & vbNewLine & _
              "       SELECT codParinte AS codObiect " & vbNewLine & _
              "       FROM Structura AS StructuraDeviz" & vbNewLine & _
              "       WHERE codStructura = " & vbNewLine & _
              "       (" & vbNewLine & _
              "           SELECT codStructura AS codDevizFolder" & vbNewLine & _
              "           FROM Deviz" & vbNewLine & _
              "           WHERE codDeviz = " & _codDevizSursa & vbNewLine & _
              "       )" & vbNewLine & _
              "   )", New SqlConnection(_EdDevizDataBaseConnectionString)), -50)
            ' A calculation-detail row (SCC) has no quantity of its own to start from. It takes
            ' the largest Cantitate among the Tip=0 rows that share its Poz_0 and codGrupResursa,
            ' so for Poz_0=12 and group 345 the filter is "Tip=0 AND Poz_0=12 AND
            ' codGrupResursa=345".
            If dr.Sursa = "SCC" Then
                deviz_cantitate = getDecimalValue(_dtCorpDeviz.Compute("MAX(Cantitate)", "Tip=0 AND Poz_0=" & dr.Poz_0 & " AND codGrupResursa=" & getLongValue(dr("codGrupResursa"))))
            Else
                deviz_cantitate = getDecimalValue(dr("Cantitate"))
            End If
            ' The argument order must match the frmCalculCantitate constructor. The group code is
            ' read through the untyped indexer and getLongValue, not the typed property.
            Dim frmSirCalculCantitate As frmCalculCantitate = New frmCalculCantitate(Me, codLinieDeviz, _codDecont, _codDevizSursa, _codDeviz, getLongValue(dr("codGrupResursa")), dr.Poz_0, dr.DenumireAlternativa, dr.Simbol, dr.Pozitie, deviz_cantitate)
            frmSirCalculCantitate.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Moves the grid selection up or down to the next article row (Tip=0, Sursa neither "SF" nor
    ''' "NC"), wrapping at both ends, and reloads the open dialog with that row. A current row must
    ''' exist. The loop ends only when it meets an eligible row, so the grid must contain at least
    ''' one. If the current row is the only eligible one, a full lap brings it back to that row.
    ''' </summary>
    Public Sub MutaCatreUrmatorulGrupResursaCalculCantitate(ByRef instantaCalculCantutate As frmCalculCantitate, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal Up As Boolean)
        Dim CurrentRowIndex As Integer = Me.dgvCorpDeviz.CurrentRow.Index
        Dim dr As dsDeviz.corpDevizRow
        Do
            ' Wrapping example with RowCount=10: going up from 0 gives -1, which becomes 9. Going
            ' down from 9 gives 10, which becomes 0.
            CurrentRowIndex += CType(IIf(Up, -1, +1), Integer)
            If Up AndAlso CurrentRowIndex = -1 Then CurrentRowIndex = Me.dgvCorpDeviz.RowCount - 1
            If Not Up AndAlso CurrentRowIndex >= Me.dgvCorpDeviz.RowCount Then CurrentRowIndex = 0
            dr = CType(CType(Me.dgvCorpDeviz.Rows(CurrentRowIndex).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
        Loop While (dr.Tip = 0 And dr.Sursa <> "SF" And dr.Sursa <> "NC") = False

        ' The current row changes through CurrentCell, kept in the first displayed column so the
        ' horizontal scroll position does not jump.
        Me.dgvCorpDeviz.CurrentCell = Me.dgvCorpDeviz.Rows(CurrentRowIndex).Cells(Me.dgvCorpDeviz.FirstDisplayedCell.ColumnIndex)

        Me.dgvCorpDeviz.Rows(CurrentRowIndex).Selected = True

        ' The new index is stored in the shared field before the timer is enabled, so the value is
        ' in place whenever the timer runs.
        _rowIndexPrimaCelulaVizibila_Fill = Me.dgvCorpDeviz.CurrentRow.Index
        TimerSetarePrimaCelulaVizibila.Enabled = True
        ' Unlike the opening handler, this call passes codResursa and the row's own Cantitate, not
        ' a group maximum.
        instantaCalculCantutate.IncarcaSirCalcul(dr.codResursa, dr.Poz_0, dr.DenumireAlternativa, dr.Simbol, dr.Pozitie, getDecimalValue(dr("Cantitate")))
    End Sub

    ''' <summary>
    ''' Sizes the totals grid each time it is rebound. Autosize is switched off while widths are
    ''' set, then set back to Fill, which rescales them. Each column gets Width/(n+1) and the first
    ''' gets 1.9 of those shares. With 4 columns and width 1000, that is 200 each and 380 for the
    ''' first, before Fill spreads the rest.
    ''' </summary>
    Private Sub dgvTotaluri_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTotaluri.DataSourceChanged
        Me.dgvTotaluri.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Dim colCount As Integer = Me.dgvTotaluri.ColumnCount + 1
        For Each dgvTot_Col As DataGridViewColumn In Me.dgvTotaluri.Columns
            dgvTot_Col.Width = Me.dgvTotaluri.Width / colCount
            dgvTot_Col.SortMode = DataGridViewColumnSortMode.NotSortable
            dgvTot_Col.DefaultCellStyle.Format = SetariFormatare.getFormatNumere(NumarZecimalePretTotal)
            dgvTot_Col.HeaderText = dgvTot_Col.DataPropertyName.Replace("_", " ")
            ' Labour hours and material weight are hidden in the edCorect editor. The update index
            ' and actual total are shown only there.
            Select Case dgvTot_Col.DataPropertyName
                Case _dtSumare.Ore_ManoperaColumn.ColumnName, _dtSumare.Greutate_MaterialeColumn.ColumnName
                    dgvTot_Col.Visible = Not (_tipEditor = enum_TipEditor.edCorect)
                Case _dtSumare.Indice_ActualizareColumn.ColumnName, _dtSumare.Total_ActualColumn.ColumnName
                    dgvTot_Col.Visible = _tipEditor = enum_TipEditor.edCorect
            End Select

        Next
        ' With no columns the loop did nothing, and Columns(0) would throw.
        If Me.dgvTotaluri.ColumnCount = 0 Then Exit Sub
        Me.dgvTotaluri.Columns(0).Frozen = False
        Me.dgvTotaluri.Columns(0).DefaultCellStyle.Font = New System.Drawing.Font(Me.dgvTotaluri.DefaultCellStyle.Font, System.Drawing.FontStyle.Bold)
        Me.dgvTotaluri.Columns(0).Width = Me.dgvTotaluri.Width * 1.9 / colCount

        Me.dgvTotaluri.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    Private Sub dgvRecapitulatie_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    ''' <summary>
    ''' Any edit to the recap index table is saved at once. The current row and selection are
    ''' recorded for undo first, then the data is saved, the form is marked dirty, and the named
    ''' undo point is added last.
    ''' </summary>
    Private Sub _dtIndiciRecapitulatie_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtIndiciRecapitulatie.ColumnChanged
        SetCurrentRowLiniiSelectateGridPunctUndo()
        saveRecap()
        SetSaveRequired = True
        addUndoPoint("Modificare indice recapitulatie")
    End Sub

    ''' <summary>
    ''' The box's Tag holds a hint prefix shown while the mouse is away. It is removed on entry so
    ''' only the user's text is edited. Tag must be set, or ToString fails.
    ''' </summary>
    Private Sub tstbModificPozitie_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstbModificPozitie.MouseEnter
        Me.tstbModificPozitie.Text = Me.tstbModificPozitie.Text.Replace(Me.tstbModificPozitie.Tag.ToString, "")
        Me.tstbModificPozitie.ForeColor = Color.Black
    End Sub
    Private Sub tstbModificPozitie_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstbModificPozitie.MouseLeave
        ' The prefix is added back only when missing, so repeated enter and leave events never
        ' stack it twice.
        If Not Me.tstbModificPozitie.Text.Contains(Me.tstbModificPozitie.Tag.ToString) Then
            Me.tstbModificPozitie.Text = Me.tstbModificPozitie.Tag.ToString & Me.tstbModificPozitie.Text
        End If
        Me.tstbModificPozitie.ForeColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Only non-blank, non-numeric text in the listed numeric columns is challenged. Blank cells
    ''' and all other columns pass. The prompt gets the stored "don't warn again" flag and result
    ''' from SetAplVolatile. Retry cancels validation and keeps the user in the cell. Any other
    ''' answer discards the edit and restores the old value.
    ''' </summary>
    Private Sub dgvCorpDeviz_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCorpDeviz.CellValidating
        If e.FormattedValue.ToString.Trim.Length > 0 AndAlso Not IsNumeric(e.FormattedValue) Then
            Select Case Me.dgvCorpDeviz.Columns(e.ColumnIndex).Name
                Case dgvCD_col_AdDB.Name, dgvCD_col_cntDB.Name, dgvCD_col_IndexDB1.Name, dgvCD_col_IndexDB2.Name, dgvCD_col_IndexDB3.Name, dgvCD_col_IndexDB4.Name, dgvCD_col_IndexDB7.Name, _
                dgvCD_col_SporDB1.Name, dgvCD_col_SporDB2.Name, dgvCD_col_SporDB3.Name, dgvCD_col_SporDB4.Name, dgvCD_col_OfeDB.Name, dgvCD_col_RestDB.Name, dgvCD_col_RtAntDB.Name, dgvCD_col_RtDB.Name, _
                dgvCD_col_RzAntDB.Name, dgvCD_col_RzDB.Name, dgvCD_col_NumarPuncte.Name
                    Dim rez_ValoareNumerica As DialogResult = MessageBoxCheckReference.Show(SetAplVolatile.ValoareNumericaGresita.bifat, SetAplVolatile.ValoareNumericaGresita.rezultat, "NU ma mai avertiza in aceasta privinta", "Introducet o valoare numerica!", "Valoare nenumerica", MessageBoxButtons.RetryCancel)
                    If rez_ValoareNumerica = DialogResult.Retry Then
                        e.Cancel = True
                    Else
                        Me.dgvCorpDeviz.CancelEdit()
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Flips the explained-lists option and rebuilds the grid row filter, which is expected to read
    ''' the new Checked state.
    ''' </summary>
    Private Sub tsmiListeExplicitate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListeExplicitate.Click
        Me.tsmiListeExplicitate.Checked = Not tsmiListeExplicitate.Checked
        setRowFilter()
    End Sub

    ''' <summary>
    ''' Every item of this context menu is cast to ToolStripMenuItem, so an item of another type
    ''' would throw here. After the toggle, the grid expressions are rebuilt from the new states.
    ''' </summary>
    Private Sub cmsAfiseazaPozitiiContainer_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsAfiseazaPozitiiContainer.ItemClicked
        CType(e.ClickedItem, ToolStripMenuItem).Checked = Not CType(e.ClickedItem, ToolStripMenuItem).Checked
        setExprCorpDeviz()
    End Sub
    ''' <summary>
    ''' Rebuilds the computed-column expressions of the estimate table for the chosen currency. For
    ''' lei the current euro rate is used as is. For euro it is inverted, so a rate of 4.9 gives
    ''' about 0.2041. A zero rate falls back to 1 so the division is never reached.
    ''' </summary>
    Private Sub setExprCorpDeviz()
        Dim valVT As String = IIf(Me.tsmiCalculeazaInLei.Checked, "lei", "euro").ToString()
        Dim valCursValutar As Decimal = 1
        If Me.tsmiCalculeazaInLei.Checked Then
            valCursValutar = _valoareCursEuroCurent.curs
        Else
            If _valoareCursEuroCurent.curs <> 0 Then
                valCursValutar = 1 / _valoareCursEuroCurent.curs
            Else
                valCursValutar = 1
            End If
        End If

        ' The previous-completed and current-completed quantity kinds are passed as not shown.
        Dim listaTipuriCantitatiNuAfisate As New List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
        listaTipuriCantitatiNuAfisate.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatAnterior)
        listaTipuriCantitatiNuAfisate.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.RealizatCurent)

        ' The three Checked flags decide whether calculation details, recipe resources and list
        ' resources take part in the expressions.
        utilEdDev.SetExpressionsCorpDeviz(_tipEditor = enum_TipEditor.edCorect, _
                                          _dtCorpDeviz, _
                                          valVT, _
                                          valCursValutar, _
                                          "NULL", _
                                          Me.DetaliiCalculCantitateToolStripMenuItem.Checked, Me.ResurseDinReteteToolStripMenuItem.Checked, Me.ResurseDinListaToolStripMenuItem.Checked, listaTipuriCantitatiNuAfisate, False, False, True, 0, 0, 0)
    End Sub

    Private Sub cmsOptiuniRaportare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsOptiuniRaportareAM.Click, MenuItem11.Click
        ' This follows the same three-level Deviz to Structura chain as the quantity sheet, but in
        ' three separate queries, and ends on the estimate's project: the last stays on the
        ' estimate's parent when that is the project itself (an estimate made directly under it).
        ' Each query gets a new SqlConnection built from utilDB.dataBaseConnectionString.
        Dim cmdDevParent As String = "SELECT codStructura FROM Deviz WHERE codDeviz=" & _codDevizSursa
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

        ' This first result is the Deviz row's codStructura, the folder one level above the
        ' estimate.
        Dim codObiectDeviz As Long = getLongValue(utilDB.executeScalar(cmdDevParent, cn))
        Dim cmdObiectParent As String = "SELECT codParinte FROM Structura WHERE codStructura=" & codObiectDeviz
        cn = New SqlConnection(utilDB.dataBaseConnectionString)

        Dim codLinieInv As Long = getLongValue(utilDB.executeScalar(cmdObiectParent, cn))
        Dim cmdInvestitieParent As String = "SELECT CASE WHEN Nivel=" & enum_NivelStructuri.Investitie & " THEN codStructura ELSE codParinte END FROM Structura WHERE codStructura=" & codLinieInv
        cn = New SqlConnection(utilDB.dataBaseConnectionString)

        Dim codInvestitie As Long = getLongValue(utilDB.executeScalar(cmdInvestitieParent, cn))

        ' The project code is passed as both of the first two arguments. A decont editor opens the
        ' window in its edCorect mode, any other editor in Investitii mode, starting on the
        ' reporting-options tab.
        Dim frmConfigInvestitii As frmConfigurareInvestitie2 = frmConfigurareInvestitie2.getInstance(codInvestitie, codInvestitie, _
                                                IIf(_tipEditor = enum_TipEditor.edDecont, enum_TipFereastraInvestitii.edCorect, enum_TipFereastraInvestitii.Investitii), frmConfigurareInvestitie2.tabPageInitial.OptiuniRaportare)
        frmConfigInvestitii._formularDeviz = Me
        frmConfigInvestitii.MdiParent = Me.MdiParent
        frmConfigInvestitii.Show()
        frmConfigInvestitii.BringToFront()
        ' A minimized window is restored so that BringToFront actually shows it.
        If frmConfigInvestitii.WindowState = FormWindowState.Minimized Then frmConfigInvestitii.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Selects exactly the rows whose Sursa is "G" and clears the selection on all others. Rows
    ''' selected earlier do not stay selected.
    ''' </summary>
    Private Sub btnSelecteazaAG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecteazaAG.Click, tsmiSelecteazaAG.Click
        For Each dgvr As DataGridViewRow In Me.dgvCorpDeviz.Rows
            Select Case CType(CType(dgvr.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa
                Case "G"
                    dgvr.Selected = True
                Case Else
                    dgvr.Selected = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Clicking clears the box only while it still shows the placeholder, so a typed criterion
    ''' survives further clicks.
    ''' </summary>
    Private Sub tsb___Cautare___tstbCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare___tstbCautare.Click
        If Me.tsb___Cautare___tstbCautare.Text = "Introduceti criteriul de cautare" Then
            Me.tsb___Cautare___tstbCautare.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Each visibility change puts the placeholder back and resets the width to 210. Hiding and
    ''' showing the box discards any typed criterion.
    ''' </summary>
    Private Sub tsb___Cautare___tstbCautare_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb___Cautare___tstbCautare.VisibleChanged
        Me.tsb___Cautare___tstbCautare.Text = "Introduceti criteriul de cautare"
        Me.tsb___Cautare___tstbCautare.Width = 210
    End Sub

    ''' <summary>
    ''' Redraws every row and then fits its height to its content. The Finally block restores the
    ''' cursor even if a row fails part way.
    ''' </summary>
    Private Sub tsmiGrosimeLinieAutomatContinut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGrosimeLinieAutomatContinut.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            For idx As Integer = 0 To Me.dgvCorpDeviz.RowCount - 1
                deseneazaLinie(idx)
                Me.dgvCorpDeviz.AutoResizeRow(idx)
            Next

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Article and resource rows, meaning all rows other than SCC, get two default heights minus
    ''' one. With a default of 20 that is 39.
    ''' </summary>
    Private Sub tsmiGrosimeLinieArticolePredefinit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGrosimeLinieArticolePredefinit.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each dgvRow As DataGridViewRow In Me.dgvCorpDeviz.Rows
                If CType(CType(dgvRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.corpDevizRow).Sursa <> "SCC" Then
                    dgvRow.Height = SetariFormatare.getDefaultRowHeightArtRes * 2 - 1
                End If
            Next
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Only calculation-detail (SCC) rows change, to four default heights minus one. With a default
    ''' of 20 that is 79.
    ''' </summary>
    Private Sub tsmiGrosimeLinieDetaliiCalculPredefinit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGrosimeLinieDetaliiCalculPredefinit.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each dgvRow As DataGridViewRow In Me.dgvCorpDeviz.Rows
                If CType(CType(dgvRow.DataBoundItem, DataRowView).Row, GarneTo.Utilitare.dsDeviz.corpDevizRow).Sursa = "SCC" Then
                    dgvRow.Height = SetariFormatare.getDefaultRowHeightArtRes * 4 - 1
                End If
            Next
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Only the toggle button's Checked state changes here. Whatever shows the search box is driven
    ''' by that state.
    ''' </summary>
    Private Sub tsmiCautare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCautare.Click, ToolStripMenuItem6.Click
        Me.tsb___Cautare.Checked = Not Me.tsb___Cautare.Checked
    End Sub
    ''' <summary>
    ''' Enter searches the expert-add grid if it has focus, and otherwise the estimate grid, whose
    ''' rows are redrawn first. SuppressKeyPress stops the Enter from also reaching the text box.
    ''' </summary>
    Private Sub tsb___Cautare___tstbCautare_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tsb___Cautare___tstbCautare.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.ActiveControl Is dgvAdaugareExpert Then
                clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, _
                                        SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, _
                                        SetAplVolatile.EdDevCautareFaraRezultat, _
                                        Me.dgvAdaugareExpert, _
                                        -1, Me.tsb___Cautare___tstbCautare.Text)
                e.SuppressKeyPress = True
            Else
                Me.RedesenareLiniiGridCorpDeviz()
                clsAddInDeviz.cautareInGrid(SetAplVolatile.EdDevCriteriuCautareNULL, _
                                        SetAplVolatile.EdDevCautareAjunsSfarsitFaraRezultat, _
                                        SetAplVolatile.EdDevCautareFaraRezultat, _
                                        Me.dgvCorpDeviz, _
                                        -1, Me.tsb___Cautare___tstbCautare.Text)
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any change in one of the eight firm-price part boxes recomputes both totals and each part's
    ''' percentage difference of decont against offer. For example, an offer of 200 and a decont of
    ''' 230 give (230/200 - 1) * 100 = 15. A zero offer shows 0 instead of dividing. The total
    ''' percentage is not set here but by the handler for the two total boxes.
    ''' </summary>
    Private Sub txtActualizarePretFermResurse_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizarePretFermUtilajOferta.ValoareInModificare, txtActualizarePretFermUtilajDecont.ValoareInModificare, txtActualizarePretFermTransportOferta.ValoareInModificare, txtActualizarePretFermTransportDecont.ValoareInModificare, txtActualizarePretFermManoperaOferta.ValoareInModificare, txtActualizarePretFermMaterialOferta.ValoareInModificare, txtActualizarePretFermMaterialDecont.ValoareInModificare, txtActualizarePretFermManoperaDecont.ValoareInModificare
        Me.txtActualizarePretFermTotalOferta.Valoare = Me.txtActualizarePretFermMaterialOferta.Valoare + Me.txtActualizarePretFermManoperaOferta.Valoare + Me.txtActualizarePretFermUtilajOferta.Valoare + Me.txtActualizarePretFermTransportOferta.Valoare
        Me.txtActualizarePretFermTotalDecont.Valoare = Me.txtActualizarePretFermMaterialDecont.Valoare + Me.txtActualizarePretFermManoperaDecont.Valoare + Me.txtActualizarePretFermUtilajDecont.Valoare + Me.txtActualizarePretFermTransportDecont.Valoare
        If Me.txtActualizarePretFermMaterialOferta.Valoare = 0 Then
            Me.txtActualizarePretFermDiferentaMaterial.Valoare = 0
        Else
            Me.txtActualizarePretFermDiferentaMaterial.Valoare = (Me.txtActualizarePretFermMaterialDecont.Valoare / Me.txtActualizarePretFermMaterialOferta.Valoare - 1) * 100
        End If
        If Me.txtActualizarePretFermManoperaOferta.Valoare = 0 Then
            Me.txtActualizarePretFermDiferentaManopera.Valoare = 0
        Else
            Me.txtActualizarePretFermDiferentaManopera.Valoare = (Me.txtActualizarePretFermManoperaDecont.Valoare / Me.txtActualizarePretFermManoperaOferta.Valoare - 1) * 100
        End If
        If Me.txtActualizarePretFermUtilajOferta.Valoare = 0 Then
            Me.txtActualizarePretFermDiferentaUtilaj.Valoare = 0
        Else
            Me.txtActualizarePretFermDiferentaUtilaj.Valoare = (Me.txtActualizarePretFermUtilajDecont.Valoare / Me.txtActualizarePretFermUtilajOferta.Valoare - 1) * 100
        End If
        If Me.txtActualizarePretFermTransportOferta.Valoare = 0 Then
            Me.txtActualizarePretFermDiferentaTransport.Valoare = 0
        Else
            Me.txtActualizarePretFermDiferentaTransport.Valoare = (Me.txtActualizarePretFermTransportDecont.Valoare / Me.txtActualizarePretFermTransportOferta.Valoare - 1) * 100
        End If

    End Sub
    ''' <summary>
    ''' Uses the same percentage rule for the totals: an offer of 1000 and a decont of 950 give -5,
    ''' and a zero offer gives 0.
    ''' </summary>
    Private Sub txtActualizarePretFermTotal_ValoareInModificare(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActualizarePretFermTotalOferta.ValoareInModificare, txtActualizarePretFermTotalDecont.ValoareInModificare
        If Me.txtActualizarePretFermTotalOferta.Valoare = 0 Then
            Me.txtActualizarePretFermDiferentaTotal.Valoare = 0
        Else
            Me.txtActualizarePretFermDiferentaTotal.Valoare = (Me.txtActualizarePretFermTotalDecont.Valoare / Me.txtActualizarePretFermTotalOferta.Valoare - 1) * 100
        End If
    End Sub

End Class
