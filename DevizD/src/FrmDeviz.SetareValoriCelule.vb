' Context-menu handlers for the estimate grid dgvCorpDeviz that write one value into every
' selected cell of a chosen column, plus a dictionary lookup that fills alternative names
' (aliases). Each handler first calls SetCurrentRowLiniiSelectateGridPunctUndo, then raises
' _ColumnChanging_dtCorpDeviz_modificareExternaGrid inside a Try/Finally, prompts for the value,
' writes it through grid cells or the bound corpDevizRow, and lowers the flag before calling
' addUndoPoint. The alias path sends a multi-row selection through seteazaAliasResursa, which
' walks child rows in _dtCorpDeviz by their Poz_ and Nivel columns and shares one SqlConnection.
' Option Compare Text makes every string comparison here case-insensitive, including the Sursa
' checks and the column-name checks.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmDeviz
    Inherits Form

#Region "Meniu contextual"

#Region "Alias"

    ''' <summary>
    ''' Picks one of two paths: a bulk lookup from a chosen dictionary when the selection spans more
    ''' than one row, or the per-row frmSetAlias dialog otherwise. It does nothing when the grid has
    ''' no current row.
    ''' </summary>
    Private Sub tsmiSetareDenumireAlternativa_Click(sender As Object, e As EventArgs)
        If dgvCorpDeviz.CurrentRow Is Nothing Then Exit Sub

        ' Verificare daca exista mai mult de o linie selectata
        Dim AsociereMultipla As Boolean = False
        ' A selection counts as multi-row only if some selected cell lies on a different row from
        ' the current cell. For example, three cells selected on row 5 with the current cell on
        ' row 5 still take the single-row path.
        If dgvCorpDeviz.SelectedCells.Count > 1 Then
            For Each lCell As DataGridViewCell In dgvCorpDeviz.SelectedCells
                If lCell.RowIndex <> dgvCorpDeviz.CurrentCell.RowIndex Then
                    AsociereMultipla = True
                    Exit For
                End If
            Next
        End If

        ' Mesaj pentru preluarea aliasului de la resursa selectata
        ' Permite, de asemeni, o asociere multipla.
        If AsociereMultipla Then
            ' The picker shows Denumire and returns codDictionar as its selected value.
            Dim lQuery As String = "SELECT codDictionar, Denumire FROM Dictionar"
            Dim sfl As New frmSelectFromList(lQuery, "Alegeti un dictionar", "Denumire", "codDictionar")
            ' This single connection is passed to every seteazaAliasResursa call, including the
            ' recursive ones, so all lookups for this selection share it.
            Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            ' The checkbox is shown only on this path. Its state decides whether child rows also
            ' receive the alias.
            sfl.chkInclusivResurseReteta.Visible = True
            If sfl.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Pentru fiecare resursa selectata putem cauta aliasul din dictionarul ales
                For Each lCell As DataGridViewCell In dgvCorpDeviz.SelectedCells
                    ' Only cells in the alternative-name column are processed. Cells in other
                    ' columns are skipped even when their rows are selected, so a row is handled
                    ' once for each of its selected cells in that column.
                    If dgvCorpDeviz.Columns(lCell.ColumnIndex).Name <> dgvCD_col_DenumireAlternativa.Name Then Continue For
                    Dim rg As DataGridViewRow = dgvCorpDeviz.Rows(lCell.RowIndex)
                    Dim lRowResursa As dsDeviz.corpDevizRow = CType(CType(rg.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

                    ' CLng raises an exception if the selected value is not numeric.
                    Dim lCodDictionar As Long = CLng(sfl.SelectedValueMember.ToString)

                    seteazaAliasResursa(lCodDictionar, lRowResursa, sfl.chkInclusivResurseReteta.Checked, cnn)
                Next
            End If
        Else
            ' The grid is bound to DataRowView items, so the typed corpDevizRow is reached through
            ' the view's Row.
            Dim rowR As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

            ' Numai o singura linie este selectata, deci se va deschide si se va afisa formularul pentru Alias
            Dim af As New frmSetAlias(rowR)

            ' Only an OK result copies the dialog's name back into the row. A cancelled dialog
            ' leaves the row unchanged.
            If af.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Valorile s-au modificat, deci trebuie aduse la zi
                Dim r As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
                r.DenumireAlternativa = af.DenumireAlternativa
            End If
        End If
    End Sub

#End Region

#Region "Unitati de masura"

    ''' <summary>
    ''' Unlike the numeric handlers below, this one delegates the prompting and writing to
    ''' Inlocuieste. It records an undo point only when that call reports success.
    ''' </summary>
    Private Sub tsmiSetareUM_Click(sender As Object, e As EventArgs) Handles tsmiSetareUM.Click
        ' Called before the flag is raised and before any value changes, as in every handler in
        ' this file.
        SetCurrentRowLiniiSelectateGridPunctUndo()

        Dim lSuccesInlocuire As Boolean = False

        ' The flag stays raised for the duration of the writes. Finally lowers it even if
        ' Inlocuieste throws, so it cannot stay set after an exception.
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            lSuccesInlocuire = Inlocuieste(Me.dgvCD_col_UM)
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        ' A failed or abandoned replacement adds no undo point.
        If lSuccesInlocuire = True Then
            addUndoPoint("Editare multipla unitate de masura in deviz")
        End If
    End Sub

#End Region

#Region "Numar puncte"

    ''' <summary>
    ''' Writes the entered amount to the number-of-points column, but only on rows whose Sursa is
    ''' "A". Other selected rows keep their value.
    ''' </summary>
    Private Sub tsmiSetareNumarPuncte_Click(sender As Object, e As EventArgs) Handles tsmiSetareNumarPuncte.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti valoarea noua pentru cantitate", "UM")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_NumarPuncte.Name)
                    ' The row's source is read from the bound data row, not from the cell itself.
                    If DirectCast(DirectCast(c.OwningRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa = "A" Then
                        c.Value = msgCnt.Suma
                    End If
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        ' The undo point is added whether or not the dialog was confirmed.
        addUndoPoint("Editare multipla numar puncte")
    End Sub

#End Region

#Region "Pret unitar transport santier"

    ''' <summary>
    ''' Sets the site-transport unit price. It writes straight into the data row's column rather
    ''' than through the cell, and it skips cells the grid marks read-only.
    ''' </summary>
    Private Sub tsmiSetarePretTransportSantier_Click(sender As Object, e As EventArgs) Handles tsmiSetarePretTransportSantier.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Pret unitar", "Introduceti valoarea noua pentru cantitate", "lei/tona")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.Name)
                    Dim rg As DataGridViewRow = c.OwningRow
                    Dim rowResursa As dsDeviz.corpDevizRow = CType(CType(rg.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

                    ' Read-only cells are left untouched, so only editable lines in the selection
                    ' receive the price.
                    If Not c.ReadOnly Then
                        rowResursa("PretUnitarTransportSantierGrupResursa") = msgCnt.Suma
                    End If
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla pret unitar transport santier")
    End Sub

#End Region

#Region "Cantitate si cantitate totala"

    ''' <summary>
    ''' Seteaza denumirea alternativa (aliasul) a resursei din dictionarul ales
    ''' </summary>
    ''' <param name="codDictionar">Codul intern in baza de date al dictionarului selectat</param>
    ''' <param name="r">randul curent</param>
    ''' <param name="inclusivResurseleReteta">Seteaza (true) sau nu aliasul si pentru resursele inglobate, cu exceptia retetelor</param>
    ''' <param name="cnn">Connection-ul care trebuie folosit pentru conexiunea la baza de date. Astfel nu ne certam cu pooling-ul pe conexiuni.</param>
    Private Sub seteazaAliasResursa(ByVal codDictionar As Long, ByVal r As dsDeviz.corpDevizRow, ByVal inclusivResurseleReteta As Boolean, cnn As SqlClient.SqlConnection)
        ' A row without Simbol is skipped entirely, and so are its children, because the recursion
        ' below is never reached.
        If r.IsSimbolNull Then Exit Sub

        ' Determinam tabelul variantelor
        Dim cnnString As String = ""
        Dim fieldSimbol As String = ""

        ' The type starts from r.Tip and is then overridden by Sursa: "NC" gives NormaCompusa, "A"
        ' gives ListaResurse, and "D" gives the Tip of the row's first child.
        Dim tipResursa As enum_TipResursaSelectat = CType(r.Tip, enum_TipResursaSelectat)
        If r.Sursa = "NC" Then tipResursa = enum_TipResursaSelectat.NormaCompusa

        If r.Sursa = "A" Then tipResursa = enum_TipResursaSelectat.ListaResurse

        ' Daca avem detaliu, tipul este cel al resursei subordonate
        If r.Sursa = "D" Then
            ' Builds a filter that matches each Poz_0 to Poz_(Nivel-1) against this row's values.
            ' Combined with Nivel = Nivel + 1, it selects the row's direct children. This assumes
            ' Nivel is at least 1, so there is a leading AND for Substring(3) to strip.
            Dim selectWhere As String = ""
            For i As Integer = 0 To r.Nivel - 1
                selectWhere &= "AND Poz_" & i.ToString & "=" & r(("Poz_" & i.ToString)).ToString
            Next
            selectWhere = CType(selectWhere, String).Substring(3)
            ' Takes the Tip of the first matching child. A "D" row is expected to have at least
            ' one child.
            tipResursa = CType(_dtCorpDeviz.Select(selectWhere & " AND Nivel = " & (r.Nivel + 1).ToString)(0)("Tip"), enum_TipResursaSelectat)
        End If

        ' Maps the resource type to its terms table and symbol column. A type not listed here
        ' leaves both strings empty.
        Select Case tipResursa
            Case enum_TipResursaSelectat.ListaResurse
                cnnString = "TermeniVariante"
                fieldSimbol = "SimbolVarianta"
            Case enum_TipResursaSelectat.Red 'RED
                cnnString = "TermeniListaResurse"
                fieldSimbol = "codExListaResurse"
            Case enum_TipResursaSelectat.materia_prima
                cnnString = "TermeniMaterial"
                fieldSimbol = "codExMaterial"
            Case enum_TipResursaSelectat.manopera
                cnnString = "TermeniManopera"
                fieldSimbol = "codExManopera"
            Case enum_TipResursaSelectat.utilaj
                cnnString = "TermeniUtilaj"

                fieldSimbol = "codExUtilaj"
            Case enum_TipResursaSelectat.transport
                cnnString = "TermeniTransport"
                fieldSimbol = "codExTransport"
            Case enum_TipResursaSelectat.NormaCompusa
                cnnString = "TermeniNormaCompusa"
                fieldSimbol = "SimbolNormaCompusa"
        End Select

        ' Conexiunea la baza de date este creata in codul apelant si este folosita pentru toate resursele
        Dim selectStatement As String = "SELECT Denumire FROM " & cnnString & " WHERE " & fieldSimbol & " LIKE '" & r.Simbol.Trim.Replace("'", "''") & "' AND codDictionar = " & codDictionar.ToString & " AND Predefinit = 1"
        Dim denumire As Object
        ' Looks up the predefined term (Predefinit = 1) in the chosen dictionary whose symbol
        ' matches the trimmed Simbol, with apostrophes doubled for the SQL literal. The query runs
        ' on the shared connection passed in by the caller.
        denumire = utilDB.executeScalar(selectStatement, cnn)
        ' When there is no matching row or the value is NULL, the existing alternative name is
        ' kept.
        If Not IsDBNull(denumire) AndAlso denumire IsNot Nothing Then
            r.DenumireAlternativa = denumire.ToString
        End If

        ' When sub-resources are requested, recursion goes one level down for any row whose Sursa
        ' is not "R". Each child repeats the whole process, including its own children, so a
        ' selected line propagates the alias through its subtree.
        If inclusivResurseleReteta Then
            If r.Sursa <> "R" Then
                Dim selectWhere As String = ""
                For i As Integer = 0 To r.Nivel - 1
                    selectWhere &= "AND Poz_" & i.ToString & "=" & r(("Poz_" & i.ToString)).ToString
                Next
                selectWhere = CType(selectWhere, String).Substring(3)
                ' Uses the same direct-children filter as above. Each child keeps the same
                ' dictionary, flag and connection.
                For Each rSubordonat As dsDeviz.corpDevizRow In _dtCorpDeviz.Select(selectWhere & " AND Nivel = " & (r.Nivel + 1).ToString)
                    seteazaAliasResursa(codDictionar, rSubordonat, inclusivResurseleReteta, cnn)
                Next
            End If
        End If
    End Sub

#Region "Cantitate"

    ''' <summary>
    ''' Writes the entered quantity into the cntDB column of every selected cell in that column,
    ''' with no per-row condition.
    ''' </summary>
    Private Sub tsmiSetareCantitate_Click(sender As Object, e As EventArgs) Handles tsmiSetareCantitate.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti valoarea noua pentru cantitate", "UM")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_cntDB.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla consumuri")
    End Sub

#End Region

#Region "Cantitate Totala"

    ''' <summary>
    ''' The user enters a desired total, but the value written is cntDB on the same row. The total
    ''' column itself is never assigned here.
    ''' </summary>
    Private Sub tsmiSetareCantitateTotala_Click(sender As Object, e As EventArgs) Handles tsmiSetareCantitateTotala.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Cantitate", "Introduceti valoarea noua pentru cantitate", "UM")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Cells are taken from the total-quantity column. Their current value is the
                ' divisor in the rescaling below.
                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_Cantitate.Name)
                    Dim rg As DataGridViewRow = c.OwningRow
                    Dim rowResursa As dsDeviz.corpDevizRow = CType(CType(rg.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

                    ' Rescales consumption so the line's total becomes the entered value, assuming
                    ' the total is proportional to cntDB. Example: cntDB 2, current total 10,
                    ' entered 15 gives 15 / 10 * 2 = 3, so the total becomes 15. A line whose
                    ' total is 0 keeps its cntDB.
                    If Optim.getDecimalValue(c.Value, 1) <> 0 Then rowResursa("cntDB") = msgCnt.Suma / Optim.getDecimalValue(c.Value, 1) * Optim.getDecimalValue(rowResursa("cntDB"))
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla cantitate totala")
    End Sub

#End Region

#End Region

#Region "Nota de subsol"

    ''' <summary>
    ''' Opens the annex form on its footnotes page. Only a Retry result applies the chosen footnote
    ''' details to the selected footnote cells; any other result leaves them unchanged.
    ''' </summary>
    Private Sub tsmiSetareNotaDeSubsol_Click(sender As Object, e As EventArgs) Handles tsmiSetareNotaDeSubsol.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            Dim msgCnt As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.NoteSubsol, True)

            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.Retry Then
                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_NotaSubsol.Name)
                    c.Value = msgCnt.DetaliiNotaSubsolSelectata
                Next
            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        ' Added even when nothing was applied.
        addUndoPoint("Editare multipla nota de subsol")
    End Sub

#End Region

#Region "Observatii interne"

    ''' <summary>
    ''' Same pattern as the unit-of-measure handler: Inlocuieste does the work, and an undo point is
    ''' recorded only on success.
    ''' </summary>
    Private Sub tsmiSetareObservatiiInterne_Click(sender As Object, e As EventArgs) Handles tsmiSetareObservatiiInterne.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        Dim lSuccesInlocuire As Boolean = False

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            lSuccesInlocuire = Inlocuieste(Me.dgvCD_col_ObservatiiInterne)

        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        If lSuccesInlocuire = True Then
            addUndoPoint("Editare multipla observatii interne")
        End If
    End Sub

#End Region

#Region "Spor Index consum"

    ''' <summary>
    ''' Puts one entered percentage into all four consumption-bonus columns, SporDB1 through
    ''' SporDB4. Only selected cells in each column are changed.
    ''' </summary>
    Private Sub tsmiSetareSporToate_Click(sender As Object, e As EventArgs) Handles tsmiSetareSporToate.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Index", "Introduceti valoarea noua pentru spor", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB1.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB2.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB3.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB4.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla spor consum: toate")
    End Sub

#Region "Material"

    ''' <summary>
    ''' Writes only to SporDB1, the column this menu item uses for material.
    ''' </summary>
    Private Sub tsmiSetareSporMaterial_Click(sender As Object, e As EventArgs) Handles tsmiSetareSporMaterial.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Spor", "Introduceti valoarea noua pentru spor", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB1.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla spor consum: material")
    End Sub

#End Region

#Region "Manopera"

    ''' <summary>
    ''' Writes only to SporDB2, the column this menu item uses for labour.
    ''' </summary>
    Private Sub tsmiSetareSporManopera_Click(sender As Object, e As EventArgs) Handles tsmiSetareSporManopera.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Spor", "Introduceti valoarea noua pentru spor", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB2.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla spor consum: manopera")
    End Sub

#End Region

#Region "Utilaj"

    ''' <summary>
    ''' Writes only to SporDB3, the column this menu item uses for equipment.
    ''' </summary>
    Private Sub tsmiSetareSporUtilaj_Click(sender As Object, e As EventArgs) Handles tsmiSetareSporUtilaj.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Spor", "Introduceti valoarea noua pentru spor", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB3.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla spor consum: utilaj")
    End Sub

#End Region

#Region "Transport"

    ''' <summary>
    ''' Writes only to SporDB4, the column this menu item uses for transport.
    ''' </summary>
    Private Sub tsmiSetareSporTransport_Click(sender As Object, e As EventArgs) Handles tsmiSetareSporTransport.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Spor", "Introduceti valoarea noua pentru spor", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB4.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Editare multipla spor consum: transport")
    End Sub

#End Region

#Region "Resetare toate sporurile"

    ''' <summary>
    ''' Sets all four consumption-bonus columns to zero in the selected cells without asking for
    ''' confirmation. An undo point is always added afterwards.
    ''' </summary>
    Private Sub tsmiResetareSporuri_Click(sender As Object, e As EventArgs) Handles tsmiResetareSporuri.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB1.Name)
                c.Value = 0
            Next

            For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB2.Name)
                c.Value = 0
            Next

            For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB3.Name)
                c.Value = 0
            Next

            For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_SporDB4.Name)
                c.Value = 0
            Next

        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Eliminare multipla spor consum: toate")
    End Sub

#End Region

#End Region

#Region "Index pret"

    ''' <summary>
    ''' Writes one entered index into IndexDB1 to IndexDB4 and IndexDB7 for the selected cells. No
    ''' other index column is touched.
    ''' </summary>
    Private Sub tsmiSetareIndexToate_Click(sender As Object, e As EventArgs) Handles tsmiSetareIndexToate.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Spor", "Introduceti valoarea noua pentru index", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB1.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB2.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB3.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB4.Name)
                    c.Value = msgCnt.Suma
                Next

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB7.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Eliminare multipla spor pret: toate")
    End Sub

#Region "Material"

    ''' <summary>
    ''' Writes only to IndexDB1, the column this menu item uses for material.
    ''' </summary>
    Private Sub tsmiSetareIndexMaterial_Click(sender As Object, e As EventArgs) Handles tsmiSetareIndexMaterial.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Index", "Introduceti valoarea noua pentru index", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB1.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Eliminare multipla spor pret: material")
    End Sub

#End Region

#Region "Manopera"

    ''' <summary>
    ''' Writes only to IndexDB2, the column this menu item uses for labour.
    ''' </summary>
    Private Sub tsmiSetareIndexManopera_Click(sender As Object, e As EventArgs) Handles tsmiSetareIndexManopera.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Index", "Introduceti valoarea noua pentru index", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB2.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        addUndoPoint("Eliminare multipla spor pret: manopera")
    End Sub

#End Region

#Region "Utilaj"

    ''' <summary>
    ''' Writes only to IndexDB3, the column this menu item uses for equipment.
    ''' </summary>
    Private Sub tsmiSetareIndexUtilaj_Click(sender As Object, e As EventArgs) Handles tsmiSetareIndexUtilaj.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()

        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try

            Dim msgCnt As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.cantitate, "Index", "Introduceti valoarea noua pentru index", "%")
            If msgCnt.ShowDialog() = Windows.Forms.DialogResult.OK Then

                For Each c As DataGridViewCell In Me.getCeluleSelectateByColumnName(Me.dgvCD_col_IndexDB3.Name)
                    c.Value = msgCnt.Suma
                Next

            End If
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        ' As in the other numeric handlers, the undo point is recorded even if the dialog was
        ' cancelled.
        addUndoPoint("Eliminare multipla spor pret: utilaj")
    End Sub

#End Region

#End Region

#End Region

End Class
