' Lets the user build named column sets for an investment window by moving rows of the shared
' GrupuriColoane table between two grids. The grids are two views of that one table: "standard"
' shows columns not in the set and "utilizator" shows those in it. A row moves between them only
' by flipping its two complementary visibility flags. Choosing a set reloads each column's flags
' and position from the registry through clsProiecte.VizibilColoana. Saving deletes the set's
' subkey and rewrites only the user-visible columns. btnSalvare.Enabled doubles as the
' unsaved-changes flag checked before closing, cancelling or switching sets.
Option Compare Text

Imports Garneto.CommonControlsSharp

Public Class frmInvestitii_ConfigurareSeturiColoane
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the caller's table object, so the flags and positions set on its rows here are seen by
    ''' the caller too.
    ''' </summary>
    Private _dtGrupuriColoane As dsMeniuInvestitii.GrupuriColoaneDataTable
    ''' <summary>
    ''' The column named by NumeDeBaza for this value appears in every filter here, and rows holding
    ''' '-' there are never shown or saved.
    ''' </summary>
    Private _tipFereastra As GarneTo.Utilitare.enum_TipFereastraInvestitii
    ''' <summary>
    ''' One row per user set, looked up by Pozitie. Denumire is the text shown in the combo and
    ''' NumeRegistru names the set's registry subkey.
    ''' </summary>
    Private _dtSetariUtilizator As New dsMeniuInvestitii.SetariUtilizatorDataTable

    Public Sub New(ByRef dtGrupuriColoane As dsMeniuInvestitii.GrupuriColoaneDataTable, ByVal tipFereastra As GarneTo.Utilitare.enum_TipFereastraInvestitii)
        InitializeComponent()
        _dtGrupuriColoane = dtGrupuriColoane
        _tipFereastra = tipFereastra
        BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        GarneTo.Utilitare.SetariFormatare.FormateazaDataGridViewExport(dgvSeturiColoaneStandard)
        GarneTo.Utilitare.SetariFormatare.FormateazaDataGridViewExport(dgvSeturiColoaneUtilizator)
    End Sub

    Private Sub frmConfigurareSeturiColoane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load only starts the timer, so binding and the registry reads in init run on a later
        ' tick, after Load has returned.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled before calling init so that init runs once only.
        Timer1.Enabled = False
        init()
    End Sub

    Private Sub init()
        ' Every row starts as available and outside any set, so the user grid stays empty until a
        ' set is loaded.
        For Each dr As dsMeniuInvestitii.GrupuriColoaneRow In _dtGrupuriColoane
            dr.VizibilConfigurareStandard = True
            dr.VizibilConfigurareUtilizator = False
        Next

        cmbSeturiColoaneStandard.Items.Clear()
        'Fill dgv
        Dim drGrupColoane As dsMeniuInvestitii.GrupuriColoaneRow
        dgvSeturiColoaneStandard.AutoGenerateColumns = False
        dvwSeturiColoaneStandard.Table = _dtGrupuriColoane
        dvwSeturiColoaneStandard.Sort = "PozitieConfigurareStandard"

        dvwSeturiColoaneStandard.RowFilter = NumeDeBaza(_tipFereastra) & "<>'-' AND VizibilConfigurareStandard"
        dgvSeturiColoaneStandard.DataSource = dvwSeturiColoaneStandard

        cmbSeturiColoaneStandard.Items.Add("Toate coloanele")
        For Each dataRow As dsMeniuInvestitii.GrupuriColoaneRow In _dtGrupuriColoane.Select("NumeGrup<>'-' AND " & NumeDeBaza(_tipFereastra) & "<>'-'", "Pozitie")
            drGrupColoane = dataRow
            If Not cmbSeturiColoaneStandard.Items.Contains(drGrupColoane.NumeGrup) Then
                cmbSeturiColoaneStandard.Items.Add(drGrupColoane.NumeGrup)
            End If
        Next
        ' Going from -1 to 0 raises SelectedIndexChanged, which replaces the row filter set above
        ' with the "Toate coloanele" filter that also drops rows whose NumeGrup is '-'.
        cmbSeturiColoaneStandard.SelectedIndex = 0

        dgvSeturiColoaneUtilizator.AutoGenerateColumns = False
        dvwSeturiColoaneUtilizator.Table = _dtGrupuriColoane
        dvwSeturiColoaneUtilizator.Sort = "PozitieConfigurareUtilizator"
        dvwSeturiColoaneUtilizator.RowFilter = NumeDeBaza(_tipFereastra) & "<>'-' AND VizibilConfigurareUtilizator"
        dgvSeturiColoaneUtilizator.DataSource = dvwSeturiColoaneUtilizator

        'Fill cmbSeturiUtilizator
        Fill_cmbSetariColoaneUtilizator()
    End Sub

    Private Sub Fill_cmbSetariColoaneUtilizator()
        cmbSeturiColoaneUtilizator.Items.Clear()
        clsProiecte.FilldtSetariColoaneUtilizator(_tipFereastra, _dtSetariUtilizator)
        cmbSeturiColoaneUtilizator.DisplayMember = "Denumire"
        cmbSeturiColoaneUtilizator.ValueMember = "Pozitie"
        cmbSeturiColoaneUtilizator.DataSource = _dtSetariUtilizator
    End Sub

    Private Sub cmbSeturiColoaneStandard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeturiColoaneStandard.SelectedIndexChanged
        ' Option Compare Text makes this comparison case-insensitive.
        If cmbSeturiColoaneStandard.SelectedItem.ToString = "Toate coloanele" Then
            dvwSeturiColoaneStandard.RowFilter = NumeDeBaza(_tipFereastra) & "<>'-' AND VizibilConfigurareStandard AND NumeGrup<>'-'"
        Else
            dvwSeturiColoaneStandard.RowFilter = NumeDeBaza(_tipFereastra) & "<>'-' AND VizibilConfigurareStandard AND NumeGrup<>'-' AND NumeGrup='" & cmbSeturiColoaneStandard.SelectedItem.ToString & "'"
        End If
    End Sub

    ''' <summary>
    ''' While this is False the handler below does nothing. A rename clears it so that editing the
    ''' bound set row cannot trigger a reload from a subkey that has just been deleted or not yet
    ''' written.
    ''' </summary>
    Private _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled As Boolean = True
    Private Sub cmbSeturiColoaneUtilizator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeturiColoaneUtilizator.SelectedIndexChanged
        If _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled Then
            ' An empty combo text means no set is chosen, so the move panels and the rename and
            ' delete buttons are disabled.
            Panel1.Enabled = (cmbSeturiColoaneUtilizator.Text.Length > 0)
            Panel2.Enabled = (cmbSeturiColoaneUtilizator.Text.Length > 0)
            btnRedenumireSet.Enabled = (cmbSeturiColoaneUtilizator.Text.Length > 0)
            btnStergereSet.Enabled = (cmbSeturiColoaneUtilizator.Text.Length > 0)
            ' The rows are about to be overwritten with the saved state, so there is nothing left
            ' to save.
            btnSalvare.Enabled = False

            ' With no selection, CInt(Nothing) is 0. If no set has that Pozitie, drSetare is
            ' Nothing and every column goes back to the standard grid.
            Dim drSetare As dsMeniuInvestitii.SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(CInt(cmbSeturiColoaneUtilizator.SelectedValue))

            Dim drGrupColoane As dsMeniuInvestitii.GrupuriColoaneRow
            For Each dataRow As dsMeniuInvestitii.GrupuriColoaneRow In _dtGrupuriColoane.Select("NumeGrup<>'-' AND " & NumeDeBaza(_tipFereastra) & "<>'-'", "Pozitie")
                drGrupColoane = dataRow
                If drSetare Is Nothing Then
                    drGrupColoane.VizibilConfigurareUtilizator = False
                    drGrupColoane.VizibilConfigurareStandard = True
                Else
                    ' Reads this column's saved visibility and position for the set. The two flags
                    ' are set as opposites, so each column ends up in exactly one grid.
                    Dim stru_vizibil As clsProiecte.clsColoane = clsProiecte.VizibilColoana(_tipFereastra, drSetare.NumeRegistru, drGrupColoane.Denumire)
                    drGrupColoane.VizibilConfigurareUtilizator = stru_vizibil.vizibil
                    drGrupColoane.VizibilConfigurareStandard = Not stru_vizibil.vizibil
                    drGrupColoane.PozitieConfigurareUtilizator = stru_vizibil.pozitie
                    drGrupColoane.AcceptChanges()
                End If
            Next
        End If

    End Sub

    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click
        'Selecteaza liniile
        For Each dgvCell As DataGridViewCell In dgvSeturiColoaneStandard.SelectedCells
            Dim drColoane As dsMeniuInvestitii.GrupuriColoaneRow = CType(CType(dgvCell.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.GrupuriColoaneRow)
            'Fa o pozitie noua
            drColoane.PozitieConfigurareUtilizator = GarneTo.Utilitare.Optim.getIntegerValue(_dtGrupuriColoane.Compute("MAX(PozitieConfigurareUtilizator)", "VizibilConfigurareUtilizator")) + 1
            drColoane.VizibilConfigurareStandard = False
            drColoane.VizibilConfigurareUtilizator = True
            btnSalvare.Enabled = True
        Next
    End Sub

    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        'Selecteaza liniile
        For Each dgvCell As DataGridViewCell In dgvSeturiColoaneUtilizator.SelectedCells
            ' Only the flags change and the old position stays. Because saving writes only
            ' user-visible rows, the column drops out of the registry on the next save.
            Dim drColoane As dsMeniuInvestitii.GrupuriColoaneRow = CType(CType(dgvCell.OwningRow.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.GrupuriColoaneRow)
            drColoane.VizibilConfigurareStandard = True
            drColoane.VizibilConfigurareUtilizator = False
            btnSalvare.Enabled = True
        Next
    End Sub

    Private Sub btnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvare.Click
        'Seteaza coloanele salvate
        salveazaConfigurare()
    End Sub

    Private Sub salveazaConfigurare()
        'Fa rost de setarile utilizatorului
        Dim drSetare As dsMeniuInvestitii.SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(CInt(cmbSeturiColoaneUtilizator.LastAcceptedSelectedValue))

        If drSetare Is Nothing Then
            drSetare = _dtSetariUtilizator.FindByPozitie(CInt(cmbSeturiColoaneUtilizator.SelectedValue))
        End If

        If Not drSetare Is Nothing Then
            ' The subkey is deleted first so that columns removed from the set leave no entries
            ' behind. The columns still in the set are then written back in Pozitie order, each
            ' with its user position.
            GarneTo.FormatareControale.clsFormatareCheckBox.StergeSubCheieRegistru(clsProiecte.getCaleRegistriColoane(_tipFereastra), drSetare.NumeRegistru)
            Dim drGrupColoane As dsMeniuInvestitii.GrupuriColoaneRow
            For Each dataRow As dsMeniuInvestitii.GrupuriColoaneRow In _dtGrupuriColoane.Select(("VizibilConfigurareUtilizator AND NumeGrup<>'-' AND " & NumeDeBaza(_tipFereastra) & "<>'-'"), "Pozitie")
                drGrupColoane = dataRow
                'salveaza in registrii
                clsProiecte.VizibilColoana(_tipFereastra, drSetare.NumeRegistru, drGrupColoane.Denumire, drGrupColoane.PozitieConfigurareUtilizator) = drGrupColoane.VizibilConfigurareUtilizator
            Next
        End If
        ' Runs whether or not a set was found, so the unsaved-changes prompts stop either way.
        btnSalvare.Enabled = False

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Saving first clears btnSalvare, so the FormClosing check that follows does not prompt
        ' again.
        salveazaConfigurare()
        Me.Close()
    End Sub

    Private Sub frmConfigurareSeturiColoane_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close is vetoed only when the user answers Cancel.
        e.Cancel = SalvareDacaENecesar()
    End Sub

    ''' <summary>
    ''' Returns True only on Cancel. Yes saves; No discards by clearing the flag; with nothing
    ''' unsaved it returns False at once.
    ''' </summary>
    Private Function SalvareDacaENecesar() As Boolean
        SalvareDacaENecesar = False
        If btnSalvare.Enabled Then
            Select Case MessageBox.Show("Nu ati salvat configuratia actuala de coloane." & Chr(13) & Chr(10) & "Salvati?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case Windows.Forms.DialogResult.Yes
                    salveazaConfigurare()
                Case Windows.Forms.DialogResult.No
                    btnSalvare.Enabled = False
                Case Windows.Forms.DialogResult.Cancel
                    SalvareDacaENecesar = True
            End Select
        End If
    End Function

    Private Sub btnSetNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNou.Click
        Dim frSchimbaDenumire As New GarneTo.Utilitare.msgSchimbaDenumire(_dtSetariUtilizator, "Denumire", "Introduceti denumirea setului", "")
        If frSchimbaDenumire.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Adaugare set nou coloane
            Dim pozitieNoua As Integer = Optim.getIntegerValue(_dtSetariUtilizator.Compute("MAX(Pozitie)", "")) + 1
            _dtSetariUtilizator.AddSetariUtilizatorRow(pozitieNoua, frSchimbaDenumire.Denumire, "SetareUtilizator_" & Format(pozitieNoua, "00") & "_" & frSchimbaDenumire.Denumire)
            Dim drSetare As dsMeniuInvestitii.SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(pozitieNoua)

            'Seteaza coloanele cu pozitia noua
            AdaugareSetInRegistri(drSetare.NumeRegistru)

            ' Selects the new set. The handler is then called directly so that the grids are
            ' reloaded from the set's registry entry.
            cmbSeturiColoaneUtilizator.SelectedValue = pozitieNoua

            'Incarca seturile coloanelor
            cmbSeturiColoaneUtilizator_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub AdaugareSetInRegistri(ByVal NumeRegistru As String)
        ' Writes a single dummy column, hidden and at position 0, so the new set has an entry
        ' under its registry name before any real column is saved.
        clsProiecte.VizibilColoana(_tipFereastra, NumeRegistru, "xxxxxxxxxxxxxxxxxxxxxx", 0) = False
    End Sub

    Private Sub btnRedenumireSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedenumireSet.Click
        Dim frSchimbaDenumire As New GarneTo.Utilitare.msgSchimbaDenumire(_dtSetariUtilizator, "Denumire", "Introduceti denumirea setului", cmbSeturiColoaneUtilizator.Text)
        If frSchimbaDenumire.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled = False
                ' This is the existing position, which a rename keeps, so the number prefix of the
                ' registry name stays the same.
                Dim pozitieNoua As Integer = CInt(cmbSeturiColoaneUtilizator.SelectedValue)
                Dim drSetare As dsMeniuInvestitii.SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(pozitieNoua)
                ' Deletes the subkey under the old name before NumeRegistru changes, because
                ' afterwards the old name is no longer known.
                GarneTo.FormatareControale.clsFormatareCheckBox.StergeSubCheieRegistru(clsProiecte.getCaleRegistriColoane(_tipFereastra) & "\", drSetare.NumeRegistru)
                drSetare.Denumire = frSchimbaDenumire.Denumire
                ' NumeRegistru must be updated before salveazaConfigurare, or the save would
                ' recreate the old subkey instead of the new one.
                drSetare.NumeRegistru = "SetareUtilizator_" & Format(drSetare.Pozitie, "00") & "_" & frSchimbaDenumire.Denumire
                salveazaConfigurare()
            Finally
                ' Re-enables set reloading even if the save throws.
                _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled = True
            End Try

        End If
    End Sub

    Private Sub btnStergereSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStergereSet.Click
        If MessageBox.Show("Sunteti sigur ca doriti stergerea acestui set de coloane?", "Stergere", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            'Daca butonul este apasat, sterge setul de valori din tabela de setari
            Dim pozitieStearsa As Integer = GarneTo.Utilitare.Optim.getIntegerValue(cmbSeturiColoaneUtilizator.SelectedValue)
            Dim drSetare As dsMeniuInvestitii.SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(pozitieStearsa)
            ' The registry entry is removed while NumeRegistru can still be read. Delete then
            ' drops the row from the bound combo, and the handler reloads whatever set is selected
            ' afterwards.
            GarneTo.FormatareControale.clsFormatareCheckBox.StergeSubCheieRegistru(clsProiecte.getCaleRegistriColoane(_tipFereastra) & "\", drSetare.NumeRegistru)
            drSetare.Delete()
            cmbSeturiColoaneUtilizator_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub btnMutaSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMutaSus.Click
        ' Nothing can move up when the grid is empty or its top row is selected, so the user just
        ' hears a beep.
        If dgvSeturiColoaneUtilizator.RowCount = 0 OrElse dgvSeturiColoaneUtilizator.Rows(0).Cells(dgc_Utilizator_Denumire.Name).Selected Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Dim trecut As dsMeniuInvestitii.GrupuriColoaneRow
        Dim linie As dsMeniuInvestitii.GrupuriColoaneRow
        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            ' Selection is copied onto the data rows because changing positions re-sorts the view,
            ' and grid row indexes stop matching the same columns.
            CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.GrupuriColoaneRow).SelectatGrid = row.Cells(dgc_Utilizator_Denumire.Name).Selected
        Next

        trecut = Nothing
        Dim pozitieTrecut As Integer
        ' Each selected row swaps positions with the last unselected row above it, so a selected
        ' block moves up as a unit. Example: A1, B2 (selected), C3 (selected), D4 becomes B1, C2,
        ' A3, D4, since trecut stays A.
        For Each dataRow As dsMeniuInvestitii.GrupuriColoaneRow In _dtGrupuriColoane.Select("VizibilConfigurareUtilizator", "PozitieConfigurareUtilizator ASC")
            linie = dataRow
            If Not linie.SelectatGrid Then
                trecut = linie
            Else
                pozitieTrecut = CInt(trecut.PozitieConfigurareUtilizator)
                trecut.PozitieConfigurareUtilizator = linie.PozitieConfigurareUtilizator
                linie.PozitieConfigurareUtilizator = pozitieTrecut
                btnSalvare.Enabled = True
            End If
        Next

        ' Restores the selection onto the re-sorted grid from the SelectatGrid flags.
        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            row.Cells(dgc_Utilizator_Denumire.Name).Selected = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.GrupuriColoaneRow).SelectatGrid
        Next
    End Sub

    Private Sub btnMutaJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMutaJos.Click
        ' Mirror of the move-up check: nothing moves when the grid is empty or its last row is
        ' selected.
        If dgvSeturiColoaneUtilizator.RowCount = 0 OrElse dgvSeturiColoaneUtilizator.Rows(dgvSeturiColoaneUtilizator.RowCount - 1).Cells(dgc_Utilizator_Denumire.Name).Selected Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        Dim trecut As dsMeniuInvestitii.GrupuriColoaneRow
        Dim linie As dsMeniuInvestitii.GrupuriColoaneRow
        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.GrupuriColoaneRow).SelectatGrid = row.Cells(dgc_Utilizator_Denumire.Name).Selected
        Next

        trecut = Nothing
        Dim pozitieTrecut As Integer
        ' Same swap as moving up, but walking in descending order so each selected block moves
        ' down past the next unselected row.
        For Each dataRow As dsMeniuInvestitii.GrupuriColoaneRow In _dtGrupuriColoane.Select("VizibilConfigurareUtilizator", "PozitieConfigurareUtilizator DESC")
            linie = dataRow
            If Not linie.SelectatGrid Then
                trecut = linie
            Else
                pozitieTrecut = CInt(trecut.PozitieConfigurareUtilizator)
                trecut.PozitieConfigurareUtilizator = linie.PozitieConfigurareUtilizator
                linie.PozitieConfigurareUtilizator = pozitieTrecut
                btnSalvare.Enabled = True
            End If
        Next

        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            row.Cells(dgc_Utilizator_Denumire.Name).Selected = CType(CType(row.DataBoundItem, System.Data.DataRowView).Row, dsMeniuInvestitii.GrupuriColoaneRow).SelectatGrid
        Next
    End Sub

    Private Sub cmbSeturiColoaneUtilizator_SelectedIndexChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbSeturiColoaneUtilizator.SelectedIndexChanging
        ' The same prompt guards switching sets, and Cancel keeps the current set selected.
        e.Cancel = SalvareDacaENecesar()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If btnSalvare.Enabled Then
            Select Case MessageBox.Show("Configurarea de coloane selectata nu este salvata. Salvati?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                ' These answers do nothing, so the form stays open with its changes.
                Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Abort, Windows.Forms.DialogResult.Retry, Windows.Forms.DialogResult.Ignore
                Case Windows.Forms.DialogResult.Yes
                    salveazaConfigurare()
                    Me.Close()
                    Exit Select
                Case Windows.Forms.DialogResult.No
                    ' Cleared before closing so that FormClosing does not ask the same question a
                    ' second time.
                    btnSalvare.Enabled = False
                    Me.Close()
                    Exit Select
            End Select
        Else
            Me.Close()
        End If
    End Sub


End Class
