' Lets the user build named sets of visible columns for a resource list and keeps each set as a
' registry subkey holding one value per column. On load a timer defers init, which binds two
' DataViews over the same column table: the left grid shows standard columns and the right grid
' shows the columns of the selected user set, split by the VizibilConfigurareStandard and
' VizibilConfigurareUtilizator flags. Adding, removing and reordering change only those flags and
' PozitieConfigurareUtilizator in memory and enable btnSalvare. salveazaConfigurare rewrites the
' set's subkey from the flagged rows. btnSalvare.Enabled also serves as the unsaved-changes flag,
' checked before switching sets, closing or cancelling.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsLista_2012
Imports GarneTo.FormatareControale
Imports Garneto.CommonControlsSharp
Imports System.ComponentModel

Public Class frmLista_ConfigurareSeturiColoane

    ' In acest fisier se salveaza in registri configurarile utilizatorului pentru antetele coloanelor pentru
    ' foaia de resurse. Exemplu de layout al registrelor
    '                  Denumire     NumeRegistru             Color         Pozitie In Registrii Windows Coloana
    '      regKey: "FormatLista\Coloane\Resurse\SetareUtilizator_01_Set1\004___Mat.NU =0
    '                                                                   005___Total     =1
    '                                                                   012___Orele      =1

    Private _dtColoane As dsLista_2012.MeniuListaResDataTable
    Private _tipLista As enum_TipEditor
    Private _tipActualizare As enum_tipDecont
    ''' <summary>
    ''' Filled from the registry subkeys whose names start with PrefixSetareUtilizator. Pozitie is
    ''' the value FindByPozitie looks up and the ValueMember of the set combo.
    ''' </summary>
    Private _dtSetariUtilizator As New dsLista_2012.SetariUtilizatorDataTable
    Private _tipResursa As utilListePreturi_2012.tipTabel

    ''' <summary>
    ''' Subkey names are this prefix, a two-digit position, an underscore and the set name, e.g.
    ''' SetareUtilizator_01_Set1.
    ''' </summary>
    Public Const PrefixSetareUtilizator As String = "SetareUtilizator_"
    ''' <summary>
    ''' Cleared while a set is renamed so that SelectedIndexChanged does not reload the grids from
    ''' the registry in the middle of the rename.
    ''' </summary>
    Private _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled As Boolean = True

    Public Sub New(ByVal tipLista As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal tipResursa As utilListePreturi_2012.tipTabel)
        ' This call is required by the designer.
        InitializeComponent()

        ' Loads the column rows for this resource type; every later filter, Select and Compute
        ' runs against this one table.
        _dtColoane = utilListePreturi_2012.getTabelConfigurareColoane(tipResursa)
        _tipLista = tipLista
        _tipActualizare = tipActualizare
        _tipResursa = tipResursa
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(dgvSeturiColoaneStandard)
        SetariFormatare.FormateazaDataGridViewExport(dgvSeturiColoaneUtilizator)
    End Sub

    Private Sub frmConfigurareSeturiColoane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only starts the timer, so init runs on the first tick instead of inside Load.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled before init so init runs only once even though the timer would keep ticking.
        Timer1.Enabled = False
        init()
    End Sub
    Private Sub init()
        ' Every row starts in the standard grid; the user grid stays empty until a set is selected
        ' and its registry values are read.
        For Each linieTabelColoane As dsLista_2012.MeniuListaResRow In _dtColoane
            linieTabelColoane.VizibilConfigurareStandard = True
            linieTabelColoane.VizibilConfigurareUtilizator = False
        Next

        cmbSeturiColoaneStandard.Items.Clear()
        dgvSeturiColoaneStandard.AutoGenerateColumns = False
        dvwSeturiColoaneStandard.Table = _dtColoane
        dvwSeturiColoaneStandard.Sort = "PozitieConfigurareStandard"
        ' The column name returned by getColoanaVizibilitate depends on the list and update type;
        ' only rows whose value there is 'E' or 'R' are ever offered.
        dvwSeturiColoaneStandard.RowFilter = utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R') AND VizibilConfigurareStandard"
        dgvSeturiColoaneStandard.DataSource = dvwSeturiColoaneStandard
        cmbSeturiColoaneStandard.Items.Add("Toate coloanele")

        ' Fills the group combo with each distinct GrupColoane, in Pozitie order, skipping '-'.
        ' Contains stops a group from appearing twice when several columns share it.
        For Each linieTabelColoane As dsLista_2012.MeniuListaResRow In _dtColoane.Select("GrupColoane<>'-' AND " & utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R')", "Pozitie")
            If Not cmbSeturiColoaneStandard.Items.Contains(linieTabelColoane.GrupColoane) Then
                cmbSeturiColoaneStandard.Items.Add(linieTabelColoane.GrupColoane)
            End If
        Next
        ' Moving from no selection to index 0 raises SelectedIndexChanged, which applies the
        ' "Toate coloanele" filter.
        cmbSeturiColoaneStandard.SelectedIndex = 0

        dgvSeturiColoaneUtilizator.AutoGenerateColumns = False
        dvwSeturiColoaneUtilizator.Table = _dtColoane
        dvwSeturiColoaneUtilizator.Sort = "PozitieConfigurareUtilizator"
        dvwSeturiColoaneUtilizator.RowFilter = utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN ('E','R') AND VizibilConfigurareUtilizator"
        dgvSeturiColoaneUtilizator.DataSource = dvwSeturiColoaneUtilizator

        ' Runs last so the user view is bound before any set is loaded into it.
        Fill_cmbSetariColoaneUtilizator()
    End Sub


#Region " Evenimente butoane "

    Private Sub cmbSeturiColoaneStandard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeturiColoaneStandard.SelectedIndexChanged
        If cmbSeturiColoaneStandard.SelectedItem.ToString = "Toate coloanele" Then
            ' "Toate coloanele" shows every allowed group except '-'. Any other item narrows the
            ' filter to that group, whose name is inserted between quotes in the filter string.
            dvwSeturiColoaneStandard.RowFilter = utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R') AND VizibilConfigurareStandard AND GrupColoane<>'-'"
        Else
            dvwSeturiColoaneStandard.RowFilter = utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R') AND VizibilConfigurareStandard AND GrupColoane<>'-' AND GrupColoane='" & cmbSeturiColoaneStandard.SelectedItem.ToString & "'"
        End If
    End Sub

    Private Sub cmbSeturiColoaneUtilizator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeturiColoaneUtilizator.SelectedIndexChanged
        If _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled = True Then

            ' The set panels and buttons are usable only while a set name is shown in the combo.
            Panel1.Enabled = cmbSeturiColoaneUtilizator.Text.Length > 0
            Panel2.Enabled = cmbSeturiColoaneUtilizator.Text.Length > 0
            btnRedenumireSet.Enabled = cmbSeturiColoaneUtilizator.Text.Length > 0
            btnStergereSet.Enabled = cmbSeturiColoaneUtilizator.Text.Length > 0
            ' The rows are reloaded from the registry just below, so nothing is unsaved
            ' afterwards.
            btnSalvare.Enabled = False

            ' If no set matches the selected value, every column goes back to the standard grid.
            ' Positions are left as they were and AcceptChanges is not called in that case.
            Dim linieSetariUtilizator As SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(CInt(cmbSeturiColoaneUtilizator.SelectedValue))

            For Each linieTabelColoane As dsLista_2012.MeniuListaResRow In _dtColoane.Select("GrupColoane<>'-' AND " & utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R')", "Pozitie")
                If linieSetariUtilizator Is Nothing Then
                    linieTabelColoane.VizibilConfigurareUtilizator = False
                    linieTabelColoane.VizibilConfigurareStandard = True
                Else
                    ' A column with no value stored in the set reads as not visible at position
                    ' 999, so it stays in the standard grid.
                    Dim vizibilitateLinie As clsColoane = VizibilColoana(_tipLista, _tipActualizare, _tipResursa, linieSetariUtilizator.NumeRegistru, linieTabelColoane.DenumireColoana)
                    linieTabelColoane.VizibilConfigurareUtilizator = vizibilitateLinie.vizibil
                    linieTabelColoane.VizibilConfigurareStandard = Not vizibilitateLinie.vizibil
                    linieTabelColoane.PozitieConfigurareUtilizator = vizibilitateLinie.pozitie
                    ' Marks the values just read from the registry as the row's current, unchanged
                    ' state.
                    linieTabelColoane.AcceptChanges()
                End If
            Next
        End If
    End Sub

    Private Sub btnAdauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdauga.Click
        ' Each selected cell moves its row to the end of the user set. Because each row becomes
        ' visible before the next is handled, the next MAX includes it: with user positions 1..3,
        ' two added rows get 4 and 5.
        For Each cell As DataGridViewCell In dgvSeturiColoaneStandard.SelectedCells
            Dim linieTabelColoane As dsLista_2012.MeniuListaResRow = CType(CType(cell.OwningRow.DataBoundItem, DataRowView).Row, dsLista_2012.MeniuListaResRow)
            linieTabelColoane.PozitieConfigurareUtilizator = Optim.getIntegerValue(_dtColoane.Compute("MAX(PozitieConfigurareUtilizator)", "VizibilConfigurareUtilizator")) + 1
            linieTabelColoane.VizibilConfigurareStandard = False
            linieTabelColoane.VizibilConfigurareUtilizator = True
            btnSalvare.Enabled = True
        Next
    End Sub
    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        ' Only the flags change. The old PozitieConfigurareUtilizator stays on the row but is not
        ' saved, because salveazaConfigurare writes only user-visible rows.
        For Each cell As DataGridViewCell In dgvSeturiColoaneUtilizator.SelectedCells
            Dim linieTabelColoane As dsLista_2012.MeniuListaResRow = CType(CType(cell.OwningRow.DataBoundItem, DataRowView).Row, dsLista_2012.MeniuListaResRow)
            linieTabelColoane.VizibilConfigurareStandard = True
            linieTabelColoane.VizibilConfigurareUtilizator = False
            btnSalvare.Enabled = True
        Next
    End Sub
    Private Sub btnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvare.Click
        salveazaConfigurare()
    End Sub
    Private Sub salveazaConfigurare()
        ' Salvare configurare no membrii.
        Dim linieSetariUtilizator As SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(CInt(cmbSeturiColoaneUtilizator.LastAcceptedSelectedValue))
        ' Uses the combo's LastAcceptedSelectedValue first and falls back to SelectedValue when no
        ' set matches it.
        If linieSetariUtilizator Is Nothing Then linieSetariUtilizator = _dtSetariUtilizator.FindByPozitie(Optim.getIntegerValue(cmbSeturiColoaneUtilizator.SelectedValue))
        If Not linieSetariUtilizator Is Nothing Then
            ' Deletes the set's subkey before writing, so removed columns and old position
            ' prefixes leave no values behind.
            clsFormatareCheckBox.StergeSubCheieRegistru(getCaleRegistriColoane(_tipLista, _tipActualizare, _tipResursa), linieSetariUtilizator.NumeRegistru)
            For Each linieTabelColoane As dsLista_2012.MeniuListaResRow In _dtColoane.Select("VizibilConfigurareUtilizator AND GrupColoane<>'-' AND " & utilListePreturi_2012.getColoanaVizibilitate(_tipLista, _tipActualizare) & " IN('E','R')", "Pozitie")
                ' Writes one value per visible column, named by its position. For example, Orele
                ' at position 12 becomes the value 012___Orele set to True.
                VizibilColoana(_tipLista, _tipActualizare, _tipResursa, linieSetariUtilizator.NumeRegistru, linieTabelColoane.DenumireColoana, linieTabelColoane.PozitieConfigurareUtilizator) = linieTabelColoane.VizibilConfigurareUtilizator
            Next
        End If
        btnSalvare.Enabled = False
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        salveazaConfigurare()
        Close()
    End Sub
    Private Sub frmConfigurareSeturiColoane_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Returning True keeps the form open, which happens only when the user answers Cancel to
        ' the save prompt.
        e.Cancel = SalvareDacaENecesar()
    End Sub
    Private Function SalvareDacaENecesar() As Boolean
        ' Returns True only for Cancel. Yes saves and No drops the unsaved flag, so the caller may
        ' go ahead.
        SalvareDacaENecesar = False
        If btnSalvare.Enabled Then
            Select Case MessageBox.Show("Nu ati salvat configuratia actuala de coloane." & vbCrLf & _
                "Salvati?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case Windows.Forms.DialogResult.Yes
                    salveazaConfigurare()
                Case Windows.Forms.DialogResult.No
                    ' The in-memory changes stay in the grids, but no later prompt will ask about
                    ' them.
                    btnSalvare.Enabled = False
                Case Windows.Forms.DialogResult.Cancel
                    SalvareDacaENecesar = True
            End Select
        End If
    End Function
    Private Sub btnSetNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNou.Click
        Dim f As New msgSchimbaDenumire(_dtSetariUtilizator, "Denumire", "Introduceti denumirea setului", "")
        If f.ShowDialog = DialogResult.OK Then
            ' The new set takes the highest existing Pozitie plus one. With sets 1 and 3 it gets 4
            ' and the subkey SetareUtilizator_04_ followed by the name.
            Dim Pozitie As Integer = Optim.getIntegerValue(_dtSetariUtilizator.Compute("MAX(Pozitie)", "")) + 1
            _dtSetariUtilizator.AddSetariUtilizatorRow(Pozitie, f.Denumire, PrefixSetareUtilizator & Format(Pozitie, "00") & "_" & f.Denumire)
            Dim linieSetariUtilizator As SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(Pozitie)
            ' Gives the new set its subkey in the registry before any column has been saved to it.
            AdaugareSetInRegistri(linieSetariUtilizator.NumeRegistru)
            cmbSeturiColoaneUtilizator.SelectedValue = Pozitie
            ' Reloads the grids for the new set. Its only value is the one written by
            ' AdaugareSetInRegistri, so the new set starts empty.
            cmbSeturiColoaneUtilizator_SelectedIndexChanged(sender, e)
        End If
    End Sub
    Private Sub AdaugareSetInRegistri(ByVal NumeRegistru As String)
        ' Writes one value at position 0 set to False, which is read back as not visible.
        VizibilColoana(_tipLista, _tipActualizare, _tipResursa, NumeRegistru, "xxxxxxxxxxxxxxxxxxxxxx", 0) = False
    End Sub
    Private Sub btnRedenumireSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedenumireSet.Click
        Dim f As New msgSchimbaDenumire(_dtSetariUtilizator, "Denumire", "Introduceti denumirea setului", cmbSeturiColoaneUtilizator.Text)
        If f.ShowDialog = DialogResult.OK Then
            Try
                ' Renaming edits the bound set row, and a reload triggered by that edit would
                ' replace the user's unsaved column changes with registry contents.
                _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled = False
                Dim pozitie As Integer = Optim.getIntegerValue(cmbSeturiColoaneUtilizator.SelectedValue)
                Dim linieSetariUtilizator As SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(pozitie)
                ' The old subkey is removed; salveazaConfigurare then writes the columns under the
                ' new name.
                clsFormatareCheckBox.StergeSubCheieRegistru(getCaleRegistriColoane(_tipLista, _tipActualizare, _tipResursa) & "\", linieSetariUtilizator.NumeRegistru)
                linieSetariUtilizator.Denumire = f.Denumire
                ' The original Pozitie is kept, so the set keeps its number and its place in the
                ' combo.
                linieSetariUtilizator.NumeRegistru = PrefixSetareUtilizator & Format(linieSetariUtilizator.Pozitie, "00") & "_" & f.Denumire
                salveazaConfigurare()
            Finally
                ' Restored in Finally so that a failure during the rename does not leave set
                ' switching without reloads.
                _handler__cmbSeturiColoaneUtilizator_SelectedIndexChanged__Enabled = True
            End Try
        End If
    End Sub
    Private Sub btnStergereSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStergereSet.Click
        If MessageBox.Show("Sunteti sigur ca doriti stergerea acestui set de coloane?", "Stergere", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Dim pozitie As Integer = Optim.getIntegerValue(cmbSeturiColoaneUtilizator.SelectedValue)
            Dim linieSetariUtilizator As SetariUtilizatorRow = _dtSetariUtilizator.FindByPozitie(pozitie)
            'CALE REGISTRI = ...\Coloane\Resurse\SetareUtilizator_01_Set1\044___

            clsFormatareCheckBox.StergeSubCheieRegistru(getCaleRegistriColoane(_tipLista, _tipActualizare, _tipResursa) & "\", linieSetariUtilizator.NumeRegistru)
            ' Deleting the row removes the set from the bound combo. The handler call then reloads
            ' whatever set is now selected, or resets all columns to standard if none is found.
            linieSetariUtilizator.Delete()

            cmbSeturiColoaneUtilizator_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub btnMutaSus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMutaSus.Click

        ' A block that already includes the first grid row cannot move up, so the click only
        ' beeps.
        If dgvSeturiColoaneUtilizator.RowCount = 0 OrElse dgvSeturiColoaneUtilizator.Rows(0).Cells(dgc_Utilizator_Denumire.Name).Selected Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If
        ' The grid selection is copied into SelectatGrid because changing positions re-sorts the
        ' view and moves grid rows; the selection is restored from this flag at the end.
        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            DirectCast(DirectCast(row.DataBoundItem, DataRowView).Row, dsLista_2012.MeniuListaResRow).SelectatGrid = row.Cells(dgc_Utilizator_Denumire.Name).Selected
        Next

        Dim LinieAnterioara As MeniuListaResRow = Nothing
        ' Each selected row swaps positions with the nearest unselected row above it. With A1 B2
        ' C3 and B, C selected, B swaps with A (B1 A2), then C swaps with A (C2 A3), so the block
        ' moves up by one as a whole.
        For Each row As dsLista_2012.MeniuListaResRow In _dtColoane.Select("VizibilConfigurareUtilizator", "PozitieConfigurareUtilizator ASC")
            If row.SelectatGrid = False Then
                LinieAnterioara = row
            Else
                ' LinieAnterioara is set before the first selected row only if the first row in
                ' this order is unselected, which the guard above checks in grid order.
                Dim pozitieLinieCrt As Integer = LinieAnterioara.PozitieConfigurareUtilizator
                LinieAnterioara.PozitieConfigurareUtilizator = row.PozitieConfigurareUtilizator
                row.PozitieConfigurareUtilizator = pozitieLinieCrt
                btnSalvare.Enabled = True
            End If
        Next

        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            row.Cells(dgc_Utilizator_Denumire.Name).Selected = DirectCast(DirectCast(row.DataBoundItem, DataRowView).Row, dsLista_2012.MeniuListaResRow).SelectatGrid
        Next
    End Sub

    Private Sub btnMutaJos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMutaJos.Click

        ' Mirror of the move-up guard: a selection that includes the last grid row cannot move
        ' down.
        If dgvSeturiColoaneUtilizator.RowCount = 0 OrElse dgvSeturiColoaneUtilizator.Rows(dgvSeturiColoaneUtilizator.RowCount - 1).Cells(dgc_Utilizator_Denumire.Name).Selected Then
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Exit Sub
        End If

        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            DirectCast(DirectCast(row.DataBoundItem, DataRowView).Row, dsLista_2012.MeniuListaResRow).SelectatGrid = row.Cells(dgc_Utilizator_Denumire.Name).Selected
        Next
        Dim LinieAnterioara As MeniuListaResRow = Nothing
        ' Walking positions in descending order makes the same swap logic move a selected block
        ' down by one, past the nearest unselected row below it.
        For Each row As dsLista_2012.MeniuListaResRow In _dtColoane.Select("VizibilConfigurareUtilizator", "PozitieConfigurareUtilizator DESC")
            If row.SelectatGrid = False Then
                LinieAnterioara = row
            Else
                Dim pozitieLinieCrt As Integer = LinieAnterioara.PozitieConfigurareUtilizator
                LinieAnterioara.PozitieConfigurareUtilizator = row.PozitieConfigurareUtilizator
                row.PozitieConfigurareUtilizator = pozitieLinieCrt
                btnSalvare.Enabled = True
            End If
        Next
        For Each row As DataGridViewRow In dgvSeturiColoaneUtilizator.Rows
            row.Cells(dgc_Utilizator_Denumire.Name).Selected = DirectCast(DirectCast(row.DataBoundItem, DataRowView).Row, dsLista_2012.MeniuListaResRow).SelectatGrid
        Next
    End Sub

    Private Sub cmbSeturiColoaneUtilizator_SelectedIndexChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbSeturiColoaneUtilizator.SelectedIndexChanging
        ' Leaving a set with unsaved changes asks first; Cancel keeps the current set selected.
        e.Cancel = SalvareDacaENecesar()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Answering No clears the flag before Close so FormClosing does not ask again. Cancel,
        ' handled by Case Else, leaves the form open.
        If btnSalvare.Enabled Then
            Select Case MessageBox.Show("Configurarea de coloane selectata nu este salvata. Salvati?", "Salvare", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case Windows.Forms.DialogResult.Yes
                    salveazaConfigurare()
                    Close()
                Case Windows.Forms.DialogResult.No
                    btnSalvare.Enabled = False
                    Close()
                Case Else
            End Select
        Else
            Close()
        End If
    End Sub
#End Region

#Region " Seturi colooane Utilizator "
    Private Sub Fill_cmbSetariColoaneUtilizator()
        cmbSeturiColoaneUtilizator.Items.Clear()
        ' The set rows are added to _dtSetariUtilizator, and the combo is bound to that table.
        FilldtSetariColoaneUtilizator(_dtSetariUtilizator, _tipLista, _tipActualizare, _tipResursa)
        cmbSeturiColoaneUtilizator.DisplayMember = "Denumire"
        cmbSeturiColoaneUtilizator.ValueMember = "Pozitie"
        cmbSeturiColoaneUtilizator.DataSource = _dtSetariUtilizator
    End Sub
    ''' <summary>
    ''' Parses each matching subkey name into its number and display name. SetareUtilizator_01_Set1
    ''' gives Pozitie 1 and Denumire Set1. Subkeys without the prefix are ignored, compared without
    ''' regard to case.
    ''' </summary>
    Public Shared Sub FilldtSetariColoaneUtilizator(ByRef dtSetariUtilizator As SetariUtilizatorDataTable, ByVal tipLista As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal tipResursa As utilListePreturi_2012.tipTabel)
        For Each subKeyColoaneRegistry As clsFormatareCheckBox.subKeyRegistri_DevizD In clsFormatareCheckBox.GetSubKeyRegistri_DevizD(getCaleRegistriColoane(tipLista, tipActualizare, tipResursa))
            If subKeyColoaneRegistry.Nume.StartsWith(PrefixSetareUtilizator, StringComparison.OrdinalIgnoreCase) Then
                Dim denumire, numeSet As String
                Dim pozitie As Integer

                numeSet = subKeyColoaneRegistry.Nume.Substring(PrefixSetareUtilizator.Length)
                pozitie = CInt(numeSet.Substring(0, numeSet.IndexOf("_")))
                ' Only the first underscore separates the number, so a set name that contains
                ' underscores keeps them.
                numeSet = numeSet.Substring(numeSet.IndexOf("_") + 1)
                denumire = numeSet

                dtSetariUtilizator.AddSetariUtilizatorRow(pozitie, denumire, subKeyColoaneRegistry.Nume)
            End If
        Next
    End Sub
#End Region

#Region " Sub keys si valori registri coloane "

    ''' <summary>
    ''' The path is the list type's base registry location plus \Coloane\ and the resource's base
    ''' name. It does not depend on tipActualizare, so every update type shares the same sets.
    ''' </summary>
    Public Shared Function getCaleRegistriColoane(ByVal tipLista As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal tipResursa As utilListePreturi_2012.tipTabel) As String
        getCaleRegistriColoane = ""
        getCaleRegistriColoane &= utilListePreturi_2012.GetLocatieRegistriBazaPret(tipLista) & _
            "\Coloane\" & NumeDeBaza(tipResursa)
        If tipLista = enum_TipEditor.frmLista_Deviz And False Then getCaleRegistriColoane &= "\" & tipActualizare
    End Function
    ''' <summary>
    ''' Position 4 gives 004___. The reader slices a fixed 3-digit number and a 6-character prefix,
    ''' so positions are expected to stay within 0..999.
    ''' </summary>
    Public Shared Function getPrefixSetareColoana(ByVal pozitie As Integer) As String
        getPrefixSetareColoana = Format(pozitie, "000") & "___"
    End Function
    ''' <summary>
    ''' Reads every value under the set's subkey and keeps the one whose name, after the 6-character
    ''' prefix, equals the column name. 005___Total=1 gives position 5. When nothing matches, the
    ''' result is not visible at position 999.
    ''' </summary>
    Public Shared ReadOnly Property VizibilColoana(ByVal tipLista As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal TipResursa As utilListePreturi_2012.tipTabel, ByVal subCheieSetare As String, ByVal numeColoana As String) As clsColoane
        Get
            Dim locatieSubKey As String = getCaleRegistriColoane(tipLista, tipActualizare, TipResursa) & "\" & subCheieSetare
            VizibilColoana = New clsColoane
            VizibilColoana.nume = numeColoana
            VizibilColoana.vizibil = False
            VizibilColoana.pozitie = 999
            For Each valoareRegistru As clsFormatareCheckBox.ValoriRegistri_DevizD In clsFormatareCheckBox.GetValoriRegistri_DevizD(getCaleRegistriColoane(tipLista, tipActualizare, TipResursa) & "\" & subCheieSetare)
                If valoareRegistru.Nume.Substring(getPrefixSetareColoana(0).Length) = numeColoana Then
                    VizibilColoana.nume = numeColoana
                    VizibilColoana.pozitie = Optim.getIntegerValue(valoareRegistru.Nume.Substring(0, 3), VizibilColoana.pozitie)
                    VizibilColoana.vizibil = Optim.getBoolValue(valoareRegistru.Valoare, VizibilColoana.vizibil)
                End If
            Next
        End Get
    End Property
    ''' <summary>
    ''' Writes a single value named by the position prefix and the column name under the set's
    ''' subkey. Stale values are cleared by callers first deleting the subkey.
    ''' </summary>
    Public Shared WriteOnly Property VizibilColoana(ByVal tipLista As enum_TipEditor, ByVal tipActualizare As enum_tipDecont, ByVal TipResursa As utilListePreturi_2012.tipTabel, _
                           ByVal subCheieSetare As String, ByVal numeColoana As String, ByVal pozitie As Integer) As Boolean
        Set(ByVal value As Boolean)
            Dim locatieSubKey As String = getCaleRegistriColoane(tipLista, tipActualizare, TipResursa) & "\" & subCheieSetare
            clsFormatareCheckBox.regKey_DevizD_Value(locatieSubKey, getPrefixSetareColoana(pozitie) & numeColoana) = value
        End Set
    End Property
    Public Class clsColoane
        Public pozitie As Integer
        Public nume As String
        Public vizibil As Boolean
    End Class
#End Region

End Class
