' Sets alternative names on price-list resources, saves grid column widths, replaces resources
' with catalogue entries and copies grid selections to the clipboard. Alias and replacement
' changes are written to the temporary resource table named by _denumTabelResursaTMP. Those writes
' are limited to the estimate codes from getCoduriDeviz, and EnableBtnSalvare is then called so
' the changes are kept until the list is saved. Each modal dialog sits between
' Dezactivare_AlwaysOnTop_Caracteristici and Reactivare_AlwaysOnTop_Caracteristici so it is not
' hidden behind the characteristics window. Replacement handlers reload their grid with the
' matching fill method afterwards.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.Utilitare.utilDevize
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.PMClase
Imports GarneTo.ConstanteSolutie
Imports System.Management
Imports GarneTo.Utilitare
Imports GarneTo.PMClase.clsConstante
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare.utilExcel

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Context menu of the freight grid header. The column-settings handler hides it along with the
    ''' other four header menus.
    ''' </summary>
    Friend WithEvents cmsCapTabelFraht As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' With one resource row selected, the user types the alternative name in frmSetAlias. With
    ''' several rows selected, each row takes the predefined term from a chosen dictionary in
    ''' tabelTermeni. In both cases the bound DataRow and every matching temporary-table row are
    ''' updated.
    ''' </summary>
    Private Sub setareAliasResurse(ByVal dgv As DataGridView, ByVal tabelTermeni As String, ByVal locatieResursa As frmSetAlias.enum_LocatieListaResursa)
        If (dgv.CurrentRow Is Nothing) Then
            Return
        End If
        Dim multiSelectat As Boolean = False
        Dim coduriDevize As String
        Dim dgvCell As DataGridViewCell

        ' VERIFICARE DACA AU FOST SELECTATE MAI MULT DE O RESURSA
        If (dgv.SelectedCells.Count > 1) Then
            ' Several selected cells count as a multi-selection only when at least one lies on a
            ' row other than the current row. Many cells on a single row still use the
            ' single-resource dialog.
            For Each dgvCell In dgv.SelectedCells
                If (dgvCell.RowIndex <> dgv.CurrentRow.Index) Then
                    multiSelectat = True
                    Exit For
                End If
            Next
        End If

        ' A comma-separated list of estimate codes that is pasted into the IN (...) clauses below.
        ' It is read once, before any dialog opens.
        coduriDevize = getCoduriDeviz()
        If (multiSelectat) Then

            Dim sqlSelectDicSelectOneValue As String = "SELECT codDictionar, Denumire FROM Dictionar"
            ' The list shows Denumire and returns codDictionar as SelectedValueMember, which goes
            ' into the term lookup.
            Dim dicSelectFromDB As New frmSelectFromList(sqlSelectDicSelectOneValue, "Alegeti un dictionar", "Denumire", "codDictionar")

            ' Topmost behaviour is turned off only while the dialog is open. It is turned back on
            ' for both the OK and the cancel outcome.
            Dezactivare_AlwaysOnTop_Caracteristici()
            If (dicSelectFromDB.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Reactivare_AlwaysOnTop_Caracteristici()

                Dim sqlTranzaction As SqlTransaction
                Dim sqlConnection As New SqlClient.SqlConnection(dataBaseConnectionString)

                'FACEM UNO LIST PENTRU A NU CAUTA O RESURSA DE MAI MULTE ORI IN LISTA DE RESURSE
                Dim resListIndex As New Generic.List(Of Long)

                'IN LOOP DE CAUTARE IN LISTA
                sqlConnection.Open()
                ' All lookups and updates in the batch share one connection and one transaction,
                ' so an exception leaves none of the rows changed.
                sqlTranzaction = sqlConnection.BeginTransaction()
                Dim sqlString As String
                Dim resourceRow As DataRow
                Dim fResValue As Object
                Dim rowResursa As DataGridViewRow
                Try
                    ' SelectedCells holds one entry per cell, so a row with several selected cells
                    ' shows up several times. resListIndex keeps only its first occurrence.
                    For Each dgvCell In dgv.SelectedCells

                        rowResursa = dgv.Rows(dgvCell.RowIndex)

                        'VOM CONSIDERA PENTRU ALIAS VALORILE INITIALE DIN DEVIZ
                        If (resListIndex.IndexOf(rowResursa.Index) <> -1) Then
                            Continue For
                        End If
                        resListIndex.Add(rowResursa.Index)
                        ' The DataRow comes from the DataRowView behind the grid row. Writing to
                        ' it updates the grid straight away, with no reload.
                        resourceRow = CType(rowResursa.DataBoundItem, DataRowView).Row

                        ' INCERCAREA DE A GASI UN TERMEN DE SINONIME PENTRU SCHIMBAREA DE COD BARE
                        sqlString = "SELECT Denumire FROM " & tabelTermeni & " WHERE codExMaterial LIKE '" & resourceRow("Cod").ToString().Trim().Replace("'", "''") & "' AND codDictionar = " & dicSelectFromDB.SelectedValueMember.ToString() & " AND Predefinit = 1"
                        ' Only terms flagged Predefinit = 1 are considered. The resource code is
                        ' trimmed and its quotes are doubled before the LIKE match against
                        ' codExMaterial.
                        fResValue = executeScalar(sqlString, sqlConnection, sqlTranzaction)
                        ' IN CAZUL IN CARE GASIM CATEVA TERMENI
                        If Not (IsDBNull(fResValue)) AndAlso Not (fResValue Is Nothing) Then
                            ' A row is skipped when no term is found, either Nothing or DBNull, so
                            ' its current alternative name stays as it is.
                            resourceRow("DenumireAlternativa") = fResValue.ToString()

                            ' The temporary row is identified by codResursa, Tip, Cod and UM
                            ' across all listed estimates. The same resource appearing in several
                            ' estimates therefore gets the same alias.
                            sqlString = "UPDATE " & _denumTabelResursaTMP & " SET DenumireAlternativa = '" & OptimizareStrForSql(resourceRow("DenumireAlternativa").ToString(), True) & "' " & _
                                        "WHERE codResursa = " & resourceRow("codResursa").ToString() & " AND Tip = " & resourceRow("Tip").ToString & " AND codDeviz IN (" & coduriDevize & ")"
                            sqlString &= " AND Cod='" & resourceRow("Cod").ToString.Replace("'", "''") & "' AND UM='" & resourceRow("UM").ToString.Replace("'", "''") & "'"
                            executeNonQuery(sqlString, sqlConnection, sqlTranzaction)
                        End If
                    Next
                    ' COMPLETAM TRANZACTIA
                    sqlTranzaction.Commit()
                    ' Runs only after a successful commit, so a batch that failed does not enable
                    ' saving.
                    EnableBtnSalvare()
                Finally
                    Try
                        ' Rolls back when an exception left the loop before the commit. After a
                        ' commit the rollback call fails, and the empty Catch swallows that error.
                        sqlTranzaction.Rollback()
                    Catch
                    End Try
                    sqlConnection.Close()
                End Try
            End If
            Reactivare_AlwaysOnTop_Caracteristici()
        Else
            'OBTINEREA INFORMATIILOR NECESARE PENTRU SALVARE
            Dim resourceRow As DataRow = CType(dgv.CurrentRow.DataBoundItem, DataRowView).Row
            ' The dialog gets the resource code and the list location.
            Dim frm As New frmSetAlias(resourceRow("Cod").ToString, locatieResursa)

            'afisarea fromului pentru introducerea alias-ului
            Dezactivare_AlwaysOnTop_Caracteristici()
            If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Reactivare_AlwaysOnTop_Caracteristici()
                ' The new name goes into the bound row first so the grid shows it. The SQL below
                ' then writes the same value to the temporary table.
                resourceRow("DenumireAlternativa") = frm.DenumireAlternativa

                'CONFIGURAREA COMENZII SQL ELABORATE PENTRU SALVAREA MODIFICARILOR
                Dim sqlStr As String = "UPDATE " & _denumTabelResursaTMP & " SET DenumireAlternativa = '" & OptimizareStrForSql(frm.DenumireAlternativa, True) & "' WHERE codDeviz IN (" & coduriDevize & ") AND codResursa=" & resourceRow("codResursa").ToString & " AND Tip = " & resourceRow("Tip").ToString
                ' Quotes in Cod and UM are doubled so that the string literals stay intact.
                sqlStr &= " AND Cod='" & resourceRow("Cod").ToString.Replace("'", "''") & "' AND UM='" & resourceRow("UM").ToString.Replace("'", "''") & "'"

                Dim sqlCon As New SqlConnection(dataBaseConnectionString)
                ' Unlike the batch path, this single update runs on its own connection, with no
                ' explicit transaction.
                executeNonQuery(sqlStr, sqlCon)

                EnableBtnSalvare()
            End If
            Reactivare_AlwaysOnTop_Caracteristici()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the Save column settings item of all five grid header menus. The sender
    ''' tells salveazaDimensiuniColoane which grid to save.
    ''' </summary>
    Private Sub tsmiSalvareSetariColoane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMaterialSalvareSetariColoane.Click, tsmiFrahtSalvareSetariColoane.Click, tsmiManoperaSalvareSetariColoane.Click, tsmiUtilajSalvareSetariColoane.Click, tsmiTransportSalvareSetariColoane.Click
        ' Runs before the widths are written.
        salveazaColoane()
        salveazaDimensiuniColoane(sender)

        ' All five header menus are hidden, whichever one raised the click.
        cmsCapTabelMaterial.Hide()
        cmsCapTabelManopera.Hide()
        cmsCapTabelUtilaj.Hide()
        cmsCapTabelFraht.Hide()
        cmsCapTabelTransport.Hide()
    End Sub

    Private Sub salveazaDimensiuniColoane(ByVal sender As Object)
        ' The handler is wired only to ToolStripMenuItem events, so the cast holds for every
        ' sender it receives.
        Dim menuitem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim grid As String
        Dim colMaterial As DataGridViewColumn
        Dim colManopera As DataGridViewColumn
        Dim colUtilaj As DataGridViewColumn
        Dim colTransport As DataGridViewColumn
        Dim colFraht As DataGridViewColumn

        grid = menuitem.Name
        ' The grid is chosen by comparing menu item names. Under Option Compare Text the
        ' comparison ignores case. A name that matches none of the branches writes nothing.
        If (grid = tsmiMaterialSalvareSetariColoane.Name) Then
            'AICI TREBUIE SALVATE WIDTH-URILE COLOANELOR
            For Each colMaterial In dgvListaPreturiMateriale.Columns
                ' Each column's width is stored under a per-grid subkey of LocatieRegistriSetari,
                ' with value name width_ plus the column name. A column named ColX in the material
                ' grid goes to Coloane Material as width_ColX.
                clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Material", "width_" & colMaterial.Name) = colMaterial.Width
            Next
        ElseIf (grid = tsmiManoperaSalvareSetariColoane.Name) Then
            For Each colManopera In dgvListaPreturiManopera.Columns
                clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Manopera", "width_" & colManopera.Name) = colManopera.Width
            Next
        ElseIf (grid = tsmiUtilajSalvareSetariColoane.Name) Then
            For Each colUtilaj In dgvListaPreturiUtilaj.Columns
                clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Utilaj", "width_" & colUtilaj.Name) = colUtilaj.Width
            Next
        ElseIf (grid = tsmiTransportSalvareSetariColoane.Name) Then
            For Each colTransport In dgvListaPreturiTransport.Columns
                clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Transport", "width_" & colTransport.Name) = colTransport.Width
            Next
        ElseIf (grid = tsmiFrahtSalvareSetariColoane.Name) Then
            For Each colFraht In dgvListaPreturiFraht.Columns
                clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane Fraht", "width_" & colFraht.Name) = colFraht.Width
            Next
        End If
    End Sub

    Private Sub seteazaDimensiuniColoane(ByVal grid As String)
    End Sub

    Private Sub tsmiPretCalculatAuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretCalculatAuto.Click
        populeazaCaracteristici(True, frmEditareResursaLista.tabDeschidereExtern.Pret_Calculat)
    End Sub

#Region "Inlocuire"

    ''' <summary>
    ''' Replaces the selected material rows in the temporary table with the fields of one material
    ''' chosen from the catalogue, then reloads the material grid.
    ''' </summary>
    Private Sub tsmiInlocuiesteMateriale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuiesteMateriale.Click
        If (dgvListaPreturiMateriale.CurrentRow Is Nothing) Then
            Return
        End If
        Dim mesaj As String = "resursa selectata"
        ' SelectedRows only has entries under full-row selection, so any full-row selection gets
        ' the plural wording.
        If (dgvListaPreturiMateriale.SelectedRows.Count > 0) Then
            mesaj = "resursele selectate"
        End If

        Dezactivare_AlwaysOnTop_Caracteristici()
        ' Answering No stops the whole operation before anything is changed.
        If (MessageBox.Show("Inlocuiti " & mesaj & "?", "Inlocuire", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Return
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        ' The list starts with 0 so the IN clause is never empty. For example, selected rows with
        ' codes 12 and 17 give "0, 12, 17".
        Dim listaCoduriDeInlocuit As String = "0"
        If (dgvListaPreturiMateriale.SelectedRows.Count > 0) Then
            Dim row As DataGridViewRow
            For Each row In dgvListaPreturiMateriale.SelectedRows
                ' Cells(0) is read as the resource code. The IN list is built from that column.
                listaCoduriDeInlocuit &= ", " & row.Cells(0).Value.ToString()
            Next
        ElseIf (dgvListaPreturiMateriale.CurrentRow IsNot Nothing) Then
            ' When there is no full-row selection, only the current row is replaced.
            listaCoduriDeInlocuit &= ", " & dgvListaPreturiMateriale.CurrentRow.Cells(0).Value.ToString()
        End If

        Dim coduriDevize As String = getCoduriDeviz()

        ' Opens the resource picker in material mode, and the chosen resource is read from its
        ' result grid.
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.Material, 0, True, True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            ' For materials the choice is read from dtgvRezultatCautare. The other three
            ' replacement handlers read dtgvRezultatAdaugare.
            Dim row As CautareResurseRow = CType(CType(frm.dtgvRezultatCautare.CurrentRow.DataBoundItem, DataRowView).Row, CautareResurseRow)

            ' The derived table r holds at most the one chosen MaterialTehnologic row. If it is
            ' empty the join matches nothing and no rows change. Denumire is copied into both name
            ' columns, so any earlier alias is overwritten. GreutateUnitar and codSursa are also
            ' set from the catalogue row.
            Dim sqlStr As String = "UPDATE  " & _denumTabelResursaTMP & vbCrLf & _
                                   " SET Denumire = r.Denumire " & vbCrLf & _
                                   "   , DenumireAlternativa = r.Denumire " & vbCrLf & _
                                   "   , Cod = r.codEx " & vbCrLf & _
                                   "   , UM = r.UM " & vbCrLf & _
                                   "   , GreutateUnitar = r.Greutate " & vbCrLf & _
                                   "   , Pret449 = r.Pret449 " & vbCrLf & _
                                   "   , codSursa = r.codMaterial " & vbCrLf & _
                                   "FROM (SELECT * FROM MaterialTehnologic WHERE codMaterial = " & CStr(row.codResursa) & ") r " & vbCrLf & _
                                   "WHERE " & _denumTabelResursaTMP & ".codResursa IN (" & listaCoduriDeInlocuit & ") AND " & vbCrLf & _
                                   "   " & _denumTabelResursaTMP & ".codDeviz IN (" & coduriDevize & ")"

            Dim cn As New SqlConnection(dataBaseConnectionString)
            Dim affectedRows As Long = executeNonQuery(sqlStr, cn)

            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        ' The grid is reloaded after both OK and cancel, and the selection is restored from the
        ' codes captured by fillMateriale.
        fillMateriale()
    End Sub

    ''' <summary>
    ''' Works like the material replacement but takes its source row from Manopera. The update
    ''' carries no weight column.
    ''' </summary>
    Private Sub tsmiInlocuiesteManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuiesteManopera.Click
        If (dgvListaPreturiManopera.CurrentRow Is Nothing) Then
            Return
        End If
        Dim mesaj As String = "resursa selectata"
        If (dgvListaPreturiManopera.SelectedRows.Count > 0) Then
            mesaj = "resursele selectate"
        End If

        Dezactivare_AlwaysOnTop_Caracteristici()
        If (MessageBox.Show("Inlocuiti " & mesaj & "?", "Inlocuire", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Return
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        Dim listaCoduriDeInlocuit As String = "0"
        If (dgvListaPreturiManopera.SelectedRows.Count > 0) Then
            Dim row As DataGridViewRow
            For Each row In dgvListaPreturiManopera.SelectedRows
                listaCoduriDeInlocuit &= ", " & row.Cells(0).Value.ToString()
            Next
        ElseIf (dgvListaPreturiManopera.CurrentRow IsNot Nothing) Then
            listaCoduriDeInlocuit &= ", " & dgvListaPreturiManopera.CurrentRow.Cells(0).Value.ToString()
        End If

        Dim coduriDevize As String = getCoduriDeviz()

        ' The picker opens in the mode for replacing labour in a price list, not the plain
        ' labour-adding mode.
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.InlocuireManoperaInListaPreturi, 0, True, True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim row As CautareResurseRow = CType(CType(frm.dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, CautareResurseRow)

            ' codSursa takes codManopera from the chosen Manopera row. Name, code, UM and Pret449
            ' are overwritten as they are for materials.
            Dim sqlStr As String = "UPDATE  " & _denumTabelResursaTMP & vbCrLf & _
                                   " SET Denumire = r.Denumire " & vbCrLf & _
                                   "   , DenumireAlternativa = r.Denumire " & vbCrLf & _
                                   "   , Cod = r.codEx " & vbCrLf & _
                                   "   , UM = r.UM " & vbCrLf & _
                                   "   , Pret449 = r.Pret449 " & vbCrLf & _
                                   "   , codSursa = r.codManopera " & vbCrLf & _
                                   "FROM (SELECT * FROM Manopera WHERE codManopera = " & CStr(row.codResursa) & ") r " & vbCrLf & _
                                   "WHERE " & _denumTabelResursaTMP & ".codResursa IN (" & listaCoduriDeInlocuit & ") AND " & vbCrLf & _
                                   "   " & _denumTabelResursaTMP & ".codDeviz IN (" & coduriDevize & ")"

            Dim cn As New SqlConnection(dataBaseConnectionString)
            executeNonQuery(sqlStr, cn)

            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        ' Reloads the labour grid whether or not a replacement was made.
        fillManopera()
    End Sub

    ''' <summary>
    ''' Works like the labour replacement, with Utilaj as the source table and codUtilaj written
    ''' into codSursa.
    ''' </summary>
    Private Sub tsmiInlocuiesteUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuiesteUtilaje.Click
        If (dgvListaPreturiUtilaj.CurrentRow Is Nothing) Then
            Return
        End If
        Dim mesaj As String = "resursa selectata"
        If (dgvListaPreturiUtilaj.SelectedRows.Count > 0) Then
            mesaj = "resursele selectate"
        End If

        Dezactivare_AlwaysOnTop_Caracteristici()
        If (MessageBox.Show("Inlocuiti " & mesaj & "?", "Inlocuire", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Return
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        Dim listaCoduriDeInlocuit As String = "0"
        If (dgvListaPreturiUtilaj.SelectedRows.Count > 0) Then
            Dim row As DataGridViewRow
            For Each row In dgvListaPreturiUtilaj.SelectedRows
                listaCoduriDeInlocuit &= ", " & row.Cells(0).Value.ToString()
            Next
        ElseIf (dgvListaPreturiUtilaj.CurrentRow IsNot Nothing) Then
            listaCoduriDeInlocuit &= ", " & dgvListaPreturiUtilaj.CurrentRow.Cells(0).Value.ToString()
        End If

        Dim coduriDevize As String = getCoduriDeviz()

        ' The picker opens in Utilaj mode.
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.Utilaj, 0, True, True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            ' Replacement requires a current row in the picker's result grid once the dialog
            ' returns OK.
            Dim row As CautareResurseRow = CType(CType(frm.dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, CautareResurseRow)

            Dim sqlStr As String = "UPDATE  " & _denumTabelResursaTMP & vbCrLf & _
                                   " SET Denumire = r.Denumire " & vbCrLf & _
                                   "   , DenumireAlternativa = r.Denumire " & vbCrLf & _
                                   "   , Cod = r.codEx " & vbCrLf & _
                                   "   , UM = r.UM " & vbCrLf & _
                                   "   , Pret449 = r.Pret449 " & vbCrLf & _
                                   "   , codSursa = r.codUtilaj " & vbCrLf & _
                                   "FROM (SELECT * FROM Utilaj WHERE codUtilaj = " & CStr(row.codResursa) & ") r " & vbCrLf & _
                                   "WHERE " & _denumTabelResursaTMP & ".codResursa IN (" & listaCoduriDeInlocuit & ") AND " & vbCrLf & _
                                   "   " & _denumTabelResursaTMP & ".codDeviz IN (" & coduriDevize & ")"

            Dim cn As New SqlConnection(dataBaseConnectionString)
            executeNonQuery(sqlStr, cn)

            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        ' Reloads the equipment grid after either dialog outcome.
        fillUtilaje()
    End Sub

    ''' <summary>
    ''' Works like the other replacements, with Transport as the source table and codTransport
    ''' written into codSursa.
    ''' </summary>
    Private Sub tsmiInlocuiesteTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInlocuiesteTransport.Click
        If (dgvListaPreturiTransport.CurrentRow Is Nothing) Then
            Return
        End If
        Dim mesaj As String = "resursa selectata"
        If (dgvListaPreturiTransport.SelectedRows.Count > 0) Then
            mesaj = "resursele selectate"
        End If

        Dezactivare_AlwaysOnTop_Caracteristici()
        If (MessageBox.Show("Inlocuiti " & mesaj & "?", "Inlocuire", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Return
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        Dim listaCoduriDeInlocuit As String = "0"
        If (dgvListaPreturiTransport.SelectedRows.Count > 0) Then
            Dim row As DataGridViewRow
            For Each row In dgvListaPreturiTransport.SelectedRows
                listaCoduriDeInlocuit &= ", " & row.Cells(0).Value.ToString()
            Next
        ElseIf (dgvListaPreturiTransport.CurrentRow IsNot Nothing) Then
            listaCoduriDeInlocuit &= ", " & dgvListaPreturiTransport.CurrentRow.Cells(0).Value.ToString()
        End If

        Dim coduriDevize As String = getCoduriDeviz()

        ' The picker opens in Transport mode.
        Dim frm As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.Transport, 0, True, True)
        Dezactivare_AlwaysOnTop_Caracteristici()
        If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Reactivare_AlwaysOnTop_Caracteristici()
            Dim row As CautareResurseRow = CType(CType(frm.dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, CautareResurseRow)

            Dim sqlStr As String = "UPDATE  " & _denumTabelResursaTMP & vbCrLf & _
                                   " SET Denumire = r.Denumire " & vbCrLf & _
                                   "   , DenumireAlternativa = r.Denumire " & vbCrLf & _
                                   "   , Cod = r.codEx " & vbCrLf & _
                                   "   , UM = r.UM " & vbCrLf & _
                                   "   , Pret449 = r.Pret449 " & vbCrLf & _
                                   "   , codSursa = r.codTransport " & vbCrLf & _
                                   "FROM (SELECT * FROM Transport WHERE codTransport = " & CStr(row.codResursa) & ") r " & vbCrLf & _
                                   "WHERE " & _denumTabelResursaTMP & ".codResursa IN (" & listaCoduriDeInlocuit & ") AND " & vbCrLf & _
                                   "   " & _denumTabelResursaTMP & ".codDeviz IN (" & coduriDevize & ")"

            Dim cn As New SqlConnection(dataBaseConnectionString)
            executeNonQuery(sqlStr, cn)

            EnableBtnSalvare()
        End If
        Reactivare_AlwaysOnTop_Caracteristici()

        ' Reloads the transport grid after either dialog outcome.
        fillTransport()
    End Sub

    ''' <summary>
    ''' Copies the selected cells of the grid on the active tab to the clipboard.
    ''' DataGridView.GetClipboardContent supplies the selection in text, CSV and HTML formats.
    ''' </summary>
    Private Sub tsbtnCopytoclipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCopytoclipboard.Click
        Dim selectedTab As Integer = tcListaResurse.SelectedIndex
        ' The active tab is found by comparing SelectedIndex with each tab page's position in
        ' tcListaResurse.
        If (selectedTab = tcListaResurse.TabPages.IndexOf(tabMateriale)) Then
            ' Copying happens only when the grid has focus or Panel2 of splContLista is collapsed.
            ' With no cell selected nothing is placed on the clipboard.
            If (dgvListaPreturiMateriale.Focused OrElse splContLista.Panel2Collapsed) Then
                If (dgvListaPreturiMateriale.SelectedCells.Count > 0) Then
                    Clipboard.SetDataObject(dgvListaPreturiMateriale.GetClipboardContent)
                    Dezactivare_AlwaysOnTop_Caracteristici()
                    ' Only the materials branch confirms the copy with a message. The other four
                    ' copy without one.
                    MessageBox.Show("Datele au fost copiate cu succes in Clibboard. Aceste pot fi lipite (Paste) in fisiere excel, word etc")
                    Reactivare_AlwaysOnTop_Caracteristici()
                End If
            End If
        ElseIf (selectedTab = tcListaResurse.TabPages.IndexOf(tabManopera)) Then
            If (dgvListaPreturiManopera.Focused OrElse splContLista.Panel2Collapsed) Then
                If (dgvListaPreturiManopera.SelectedCells.Count > 0) Then
                    Clipboard.SetDataObject(dgvListaPreturiManopera.GetClipboardContent)
                End If
            End If
        ElseIf (selectedTab = tcListaResurse.TabPages.IndexOf(tabUtilaj)) Then
            If (dgvListaPreturiUtilaj.Focused OrElse splContLista.Panel2Collapsed) Then
                If (dgvListaPreturiUtilaj.SelectedCells.Count > 0) Then
                    Clipboard.SetDataObject(dgvListaPreturiUtilaj.GetClipboardContent)
                End If
            End If
        ElseIf (selectedTab = tcListaResurse.TabPages.IndexOf(tabTransport)) Then
            If (dgvListaPreturiTransport.Focused OrElse splContLista.Panel2Collapsed) Then
                If (dgvListaPreturiTransport.SelectedCells.Count > 0) Then
                    Clipboard.SetDataObject(dgvListaPreturiTransport.GetClipboardContent)
                End If
            End If
        ElseIf (selectedTab = tcListaResurse.TabPages.IndexOf(tabFraht)) Then
            If (dgvListaPreturiFraht.Focused OrElse splContLista.Panel2Collapsed) Then
                If (dgvListaPreturiFraht.SelectedCells.Count > 0) Then
                    Clipboard.SetDataObject(dgvListaPreturiFraht.GetClipboardContent)
                End If
            End If
        End If
    End Sub
#End Region

End Class
