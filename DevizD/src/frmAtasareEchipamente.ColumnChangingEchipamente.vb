' Handles editing of the grid of equipment attached to a structure. It checks quantity changes on
' the bound table, validates typed cells, copies technical-sheet data into rows, reprices selected
' rows, assigns a partner to selected rows, and inserts a copied equipment through a stored
' procedure. Edits flow from the grid into _dtEchipamenteAtasate, whose ColumnChanging handler can
' adjust or reject a value and then refreshes the totals through SeteazaSumare. Most actions that
' change data turn the save button on through SalvareEnabled. That property works with the
' button's EnabledChanged handler through permitSchimbareEnabled and salvareEnabledSetat, so the
' button's state changes only through the property.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Runtime.InteropServices
Imports GarneTo.Utilitare.utilDB
Imports XlsNs = Microsoft.Office.Interop.Excel
Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before a proposed value is stored and may replace it. Assigning e.ProposedValue the
    ''' row's current value cancels the change in effect.
    ''' </summary>
    Private Sub _EchipamenteAtasate_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtEchipamenteAtasate.ColumnChanging
        ' Changes made by the form's own code while _externalCode is set skip every rule below and
        ' also skip the total refresh.
        If _externalCode Then Exit Sub
        Dim adaugat As Decimal
        Select Case e.Column.ColumnName
            Case _dtEchipamenteAtasate.RenuntatColumn.ColumnName
                ' A zero Renuntat is stored as DBNull, so the cell stays empty instead of holding
                ' 0.
                If (Optim.getDecimalValue(e.ProposedValue) = 0) Then
                    e.ProposedValue = Convert.DBNull
                End If
#Region "ofertat - v - ramas - v - realizat ant - v - renuntat ant - v - :-"
                ' The new Renuntat must fit in what is left of the offer. For example, Ofertat 10,
                ' Realizat 4, RenuntatAnterior 1, RealizatAnterior 2 and a proposed 5 give
                ' 10-4-1-2-5 = -2, so the old value is kept. A proposed 3 gives 0 and is accepted.
                If (Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)) = 0) Then
                    'daca nu e ofertat nu are rost sa pun renuntat
                    e.ProposedValue = Convert.DBNull
                ElseIf (Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)) _
                 - Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.RealizatColumn.ColumnName)) _
                - Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.RenuntatAnteriorColumn.ColumnName)) _
                - Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.RealizatAnteriorColumn.ColumnName)) _
                - Optim.getDecimalValue(e.ProposedValue) < 0) Then
                    'daca renuntatul depaseste valoarea ofertatului
                    e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                End If
#End Region
            Case _dtEchipamenteAtasate.RealizatColumn.ColumnName
                ' A zero Realizat becomes DBNull before the overrun dialog sees the proposed
                ' value.
                If (Optim.getDecimalValue(e.ProposedValue) = 0) Then
                    e.ProposedValue = Convert.DBNull
                End If
                ' Shows the overrun dialog with the row's name, Ofertat, Rest, current Realizat
                ' and the proposed Realizat. Its answer decides what is finally stored.
                Select Case msgTipDepasire.Show(msgTipDepasire.enum_tipApelant.EditorDecontEchipamente _
                                                , "" _
                                                , e.Row(_dtEchipamenteAtasate.DenumireColumn.ColumnName).ToString _
                                                , Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)) _
                                                , Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.RestColumn.ColumnName)) _
                                                , Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.RealizatColumn.ColumnName)) _
                                                , Optim.getDecimalValue(e.ProposedValue) _
                                                , True)
                    ' Ignore and Cancel keep the old value and leave at once, so the totals are
                    ' not recalculated.
                    Case msgTipDepasire.RezultatDepasire.Ingor, msgTipDepasire.RezultatDepasire.Cancel
                        e.ProposedValue = e.Row.Item(e.Column.ColumnName)
                        Exit Sub
                    ' Complet stores the current Realizat plus Rest, completing exactly what is
                    ' left.
                    Case msgTipDepasire.RezultatDepasire.Complet
                        e.ProposedValue = Optim.getDecimalValue(e.Row.Item("Realizat")) + Optim.getDecimalValue(e.Row.Item("Rest"))
                    ' Depasire keeps the proposed value as entered.
                    Case msgTipDepasire.RezultatDepasire.Depasire

                    ' Adaugare caps Realizat at Realizat + Rest and moves the excess to Adaugat.
                    ' For example, Realizat 4, Rest 6 and a proposed 13 give Adaugat 3 and
                    ' Realizat 10.
                    Case msgTipDepasire.RezultatDepasire.Adaugare
                        adaugat = Optim.getDecimalValue(e.ProposedValue) - Optim.getDecimalValue(e.Row.Item("Realizat")) - Optim.getDecimalValue(e.Row.Item("Rest"))
                        e.ProposedValue = Optim.getDecimalValue(e.Row.Item("Realizat")) + Optim.getDecimalValue(e.Row.Item("Rest"))
                        ' Setting Adaugat raises ColumnChanging again, this time for the Adaugat
                        ' column, where a zero excess becomes DBNull.
                        e.Row.Item("Adaugat") = adaugat
                End Select
            Case _dtEchipamenteAtasate.AdaugatColumn.ColumnName
                ' A zero Adaugat is stored as DBNull.
                If (Optim.getDecimalValue(e.ProposedValue) = 0) Then
                    e.ProposedValue = Convert.DBNull
                End If
                If (Optim.getDecimalValue(e.Row(_dtEchipamenteAtasate.OfertatColumn.ColumnName)) <> 0) Then
                End If
        End Select
        ' Every accepted change refreshes the totals with the False flag. The calculate button
        ' uses True instead.
        SeteazaSumare(False)
    End Sub
        ''' <summary>
        ''' Lets the user pick a technical sheet and copies its texts into the grid's current row.
        ''' </summary>
        Private Sub AdaugareFisaTehnicaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AdaugareFisaTehnicaToolStripMenuItem.Click
            Dim frmCPetniceFT As frmComponenteAnexe
        Dim _rowFisaTehnica As DataRowView
        Dim _rowAtasatCurent As DataRowView
        ' The True argument and the visible Add button open the list in selection mode on the
        ' technical-sheets page.
        frmCPetniceFT = New frmComponenteAnexe(DevizD.frmComponenteAnexe.PaginaInitiala.FiseTehnice, True)
        frmCPetniceFT.btnAdaugare.Visible = True
        frmCPetniceFT.btnAdaugare.Enabled = True
        If (frmCPetniceFT.ShowDialog = Windows.Forms.DialogResult.OK) Then
            ' The dialog's codFisaTehnica is used directly as the chosen sheet's row view.
            Dim t = frmCPetniceFT.codFisaTehnica
            _rowFisaTehnica = t

            ' The target is the current grid row, not the whole selection. Its bound item is taken
            ' as a DataRowView.
            _rowAtasatCurent = dgvEchipamenteAtasate.CurrentRow.DataBoundItem
            ' Nothing is copied unless both rows exist. The sheet's Denumire goes into
            ' DenumireFisa, and the other 15 fields keep their names.
            If _rowFisaTehnica IsNot Nothing AndAlso _rowAtasatCurent IsNot Nothing Then
                _rowAtasatCurent("Alte") = _rowFisaTehnica("Alte")
                _rowAtasatCurent("AltePr") = _rowFisaTehnica("AltePr")
                _rowAtasatCurent("AlteProducator") = _rowFisaTehnica("AlteProducator")
                _rowAtasatCurent("ConditiiG") = _rowFisaTehnica("ConditiiG")
                _rowAtasatCurent("ConditiiGPr") = _rowFisaTehnica("ConditiiGPr")
                _rowAtasatCurent("ConditiiGProducator") = _rowFisaTehnica("ConditiiGProducator")
                _rowAtasatCurent("ConditiiS") = _rowFisaTehnica("ConditiiS")
                _rowAtasatCurent("ConditiiSPr") = _rowFisaTehnica("ConditiiSPr")
                _rowAtasatCurent("ConditiiSProducator") = _rowFisaTehnica("ConditiiSProducator")
                _rowAtasatCurent("DenumireFisa") = _rowFisaTehnica("Denumire")
                _rowAtasatCurent("Parametrii") = _rowFisaTehnica("Parametrii")
                _rowAtasatCurent("ParametriiPr") = _rowFisaTehnica("ParametriiPr")
                _rowAtasatCurent("ParametriiProducator") = _rowFisaTehnica("ParametriiProducator")
                _rowAtasatCurent("Specificatii") = _rowFisaTehnica("Specificatii")
                _rowAtasatCurent("SpecificatiiPr") = _rowFisaTehnica("SpecificatiiPr")
                _rowAtasatCurent("SpecificatiiProducator") = _rowFisaTehnica("SpecificatiiProducator")
                SalvareEnabled = True
            End If
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here on
        ' every path.
        frmCPetniceFT.Dispose()
    End Sub
    Private Sub EditareFisaTehnicaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditareFisaTehnicaToolStripMenuItem.Click
        Dim frmEditareFisaTehnica As frmEditareFisa
        Dim dRow As DataRow
        ' A selection is required, but the editor receives the current row's DataRow, which it can
        ' edit in place.
        If (dgvEchipamenteAtasate.SelectedRows.Count > 0) Then
            dRow = DirectCast(dgvEchipamenteAtasate.CurrentRow.DataBoundItem, DataRowView).Row
            frmEditareFisaTehnica = New frmEditareFisa(dRow, True)
            If frmEditareFisaTehnica.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
            frmEditareFisaTehnica.Dispose()
            ' Save is enabled whatever the editor dialog returned.
            SalvareEnabled = True
        End If
    End Sub
    ''' <summary>
    ''' Checks every selected cell, not only the edited one. All errors are gathered into one
    ''' message box at the end.
    ''' </summary>
    Private Sub dgvEchipamenteAtasate_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvEchipamenteAtasate.CellValidating
        Dim FormattedValueType As String = ""
        Dim stErrorMessage As String = ""
        Dim ErrorText As String = ""
        Dim cantitateErori As Int64 = 0
        Dim valoare As Object = Nothing
        ' This walks the grid's SelectedCells collection.
        For Each cell As DataGridViewCell In dgvEchipamenteAtasate.Columns(dgvEchipamenteAtasate.CurrentCell.OwningColumn.Name).DataGridView.SelectedCells
            valoare = dgvEchipamenteAtasate.Rows(cell.RowIndex).Cells(cell.ColumnIndex).Value
            ' For the cell being edited, the text typed so far replaces the stored value. Empty
            ' text counts as DBNull.
            If cell.RowIndex = e.RowIndex AndAlso cell.ColumnIndex = e.ColumnIndex Then
                valoare = e.FormattedValue
                If Convert.ToString(valoare) = "" Then valoare = Convert.DBNull
            End If
            ' The first null value met ends the whole check without showing any message, so
            ' clearing a cell is always accepted.
            If IsDBNull(valoare) Then
                Exit Sub
            End If
            FormattedValueType = cell.FormattedValueType.Name
            Try
                ' The column's ValueType name takes precedence over the cell's formatted type. If
                ' reading it throws, the exception is swallowed and the formatted type is kept.
                FormattedValueType = cell.OwningColumn.ValueType.Name
            Catch ex As Exception

            End Try
            Select Case FormattedValueType
                ' For numeric types, a non-numeric value cancels the edit, marks the cell and adds
                ' one error. A valid value clears the cell's error mark.
                Case "Double"
                    If Not IsNumeric(valoare) Then
                        dgvEchipamenteAtasate.CancelEdit()
                        cell.ErrorText = "Valoarea trebuie sa fie numerica"
                        stErrorMessage = "Valoarea trebuie sa fie numerica"
                        cantitateErori += 1
                        ErrorText = ErrorText + "Valoarea trebuie sa fie numerica" + vbNewLine
                    Else
                        cell.ErrorText = Nothing
                    End If
                Case "Int64"
                    If Not IsNumeric(valoare) Then
                        dgvEchipamenteAtasate.CancelEdit()
                        cell.ErrorText = "Valoarea trebuie sa fie numerica"
                        stErrorMessage = "Valoarea trebuie sa fie numerica"
                        cantitateErori += 1
                        ErrorText = ErrorText + "Valoarea trebuie sa fie numerica" + vbNewLine
                    Else
                        cell.ErrorText = Nothing
                    End If
                Case "DateTime"
                    ' An invalid date marks the cell but does not cancel the edit, unlike the
                    ' numeric cases.
                    If Not IsDate(valoare) Then
                        cell.ErrorText = "Valoarea trebuie sa fie data"
                        stErrorMessage = "Valoarea trebuie sa fie data"
                        cantitateErori += 1
                        ErrorText = ErrorText + "Valoarea trebuie sa fie data" + vbNewLine
                    Else
                        cell.ErrorText = ""
                    End If
                Case "Decimal"
                    If Not IsNumeric(valoare) Then
                        dgvEchipamenteAtasate.CancelEdit()
                        cell.ErrorText = "Valoarea trebuie sa fie numerica"
                        stErrorMessage = "Valoarea trebuie sa fie numerica"
                        cantitateErori += 1
                        ErrorText = ErrorText + "Valoarea trebuie sa fie numerica" + vbNewLine
                    Else
                        cell.ErrorText = Nothing
                    End If
            End Select
        Next
        ' A single error shows its own text. Several errors show the count followed by every
        ' message, one per line.
        If cantitateErori = 1 Then
            MessageBox.Show("Aveti o eroare : " + vbNewLine + stErrorMessage)
        ElseIf cantitateErori > 1 Then
            MessageBox.Show("Aveti " & cantitateErori & " erori : " & vbNewLine & ErrorText)
        End If
    End Sub
    Private Sub btnCalculValoriSumare_Click(sender As Object, e As EventArgs) Handles btnCalculValoriSumare.Click
        ' Recalculates the totals on demand, passing True where the edit handlers pass False.
        SeteazaSumare(True)
    End Sub
    Private Sub dgvEchipamenteAtasate_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvEchipamenteAtasate.DataError
        ' Only this exact exception message is handled. The cell is reset to "0" and the error is
        ' marked handled. Other data errors keep the default handling.
        If e.Exception.Message.ToString = "Input string was not in a correct format." Then
            dgvEchipamenteAtasate.CurrentCell.Value = "0"
            e.Cancel = True
        End If
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            ' The numeric keypad's decimal key sends the current culture's decimal separator
            ' instead. Under a culture that uses a comma, the keypad point therefore types ",".
            Case Keys.Decimal
                SendKeys.Send(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub dgvEchipamenteAtasate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvEchipamenteAtasate.GotFocus
    End Sub
    Private Sub IndexarePretToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndexarePretToolStripMenuItem.Click
        ' Raises the Pret of every selected row by the percentage entered in the indexing dialog.
        Dim selectedRowsList As List(Of DataGridViewRow) = getSelectedRows()
        If selectedRowsList.Count > 0 Then
            Dim FormIndPreturi As frmIndexarePreturiListaEch
            FormIndPreturi = New frmIndexarePreturiListaEch()
            If FormIndPreturi.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The percentage becomes a fraction. With Procent 10 and Pret 200, the new Pret is
                ' 200*0.1+200 = 220, and a negative percentage lowers the price.
                Dim ProcentIndexare As Double = Convert.ToDouble(FormIndPreturi.Procent / 100)
                Dim pret As Double
                Dim r As DataRow
                For Each row As DataGridViewRow In selectedRowsList
                    r = (CType(row.DataBoundItem, DataRowView)).Row
                    pret = Optim.getDoubleValue(r.Item("Pret")) * ProcentIndexare + Optim.getDoubleValue(r.Item("Pret"))
                    r.Item("Pret") = pret
                    ' Each changed row is recalculated through CalculvaloriGrid with the Pret
                    ' column and the row's index. The totals are refreshed once, after the loop.
                    CalculvaloriGrid(dgvtbc_Pret.Index, row.Index)
                Next
                SeteazaSumare(False)
            End If
            FormIndPreturi.Dispose()
        End If
        ' Save is enabled even when no row was selected or the dialog was cancelled.
        SalvareEnabled = True
    End Sub
    Private Function getSelectedRows() As List(Of DataGridViewRow)
        Return utilControale.randuriCuSelectie(dgvEchipamenteAtasate)
    End Function
    Private Sub ConsultaFurnizorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConsultaFurnizorToolStripMenuItem.Click
        ' Assigns one partner, picked from the partners list, to every selected row.
        If getSelectedRows().Count = 0 Then Exit Sub
        cmsEchipAtasate.Hide()
        Dim frmSelectConfigConsult As frmSelectConfigConsult
        Dim calup As Integer = 5, frmCPG As frmComponenteAnexe, partener As Object, denumire As String, cod As Long
        frmSelectConfigConsult = New frmSelectConfigConsult(calup)
        frmCPG = New frmComponenteAnexe(DevizD.frmComponenteAnexe.PaginaInitiala.Parteneri, True)
        If frmCPG.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            partener = Nothing
            partener = frmCPG.Partener
            ' If the dialog gives back no partner, the dialog is disposed and the rows are left
            ' unchanged.
            If IsNothing(partener) Then
                frmCPG.Dispose()
                Exit Sub
            End If
            ' The partner row's Denumire and codPartener are written into the typed row's
            ' codPartener and DenumirePartener columns.
            denumire = DirectCast(partener, DataRowView).Row.Item("Denumire").ToString
            cod = DirectCast(partener, DataRowView).Row.Item("codPartener")
            For Each row As DataGridViewRow In getSelectedRows()
                Dim lr As dsEchipamente.EchipamenteAtasateRow = DirectCast(row.DataBoundItem, DataRowView).Row
                lr.codPartener = cod
                lr.DenumirePartener = denumire
            Next
        End If
        frmCPG.Dispose()
    End Sub
    Private Sub pnlSumare_VisibleChanged(sender As Object, e As EventArgs) Handles pnlSumare.VisibleChanged
        ' Guards against the event firing before the menu item exists.
        If IsNothing(tsmiArataAscundeSumare) Then
            Exit Sub
        End If
        ' The menu text always offers the opposite of the panel's current visibility.
        If pnlSumare.Visible = False Then
            tsmiArataAscundeSumare.Text = "Arata sumare"
        Else
            tsmiArataAscundeSumare.Text = "Ascunde sumare"
        End If
    End Sub
    Private Sub SalvareToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalvareToolStripMenuItem1.Click, tsbSalvare.Click
        salvare()
    End Sub
    ''' <summary>
    ''' The only approved way to change the save button's state. Reading it returns the button's
    ''' actual Enabled value.
    ''' </summary>
    Private Property SalvareEnabled() As Boolean
        Get
            Return tsbSalvare.Enabled
        End Get
        Set(value As Boolean)
            ' The flag stays True only during the change, so the EnabledChanged handler does not
            ' treat it as an error.
            permitSchimbareEnabled = True
            ' In read-only mode, a request to enable is ignored, while disabling still goes
            ' through.
            If value AndAlso _doarInCitire Then
            Else
                tsbSalvare.Enabled = value
                ' salvareEnabledSetat records the last approved state. The EnabledChanged handler
                ' compares the button against it.
                salvareEnabledSetat = value
            End If
            permitSchimbareEnabled = False
        End Set
    End Property
    Private Sub tsbSalvare_EnabledChanged(sender As Object, e As EventArgs) Handles tsbSalvare.EnabledChanged
        ' Any change to Enabled made outside SalvareEnabled shows this programming-error message; a
        ' change that comes from the window's Enabled (Mono's dialogs) leaves the button's own state.
        If Not permitSchimbareEnabled AndAlso tsbSalvare.Owner.Enabled AndAlso tsbSalvare.Enabled <> salvareEnabledSetat Then
            MessageBox.Show("Starea Enabled a butonului trebuie modificata doar prin intermediu proprietatii SalvareEnabled", "Eroare de programare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
        ''' <summary>
        ''' Creates a new equipment in the database from an attached row, and adds a matching
        ''' attached row to the table.
        ''' </summary>
        Private Sub adaugaEchipamentNouCopy(ByRef rand As dsEchipamente.EchipamenteAtasateRow)
            frmWinDocBase.frmCronometru_startCronometrare()
            ' The addModEchipament procedure receives new codes taken from getCodMax for the
            ' Echipamente and PretEchipament tables.
            Dim sqlCmd As SqlClient.SqlCommand = createSProcCommand("addModEchipament")
            Dim codEchip, codPretEchip As Long, codPartener As Long
            codEchip = (New clsGetCod("Echipamente", "codEchipament")).getCodMax
            codPretEchip = (New clsGetCod("PretEchipament", "codPretEchipament")).getCodMax
            sqlCmd.Parameters.Add("@codEchipament", SqlDbType.BigInt).Value = codEchip
            sqlCmd.Parameters.Add("@codPretEchipament", SqlDbType.BigInt).Value = codPretEchip
            sqlCmd.Parameters.Add("@Denumire", SqlDbType.NVarChar, -1).Value = rand.Denumire
            sqlCmd.Parameters.AddWithValue("@Simbol", rand.Simbol)
            ' codPartener stays 0 unless the row holds a partner code.
            If Not IsDBNull(rand.codPartener) Then
                codPartener = rand.codPartener
            End If
            sqlCmd.Parameters.Add("@codPartener", SqlDbType.BigInt).Value = codPartener
            sqlCmd.Parameters.Add("@Data", SqlDbType.SmallDateTime).Value = rand.DataPret
            sqlCmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 20).Value = rand.Moneda
            sqlCmd.Parameters.Add("@UM", SqlDbType.VarChar, 20).Value = rand.UM
            sqlCmd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = rand.Pret
            ' The labour and other-cost fields are sent as 0 with empty currencies, and the group
            ' is fixed at 1.
            sqlCmd.Parameters.Add("@PretManopera", SqlDbType.Decimal).Value = 0
            sqlCmd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar, 20).Value = ""
            sqlCmd.Parameters.Add("@AlteCheltuieli", SqlDbType.Decimal).Value = 0
            sqlCmd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar, 20).Value = ""
            sqlCmd.Parameters.Add("@codGrupEchipamente", SqlDbType.Int).Value = 1
            Try
                sqlCmd.Connection.Open()
                ' The scalar the procedure returns is used as the equipment code of the new
                ' attached row.
                Dim nr As Long = sqlCmd.ExecuteScalar
                Dim r As dsEchipamente.EchipamenteAtasateRow
                ' The new row's order number is one past the current row count. For example, with
                ' 4 rows it gets 5.
                Dim nrr As Long = _dtEchipamenteAtasate.Rows.Count + 1
                ' The value column starts as Cantitate*Pret. For example, 3*150 = 450. The
                ' partner, unit, currency and price date come from the source row.
                r = _dtEchipamenteAtasate.AddEchipamenteAtasateRow(_codStructura, nr, nrr, rand.Simbol, rand.Denumire, rand.Cantitate, 0, 0, 0, 0, 0, 0, 0, rand.UM, rand.Pret, rand.Moneda, rand.DataPret, rand.codPartener, rand.DenumirePartener, 0, "lei", 0, "lei", "", False, 0, rand.Cantitate * rand.Pret)
                ' Each technical-sheet text is copied as a string, so a DBNull source becomes an
                ' empty string.
                r.Item("Alte") = rand.Item("Alte").ToString
                r.Item("AltePr") = rand.Item("AltePr").ToString
                r.Item("AlteProducator") = rand.Item("AlteProducator").ToString
                r.Item("ConditiiG") = rand.Item("ConditiiG").ToString
                r.Item("ConditiiGPr") = rand.Item("ConditiiGPr").ToString
                r.Item("ConditiiGProducator") = rand.Item("ConditiiGProducator").ToString
                r.Item("ConditiiS") = rand.Item("ConditiiS").ToString
                r.Item("ConditiiSPr") = rand.Item("ConditiiSPr").ToString
                r.Item("ConditiiSProducator") = rand.Item("ConditiiSProducator").ToString
                r.Item("Parametrii") = rand.Item("Parametrii").ToString
                r.Item("ParametriiPr") = rand.Item("ParametriiPr").ToString
                r.Item("ParametriiProducator") = rand.Item("ParametriiProducator").ToString
                r.Item("Specificatii") = rand.Item("Specificatii").ToString
                r.Item("SpecificatiiPr") = rand.Item("SpecificatiiPr").ToString
                r.Item("SpecificatiiProducator") = rand.Item("SpecificatiiProducator").ToString
                r.Item("DenumireFisa") = rand.Item("DenumireFisa").ToString
                ' Setting DialogResult closes the form when it was shown modally. This happens
                ' only after the insert and copy succeed.
                MyBase.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Any failure is shown in a message box and not rethrown. In that case,
                ' DialogResult stays unchanged.
                MsgBox(ex.Message)
            Finally
                ' The connection is closed whether or not the insert succeeded.
                sqlCmd.Connection.Close()
            End Try
            ' Stops the timer started at the top, under the label "Adaugare Echipament".
            frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Echipament")
        End Sub
End Class
