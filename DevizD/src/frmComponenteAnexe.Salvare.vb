' Checks cell edits in the form's grids and writes each tab's pending changes back through
' data-layer routines. The CellValidating handlers reject non-numeric or negative index values,
' make some "aplicat" checkboxes exclude each other, and check names for uniqueness through
' Validare.isUnic with a filter that leaves out the row's own code. salvare dispatches on a
' PaginaInitiala value to one save routine per tab and then clears that tab's Modificat flag. Each
' save routine walks a DataTable by RowState, calls an add, modify or delete routine per row, then
' calls AcceptChanges, clears the flag and calls clsGetCod.SalvareCod. Option Compare Text makes
' every string comparison with = or <> here ignore letter case.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.ConstructPM
Imports GarneTo.ConstructPM.plugFisaTehnica
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents
Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "dataTables"

#End Region

#Region "Validari"

    ''' <summary>
    ''' Handles two kinds of column. The value column accepts only zero or positive decimals. Any
    ''' other column needs confirmation through confirmModificareIndici before a changed value is
    ''' kept. A checkbox ticked on may also untick the checkboxes it cannot be combined with, in the
    ''' same row.
    ''' </summary>
    Private Sub dgvIndiciRecapitulatie_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvIndiciRecapitulatie.CellValidating
        Select Case e.ColumnIndex
            Case dgcolValoareIndiceRecapitulatie.Index
                ' The check runs on the formatted text the user typed, before the grid parses it
                ' into the cell's type.
                Select Case Validare.isDecimal(e.FormattedValue.ToString)
                    Case Validare.RaspunsNumeric.AreLitere  'Valorile trebuie sa fie doar numerice
                        MessageBox.Show("Introduceti valori numerice", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' CancelEdit restores the old value, but e.Cancel stays False, so the user
                        ' can still leave the cell.
                        dgvIndiciRecapitulatie.CancelEdit()
                    Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.NegativZero 'Valorile trebuie sa fie doar pozitive
                        MessageBox.Show("Introduceti valori pozitive", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        dgvIndiciRecapitulatie.CancelEdit()
                    Case Validare.RaspunsNumeric.Pozitiv, Validare.RaspunsNumeric.Zero 'Valori corecte: pozitive si zero
                    ' Any other answer from isDecimal leaves the typed value to the grid's own
                    ' commit.
                    Case Else
                        'nu face nimic
                End Select
            Case Else
                ' The confirmation is asked only for a real edit whose text differs from the
                ' stored value. Under Option Compare Text, changing only the letter case of a
                ' value, for example "abc" to "ABC", counts as unchanged and is never confirmed.
                If dgvIndiciRecapitulatie.IsCurrentCellInEditMode AndAlso _
                e.FormattedValue.ToString <> dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString() AndAlso _
                Not confirmModificareIndici(dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolCodIndiceRecapitulatie.Name).Value.ToString) Then
                    ' A refused confirmation discards the edit. No flags are cleared, because the
                    ' Else branch below is skipped.
                    dgvIndiciRecapitulatie.CancelEdit()
                Else
                    'modifica valoarea indicatorului
                    If TypeOf e.FormattedValue Is Boolean AndAlso CBool(e.FormattedValue) Then
                        Select Case e.ColumnIndex
                            ' The four cost columns may be ticked together, but each one clears
                            ' the weight and labour-hours flags. Example: a row with
                            ' GreutateMateriale ticked gets Material ticked, so GreutateMateriale
                            ' and OreManopera become False and Manopera, Utilaj and Transport stay
                            ' as they were.
                            Case dgcolAplicatMaterial.Index, dgcolAplicatManopera.Index, dgcolAplicatUtilaj.Index, dgcolAplicatTransport.Index
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatGreutateMateriale.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatOreManopera.Name).Value = False
                            ' Weight is exclusive with every other application flag, so all five
                            ' others are cleared.
                            Case dgcolAplicatGreutateMateriale.Index
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatOreManopera.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatMaterial.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatManopera.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatUtilaj.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatTransport.Name).Value = False
                            ' Labour hours are exclusive in the same way as weight: all five other
                            ' flags are cleared.
                            Case dgcolAplicatOreManopera.Index
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatGreutateMateriale.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatMaterial.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatManopera.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatUtilaj.Name).Value = False
                                dgvIndiciRecapitulatie.Rows(e.RowIndex).Cells(dgcolAplicatTransport.Name).Value = False
                            ' Ticking any other boolean column leaves the remaining flags
                            ' untouched.
                            Case Else
                                'nu face nimic
                        End Select
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Keeps partner names unique. The text passes through utilDB.OptimizareStrForSql before it
    ''' goes into the filter.
    ''' </summary>
    Private Sub dgvParteneri_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvParteneri.CellValidating
        Dim sqlwhere As String
        Select Case e.ColumnIndex
            Case dgcolDenumirePartener.Index ' Validam ca numele nou apare o singura data
                ' The filter matches the typed name. For a saved row it also leaves out the row
                ' itself, so keeping the same name on the same partner is not a duplicate.
                ' Example: a row with codPartener 12 named Alfa gives "Denumire = 'Alfa' AND
                ' codPartener <> 12".
                sqlwhere = "Denumire = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "'"
                ' A row not yet saved has a DBNull code, so it is checked against every stored
                ' partner.
                If Not IsDBNull(dgvParteneri.Rows(e.RowIndex).Cells(dgcolcodPartener.Index).Value) Then
                    sqlwhere &= " AND codPartener <> " & dgvParteneri.Rows(e.RowIndex).Cells(dgcolcodPartener.Index).Value.ToString
                End If
                ' The edit state is read before the checks, because CancelEdit below changes
                ' IsCurrentCellInEditMode and the test after the Select compares the two states.
                Dim inEditare As Boolean = dgvParteneri.IsCurrentCellInEditMode
                Select Case Validare.isUnic(e.FormattedValue.ToString, "Parteneri", sqlwhere)
                    Case Validare.RaspunsUnicitate.Unic 'Valoarea cautata apare o singura data sau este null
                    Case Validare.RaspunsUnicitate.MaiMult
                        MessageBox.Show("Denumirea exista deja pentru alt furnizor", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' The offending cell is made current again before the edit is discarded,
                        ' so focus stays on the name being rejected.
                        dgvParteneri.CurrentCell = dgvParteneri.Rows(e.RowIndex).Cells(e.ColumnIndex)
                        dgvParteneri.CancelEdit()
                    ' Select Case does not fall through, so an EsteVid answer takes no action
                    ' here. Only GolSauNul discards the edit.
                    Case Validare.RaspunsUnicitate.EsteVid 'Denumirea trebuie sa fie completate
                    Case Validare.RaspunsUnicitate.GolSauNul  'Denumirea trebuie sa fie completate
                        dgvParteneri.CancelEdit()
                End Select
                ' Mono's CancelEdit ends the edit without putting the old value back, and its commit then
                ' stores the refused name: the commit is cancelled, the cell keeping its value.
                If inEditare AndAlso Not dgvParteneri.IsCurrentCellInEditMode Then e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same uniqueness pattern as the partner grid, against FisaTehnica and excluding the
    ''' row's own codFisaTehnica. There is no edit-state test afterwards, so e.Cancel is never set
    ''' here.
    ''' </summary>
    Private Sub dgvFiseTehnice_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvFiseTehnice.CellValidating
        Dim sqlwhere As String

        Select Case e.ColumnIndex
            Case dgcolDenumireFisa.Index
                ' Validam ca numele nou apare o singura data
                sqlwhere = "Denumire = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "'"
                If Not IsDBNull(dgvFiseTehnice.Rows(e.RowIndex).Cells(dgcolcodFisaTehnica.Index).Value) Then
                    sqlwhere &= " AND codFisaTehnica <> " & dgvFiseTehnice.Rows(e.RowIndex).Cells(dgcolcodFisaTehnica.Index).Value.ToString
                End If
                ' A MaiMult answer shows a message and discards the edit. GolSauNul discards it
                ' without a message. Unic and EsteVid accept the value.
                Select Case Validare.isUnic(e.FormattedValue.ToString, "FisaTehnica", sqlwhere)
                    Case Validare.RaspunsUnicitate.Unic 'Valoarea cautata apare o singura data sau este null
                    Case Validare.RaspunsUnicitate.MaiMult
                        MessageBox.Show("Denumirea exista deja pentru alta fisa", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgvFiseTehnice.CurrentCell = dgvFiseTehnice.Rows(e.RowIndex).Cells(e.ColumnIndex)
                        dgvFiseTehnice.CancelEdit()
                    Case Validare.RaspunsUnicitate.EsteVid 'Denumirea trebuie sa fie completate 
                    Case Validare.RaspunsUnicitate.GolSauNul  'Denumirea trebuie sa fie completate
                        dgvFiseTehnice.CancelEdit()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Keeps document titles unique in the Documente table, excluding the row's own codDocument
    ''' when it has one. As in the sheet grid, only CancelEdit is used and e.Cancel is never set.
    ''' </summary>
    Private Sub dgvDocumenteExterne_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvDocumenteExterne.CellValidating
        Dim sqlwhere As String

        Select Case e.ColumnIndex
            Case dgcolTitluDocument.Index
                ' Validam ca numele nou apare o singura data
                sqlwhere = "Titlu = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "'"
                If Not IsDBNull(dgvDocumenteExterne.Rows(e.RowIndex).Cells(dgcolcodDocument.Index).Value) Then
                    sqlwhere &= " AND codDocument <> " & dgvDocumenteExterne.Rows(e.RowIndex).Cells(dgcolcodDocument.Index).Value.ToString
                End If
                Select Case Validare.isUnic(e.FormattedValue.ToString, "Documente", sqlwhere)
                    Case Validare.RaspunsUnicitate.Unic 'Valoarea cautata apare o singura data sau este null
                    Case Validare.RaspunsUnicitate.MaiMult
                        MessageBox.Show("Denumirea exista deja pentru alt document", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgvDocumenteExterne.CurrentCell = dgvDocumenteExterne.Rows(e.RowIndex).Cells(e.ColumnIndex)
                        dgvDocumenteExterne.CancelEdit()
                    Case Validare.RaspunsUnicitate.EsteVid 'Denumirea trebuie sa fie completate 
                    Case Validare.RaspunsUnicitate.GolSauNul  'Denumirea trebuie sa fie completate
                        dgvDocumenteExterne.CancelEdit()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Keeps transport-type names unique in TipAuto, excluding the row's own codTipAuto when it has
    ''' one, with the same message-and-cancel handling as the other name grids.
    ''' </summary>
    Private Sub dgvCategMijlTr_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCategMijlTr.CellValidating
        Dim sqlwhere As String
        Select Case e.ColumnIndex
            Case dgcolDenumireAuto.Index ' Validam ca numele nou apare o singura data
                sqlwhere = "Denumire = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "'"
                If Not IsDBNull(dgvCategMijlTr.Rows(e.RowIndex).Cells(dgcolcodTipAuto.Index).Value) Then
                    sqlwhere &= " AND codTipAuto <> " & dgvCategMijlTr.Rows(e.RowIndex).Cells(dgcolcodTipAuto.Index).Value.ToString
                End If
                Select Case Validare.isUnic(e.FormattedValue.ToString, "TipAuto", sqlwhere)
                    Case Validare.RaspunsUnicitate.Unic 'Valoarea cautata apare o singura data sau este null
                    Case Validare.RaspunsUnicitate.MaiMult
                        MessageBox.Show("Denumirea exista deja pentru alt tip", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgvCategMijlTr.CurrentCell = dgvCategMijlTr.Rows(e.RowIndex).Cells(e.ColumnIndex)
                        dgvCategMijlTr.CancelEdit()
                    Case Validare.RaspunsUnicitate.EsteVid 'Denumirea trebuie sa fie completate 
                    Case Validare.RaspunsUnicitate.GolSauNul  'Denumirea trebuie sa fie completate
                        dgvCategMijlTr.CancelEdit()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Checks note names for uniqueness by passing the DataTable dtNoteSubsol to isUnic instead of
    ''' a table name.
    ''' </summary>
    Private Sub dgvNoteSubsol_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvNoteSubsol.CellValidating
        Dim sqlwhere As String

        Select Case e.ColumnIndex
            Case dgcolDenumireNota.Index ' Validam ca numele nou apare o singura data
                sqlwhere = "Denumire = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "'"
                ' The code cell is also tested for Nothing as well as DBNull, since a freshly
                ' added grid row may hold Nothing. Either case checks the name against all rows.
                If Not IsDBNull(dgvNoteSubsol.Rows(e.RowIndex).Cells(dgcolcodNota.Index).Value) AndAlso Not IsNothing(dgvNoteSubsol.Rows(e.RowIndex).Cells(dgcolcodNota.Index).Value) Then
                    sqlwhere &= " AND codNota <> " & dgvNoteSubsol.Rows(e.RowIndex).Cells(dgcolcodNota.Index).Value.ToString
                End If
                Dim inEditare As Boolean = dgvNoteSubsol.IsCurrentCellInEditMode
                Select Case Validare.isUnic(e.FormattedValue.ToString, dtNoteSubsol, sqlwhere)
                    Case Validare.RaspunsUnicitate.Unic 'Valoarea cautata apare o singura data sau este null
                    Case Validare.RaspunsUnicitate.MaiMult
                        MessageBox.Show("Denumirea exista deja pentru alta nota", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        dgvNoteSubsol.CurrentCell = dgvNoteSubsol.Rows(e.RowIndex).Cells(e.ColumnIndex)
                        dgvNoteSubsol.CancelEdit()
                    Case Validare.RaspunsUnicitate.EsteVid 'Denumirea trebuie sa fie completate 
                    Case Validare.RaspunsUnicitate.GolSauNul  'Denumirea trebuie sa fie completate
                        dgvNoteSubsol.CancelEdit()
                End Select
                ' Mono's CancelEdit keeps the refused name, as in the partner grid: its commit is cancelled.
                If inEditare AndAlso Not dgvNoteSubsol.IsCurrentCellInEditMode Then e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Checks report descriptions for uniqueness. Here the user chooses the outcome through a
    ''' dialog instead of a plain rejection.
    ''' </summary>
    Private Sub dgvRapoarte_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvRapoarte.CellValidating
        Select Case e.ColumnIndex
            Case dgcolDescriereRapoarte.Index
                ' The row's own codFisier comes from its bound DataRowView and is always excluded.
                ' The cast needs every edited row to be bound to a DataRowView.
                Dim sqlWhere As String = "DescriereAlternativa = '" & utilDB.OptimizareStrForSql(e.FormattedValue.ToString, True) & "' AND codFisier <> " & DirectCast(dgvRapoarte.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("codFisier").ToString
                Dim inEditare As Boolean = dgvRapoarte.IsCurrentCellInEditMode
                Select Case Validare.isUnic(e.FormattedValue.ToString, dtRapoarte, sqlWhere)
                    Case Validare.RaspunsUnicitate.Unic ' Valoarea cautata apare o singura data sau este null.
                    Case Validare.RaspunsUnicitate.GolSauNul 'Daca descrierea raportului este goala sau nula, se afiseaza un mesaj.
                        Select Case MessageBox.Show("Trebuie introdusa descrierea raportului. Reincercati?", "Atentie", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
                            Case Windows.Forms.DialogResult.Retry
                                ' Retry sets e.Cancel, which keeps the cell in edit mode so the
                                ' user can type a description.
                                e.Cancel = True
                            Case Windows.Forms.DialogResult.Cancel ' Se anuleaza modificarile.
                                dgvRapoarte.CancelEdit()
                            Case Windows.Forms.DialogResult.Abort
                        End Select
                    Case Validare.RaspunsUnicitate.EsteVid
                    Case Validare.RaspunsUnicitate.MaiMult ' Valoarea cautata apare la mai multe inregistrari.
                        Select Case MessageBox.Show("Descrierea aleasa se regaseste deja la un alt raport!", "Atentie", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Exclamation)
                            ' Ignore keeps the duplicate description, and it is committed as
                            ' typed.
                            Case Windows.Forms.DialogResult.Ignore ' Continua editarea fara validari suplimentare.
                            Case Windows.Forms.DialogResult.Abort ' Se anuleaza modificarile.
                                dgvRapoarte.CancelEdit()
                            Case Windows.Forms.DialogResult.Retry
                                ' As with the empty case, Retry holds focus in the cell until a
                                ' different description is entered.
                                e.Cancel = True
                        End Select
                End Select
                ' Mono's CancelEdit keeps the refused text, as in the partner grid: its commit is cancelled.
                If inEditare AndAlso Not dgvRapoarte.IsCurrentCellInEditMode Then e.Cancel = True
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Saves the tab identified by fereastra, then marks that tab's page as unmodified.
    ''' </summary>
    Private Sub salvare(ByVal fereastra As PaginaInitiala)
        Select Case fereastra
            Case PaginaInitiala.UM
                saveUM()
            Case PaginaInitiala.IndiciRecapitulatii
                ' SalvareTotala sets the flag itself and leaves it on while a row failed to save.
                SalvareTotala()
                ' The early Return skips the flag reset below, so a failed row can leave the page
                ' marked modified.
                Return
            Case PaginaInitiala.Parteneri
                saveParteneri()
            Case PaginaInitiala.FiseTehnice
                saveFiseTehnice()
            Case PaginaInitiala.DocumenteExterne
                saveDocumenteExterne()
            Case PaginaInitiala.CategMijlTr
                saveCategMijlTr()
            Case PaginaInitiala.NoteSubsol
                saveNoteSubsol()
            Case PaginaInitiala.CheiCautare
                saveCheiCautare()
            Case PaginaInitiala.CriteriiFiltrare
                saveCriteriiFiltrare()
            Case PaginaInitiala.Parametrii
                saveParametri()
            Case PaginaInitiala.Rapoarte
                saveRapoarte()
        End Select
        ' The reset also runs for a PaginaInitiala value with no matching case, which clears the
        ' flag without saving anything.
        FereastraInTab(fereastra).Modificat = False
    End Sub

#Region "Gestiune UM"

    ''' <summary>
    ''' Does nothing unless the UM page is flagged. Category nodes from the tree table are written
    ''' before the units that refer to them through codCategorie.
    ''' </summary>
    Private Sub saveUM()
        If tpUM.Modificat Then
            Dim row As TreeViewSourceRow
            For Each row In dtTreeUm.Rows
                With row
                    Select Case row.RowState
                        Case DataRowState.Added
                            ' Tree rows are TreeViewSourceRow, and their codNod and Denumire are
                            ' converted with CLng and CStr. A DBNull in either field throws there.
                            addCategUM(CLng(row!codNod), CStr(row!Denumire))
                        Case DataRowState.Modified
                            modCategUM(CLng(row!codNod), CStr(row!Denumire))
                        Case DataRowState.Deleted
                            ' A deleted row allows only its Original version to be read. Reading
                            ' the current value would throw DeletedRowInaccessibleException.
                            delCategUM(CLng(row("codNod", DataRowVersion.Original)))
                    End Select
                End With
            Next
            ' AcceptChanges runs only after the loop, because it removes deleted rows and would
            ' change the collection being enumerated. If a call throws, the loop stops before this
            ' point and the rows keep their states.
            dtTreeUm.AcceptChanges()

            Dim r As DataRow
            For Each r In dtUM.Rows
                With r
                    Select Case .RowState
                        Case DataRowState.Added
                            ' The code returned by addUM is written into the new row, so the row
                            ' carries its stored key before AcceptChanges marks it unchanged.
                            r!codUM = addUM(r!Simbol.ToString, r!Denumire.ToString, CLng(r!codCategorie))
                        Case DataRowState.Modified
                            modUM(Optim.getLongValue(r!codUM), r!Simbol.ToString, r!Denumire.ToString)
                        Case DataRowState.Deleted
                            delUM(Optim.getLongValue(r("codUM", DataRowVersion.Original)))
                    End Select
                End With
            Next
            ' Units are accepted only after the categories have been accepted, and before the page
            ' flag is cleared.
            dtUM.AcceptChanges()
            tpUM.Modificat = False
            ' SalvareCod runs only after both tables have been written and accepted.
            clsGetCod.SalvareCod()
        End If
    End Sub

#End Region

#Region "Salveaza Parteneri"

    ''' <summary>
    ''' New and changed partners go through the single routine savePartener. A code of 0 marks an
    ''' insert, and the returned code becomes the row's codPartener. Only Denumire is trimmed. Every
    ''' other field is sent as its ToString text, so DBNull fields become empty strings.
    ''' </summary>
    Private Sub saveParteneri()
        If tpParteneri.Modificat Then
            Dim r As DataRow
            For Each r In dtParteneri.Rows
                With r
                    Select Case r.RowState
                        Case DataRowState.Added
                            r!codPartener = savePartener(CLng(0), r!Denumire.ToString.Trim, r!Atribute.ToString, r!Adresa.ToString, r!Banca.ToString, r!CNPContact.ToString, r!CodFiscal.ToString, r!CodPostal.ToString, r!Cont.ToString, r!Contact.ToString, r!Email.ToString, r!Fax.ToString, r!Localitate.ToString, r!Mobil.ToString, r!RegCom.ToString, r!Telefon.ToString)
                        Case DataRowState.Modified
                            savePartener(CLng(r!codPartener), r!Denumire.ToString.Trim, r!Atribute.ToString, r!Adresa.ToString, r!Banca.ToString, r!CNPContact.ToString, r!CodFiscal.ToString, r!CodPostal.ToString, r!Cont.ToString, r!Contact.ToString, r!Email.ToString, r!Fax.ToString, r!Localitate.ToString, r!Mobil.ToString, r!RegCom.ToString, r!Telefon.ToString)
                        Case DataRowState.Deleted
                            ' A deleted partner is identified by its Original codPartener, the
                            ' only version readable on a deleted row.
                            delPartener(CLng(r("codPartener", DataRowVersion.Original)))
                    End Select
                End With
            Next
            ' Accepting after the loop turns rows with added codPartener values into unchanged
            ' rows and drops deleted rows.
            dtParteneri.AcceptChanges()
            tpParteneri.Modificat = False
            clsGetCod.SalvareCod()
        End If
    End Sub

#End Region

#Region "Fise tehnice"

    ''' <summary>
    ''' Collections from the tree table are written and accepted first, then the technical sheets,
    ''' which refer to a collection through codColectie.
    ''' </summary>
    Private Sub saveFiseTehnice()
        If tpFiseTehnice.Modificat Then
            Dim row As DataRow
            For Each row In dtTreeFiseTehnice.Rows
                With row
                    Select Case .RowState
                        Case DataRowState.Added
                            ' Tree rows here are plain DataRow, so codNod is converted with CType
                            ' and the name with ToString.
                            addColectieFisa(CType(row!codNod, Long), row!Denumire.ToString)
                        Case DataRowState.Modified
                            modColectieFisa(CType(row!codNod, Long), row!Denumire.ToString)
                        Case DataRowState.Deleted
                            delColectieFisa(CLng(row("codNod", DataRowVersion.Original)))
                    End Select
                End With
            Next
            dtTreeFiseTehnice.AcceptChanges()
            Dim r As DataRow
            For Each r In dtFiseTehnice.Rows
                With r
                    Select Case .RowState
                        Case DataRowState.Added
                            ' addFisa takes the texts in the order Specificatii, Parametrii,
                            ' ConditiiG, ConditiiS, Alte for each of the three groups, then
                            ' codColectie last. The returned code is stored in the new row.
                            r!codFisaTehnica = addFisa(r!Denumire.ToString, r!Specificatii.ToString, r!Parametrii.ToString, r!ConditiiG.ToString, r!ConditiiS.ToString, r!Alte.ToString, r!SpecificatiiPr.ToString, r!ParametriiPr.ToString, r!ConditiiGPr.ToString, r!ConditiiSPr.ToString, r!AltePr.ToString, r!SpecificatiiProducator.ToString, r!ParametriiProducator.ToString, r!ConditiiGProducator.ToString, r!ConditiiSProducator.ToString, r!AlteProducator.ToString, CLng(r!codColectie))
                        Case DataRowState.Modified
                            ' modFisa takes codColectie second and the texts in the order
                            ' Parametrii, Specificatii, ConditiiS, ConditiiG, Alte. This differs
                            ' from the order addFisa uses, so each call must keep its own order.
                            modFisa(CLng(r!codFisaTehnica), CLng(r!codColectie), r!Denumire.ToString, r!Parametrii.ToString, r!Specificatii.ToString, r!ConditiiS.ToString, r!ConditiiG.ToString, r!Alte.ToString, r!ParametriiPr.ToString, r!SpecificatiiPr.ToString, r!ConditiiSPr.ToString, r!ConditiiGPr.ToString, r!AltePr.ToString, r!ParametriiProducator.ToString, r!SpecificatiiProducator.ToString, r!ConditiiSProducator.ToString, r!ConditiiGProducator.ToString, r!AlteProducator.ToString)
                        Case DataRowState.Deleted
                            delFisa(CLng(r("codFisaTehnica", DataRowVersion.Original)))
                    End Select
                End With
            Next
            ' As for units, accepting only after the whole loop keeps the enumeration valid, and
            ' lets an exception leave every row's state for another save.
            dtFiseTehnice.AcceptChanges()
            tpFiseTehnice.Modificat = False
            clsGetCod.SalvareCod()
        End If
    End Sub

#End Region

End Class
