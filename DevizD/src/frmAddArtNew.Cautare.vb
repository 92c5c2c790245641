' Runs the resource search-and-add form: it restores window layout and search settings from
' registry values on Load, then persists them on FormClosing. A one-shot Timer1 tick then calls
' mySetup, which picks the focused control and may start a first search depending on _tipCautare,
' and subscribes to the shared keyboard hook that FormClosing unsubscribes. Both grids colour
' their rows in RowPrePaint from a type derived from the length of the Pozitie text. Option
' Compare Text makes every string comparison in this file case-insensitive.
Option Compare Text
Imports DevizD.Resurse
Imports GarneTo
Imports GarneTo.CommonControlsSharp
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 1 when both units match ignoring case; otherwise frmRaportUM asks the user for the
    ''' ratio. OK yields Raport, or its inverse when Inversat (Raport 4 inverted gives 0.25). Any
    ''' other dialog result yields -1, which is how callers can tell a cancelled ratio from a real
    ''' one.
    ''' </summary>
    Private Function getRaportUM(ByVal denumire1 As String, ByVal um1 As String, ByVal denumire2 As String, ByVal um2 As String) As Decimal
        Dim frmAddRaportUM As frmRaportUM
        getRaportUM = 1
        If um1.ToLower() <> um2.ToLower() Then
            frmAddRaportUM = New frmRaportUM("1 " & um2 & " " & denumire2, um1 & " " & denumire1, "?,???")
            If frmAddRaportUM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If frmAddRaportUM.Inversat Then
                    getRaportUM = 1 / frmAddRaportUM.Raport
                Else
                    getRaportUM = frmAddRaportUM.Raport
                End If
            Else
                getRaportUM = -1
            End If
            frmAddRaportUM.Dispose()
        End If
    End Function
    ''' <summary>
    ''' Empties the CautareResurse table of the buffer dataset, dropping every row waiting to be
    ''' added.
    ''' </summary>
    Public Sub ClearBuffer()
        _dsSursaAdaugare.CautareResurse.Clear()
    End Sub
    Public ReadOnly Property codGrupResursaAdaugat() As Long
        Get
            Return _codGrupResursaAdaugat
        End Get
    End Property
    ''' <summary>
    ''' The filter keeps rows with a non-null Cantitate that are either outside a list
    ''' (codListaResurse=0) or are list members with a codResursaDinLista set. List header rows
    ''' (codListaResurse&lt;&gt;0 and codResursaDinLista=0) keep their quantity and selection.
    ''' </summary>
    Private Sub reinitializareCantitate()
        Dim selectCantitateNenula As String = "NOT(Cantitate IS NULL) AND (codListaResurse=0 OR (codListaResurse<>0 AND codResursaDinLista<>0))"
        For Each r As dsDeviz.CautareResurseRow In _dsSursaAdaugare.CautareResurse.Select(selectCantitateNenula)
            r.Cantitate = 0
            r.SelectatAddNC = False
        Next
    End Sub
    ''' <summary>
    ''' Offers to add the buffered rows only when the buffer view is not empty and the form is not
    ''' closing with OK. A Cancel from btnCancel_Click therefore still reaches this prompt.
    ''' </summary>
    Private Sub frmAddArtNew_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If _dvwSursaAdaugare.Count > 0 AndAlso Me.DialogResult <> Windows.Forms.DialogResult.OK Then
            If MessageBox.Show("In Buffer aveti pozitii neadaugate in deviz. Doriti sa le adaugam ?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.adaugareResurse()
            End If
        End If

        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", Me.cmbTipCautare.Tag.ToString) = Me.cmbTipCautare.SelectedIndex
        'setezi pozitia numai daca formularul nu e maximizat
        If Me.WindowState <> Windows.Forms.FormWindowState.Maximized AndAlso Me.Height >= Me.MinimumSize.Height And Me.Width >= Me.MinimumSize.Width Then
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Pozitie Start X") = Me.Location.X
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Pozitie Start Y") = Me.Location.Y
            ' The key text "Dimensuine X" is also read back in frmAddArtNew_Load; both spellings
            ' must stay identical or the width is lost.
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X") = Me.Size.Width
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y") = Me.Size.Height
            ' The splitter is saved as a percentage of the container height so it scales on the
            ' next open; a distance of 300 in a height of 600 is stored as 50.
            clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Procent Inaltime Panou Adaugare") = CInt(Me.SplitContainer1.SplitterDistance * 100 / Me.SplitContainer1.Height)
        End If

        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Nr Maxim Linii Tabel Cautare") = _NrMaximLiniiTabel
        clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Filtru selectat") = Me.cmbFiltruResurse.Text
        ' The handler removed here was added in mySetup. Leaving it attached would keep the shared
        ' hook calling into a closed form.
        _isStillOpen = False
        frmWinDoc.getUniqueInstance.refreshWindowList()
        aaa.Remove(Me)
        RemoveHandler Utilitare.frmWinDocBase._keyboardHook.KeyboardEvent, AddressOf keyboardHook_KeyboardEvent
    End Sub
    Private Sub frmAddArtNew_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Index 3 is the fallback when no search type has been stored yet.
        Me.cmbTipCautare.SelectedIndex = Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", Me.cmbTipCautare.Tag.ToString), 3)
        Dim zonaLucru As Rectangle
        Try
            ' A Try/Catch guards this because stored values may not form a usable Point; on
            ' failure the designer location is kept.
            Me.Location = New Point(Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Pozitie Start X"), -1), Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Pozitie Start Y"), -1))
        Catch
        End Try
        zonaLucru = Screen.GetWorkingArea(New Point(Me.Location.X, Me.Location.Y))
        ' Only the upper bounds are checked against the working area width and height; a point
        ' beyond either is moved to (1,1).
        If Not (Me.Location.X <= zonaLucru.Width AndAlso Me.Location.Y <= zonaLucru.Height) Then
            Me.Location = New Point(1, 1)
        End If
        Me.Width = Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensuine X"), 1)
        Me.Height = Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Dimensiune Y"), 1)
        _NrMaximLiniiTabel = Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Nr Maxim Linii Tabel Cautare"), _NrMaximLiniiTabel)
        ' A stored value below 1 means no limit and becomes 1000000; positive values under 1000
        ' are raised to 1000. So 0 gives 1000000, 500 gives 1000, and 5000 is kept.
        If _NrMaximLiniiTabel < 1 Then
            _NrMaximLiniiTabel = 1000000
        ElseIf _NrMaximLiniiTabel > 0 Then
            If _NrMaximLiniiTabel < 1000 Then _NrMaximLiniiTabel = 1000
        End If
        ' Converts the stored percentage back to pixels; 50 with a height of 600 gives 300. The
        ' fallback is the current ratio, which leaves the splitter where it is.
        Me.SplitContainer1.SplitterDistance = Utilitare.Optim.getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\Cautare Resurse Adaugare", "Procent Inaltime Panou Adaugare"), CInt(Me.SplitContainer1.SplitterDistance * 100 / Me.SplitContainer1.Height)) / 100 * Me.SplitContainer1.Height
        ' The rest of the setup (mySetup) runs on the first Timer1 tick, after Load has finished.
        Me.Timer1.Enabled = True
        ' A zero _storedLocation means none was kept yet, so the registry-derived location is
        ' recorded; otherwise the kept location overrides the registry one.
        If _storedLocation.X = 0 AndAlso _storedLocation.Y = 0 Then
            _storedLocation = Me.Location
        Else : Me.Location = _storedLocation
        End If
        Me.setContextMenuStripFereastra()
    End Sub
    ''' <summary>
    ''' Only the form and its direct child controls get the menu, because Me.Controls does not
    ''' recurse into containers.
    ''' </summary>
    Private Sub setContextMenuStripFereastra()
        Me.ContextMenuStrip = Me.cmsToateFunctiile
        For Each ctrl As Control In Me.Controls
            ctrl.ContextMenuStrip = Me.cmsToateFunctiile
        Next
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes mySetup run once per enabling; all context menu items
        ' are then hidden.
        Me.Timer1.Enabled = False
        mySetup()
        For Each item As ToolStripMenuItem In Me.cmsToateFunctiile.Items
            item.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Each call adds another keyboard hook handler at the end, so this must run only once per form
    ''' instance.
    ''' </summary>
    Private Sub mySetup()
        _dgvCSEditableCantitate.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        _dgvCSEditableCantitate.SelectionBackColor = Color.Wheat
        Me.cmbCriteriuCautare.Text = cmbFiltrare_Text
        If _avansareInitialaNextButton Then
            Me.nextButton(initialPreviuosButton)
            _avansareInitialaNextButton = False
        End If
        Select Case _tipCautare
            ' These modes pick a single record, so the quantity column and the buffer panel are
            ' hidden. A simulated Enter starts the search only if criteria text is already
            ' present.
            Case Utilitare.enum_TipAdaugareResursa.DevAntPam, Utilitare.enum_TipAdaugareResursa.containerIncadDeviz, Utilitare.enum_TipAdaugareResursa.containerIncadrarePoz, Utilitare.enum_TipAdaugareResursa.DevAntArt, Utilitare.enum_TipAdaugareResursa.selectieArticol
                Me.dg_RezultatCautare_ColumnCantitate.Visible = False
                Me.SplitContainer1.Panel2Collapsed = True
                If Me.cmbCriteriuCautare.Text.Trim.Length > 0 Then
                    Me.ProcessCmdKey(Nothing, Keys.Enter)
                Else
                    componentaSelectata = Me.cmbCriteriuCautare
                End If
            ' This mode always searches, even with empty text, because cautare does not stop on
            ' empty criteria for selectieResursaCuCantitate.
            Case Utilitare.enum_TipAdaugareResursa.selectieResursaCuCantitate
                Me.dg_RezultatCautare_ColumnCantitate.Visible = SetariFormatare.AddArt_BufferPermanent
                componentaSelectata = Me.cmbCriteriuCautare
                Me.ProcessCmdKey(Nothing, Keys.Enter)
            Case Utilitare.enum_TipAdaugareResursa.selectieInlocuire, Utilitare.enum_TipAdaugareResursa.selectieIncadrare
                componentaSelectata = Me.cmbCriteriuCautare
                If Me.cmbCriteriuCautare.Text.Trim.Length > 0 Then
                    Me.ProcessCmdKey(Nothing, Keys.Enter)
                Else
                    componentaSelectata = Me.cmbCriteriuCautare
                End If
            Case Utilitare.enum_TipAdaugareResursa.ComparativInvest, Utilitare.enum_TipAdaugareResursa.ComparativDeviz, Utilitare.enum_TipAdaugareResursa.OfertaPart
                componentaSelectata = Me.cmbCriteriuCautare
            Case Else
                componentaSelectata = Me.cmbCriteriuCautare
        End Select
        AddHandler Utilitare.frmWinDocBase._keyboardHook.KeyboardEvent, AddressOf keyboardHook_KeyboardEvent
    End Sub
    ''' <summary>
    ''' Advances the checked button through the fixed cycle Articol, NC, Material, Oferta, Manopera,
    ''' Utilaj, OfertaUt, Transport, ListeResurse, then back to Articol. Buttons are matched by
    ''' Name, and each disabled one is skipped by recursing from it.
    ''' </summary>
    Private Sub nextButton(ByVal rbtCurent As CheckBoxCheckedColor)
        Select Case rbtCurent.Name
            Case Me.rdbArticol.Name
                If Me.rdbNC.Enabled Then
                    Me.rdbNC.Checked = True
                Else : Me.nextButton(Me.rdbNC)
                End If
            Case Me.rdbNC.Name
                If Me.rdbMaterial.Enabled Then
                    Me.rdbMaterial.Checked = True
                Else : Me.nextButton(Me.rdbMaterial)
                End If
            Case Me.rdbMaterial.Name
                If Me.rdbOferta.Enabled Then
                    Me.rdbOferta.Checked = True
                Else : Me.nextButton(Me.rdbOferta)
                End If
            Case Me.rdbOferta.Name
                If Me.rdbManopera.Enabled Then
                    Me.rdbManopera.Checked = True
                Else : Me.nextButton(Me.rdbManopera)
                End If
            Case Me.rdbManopera.Name
                If Me.rdbUtilaj.Enabled Then
                    Me.rdbUtilaj.Checked = True
                Else : Me.nextButton(Me.rdbUtilaj)
                End If
            Case Me.rdbUtilaj.Name
                If Me.rdbOfertaUt.Enabled Then
                    Me.rdbOfertaUt.Checked = True
                Else : Me.nextButton(Me.rdbOfertaUt)
                End If
            Case Me.rdbOfertaUt.Name
                If Me.rdbTransport.Enabled Then
                    Me.rdbTransport.Checked = True
                Else : Me.nextButton(Me.rdbTransport)
                End If
            Case Me.rdbTransport.Name
                If Me.rdbListeResurse.Enabled Then
                    Me.rdbListeResurse.Checked = True
                Else : Me.nextButton(Me.rdbListeResurse)
                End If
            Case Me.rdbListeResurse.Name
                If Me.rdbArticol.Enabled Then
                    Me.rdbArticol.Checked = True
                Else : Me.nextButton(Me.rdbArticol)
                End If
            Case Else
                MsgBox("Ce buton ai apasat???")
        End Select
    End Sub
    ''' <summary>
    ''' Skips the search only when verificareTextBox is set, the criteria text is blank and the type
    ''' is not selectieResursaCuCantitate. selectieResursaCuCantitate with _filledLista False, and
    ''' selectieInlocuire or selectieIncadrare with _filledLista False, bypass the check and search
    ''' even with blank text.
    ''' </summary>
    Public Sub cautare(ByVal verificareTextBox As Boolean)
        If Not (_tipCautare = Utilitare.enum_TipAdaugareResursa.selectieResursaCuCantitate AndAlso Not _filledLista) Then
            If Not ((_tipCautare = Utilitare.enum_TipAdaugareResursa.selectieInlocuire Or _tipCautare = Utilitare.enum_TipAdaugareResursa.selectieIncadrare) AndAlso Not _filledLista) Then
                If verificareTextBox AndAlso (Me.cmbCriteriuCautare.Text.Trim.Length = 0 And Not _tipCautare = Utilitare.enum_TipAdaugareResursa.selectieResursaCuCantitate) Then
                    Exit Sub
                End If
            End If
        End If
        ' Repaints the form before fillSursaDate starts loading data.
        Me.Refresh()
        fillSursaDate()
    End Sub

    Private Sub unsetDataSource()
        Me.dtgvRezultatCautare.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Uses the first column bound to Pozitie only. It makes cell 1 current in the first row whose
    ''' Pozitie equals PozitieImplicit, then stops whether or not a row matched.
    ''' </summary>
    Private Sub selectRowInGrid(ByRef grid As DataGridViewExport)
        For Each c As DataGridViewColumn In grid.Columns
            If c.DataPropertyName = "Pozitie" Then
                For Each row As DataGridViewRow In grid.Rows
                    If CType(row.Cells(c.Name).Value, Long) = PozitieImplicit Then
                        grid.CurrentCell = row.Cells(1)
                        Exit For
                    End If
                Next
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds a new list, so later changes to the grid selection do not alter what the caller
    ''' received.
    ''' </summary>
    Private Function getCeluleSelectate(ByVal dtgvRezultat As DataGridView) As Generic.List(Of DataGridViewCell)
        Dim celule As New Generic.List(Of DataGridViewCell)
        For Each c As DataGridViewCell In dtgvRezultat.SelectedCells
            celule.Add(c)
        Next
        Return celule
    End Function

    ''' <summary>
    ''' Makes the check buttons act like radio buttons unless _PermiteSelectareMultiplaCheckBox
    ''' allows several at once.
    ''' </summary>
    Private Sub UncheckOtherButtons(ByVal buton As CheckBoxCheckedColor)
        If Not _PermiteSelectareMultiplaCheckBox Then
            For Each b As CheckBoxCheckedColor In _listaButoane
                If Not b Is buton Then b.Checked = False
            Next
        End If
    End Sub

    Private Sub dtgvRezultatAdaugare_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dtgvRezultatAdaugare.CellEnter
        ' The column index is shifted by one, so entering the column just left of the
        ' SelectieAddNC column refreshes the quantity cell's ReadOnly state. Passing False keeps
        ' its value.
        Me.seteazaCelulaCantitate(e.RowIndex, e.ColumnIndex + 1, False)
    End Sub

    Private Sub dtgvRezultatAdaugare_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dtgvRezultatAdaugare.CellValueChanged
        ' Row index -1 (the header) is ignored. A real edit passes True, so checking SelectieAddNC
        ' also clears the quantity.
        If e.RowIndex >= 0 Then Me.seteazaCelulaCantitate(e.RowIndex, e.ColumnIndex, True)
    End Sub
    ''' <summary>
    ''' Acts only when indexColoana is the SelectieAddNC column. When that box is checked, the row's
    ''' quantity cell becomes read-only and, with cuResetVal, is set to DBNull; unchecking makes it
    ''' editable again.
    ''' </summary>
    Private Sub seteazaCelulaCantitate(ByVal indexRand As Integer, ByVal indexColoana As Integer, ByVal cuResetVal As Boolean)
        Dim celula As DataGridViewCell, inchis As Boolean
        Select Case indexColoana
            Case Me.dtgvRezultatAdaugare.Columns.IndexOf(Me.dg_RezultatAdaugare_ColumnSelectieAddNC)
                inchis = CBool(Me.dtgvRezultatAdaugare.Rows(indexRand).Cells(dg_RezultatAdaugare_ColumnSelectieAddNC.Name).Value)
                celula = Me.dtgvRezultatAdaugare.Rows(indexRand).Cells(Me.dg_RezultatAdaugare_ColumnCantitate.Name)
                With celula
                    .ReadOnly = inchis
                    If inchis And cuResetVal Then .Value = DBNull.Value
                End With
        End Select
    End Sub

    Private Sub Componenta_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCriteriuCautare.Enter, dtgvRezultatAdaugare.Enter, cmbFiltruResurse.Enter, cmbTipCautare.Enter, dtgvRezultatCautare.Enter, txtCautaInGrid.Enter
        ' The control selected already: Mono raises Enter again from its Select() (a grid in the split container).
        If sender Is _componentaSelectata Then Exit Sub
        ' The flag is set before componentaSelectata is assigned through its property.
        _flashWindowComponentaSelectata = True
        componentaSelectata = CType(sender, Control)
    End Sub

    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click
        ' selectieArticol copies the current search row with quantity 0.
        ' selectieResursaCuCantitate without a permanent buffer copies it with
        ' _cantitateResursaSelectat. In every case adaugareResurse then processes the buffer.
        If _tipCautare = Utilitare.enum_TipAdaugareResursa.selectieArticol AndAlso Not IsNothing(Me.dtgvRezultatCautare.CurrentRow) Then
            Me.CopieLiniePentruAdaugare(CType(DirectCast(Me.dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow), 0, True)
        ElseIf _tipCautare = Utilitare.enum_TipAdaugareResursa.selectieResursaCuCantitate AndAlso Not SetariFormatare.AddArt_BufferPermanent AndAlso Not IsNothing(Me.dtgvRezultatCautare.CurrentRow) Then
            Me.CopieLiniePentruAdaugare(CType(DirectCast(Me.dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow), _cantitateResursaSelectat, Not SetariFormatare.AddArt_BufferPermanent)
        End If
        Me.adaugareResurse()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Select Case _tipCautare
            Case Utilitare.enum_TipAdaugareResursa.selectieInlocuire
                ' Replacement and framing runs ask first, with a "don't warn again" option stored
                ' in SetAplVolatile.addArtRenuntInlocuireIncadrare. Answering No keeps the form
                ' open; every other type closes at once with Cancel.
                If MessageBoxCheckReference.Show(SetAplVolatile.addArtRenuntInlocuireIncadrare.bifat, SetAplVolatile.addArtRenuntInlocuireIncadrare.rezultat, "NU ma mai avertiza in aceasta privinta", "Renuntati la inlocuirea resurselor ramase?", "Renuntare", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                End If
            Case Utilitare.enum_TipAdaugareResursa.selectieIncadrare
                If MessageBoxCheckReference.Show(SetAplVolatile.addArtRenuntInlocuireIncadrare.bifat, SetAplVolatile.addArtRenuntInlocuireIncadrare.rezultat, "NU ma mai avertiza in aceasta privinta", "Renuntati la incadrarea resurselor ramase?", "Renuntare", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                End If
            Case Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select
    End Sub

    Private Sub dtgvRezultatAdaugare_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles dtgvRezultatAdaugare.RowPrePaint
        ' While _SuspendPrePaintBuffer is set, buffer rows keep whatever styling they already had.
        If _SuspendPrePaintBuffer Then Exit Sub
        dtgv_Rezultat_RowPrePaint(Me.dtgvRezultatAdaugare, Me.dtgvRezultatAdaugare.Rows(e.RowIndex), dg_RezultatAdaugare_ColumnTipResursa.Name, dg_RezultatAdaugare_ColumnTipResursaDinLista.Name, dg_RezultatAdaugare_ColumnPozitie.Name, dg_RezultatAdaugare_ColumnCantitate.Name, _dgvCSEditableCantitate, _NrMaximLiniiTabel)
    End Sub

    Private Sub dgvRezultatCautare_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles dtgvRezultatCautare.RowPrePaint
        ' Row heights in the search grid are recomputed every time a row is painted, before it is
        ' coloured.
        Me.dtgvRezultatCautare.AutoResizeRow(e.RowIndex)
        dtgv_Rezultat_RowPrePaint(Me.dtgvRezultatCautare, Me.dtgvRezultatCautare.Rows(e.RowIndex), dg_RezultatCautare_ColumnTipResursa.Name, dg_RezultatCautare_ColumnTipResursaDinLista.Name, dg_RezultatCautare_ColumnPozitie.Name, dg_RezultatCautare_ColumnCantitate.Name, _dgvCSEditableCantitate, _NrMaximLiniiTabel)
    End Sub

    ''' <summary>
    ''' The row kind comes from the Pozitie text length divided by the digit count of
    ''' NrMaximLiniiTabel*10. With 1000 the divisor is 5: length 5 gives 1 (TipResursa, editable
    ''' quantity), 10 gives 2 (Lista, read-only quantity), and 15 gives 3 (TipResursaDinLista,
    ''' editable). Any other ratio, such as 7/5=1.4, uses TipResursaDinLista and leaves the quantity
    ''' cell untouched.
    ''' </summary>
    Private Shared Sub dtgv_Rezultat_RowPrePaint(ByVal dtgv As DataGridView, ByVal row As DataGridViewRow, ByVal dgColumnTipResursa_Name As String, ByVal dgColumnTipResursaDinLista_Name As String, ByVal dgColumnPozitie_Name As String, ByVal dgColumnCantitate_Name As String, ByVal dgvCSEditableCantitate As DataGridViewCellStyle, ByVal NrMaximLiniiTabel As Long)
        Dim tipResurseSelectatTmp As enum_TipResursaSelectat
        Dim dblTmp As Double = row.Cells(dgColumnPozitie_Name).Value.ToString.Length
        Dim lngTmp As Long = (NrMaximLiniiTabel * 10)
        Select Case dblTmp / lngTmp.ToString.Length
            Case 1 : tipResurseSelectatTmp = CType(row.Cells(dgColumnTipResursa_Name).Value, enum_TipResursaSelectat) : row.Cells(dgColumnCantitate_Name).Style = dgvCSEditableCantitate
            Case 2 : tipResurseSelectatTmp = enum_TipResursaSelectat.Lista : row.Cells(dgColumnCantitate_Name).ReadOnly = True
            Case 3 : tipResurseSelectatTmp = CType(row.Cells(dgColumnTipResursaDinLista_Name).Value, enum_TipResursaSelectat) : row.Cells(dgColumnCantitate_Name).Style = dgvCSEditableCantitate
            Case Else : tipResurseSelectatTmp = CType(row.Cells(dgColumnTipResursaDinLista_Name).Value, enum_TipResursaSelectat)
        End Select
        ' Colours the row by type; nuDevArt is also bold and nuDU italic. Types not listed keep
        ' the row's existing style.
        Select Case tipResurseSelectatTmp
            Case enum_TipResursaSelectat.DevArt : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol
            Case enum_TipResursaSelectat.nuDevArt : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Articol : row.DefaultCellStyle.Font = getFontStil(dtgv.DefaultCellStyle.Font, FontStyle.Bold)
            Case enum_TipResursaSelectat.dM : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Material
            Case enum_TipResursaSelectat.nuDM : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Material

            Case enum_TipResursaSelectat.Man : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Manopera
            Case enum_TipResursaSelectat.Utl : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj

            Case enum_TipResursaSelectat.nuDU : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Utilaj : row.DefaultCellStyle.Font = getFontStil(dtgv.DefaultCellStyle.Font, FontStyle.Italic)
            Case enum_TipResursaSelectat.dT : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Transport
            Case enum_TipResursaSelectat.Lista : row.DefaultCellStyle.ForeColor = CuloriTipResursa.Liste
        End Select
    End Sub

    ''' <summary>
    ''' Shared by all instances of the form, so one Font object per name, size, unit and style is
    ''' reused across repaints instead of being created on every row.
    ''' </summary>
    Private Shared _fonturiStil As New Generic.Dictionary(Of String, Font)
    Private Shared Function getFontStil(ByVal baza As Font, ByVal stil As FontStyle) As Font
        Dim cheie As String = baza.Name & "|" & baza.Size.ToString() & "|" & CInt(baza.Unit).ToString() & "|" & CInt(stil).ToString()
        Dim f As Font = Nothing
        If Not _fonturiStil.TryGetValue(cheie, f) Then
            f = New Font(baza, stil)
            _fonturiStil.Add(cheie, f)
        End If
        Return f
    End Function

    Private Sub dtgvRezultatAdaugare_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dtgvRezultatAdaugare.ColumnHeaderMouseClick
    End Sub
    ''' <summary>
    ''' Returns the selected rows in grid order, falls back to the current row when none is
    ''' selected, and returns an empty list when there is neither.
    ''' </summary>
    Private Shared Function getSelectedRows(ByVal grid As DataGridView) As Generic.List(Of dsDeviz.CautareResurseRow)
        Dim l As New Generic.List(Of dsDeviz.CautareResurseRow)
        For Each row As DataGridViewRow In grid.Rows
            If row.Selected Then
                l.Add((CType(row.DataBoundItem, DataRowView).Row))
            End If
        Next
        If l.Count = 0 AndAlso Not grid.CurrentRow Is Nothing Then
            l.Add(CType(grid.CurrentRow.DataBoundItem, DataRowView).Row)
        End If
        Return l
    End Function
End Class
