' Option Compare Text makes the plain string comparisons below case-insensitive, including the
' search-option and tab-name checks. Handlers for a shared grid context menu act on whichever page
' is current, chosen through FereastraSelectata, GridSelectat and TabSelectat. Edit opens a dialog
' or puts a cell into edit mode, and delete removes the selected grid rows after a yes/no prompt.
' Both mark the tab modified only when something may have changed. A search box filters the
' partner table's default view, and a RichTextBox subclass writes note text back to the grid cell
' it was given.
Option Compare Text

Imports GarneTo.Utilitare.utilExcel
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.utilSql

Partial Public Class frmComponenteAnexe
    Inherits Form

#Region "Partener"

#End Region

#Region "PArteneri"

#End Region

#Region "comune"

#End Region

#Region "Generala"


    Private Sub tsmiModificareGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiModificareGrid.Click

        ' Each page edits in its own way; Modificat is set only on paths where data can have
        ' changed.
        Select Case FereastraSelectata
            Case PaginaInitiala.Parteneri
                ' The selected partner's values are copied into the wizard and read back only on
                ' OK, so Cancel leaves every PartenerSelectat_ value unchanged.
                Dim frm As New WizAdaugModifPartener(dtParteneri, DirectCast(dgcolLocalitatePartener.DataSource, DataTable))
                frm.CodPartener = Me.PartenerSelectat_codPartener
                frm.Denumire = Me.PartenerSelectat_Denumire
                frm.Atribute = Me.PartenerSelectat_Atribute
                frm.CodFiscal = Me.PartenerSelectat_CodFiscal
                frm.RegComert = Me.PartenerSelectat_RegistrulComertului
                frm.Localitate = Me.PartenerSelectat_Localitate
                frm.Adresa = Me.PartenerSelectat_Adresa
                frm.CodPostal = Me.PartenerSelectat_CodPostal
                frm.Telefon = Me.PartenerSelectat_Telefon
                frm.Fax = Me.PartenerSelectat_Fax
                frm.Mobil = Me.PartenerSelectat_Mobil
                frm.Contact = Me.PartenerSelectat_Contact
                frm.Email = Me.PartenerSelectat_Email
                frm.CNP = Me.PartenerSelectat_CNP
                frm.Banca = Me.PartenerSelectat_Banca
                frm.Cont = Me.PartenerSelectat_Cont

                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    PartenerSelectat_Denumire = frm.Denumire
                    PartenerSelectat_Atribute = frm.Atribute
                    PartenerSelectat_CodFiscal = frm.CodFiscal
                    PartenerSelectat_RegistrulComertului = frm.RegComert
                    PartenerSelectat_Localitate = frm.Localitate
                    PartenerSelectat_Adresa = frm.Adresa
                    PartenerSelectat_CodPostal = frm.CodPostal
                    PartenerSelectat_Telefon = frm.Telefon
                    PartenerSelectat_Fax = frm.Fax
                    PartenerSelectat_Mobil = frm.Mobil
                    PartenerSelectat_Contact = frm.Contact
                    PartenerSelectat_Email = frm.Email
                    PartenerSelectat_CNP = frm.CNP
                    PartenerSelectat_Banca = frm.Banca
                    PartenerSelectat_Cont = frm.Cont

                    TabSelectat.Modificat = True
                End If
            Case PaginaInitiala.FiseTehnice
                ' The dialog receives the DataRow behind the current grid row, not a copy of its
                ' fields.
                Dim frm As New GarneTo.Utilitare.frmEditareFisa( _
                    DirectCast(GridSelectat.CurrentRow.DataBoundItem, DataRowView).Row)
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    TabSelectat.Modificat = True
                End If
            Case PaginaInitiala.CheiCautare
                ' BeginEdit(True) opens the current cell with its text selected; the tab is marked
                ' modified before any edit is actually typed.
                dgvCheiCautare.BeginEdit(True)
                TabSelectat.Modificat = True
            Case PaginaInitiala.CriteriiFiltrare
                dgvCriteriiFiltrare.BeginEdit(True)
                TabSelectat.Modificat = True
            Case PaginaInitiala.Parametrii
                ' The parameter row's code is converted with CLng for the dialog, so that column
                ' must hold a numeric, non-null value.
                Dim rowParam As DataRow = DirectCast(dgvParametrii.CurrentRow.DataBoundItem, DataRowView).Row
                Dim frm As New frmAddModifParamNC(CLng(rowParam("codParametruNC")), dtParametri)
                frm.txtDenumire.Text = rowParam("Denumire").ToString
                frm.Formula = rowParam("Formula").ToString
                frm.txtSimbol.Text = rowParam("Simbol").ToString
                ' The unit is passed in as the combo's selected text and read back from Text, so
                ' whatever the combo shows on OK is stored.
                frm.cmbUM.SelectedText = rowParam("UM").ToString
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    rowParam("Denumire") = frm.txtDenumire.Text
                    rowParam("Formula") = frm.Formula
                    rowParam("Simbol") = frm.txtSimbol.Text
                    rowParam("UM") = frm.cmbUM.Text
                    TabSelectat.Modificat = True
                End If
            Case Else
                ' Reaching this branch means the menu was opened on a page with no edit action,
                ' which is treated as a program error.
                Throw New Exception("Meniul contextual nu trebuie sa fie vizibil din " & FereastraSelectata.ToString)
        End Select
    End Sub


    Private Sub tsmiStergereGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiStergereGrid.Click

        Dim grid As DataGridView = GridSelectat
        ' The selection is taken before the prompt, so the count in the question matches the rows
        ' that would be removed.
        Dim randuriSelectate As List(Of DataGridViewRow) = randuriCuSelectie(grid)

        If MessageBox.Show("Sigur stergeti " & CStr(randuriSelectate.Count) & " inregistrari?", "Intrebare", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            ' Clearing the list on No turns every later step into a no-op: nothing is removed and
            ' Modificat stays unchanged.
            randuriSelectate.Clear()
        End If

        Select Case True
            Case grid Is dgvIndiciRecapitulatie
                Dim sir As String = String.Empty
                For Each row As DataGridViewRow In randuriSelectate
                    ' Builds a comma list of the recapitulation index codes; rows with codes 5 and
                    ' 9 give ", 5, 9".
                    sir &= ", " & CStr(row.Cells(dgcolCodIndiceRecapitulatie.Name).Value)
                Next
                If Not String.IsNullOrEmpty(sir) Then
                    ' Dropping the leading ", " turns ", 5, 9" into "5, 9" before the user is
                    ' asked to confirm.
                    sir = sir.Remove(0, 2)
                    ' If the index change is not confirmed, the handler returns before any row is
                    ' removed.
                    If Not confirmModificareIndici(sir) Then
                        Exit Sub
                    End If
                End If
            Case grid Is dgvParametrii


        End Select
        For Each row As DataGridViewRow In randuriSelectate
            grid.Rows.Remove(row)
        Next

        ' An empty list, whether from No or from no selection, leaves the tab's modified flag
        ' untouched.
        If randuriSelectate.Count > 0 Then
            TabSelectat.Modificat = True
        End If
    End Sub

    Private Sub tsmiPrevizualizare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPrevizualizare.Click
        Dim fInfo As System.IO.FileInfo = FisierSelectat
        ' FisierSelectat can yield Nothing, for example when no file row is current, and then
        ' there is nothing to preview.
        If IsNothing(fInfo) Then
            Exit Sub
        End If
        If fInfo.Exists Then
            ' Process.Start on a file path opens it with the application associated with its type.
            System.Diagnostics.Process.Start(fInfo.FullName)
        Else
            MessageBox.Show("Fisierul " & fInfo.Name & " nu a fost gasit!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError with an empty body swallows grid data errors, so the grids do not show
    ''' the default DataGridView error dialog.
    ''' </summary>
    Private Sub dgv_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) _
Handles dgvParteneri.DataError, dgvFiseTehnice.DataError, dgvDocumenteExterne.DataError, _
       dgvCategMijlTr.DataError, dgvNoteSubsol.DataError, dgvCheiCautare.DataError, dgvCriteriiFiltrare.DataError, dgvUM.DataError, dgvRapoarte.DataError

    End Sub

    Private Sub btnCautare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCautare.Click
        Dim textCautat As String = txtCauta.Text.Trim
        ' Doubling single quotes keeps the text inside the quoted RowFilter literal, so A'B
        ' becomes 'A''B'.
        textCautat = textCautat.Replace("'", "''")
        ' Only the partners tab is filtered; for other tabs, or an unmatched option, the current
        ' filter stays in place.
        If cmbOptiuni.SelectedItem.ToString.Trim = "incepe cu..." Then
            If TabSelectat.Name = tpParteneri.Name Then
                dtParteneri.DefaultView.RowFilter = "Denumire LIKE '" & textCautat & "%'"
            End If
        ElseIf cmbOptiuni.SelectedItem.ToString.Trim = "contin..." Then
            If TabSelectat.Name = tpParteneri.Name Then
                dtParteneri.DefaultView.RowFilter = "Denumire LIKE '%" & textCautat & "%'"
            End If
        ElseIf cmbOptiuni.SelectedItem.ToString.Trim = "incepe cu... si contin..." Then
            If TabSelectat.Name = tpParteneri.Name Then
                dtParteneri.DefaultView.RowFilter = "Denumire LIKE '%" & textCautat & "' OR Denumire LIKE '%" & textCautat & "%'"
            End If
        ElseIf cmbOptiuni.SelectedItem.ToString.Trim = "se termina cu..." Then
            If TabSelectat.Name = tpParteneri.Name Then
                dtParteneri.DefaultView.RowFilter = "Denumire LIKE '%" & textCautat & "'"
            End If

        ElseIf cmbOptiuni.SelectedItem.ToString.Trim = "exact" Then
            If TabSelectat.Name = tpParteneri.Name Then
                ' "exact" compares the whole name with = instead of LIKE, so the search text's
                ' wildcard characters are not treated as patterns.
                dtParteneri.DefaultView.RowFilter = "Denumire = '" & textCautat & "'"
            End If

        End If

    End Sub

    Private Sub txtCauta_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCauta.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the button handler, so pressing Enter and clicking the button build the
            ' same filter.
            btnCautare_Click(sender, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A cell editor that writes its text back to DGCell, the current note's cell (setText), when
    ''' validated.
    ''' </summary>
    Class NoteRichTextBox
        Inherits RichTextBox
        ''' <summary>
        ''' Stays Nothing until setText runs; commit dereferences it, which is why the Validated
        ''' handler checks it first.
        ''' </summary>
        Public DGCell As DataGridViewCell

        ''' <summary>
        ''' The text and the target cell are set together, so a later validation writes the text to
        ''' the cell it was loaded from.
        ''' </summary>
        Public Sub setText(ByVal textul As String, ByVal celula As DataGridViewCell)
            Me.Text = textul
            DGCell = celula
        End Sub

        ''' <summary>
        ''' Writes the editor's whole text to the cell value, replacing what the cell held before.
        ''' </summary>
        Private Sub commit()
            DGCell.Value() = Me.Text()
        End Sub

        Private Sub NoteRichTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
            ' Mono validates every control of a closing form, also this one while the notes page was
            ' never filled (no note current, DGCell unset); Windows only the focused one.
            If DGCell Is Nothing Then Return
            commit()
        End Sub
    End Class

    ''' <summary>
    ''' The handler signature takes no parameters, so a raised event passes no data to its
    ''' listeners.
    ''' </summary>
    Public Delegate Sub AdaugareParametruSolicitataEventHandler()



#End Region

End Class
