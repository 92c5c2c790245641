' Adds, reorders and stores resource lines in the form's addition grid, whose rows are bound to
' the CautareResurse table of _dsSursaAdaugare and grouped by the leading characters of a string
' Pozitie. To move selected groups, getPozitiiLiniiGrid turns the grid rows into a chain of
' prefixes with their neighbours, ReplacePositions swaps prefixes in the data, and the selection
' is then rebuilt from the LinieSelectataInGrid flag on each data row. Taking selected search
' results adds child rows under the current addition row and, for material and utilaj lists,
' writes a link row to the database through adaugaMaterialTehnologicInLista_Surse. The other
' handlers open filter editors, show or hide message labels, close the form with Retry and check
' typed quantities. Option Compare Text makes the file's string = and <> comparisons
' case-insensitive.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp

Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves every selected group one place by working on prefix strings, not grid indexes: Sfarsit
    ''' swaps each selected group with the group before it, and Inceput swaps it with the group
    ''' after it. If a selected group already sits at the edge, it beeps and stops. Because the loop
    ''' starts from that edge, no swap has been made yet when this happens.
    ''' </summary>
    Private Sub MoveSelectedRows(ByVal Direction As GarneTo.Utilitare.enum_tipIncrenentare)
        ' Also copies each grid row's selection into its data row, which the reselection loop
        ' below relies on.
        Dim listaLiniiSelectate As List(Of LiniiSelectate) = getPozitiiLiniiGrid(Me.dtgvRezultatAdaugare)

        ' The list is empty only when the grid has no rows.
        If listaLiniiSelectate.Count = 0 Then
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
            Exit Sub
        End If

        'Numar randul cu care incepe afisajul in grid
        Dim rowIndexLinieSup As Integer = Me.dtgvRezultatAdaugare.FirstDisplayedCell.RowIndex

        Dim startRow As Integer = 0
        Dim endRow As Integer = 0
        Dim incrementator As Integer = 0

        ' Order matters. Moving toward earlier positions walks the list first to last, and moving
        ' later walks it last to first, so in a run of adjacent selected groups each swap uses the
        ' slot the previous swap just vacated. For example, with groups X, A, B where A and B are
        ' selected, Sfarsit swaps X with A (giving A, X, B), then swaps the slot now holding X
        ' with B, giving A, B, X.
        Select Case Direction
            Case GarneTo.Utilitare.enum_tipIncrenentare.Inceput
                startRow = listaLiniiSelectate.Count - 1
                endRow = 0
                incrementator = -1
            Case GarneTo.Utilitare.enum_tipIncrenentare.Sfarsit
                startRow = 0
                endRow = listaLiniiSelectate.Count - 1
                incrementator = 1
        End Select

        For rowIndex As Integer = startRow To endRow Step incrementator
            Dim linieGrid As LiniiSelectate = listaLiniiSelectate(rowIndex)

            ' Selectat is true when at least one grid row of the group is selected.
            If linieGrid.Selectat Then
                Select Case Direction
                    Case enum_tipIncrenentare.Sfarsit
                        If linieGrid.Pozitie_0_Inainte = "" Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Exit Sub
                        End If
                        ' Only the prefixes captured before the loop are used, so after a swap
                        ' they name slots, not the groups that first held them.
                        ReplacePositions(linieGrid.Pozitie_0_Inainte, linieGrid.Pozitie_1_Curenta)
                    Case enum_tipIncrenentare.Inceput
                        If linieGrid.Pozitie_2_Dupa = "" Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            Exit Sub
                        End If
                        ReplacePositions(linieGrid.Pozitie_1_Curenta, linieGrid.Pozitie_2_Dupa)
                End Select
            End If
        Next rowIndex

        ' Selection is cleared and rebuilt from the flag stored on each data row, so it follows
        ' the data rows whose Pozitie values changed rather than the grid indexes.
        For Each celulaCurenta As DataGridViewCell In Me.dtgvRezultatAdaugare.SelectedCells
            celulaCurenta.Selected = False
        Next

        For Each linieGrid As DataGridViewRow In Me.dtgvRezultatAdaugare.Rows
            linieGrid.Selected = CType(CType(linieGrid.DataBoundItem, DataRowView).Row, Utilitare.dsDeviz.CautareResurseRow).LinieSelectataInGrid
        Next

        ' Restores the scroll position saved before the swaps, keeping the current first displayed
        ' column.
        Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(rowIndexLinieSup).Cells(Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex)

        ' If the edge row on the side the groups moved toward is selected, the grid scrolls ten
        ' rows that way; for example, a first displayed row of 25 becomes 15, and 7 becomes 0.
        Select Case Direction
            Case enum_tipIncrenentare.Sfarsit
                If Me.dtgvRezultatAdaugare.FirstDisplayedCell.OwningRow.Selected Then
                    If Me.dtgvRezultatAdaugare.FirstDisplayedCell.RowIndex > 10 Then
                        Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(Me.dtgvRezultatAdaugare.FirstDisplayedCell.RowIndex - 10).Cells(Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex)
                    Else
                        Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(0).Cells(Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex)
                    End If
                End If
            Case enum_tipIncrenentare.Inceput
                ' Row just below the visible area, clamped to the last row; for example, first
                ' displayed row 40 with 20 fully displayed rows gives 60.
                Dim idxRowFound As Integer = Me.dtgvRezultatAdaugare.FirstDisplayedCell.RowIndex + Me.dtgvRezultatAdaugare.DisplayedRowCount(False)

                If idxRowFound >= Me.dtgvRezultatAdaugare.Rows.Count Then
                    idxRowFound = Me.dtgvRezultatAdaugare.Rows.Count - 1
                End If

                If Me.dtgvRezultatAdaugare.Rows(idxRowFound).Selected Then
                    ' Scrolls ten rows down, or to the last row when fewer than ten rows remain
                    ' after idxRowFound.
                    If idxRowFound + 10 <= Me.dtgvRezultatAdaugare.Rows.Count Then
                        Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(Me.dtgvRezultatAdaugare.FirstDisplayedCell.RowIndex + 10).Cells(Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex)
                    Else
                        Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(Me.dtgvRezultatAdaugare.Rows.Count - 1).Cells(Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Swaps two prefixes across all CautareResurse rows in three passes through a placeholder of
    ''' as many B characters as Poz1 has. Without the placeholder, both groups would share one
    ''' prefix after the first pass and could not be told apart. Example with Poz1 0102 and Poz2
    ''' 0103: 010205 becomes BBBB05 and then 010305, while 010307 becomes 010207. The suffix offsets
    ''' assume both prefixes have equal length, as getPozitiiLiniiGrid produces.
    ''' </summary>
    Private Sub ReplacePositions(ByVal Poz1 As String, ByVal Poz2 As String)
        Dim _replacement As String = ""

        For i As Integer = 0 To Poz1.Length - 1
            _replacement += "B"
        Next

        Dim rows() As DataRow
        ' The prefix goes into the LIKE pattern as it is, so the trailing % matches every Pozitie
        ' that starts with it.
        rows = Me._dsSursaAdaugare.CautareResurse.Select("Pozitie LIKE '" & Poz1 & "%'")
        For Each dr As dsDeviz.CautareResurseRow In rows
            dr.Pozitie = _replacement & dr.Pozitie.Substring(Poz1.Length)
        Next

        rows = Me._dsSursaAdaugare.CautareResurse.Select("Pozitie LIKE '" & Poz2 & "%'")
        For Each dr As dsDeviz.CautareResurseRow In rows
            dr.Pozitie = Poz1 & dr.Pozitie.Substring(Poz2.Length)
        Next

        rows = Me._dsSursaAdaugare.CautareResurse.Select("Pozitie LIKE '" & _replacement & "%'")
        For Each dr As dsDeviz.CautareResurseRow In rows
            dr.Pozitie = Poz2 & dr.Pozitie.Substring(_replacement.Length)
        Next

        ' Commits all pending changes in the data set, so the swapped rows are left Unchanged
        ' rather than Modified.
        Me._dsSursaAdaugare.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Builds one LiniiSelectate per distinct Pozitie prefix in grid order, each linked to the
    ''' previous prefix (Pozitie_0_Inainte) and the next one (Pozitie_2_Dupa). The first entry gets
    ''' no previous and the last no next, which is how MoveSelectedRows detects the edges. Three
    ''' rolling objects hold the entry just added, the one being filled for the current prefix and
    ''' the one after it, so each new prefix is written into all three at once.
    ''' </summary>
    Private Function getPozitiiLiniiGrid(ByVal Grid As DataGridView) As List(Of LiniiSelectate)
        Dim listaLiniileSelectate As List(Of LiniiSelectate) = New List(Of LiniiSelectate)
        Dim values As List(Of String) = New List(Of String)
        Dim pozitie As String = ""

        Dim liniaAnteioara As LiniiSelectate = New LiniiSelectate()
        Dim liniaCurenta As LiniiSelectate = New LiniiSelectate()
        Dim liniaUrmatoare As LiniiSelectate = New LiniiSelectate()

        For Each linieGrid As DataGridViewRow In Grid.Rows
            ' Side effect: each row's selection state is stored on its data row for the
            ' reselection in MoveSelectedRows.
            CType(CType(linieGrid.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow).LinieSelectataInGrid = linieGrid.Selected

            ' The prefix length is the digit count of _NrMaximLiniiTabel * 10; for example, 100
            ' gives 1000, so the first four characters are taken. Every Pozitie must be at least
            ' that long for Substring to succeed.
            pozitie = CType(CType(linieGrid.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow).Pozitie.Substring(0, GarneTo.Utilitare.Optim.getLongValue((_NrMaximLiniiTabel * 10).ToString.Length))

            ' values holds every prefix seen so far, and a repeated prefix only updates the
            ' selection flag. Rows sharing a prefix are therefore expected to be contiguous;
            ' otherwise their flag goes to the most recently added group.
            If Not values.Contains(pozitie) Then
                liniaUrmatoare.Pozitie_0_Inainte = pozitie

                liniaCurenta.Pozitie_1_Curenta = pozitie
                liniaAnteioara.Pozitie_2_Dupa = pozitie

                values.Add(pozitie)
                listaLiniileSelectate.Add(liniaCurenta)

                liniaAnteioara = liniaCurenta

                liniaCurenta = liniaUrmatoare
                liniaUrmatoare = New LiniiSelectate()
            End If

            ' After the shift, liniaAnteioara is this row's group, so a group counts as selected
            ' when any of its rows is.
            liniaAnteioara.Selectat = liniaAnteioara.Selectat Or linieGrid.Selected
        Next linieGrid

        Return listaLiniileSelectate
    End Function

    Private Sub chkFiltru_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltru.CheckedChanged

    End Sub

#Region "Evenimentele care se preteaza la impartirea functionalitatilor in mai multe fisiere"

    '-----------------------------------------------------------------------------------------

    Private Sub cmbFiltruGeneral_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFiltruResurse.VisibleChanged
        If cmbFiltruResurse.Visible Then
        End If
    End Sub

    ''' <summary>
    ''' Values 2 and 3 open the filter editor to create or edit a filter; values 1 and 4 to 9 do
    ''' nothing here.
    ''' </summary>
    Private Sub cmbFiltruGeneral_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFiltruResurse.SelectionChangeCommitted
        Select Case CType(cmbFiltruResurse.SelectedValue, Integer)
            Case 1
                ' se cauta in toata baza de date, deci nu se aplica nici un filtru
            Case 2
                EditeazaFiltre(Filtre.TipDeschidereFiltru.Nou)
            Case 3
                EditeazaFiltre(Filtre.TipDeschidereFiltru.Editare)
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select
    End Sub

    ''' <summary>
    ''' Writes a link between a resource list and a material (tipLista 1) or a utilaj (tipLista 3)
    ''' after the duplicate check below; other types return without writing. The new link's Pozitie
    ''' is one more than the list's current maximum, or stays 0 when that maximum reads as 0.
    ''' </summary>
    Private Sub adaugaMaterialTehnologicInLista_Surse(ByVal codLista As Long, ByVal codResursa As Long, ByVal tipLista As Integer)
        'În rigorile de mai jos se testează dacă articolul este deja prezent în listă.
        'Această testare este absolut necesară întrucât dacă prin cod s-ar încerca inserarea unui articol deja prezent în listă, atunci
        'operatia ar rula ok, dar la salvare si la reincarcarea listei, articolul nou inserat nu s-ar afisa deoarece ar fi prezent in
        'lista de metode fara sa fie afisat in lista configurabila.
        Dim sqlCommand As String = ""
        Dim nextValue As Integer = 0

        Select Case tipLista
            Case 1
                sqlCommand = " SELECT COUNT(*) FROM Link_ListaResurse_Material " & _
                " WHERE codListaResurse = " & codLista & " AND codMaterial=" & codResursa
                ' For example, a maximum of 7 gives the new link Pozitie 8.
                nextValue = Utilitare.Optim.getIntegerValue(utilDB.executeScalar("SELECT MAX(Pozitie) FROM Link_ListaResurse_Material WHERE codListaResurse=" & codLista))
            Case 3
                sqlCommand = " SELECT COUNT(*) FROM Link_ListaResurse_Utilaj " & _
                " WHERE codListaResurse = " & codLista & " AND codUtilaj=" & codResursa
                nextValue = Utilitare.Optim.getIntegerValue(utilDB.executeScalar("SELECT MAX(Pozitie) FROM Link_ListaResurse_Utilaj WHERE codListaResurse=" & codLista))
            Case 2 'dimensiune prestatie
                ' valoarea 2 nu se utilizeaza.
                Exit Sub
            Case Else
                Exit Sub
        End Select

        If CInt(utilDB.executeScalar(sqlCommand)) > 0 Then Exit Sub

        If nextValue > 0 Then nextValue += 1

        Dim raport As Decimal = 1D

        'Folosim aceeasi unitate de masura intre un articol care are unitatea de masura setata si un material tehnologic cu o alta unitate de masura. Singura exceptie o constituie listele de tip manopera unde se permite ca unitatea de masura sa fie diferita intre articolul de tip lista de manopera (e.g. Buc) si materialul tehnologic lemn ferestra (de exemplu "A").
        Dim umLista As String = utilDB.executeScalar("SELECT UM FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
        ' A ratio is asked for only on material lists whose UM is not xx in any letter case;
        ' utilaj links and xx lists keep raport 1.
        If umLista.ToLower <> "xx" Then
            If tipLista = 1 Then
                ' Skips the first seven characters of the list name to build the dialog label.
                Dim denumireResursaDinLista As String = utilDB.executeScalar("SELECT SUBSTRING(Denumire,8,LEN(Denumire)-7) FROM ListaResurse WHERE codListaResurse = " & codLista).ToString
                Dim umResursa As String = utilDB.executeScalar("SELECT UM FROM MaterialTehnologic WHERE codMaterial= " & codResursa).ToString
                Dim denumireResursa As String = utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial= " & codResursa).ToString

                If umLista.ToLower.Trim = umResursa.ToLower.Trim Then
                    raport = 1D
                Else
                    ' Cancel aborts without inserting anything. When the user marks the ratio as
                    ' inverted, the reciprocal is stored; for example, 4 becomes 0.25.
                    Using frmRaport As New frmRaportUM("1 " & umLista & " " & denumireResursaDinLista, umResursa & " " & denumireResursa, "?,???")
                    If Not frmRaport.ShowDialog() = DialogResult.Cancel Then
                        If Not frmRaport.Inversat Then
                            raport = Optim.getDecimalValue(frmRaport.Raport)
                        Else
                            raport = Optim.getDecimalValue(1 / frmRaport.Raport)
                        End If
                    Else
                        Exit Sub
                    End If
                    End Using
                End If
            End If
        End If

        Select Case tipLista
            Case 1
                ' raport goes through utilDB.VirgulaInPunctDec before it is placed in the SQL
                ' text.
                sqlCommand = " INSERT INTO Link_ListaResurse_Material( codListaResurse, codMaterial, Pozitie, Raport) " & vbCrLf & _
                " VALUES ( " & codLista & ", " & codResursa & ", " & nextValue & ", " & utilDB.VirgulaInPunctDec(raport) & ")"
            Case 3
                sqlCommand = " INSERT INTO Link_ListaResurse_Utilaj( codListaResurse, codUtilaj, Pozitie, Raport) " & vbCrLf & _
                " VALUES ( " & codLista & ", " & codResursa & ", " & nextValue & ", " & utilDB.VirgulaInPunctDec(raport) & ")"
            Case 2 'dimensiuni prestatii
                ' nu se va folosi
                Exit Sub
            Case Else
                Exit Sub
        End Select

        utilDB.executeNonQuery(sqlCommand)
    End Sub

    ''' <summary>
    ''' Opens the indicator filter editor when articles are searched, or the partner filter editor
    ''' for either offer mode; with no radio button checked nothing happens. On OK the combo is
    ''' refilled before its text is set, so the text is applied to the refreshed list.
    ''' </summary>
    Private Sub EditeazaFiltre(ByVal tipDeschidere As Filtre.TipDeschidereFiltru)
        If True = Me.rdbArticol.Checked Then
            Using frmF As New frmFiltruIndicatoare("", tipDeschidere)
            If frmF.ShowDialog = DialogResult.OK Then
                FillFiltru()
                Me.cmbFiltruResurse.Text = frmF.DenumireFiltruAdaugat
            End If
            End Using

        ElseIf True = Me.rdbOferta.Checked OrElse True = Me.rdbOfertaUt.Checked Then
            Using frmF As New frmFiltruParteneri("", tipDeschidere)
            If frmF.ShowDialog = DialogResult.OK Then
                FillFiltru()
                Me.cmbFiltruResurse.Text = frmF.DenumireFiltruAdaugat
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Reloads _dtFiltreDisponibile and the filter combo for the current search mode; with no radio
    ''' button checked it does nothing.
    ''' </summary>
    Private Sub FillFiltru()
        If True = Me.rdbArticol.Checked Then
            Filtre.FillFiltruIndicatoare(Me._dtFiltreDisponibile, Me.cmbFiltruResurse)
        ElseIf True = Me.rdbOferta.Checked OrElse True = Me.rdbOfertaUt.Checked Then
            Filtre.FillFiltruFurnizori(Me._dtFiltreDisponibile, Me.cmbFiltruResurse)
        End If
    End Sub

    Private Sub tsmi_Toate_SelTipCautare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Toate_SelTipCautare.Click
        ' Records which combo the shortcut targeted, then drops its list down.
        componentaSelectata = cmbTipCautare
        Me.cmbTipCautare.DroppedDown = True
    End Sub

    Private Sub tsmi_Toate_SelCautare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_Toate_SelCautare.Click
        ' Unlike the other shortcuts, this one only raises the flash flag and records the combo,
        ' without opening it.
        _flashWindowComponentaSelectata = True
        componentaSelectata = cmbCriteriuCautare
    End Sub

    '-----------------------------------------------------------------------------------------

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabled first, so each start of the timer moves the current cell only once, to the cell
        ' saved in _CelulaCurentaDupaApasareEnter.
        Me.Timer2.Enabled = False
        Me.dtgvRezultatCautare.CurrentCell = _CelulaCurentaDupaApasareEnter
    End Sub

    '-----------------------------------------------------------------------------------------

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        componentaSelectata = cmbFiltruResurse
        Me.cmbFiltruResurse.DroppedDown = True
    End Sub

    '-----------------------------------------------------------------------------------------
    Private Sub lblMesaj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMesajNegruLiniiBuffer.TextChanged, lblMesajNegruCantitate.TextChanged, lblMesajRosuDepasireLiniiCautare.TextChanged, lblMesajRosuDepasireCantitate.TextChanged
        ' Shared by the four message labels: a label is visible only while it has text.
        Dim lbl As Label = CType(sender, Label)
        lbl.Visible = (lbl.Text <> "")
    End Sub

    Private Sub btnSkipArticolGeneric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipArticolGeneric.Click
        ' Setting DialogResult before Close makes ShowDialog return Retry to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds the selected search results as child lines under the current line of the addition grid,
    ''' then selects them and scrolls to them. Articles go through CopieLiniePentruAdaugare; every
    ''' other type is built here and linked in the database.
    ''' </summary>
    Private Sub tsmiPreiaArticoleSelectate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreiaArticoleSelectate.Click, tsmiAdaugareResurseSelectateLaLista.Click
        If Me.dtgvRezultatAdaugare.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Dim drAdaugareSub As dsDeviz.CautareResurseRow = CType(CType(Me.dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, utilitare.dsDeviz.CautareResurseRow)

        ' Child positions continue from the largest Pozitie under the current line's prefix; the
        ' fallback is Pozitie + 10 * _NrMaximLiniiTabel.
        Dim nextPozitie As Long = Utilitare.Optim.getLongValue(Me._dsSursaAdaugare.CautareResurse.Compute("MAX(Pozitie)", "Pozitie LIKE '" & drAdaugareSub.Pozitie & "%'"), utilitare.Optim.getLongValue(drAdaugareSub.Pozitie) + 10 * Me._NrMaximLiniiTabel)
        ' When the line has no children yet, the child range is built from its own position: for
        ' example, Pozitie 12 with _NrMaximLiniiTabel 100 gives 121 * 1000 = 121000, so the first
        ' added child gets 121001.
        If nextPozitie = CType(drAdaugareSub.Pozitie, Long) Then
            nextPozitie = ((nextPozitie * 10) + 1) * 10 * Me._NrMaximLiniiTabel
        End If

        Dim setAccess As List(Of Utilitare.dsDeviz.CautareResurseRow) = Me.getSelectedRows(Me.dtgvRezultatCautare)

        Dim NumericValue As Object = Convert.DBNull

        ' A single source takes the target line's Cantitate; with several sources, Cantitate stays
        ' DBNull.
        If setAccess.Count = 1 Then
            NumericValue = drAdaugareSub.Item(Me._dsSursaAdaugare.CautareResurse.CantitateColumn.ColumnName)
        End If


        'adaugam in lista data targetSub liniile (selectate) din lista resurse
        Dim addedRows As List(Of Utilitare.dsDeviz.CautareResurseRow) = New List(Of Utilitare.dsDeviz.CautareResurseRow)

        For Each sursaCurenta As Utilitare.dsDeviz.CautareResurseRow In setAccess
            Select Case CType(sursaCurenta.TipResursa, enum_TipResursaSelectat)
                Case enum_TipResursaSelectat.Articol
                    Me.CopieLiniePentruAdaugare(sursaCurenta, Optim.getDecimalValue(drAdaugareSub.Item("Cantitate")), True)
                Case Else
                    ' Incremented before use, so the children get consecutive positions after the
                    ' current maximum.
                    nextPozitie += 1

                    Dim drAdaugare As dsDeviz.CautareResurseRow = Me._dsSursaAdaugare.CautareResurse.NewCautareResurseRow()
                    For Each columnTarget As DataColumn In Me._dsSursaAdaugare.CautareResurse.Columns
                        Select Case columnTarget.ColumnName
                            ' The new row keeps the target line's identity and list, while the
                            ' source's code and type move into the DinLista columns. Denumire and
                            ' Simbol are indented so the child shows under its parent.
                            Case "codResursa", "codListaResurse", "TipResursa"
                                drAdaugare.Item(columnTarget.ColumnName) = drAdaugareSub.Item(columnTarget.ColumnName)
                            Case "TipListaResurse"
                                drAdaugare.Item(columnTarget.ColumnName) = DBNull.Value
                            Case "codResursaDinLista"
                                drAdaugare.Item(columnTarget.ColumnName) = sursaCurenta.Item("codResursa")
                            Case "TipResursaDinLista"
                                drAdaugare.Item(columnTarget.ColumnName) = sursaCurenta.Item("TipResursa")
                            Case "Denumire"
                                drAdaugare.Item(columnTarget.ColumnName) = "        " & sursaCurenta.Item(columnTarget.ColumnName).ToString
                            Case "Simbol"
                                drAdaugare.Item(columnTarget.ColumnName) = "        >>" & sursaCurenta.Item(columnTarget.ColumnName).ToString
                            Case "Pozitie"
                                drAdaugare.Item(columnTarget.ColumnName) = nextPozitie.ToString
                            Case "Cantitate"
                                drAdaugare.Item(columnTarget.ColumnName) = NumericValue
                            Case Else
                                drAdaugare.Item(columnTarget.ColumnName) = sursaCurenta.Item(columnTarget.ColumnName)
                        End Select
                    Next columnTarget

                    ' The row is added to the data set before the database link is written, and it
                    ' stays even when that write is skipped because the link exists or the ratio
                    ' dialog is cancelled.
                    Me._dsSursaAdaugare.CautareResurse.AddCautareResurseRow(drAdaugare)

                    ' TipResursaDinLista serves as tipLista, so only types 1 and 3 reach the
                    ' database.
                    adaugaMaterialTehnologicInLista_Surse(Optim.getLongValue(drAdaugare.Item("codListaResurse")), Optim.getLongValue(drAdaugare.Item("codResursaDinLista")), Optim.getIntegerValue(drAdaugare.Item("TipResursaDinLista")))

                    addedRows.Add(drAdaugare)
            End Select
        Next sursaCurenta

        Me.dtgvRezultatAdaugare.ClearSelection()

        For Each linieGrid As DataGridViewRow In Me.dtgvRezultatAdaugare.Rows
            If addedRows.Contains(CType(CType(linieGrid.DataBoundItem, DataRowView).Row, Utilitare.dsDeviz.CautareResurseRow)) Then
                linieGrid.Selected = True
            End If
        Next linieGrid

        ' idxSeek is read once, so each selected row is compared against the scroll position from
        ' before the loop.
        Dim idxSeek As Integer = Me.dtgvRezultatAdaugare.FirstDisplayedCell.RowIndex

        For Each linieGrid As DataGridViewRow In Me.dtgvRezultatAdaugare.SelectedRows
            Dim idxSeekUpperBound As Integer = idxSeek + Me.dtgvRezultatAdaugare.DisplayedRowCount(False)
            Dim idxColumn As Integer = Me.dtgvRezultatAdaugare.FirstDisplayedCell.ColumnIndex

            ' A row above the view is scrolled to the top; a row below it is brought near the
            ' bottom by scrolling to its index minus the displayed row count.
            If linieGrid.Index < idxSeek Then
                Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(linieGrid.Index).Cells(idxColumn)
            ElseIf Not linieGrid.Displayed Then
                'in ipoteza in care randul selectat anteror nu se afla in aria grid-ului vizibila, mutam grid-ul prin navigare cu delta batal
                Me.dtgvRezultatAdaugare.FirstDisplayedCell = Me.dtgvRezultatAdaugare.Rows(linieGrid.Index - Me.dtgvRezultatAdaugare.DisplayedRowCount(False)).Cells(idxColumn)
            End If
        Next linieGrid

        ' With exactly one selected row, when the target still has children with an empty quantity
        ' from the same list and resource, the double-click handler is run for that row.
        If Me.dtgvRezultatAdaugare.SelectedRows.Count = 1 Then
            Dim criteriuCautare As String = ""
            Dim setCautare() As DataRow

            'la fiecare sintetic selectat dam Enter si facem automat toate articolele componente
            criteriuCautare = " Cantitate IS NULL AND " & vbCrLf & " Pozitie LIKE '" & drAdaugareSub.Pozitie & "%'" & vbCrLf & _
            " AND codListaResurse=" & drAdaugareSub.codListaResurse.ToString & vbCrLf & _
            " AND codResursaDinLista<>0" & vbCrLf & _
            " AND codResursa=" & drAdaugareSub.codResursa.ToString

            setCautare = Me._dsSursaAdaugare.CautareResurse.Select(criteriuCautare)
            If setCautare.Length > 0 Then
                ' s-au selectat mai multe (o suma) a materialelor de pe linia articolului selectat si
                ' apasam enter pe acesta pentru a ii deschide in arborele expandat
                Dim selectedrow As DataGridViewRow = dtgvRezultatAdaugare.SelectedRows(0)

                dtgvRezultatAdaugare_CellDoubleClick(dtgvRezultatAdaugare, New DataGridViewCellEventArgs(idxSeek, selectedrow.Index))
            End If
        End If
    End Sub

    Private Sub dtgvRezultatCautare_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dtgvRezultatCautare.CellValidating
        ' Empty and numeric input pass; only the Cantitate column of the search grid is checked.
        If e.FormattedValue.ToString.Trim.Length > 0 AndAlso Not IsNumeric(e.FormattedValue) AndAlso e.ColumnIndex = Me.dg_RezultatCautare_ColumnCantitate.Index Then
            ' The don't-warn-again state is read before the box and stored back after it, so a
            ' choice made there carries over to later warnings.
            Dim blnNUmAvertizaValNenum As Boolean = SetAplVolatile.ValoareNumericaGresita.bifat
            Dim rspValNenum As DialogResult = SetAplVolatile.ValoareNumericaGresita.rezultat

            Dim rspAvert As DialogResult = MessageBoxCheckReference.Show(blnNUmAvertizaValNenum, rspValNenum, "NU ma mai avertiza in aceasta privinta", "Introducet o valoare numerica!", "Valoare nenumerica", MessageBoxButtons.RetryCancel)

            SetAplVolatile.ValoareNumericaGresita.rezultat = rspValNenum
            SetAplVolatile.ValoareNumericaGresita.bifat = blnNUmAvertizaValNenum

            ' Retry cancels validation and keeps the focus in the cell; Cancel discards the edit
            ' and restores the earlier value.
            If rspAvert = DialogResult.Retry Then
                e.Cancel = True
            Else
                Me.dtgvRezultatCautare.CancelEdit()
            End If
        End If
    End Sub


#End Region

End Class
