' Lets the user view, add, rename and delete aliases for the resource selected in the owning
' list's current grid, embeds a usage form in a panel, and fills a freight-offer grid. Each path
' starts by casting the current row of `_lista.gridCurent` to the typed row that matches
' `_lista.getTipGridCurent`. Reads build SQL through the `utilListePreturi_2012` helpers, fill a
' `DataTable` through a `SqlDataAdapter` on `dataBaseConnectionString`, bind it to `dgv_Alias` or
' `dgv_Fraht`, and report the row count in `lblLiniiGrid`. Alias writes go straight to the Alias*
' tables through `utilDB.executeNonQuery`, run between `Dezactivare_AlwaysOnTop_Caracteristici`
' and `Reactivare_AlwaysOnTop_Caracteristici`, and then call `Refill_Grid_Curent`. With Option
' Compare Text, string comparisons in this file, such as the `<> ""` checks, ignore case.
Option Compare Text

Imports GarneTo.Utilitare.utilDB
Imports PMClase.dsDataSet
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare.Optim
Imports ConstructPM.Tranzactii2012
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.Utilitare.dsLista_2012
Imports clsStoreProcedures
Imports GarneTo.Utilitare

Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

#Region "Membri Clasa"
#End Region

#Region "Alias Transport"
    ''' <summary>
    ''' Handles only transport rows. The current grid must be showing Transport rows and have a
    ''' current row. Otherwise the `DirectCast` throws `InvalidCastException`, or `CurrentRow` is
    ''' Nothing and the chain fails.
    ''' </summary>
    Private Sub Fill_Alias_Transport()
        Dim selectStr As String
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable

        With _lista
            Dim Transport As Utilitare.dsLista_2012.TransportRow
            ' `DataBoundItem` of a row bound to a `DataTable` is a `DataRowView`, and its `Row` is
            ' the strongly typed row of the list dataset.
            Transport = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

            Dim pstParametri As utilListePreturi_2012.parametriSetarePretAutomat
            pstParametri = New utilListePreturi_2012.parametriSetarePretAutomat
            pstParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.Alias_

            ' Asks the transport source query for aliases, starting at offset 0 and capped at
            ' `NumarLiniiLimitareFill` rows. The checkbox decides whether only supplier offers
            ' still in validity are considered.
            selectStr = getSQLFillTransportDinSurse(Transport, pstParametri, 0, "", NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", .getPrefixColoanaPret)

            da = New SqlClient.SqlDataAdapter(selectStr, dataBaseConnectionString)
            dt = New DataTable
            da.Fill(dt)
            dgv_Alias.DataSource = dt

            ' The query is capped, so a count equal to the cap is treated as truncation. With a
            ' cap of 500, returning 500 rows shows the red "limited" message; 499 rows shows
            ' "Alias-uri: 499".
            If dt.Rows.Count = NumarLiniiLimitareFill Then
                lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
                lblLiniiGrid.ForeColor = Color.Red
            Else
                lblLiniiGrid.Text = "Alias-uri: " & dt.Rows.Count
                lblLiniiGrid.ForeColor = Color.Black
            End If
        End With

    End Sub

    ''' <summary>
    ''' Row index -1 is the header row, so header double-clicks and a grid with no current row are
    ''' ignored.
    ''' </summary>
    Private Sub dgv_Alias_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Alias.CellDoubleClick
        If e.RowIndex < 0 OrElse dgv_Alias.CurrentRow Is Nothing Then Exit Sub
        Seteaza_Alias()
    End Sub

    ''' <summary>
    ''' Copies the Alias cell of the chosen alias row into `DenumireAlternativa` of the matching
    ''' typed row in the main grid. Only the in-memory `DataRow` changes; nothing is written to the
    ''' database here. Grid types without an assignment, including Fraht, change nothing, but
    ''' `UrmatoareaResursa` still runs.
    ''' </summary>
    Private Sub Seteaza_Alias()
        With _lista
            Select Case .getTipGridCurent

                Case utilListePreturi_2012.tipTabel.Materiale
                    Dim row As Utilitare.dsLista_2012.MaterialRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                    ' The cell is looked up by the column name of `dgcolAlias`, so the alias query
                    ' must return the column that column is bound to.
                    row.DenumireAlternativa = dgv_Alias.CurrentRow.Cells(dgcolAlias.Name).Value.ToString
                Case utilListePreturi_2012.tipTabel.Manopera
                    Dim row As Utilitare.dsLista_2012.ManoperaRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                    row.DenumireAlternativa = dgv_Alias.CurrentRow.Cells(dgcolAlias.Name).Value.ToString
                Case utilListePreturi_2012.tipTabel.Utilaj
                    Dim row As Utilitare.dsLista_2012.UtilajRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                    row.DenumireAlternativa = dgv_Alias.CurrentRow.Cells(dgcolAlias.Name).Value.ToString
                Case utilListePreturi_2012.tipTabel.Transport
                    Dim row As Utilitare.dsLista_2012.TransportRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                    row.DenumireAlternativa = dgv_Alias.CurrentRow.Cells(dgcolAlias.Name).Value.ToString
                Case utilListePreturi_2012.tipTabel.Fraht

            End Select
        End With
        ' Runs after the `Select Case` whatever the grid type, including types that assigned
        ' nothing.
        UrmatoareaResursa()
    End Sub

    ''' <summary>
    ''' Deletes one alias per selected cell, using the key column of the owning row. The key column
    ''' and table depend on the grid type. Selecting three cells of the same alias row sends the
    ''' same `DELETE` three times; the second and third match no row.
    ''' </summary>
    Private Sub tsmi_Alias_Sterge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Alias_Sterge.Click
        _lista.Dezactivare_AlwaysOnTop_Caracteristici()

            ' With no selected cells, no delete runs and the grid is not refilled.
            If dgv_Alias.SelectedCells.Count <> 0 Then
                For Each cell As DataGridViewCell In dgv_Alias.SelectedCells

                    Dim row As DataRow
                    row = DirectCast(cell.OwningRow.DataBoundItem, DataRowView).Row

                Dim deleteQuery As String = ""
                Select Case _lista.getTipGridCurent

                    Case utilListePreturi_2012.tipTabel.Materiale
                        ' `getLongValue` reads the key from the bound `DataTable`, so the alias
                        ' query for materials must return `codAliasMaterial`. The same holds for
                        ' the other key columns below.
                        Dim codAliasMaterial As Long = getLongValue(row("codAliasMaterial"))
                        deleteQuery = "DELETE FROM AliasMateriale WHERE codAliasMaterial=" & codAliasMaterial

                    Case utilListePreturi_2012.tipTabel.Manopera
                        Dim codAliasManopera As Long = getLongValue(row("codAliasManopera"))
                        deleteQuery = "DELETE FROM AliasManopera WHERE codAliasManopera=" & codAliasManopera

                    Case utilListePreturi_2012.tipTabel.Utilaj
                        Dim codAliasUtilaj As Long = getLongValue(row("codAliasUtilaj"))
                        deleteQuery = "DELETE FROM AliasUtilaj WHERE codAliasUtilaj=" & codAliasUtilaj

                    Case utilListePreturi_2012.tipTabel.Transport
                        Dim codAliasTransport As Long = getLongValue(row("codAliasTransport"))
                        deleteQuery = "DELETE FROM AliasTransport WHERE codAliasTransport=" & codAliasTransport


                    Case utilListePreturi_2012.tipTabel.Fraht

                End Select

                ' An empty query means the grid type has no alias table, such as Fraht, so nothing
                ' is executed for that cell.
                If deleteQuery <> "" Then utilDB.executeNonQuery(deleteQuery)
                Next
                ' Refills once, after all deletes, so the grid is not rebound while the
                ' selected-cell loop is still running.
                Refill_Grid_Curent()
            End If

        ' Pairs with the deactivation at the start of the handler, so the characteristics window
        ' is set back on top after the dialog-free delete.
        _lista.Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Renames the alias of the current cell's row. The dialog is prefilled with the existing
    ''' Alias. On OK, the new text passes through `utilDB.OptimizareStrForSql` (with `True`) before
    ''' being placed between single quotes in an `UPDATE` keyed by the row's alias code.
    ''' </summary>
    Private Sub tsmi_Alias_Modifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Alias_Modifica.Click
        _lista.Dezactivare_AlwaysOnTop_Caracteristici()

        Dim cellCurenta As DataGridViewCell
            cellCurenta = dgv_Alias.CurrentCell
            If cellCurenta IsNot Nothing Then
            Dim row As DataRow
            row = DirectCast(cellCurenta.OwningRow.DataBoundItem, DataRowView).Row

            Dim dlgDenmnouNrec As New ImputDenumire("alias")

                dlgDenmnouNrec.lblMesaj.Text = "Introduceti aliasul"
                dlgDenmnouNrec.txtInput.Text = row("Alias").ToString
                dlgDenmnouNrec.txtInput.WordWrap = True
                ' Cancelling the dialog skips both the update and the refill.
                If dlgDenmnouNrec.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim updateQuery As String = ""
                    Select Case _lista.getTipGridCurent

                        Case utilListePreturi_2012.tipTabel.Materiale
                            Dim codAliasMaterial As Long = getLongValue(row("codAliasMaterial"))
                            updateQuery = "UPDATE AliasMateriale" & _
                                   " SET Alias='" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "'" & _
                                   " WHERE codAliasMaterial=" & codAliasMaterial
                        Case utilListePreturi_2012.tipTabel.Manopera
                            Dim codAliasManopera As Long = getLongValue(row("codAliasManopera"))
                            updateQuery = "UPDATE AliasManopera" & _
                                       " SET Alias='" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "'" & _
                                       " WHERE codAliasManopera=" & codAliasManopera

                        Case utilListePreturi_2012.tipTabel.Utilaj
                            Dim codAliasUtilaj As Long = getLongValue(row("codAliasUtilaj"))
                            updateQuery = "UPDATE AliasUtilaj" & _
                                       " SET Alias='" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "'" & _
                                       " WHERE codAliasUtilaj=" & codAliasUtilaj

                        Case utilListePreturi_2012.tipTabel.Transport
                            Dim codAliasTransport As Long = getLongValue(row("codAliasTransport"))
                            updateQuery = "UPDATE AliasTransport" & _
                                       " SET Alias='" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "'" & _
                                       " WHERE codAliasTransport=" & codAliasTransport


                        Case utilListePreturi_2012.tipTabel.Fraht

                    End Select

                    ' The grid is refreshed only when an update was actually sent. Fraht, or any
                    ' type without a case, leaves the grid as it was.
                    If updateQuery <> "" Then
                        utilDB.executeNonQuery(updateQuery)
                        Refill_Grid_Curent()
                    End If

                End If
            End If

        _lista.Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Adds an alias for the selected resource. The resource is first looked up in the database
    ''' with the source query of its type: `DupaGreutateCamioanele` for materials and equipment,
    ''' `DupaNrContracte` for labour, `DinListePrincipale` for transport. The first row's code and
    ''' Denumire are used. The user then edits the proposed alias text, and a row is inserted into
    ''' the matching Alias* table with a new key.
    ''' </summary>
    Private Sub tsmi_Alias_Adauga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_Alias_Adauga.Click
        _lista.Dezactivare_AlwaysOnTop_Caracteristici()

        Dim denumire As String = ""
        Dim selectStr As String
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim pstParametri As utilListePreturi_2012.parametriSetarePretAutomat

        ' Assigning Nothing to a `Long` stores 0. The value stays 0 unless a lookup below returns
        ' a row.
        Dim codResursaCautata As Long = Nothing
        Select Case _lista.getTipGridCurent

            Case utilListePreturi_2012.tipTabel.Materiale
                Dim Material As Utilitare.dsLista_2012.MaterialRow
                Material = DirectCast(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)

                pstParametri = New utilListePreturi_2012.parametriSetarePretAutomat
                pstParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.DupaGreutateCamioanele

                ' Unlike the other lookups, the material query takes an extra `True` argument.
                selectStr = getSQLFillMaterialTehnologicDinSurse(Material, pstParametri, 0, "", NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret, True)

                da = New SqlClient.SqlDataAdapter(selectStr, dataBaseConnectionString)
                dt = New DataTable
                da.Fill(dt)
                ' `DataTable.Select()` with no filter returns every row, so this is the same as a
                ' non-empty result. Only the first row is read.
                If dt.Select.Length > 0 Then
                    codResursaCautata = getLongValue(dt.Rows(0)("codMaterial"))
                    denumire = dt.Rows(0)("Denumire").ToString
                End If
            Case utilListePreturi_2012.tipTabel.Manopera
                Dim Manopera As Utilitare.dsLista_2012.ManoperaRow
                Manopera = DirectCast(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)

                pstParametri = New utilListePreturi_2012.parametriSetarePretAutomat
                pstParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.DupaNrContracte

                selectStr = getSQLFillManoperaDinSurse(Manopera, pstParametri, 0, "", NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret)

                da = New SqlClient.SqlDataAdapter(selectStr, dataBaseConnectionString)
                dt = New DataTable
                da.Fill(dt)
                If dt.Select.Length > 0 Then
                    codResursaCautata = getLongValue(dt.Rows(0)("codManopera"))
                    denumire = dt.Rows(0)("Denumire").ToString
                End If
            Case utilListePreturi_2012.tipTabel.Utilaj
                Dim Utilaj As Utilitare.dsLista_2012.UtilajRow
                Utilaj = DirectCast(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)


                pstParametri = New utilListePreturi_2012.parametriSetarePretAutomat
                pstParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.DupaGreutateCamioanele

                selectStr = getSQLFillUtilajTehnologicDinSurse(Utilaj, pstParametri, 0, "", NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret)

                da = New SqlClient.SqlDataAdapter(selectStr, dataBaseConnectionString)
                dt = New DataTable
                da.Fill(dt)
                If dt.Select.Length > 0 Then
                    codResursaCautata = getLongValue(dt.Rows(0)("codUtilaj"))
                    denumire = dt.Rows(0)("Denumire").ToString
                End If
            Case utilListePreturi_2012.tipTabel.Transport
                Dim Transport As Utilitare.dsLista_2012.TransportRow
                Transport = DirectCast(CType(_lista.gridCurent.CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)

                pstParametri = New utilListePreturi_2012.parametriSetarePretAutomat
                pstParametri._tipSursaPret = utilListePreturi_2012.parametriSetarePretAutomat.tipSursaPret.DinListePrincipale

                selectStr = getSQLFillTransportDinSurse(Transport, pstParametri, 0, "", NumarLiniiLimitareFill, chk_Furnizor_OferteInValabilitate.Checked, "", _lista.getPrefixColoanaPret)

                da = New SqlClient.SqlDataAdapter(selectStr, dataBaseConnectionString)
                dt = New DataTable
                da.Fill(dt)
                If dt.Select.Length > 0 Then
                    codResursaCautata = getLongValue(dt.Rows(0)("codTransport"))
                    denumire = dt.Rows(0)("Denumire").ToString
                End If
            Case utilListePreturi_2012.tipTabel.Fraht

        End Select

        ' Comparing a `Long` with Nothing compares with 0. This branch therefore covers an empty
        ' lookup result and grid types with no lookup, such as Fraht.
        If codResursaCautata = Nothing Then
            MessageBox.Show("Aceasta resursa nu mai exista in baza de date.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Dim dlgDenmnouNrec As New ImputDenumire("alias")

            dlgDenmnouNrec.lblMesaj.Text = "Introduceti aliasul"
            ' The proposed alias is the Denumire read from the database, not the text shown in the
            ' grid row.
            dlgDenmnouNrec.txtInput.Text = denumire
            dlgDenmnouNrec.txtInput.WordWrap = True

            ' The `Try` covers the dialog, key generation, the insert and the refill. Any failure
            ' is reported through `ErrorReporting.MessageBoxEroare`, and execution continues to
            ' the reactivation below.
            Try
                If dlgDenmnouNrec.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim insertResursaQuery As String = ""
                    Select Case _lista.getTipGridCurent

                        Case utilListePreturi_2012.tipTabel.Materiale
                            ' The key for the new alias row comes from `clsGetCod` for this table
                            ' and key column. It is fetched immediately before the insert that
                            ' uses it.
                            Dim codAliasMaterial As Long = (New clsGetCod("AliasMateriale", "codAliasMaterial")).getCodMax
                            insertResursaQuery = "INSERT INTO AliasMateriale(codAliasMaterial, codMaterial, Alias)" & _
                             " Values (" & codAliasMaterial & ", " & codResursaCautata & ", '" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "')"

                        Case utilListePreturi_2012.tipTabel.Manopera
                            Dim codAliasManopera As Long = (New clsGetCod("AliasManopera", "codAliasManopera")).getCodMax
                            insertResursaQuery = "INSERT INTO AliasManopera(codAliasManopera, codManopera, Alias)" & _
                             " Values (" & codAliasManopera & ", " & codResursaCautata & ", '" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "')"


                        Case utilListePreturi_2012.tipTabel.Utilaj
                            Dim codAliasUtilaj As Long = (New clsGetCod("AliasUtilaj", "codAliasUtilaj")).getCodMax
                            insertResursaQuery = "INSERT INTO AliasUtilaj(codAliasUtilaj, codUtilaj, Alias)" & _
                             " Values (" & codAliasUtilaj & ", " & codResursaCautata & ", '" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "')"

                        Case utilListePreturi_2012.tipTabel.Transport
                            Dim codAliasTransport As Long = (New clsGetCod("AliasTransport", "codAliasTransport")).getCodMax
                            insertResursaQuery = "INSERT INTO AliasTransport(codAliasTransport, codTransport, Alias)" & _
                             " Values (" & codAliasTransport & ", " & codResursaCautata & ", '" & utilDB.OptimizareStrForSql(dlgDenmnouNrec.txtInput.Text.ToString, True) & "')"


                        Case utilListePreturi_2012.tipTabel.Fraht

                    End Select

                    If insertResursaQuery <> "" Then utilDB.executeNonQuery(insertResursaQuery)
                    ' Unlike the rename handler, the refill runs after OK even when no insert
                    ' query was built.
                    Refill_Grid_Curent()
                End If
            Catch ex As Exception
                ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare", "Eroare adaugare alias nou", ex)
            End Try
        End If
        _lista.Reactivare_AlwaysOnTop_Caracteristici()
    End Sub
#End Region

#Region "Utilizare"
    ''' <summary>
    ''' Shows usage by routing through `checkTab` with the usage radio button, not by filling
    ''' anything directly.
    ''' </summary>
    Public Sub Fill_Utilizare()
        checkTab(rbtUtilizare)
    End Sub

    ''' <summary>
    ''' Builds a fresh `frmMaterialBeneficiar_2012` for the selected resource and hosts it inside
    ''' `pnlMatBenef`. The new form gets the selected tree node's code, the row's Simbol,
    ''' DenumireAlternativa and UM, a resource kind, the usage-opening reason, and a settings path
    ''' under `LocatieRegistriSetari`. It returns at once when the list is in Meniu editor mode.
    ''' </summary>
    Private Sub afiseazaUtilizare()
        If _lista._tipLista = Utilitare.enum_TipEditor.Meniu Then Return
        Dim Simbol, DenumireAlternativa, UM As String
        Dim tipResursa As Utilitare.enum_TipResursaSelectat
        ' Starting from empty strings means a grid type matched by no case passes empty values to
        ' the form. In that case `tipResursa` keeps its default enum value.
        Simbol = "" : DenumireAlternativa = "" : UM = ""
        With _lista
            Select Case .getTipGridCurent

                Case utilListePreturi_2012.tipTabel.Materiale
                    Dim row As Utilitare.dsLista_2012.MaterialRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.MaterialRow)
                    Simbol = row.Item("Simbol").ToString
                    DenumireAlternativa = row.Item("DenumireAlternativa").ToString
                    UM = row.Item("UM").ToString
                    tipResursa = Utilitare.enum_TipResursaSelectat.Material
                Case utilListePreturi_2012.tipTabel.Manopera
                    Dim row As Utilitare.dsLista_2012.ManoperaRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.ManoperaRow)
                    Simbol = row.Item("Simbol").ToString
                    DenumireAlternativa = row.Item("DenumireAlternativa").ToString
                    UM = row.Item("UM").ToString
                    tipResursa = Utilitare.enum_TipResursaSelectat.Manopera
                Case utilListePreturi_2012.tipTabel.Utilaj
                    Dim row As Utilitare.dsLista_2012.UtilajRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.UtilajRow)
                    Simbol = row.Item("Simbol").ToString
                    DenumireAlternativa = row.Item("DenumireAlternativa").ToString
                    UM = row.Item("UM").ToString
                    tipResursa = Utilitare.enum_TipResursaSelectat.Utilaj
                Case utilListePreturi_2012.tipTabel.Transport
                    Dim row As Utilitare.dsLista_2012.TransportRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.TransportRow)
                    Simbol = row.Item("Simbol").ToString
                    DenumireAlternativa = row.Item("DenumireAlternativa").ToString
                    UM = row.Item("UM").ToString
                    tipResursa = Utilitare.enum_TipResursaSelectat.Transport
                Case utilListePreturi_2012.tipTabel.Fraht
                    Dim row As Utilitare.dsLista_2012.FrahtRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)
                    Simbol = row.Item("Simbol").ToString
                    DenumireAlternativa = row.Item("DenumireAlternativa").ToString
                    UM = row.Item("UM").ToString
                    ' Freight rows are passed to the usage form with the Material kind.
                    tipResursa = Utilitare.enum_TipResursaSelectat.Material
                Case utilListePreturi_2012.tipTabel.ListaBeneficiar
                    Dim row As Utilitare.dsLista_2012.BeneficiarRow
                    row = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.BeneficiarRow)
                    Simbol = row.Item("Simbol").ToString
                    DenumireAlternativa = row.Item("DenumireAlternativa").ToString
                    UM = row.Item("UM").ToString
                    ' The beneficiary page is built from the material rows.
                    tipResursa = Utilitare.enum_TipResursaSelectat.Material
            End Select

        Dim frmMB As frmMaterialBeneficiar_2012
            ' The settings location is the list's registry path with `\Caracteristici` appended,
            ' so the embedded form reads and writes its settings under that subkey.
            frmMB = New frmMaterialBeneficiar_2012(.trvDevize.SelectedDataSourceNode.codNod, Simbol, DenumireAlternativa, UM, tipResursa, frmMaterialBeneficiar_2012.enum_MotivDeschidere.UtilizareResursa, .LocatieRegistriSetari & "\Caracteristici")
            ' WinForms refuses to add a top-level form to a control collection. `TopLevel` must be
            ' False before `Controls.Add`, and the border is removed so the form fills the panel
            ' like a plain control.
            frmMB.TopLevel = False
            frmMB.Dock = DockStyle.Fill
            frmMB.FormBorderStyle = FormBorderStyle.None
            ' Old controls are copied out before clearing, because `Controls.Clear` removes them
            ' without disposing. Disposing while looping over the live collection would change it
            ' during the loop. With an empty panel, `Count - 1` is -1, giving a valid zero-length
            ' array, and the loop does nothing.
            Dim controaleVechi(pnlMatBenef.Controls.Count - 1) As Control
            pnlMatBenef.Controls.CopyTo(controaleVechi, 0)
            pnlMatBenef.Controls.Clear()
            For Each ctrlVechi As Control In controaleVechi
                ctrlVechi.Dispose()
            Next
            pnlMatBenef.Controls.Add(frmMB)
            ' A form added as a child control is not shown until `Visible` is set.
            frmMB.Visible = True
        End With

    End Sub
#End Region

#Region "Pret Fraht"
    ''' <summary>
    ''' Like `Fill_Utilizare`, this only selects the freight option through `checkTab`.
    ''' </summary>
    Public Sub Fill_Pret_Fraht()
        checkTab(rbtFraht)
    End Sub

    ''' <summary>
    ''' Only freight rows have a price query. For the other grid types `dgv_Fraht` keeps whatever it
    ''' was last bound to.
    ''' </summary>
    Private Sub Fill_Pret_Fraht_Comanda()
        With _lista
            Select Case .getTipGridCurent

                Case utilListePreturi_2012.tipTabel.Materiale

                Case utilListePreturi_2012.tipTabel.Manopera


                Case utilListePreturi_2012.tipTabel.Utilaj

                Case utilListePreturi_2012.tipTabel.Transport

                Case utilListePreturi_2012.tipTabel.Fraht
                    Fill_Pret_Fraht_Efectiv()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Loads freight offers for the current Fraht row and binds them to `dgv_Fraht`. The query is
    ''' capped at `NumarLiniiLimitareFill` rows, passes `True` as its third argument, and is
    ''' narrowed by the text of `cmb_Fraht_Criteriu` and the filter type from `getTipFiltruFraht`.
    ''' </summary>
    Private Sub Fill_Pret_Fraht_Efectiv()
        With _lista
            Dim selectStr As String

            Dim Fraht As Utilitare.dsLista_2012.FrahtRow
            Fraht = DirectCast(CType(CType(.gridCurent, DataGridView).CurrentRow.DataBoundItem, DataRowView).Row, dsLista_2012.FrahtRow)

            selectStr = utilListePreturi_2012.getSQLFillFrahtDinSurse(Fraht, NumarLiniiLimitareFill, True, cmb_Fraht_Criteriu.Text, getTipFiltruFraht)

            Dim da As SqlClient.SqlDataAdapter
            da = New SqlClient.SqlDataAdapter(selectStr, dataBaseConnectionString)
            Dim dt As DataTable
            dt = New DataTable
            da.Fill(dt)
            dgv_Fraht.DataSource = dt

            ' The same cap rule as the alias grid applies: a count equal to the cap is reported in
            ' red as a limited result, otherwise as the number of favourite offers.
            If dt.Rows.Count = NumarLiniiLimitareFill Then
                lblLiniiGrid.Text = "Rezultat limitat la " & NumarLiniiLimitareFill & " de linii"
                lblLiniiGrid.ForeColor = Color.Red
            Else
                lblLiniiGrid.Text = "Oferte favorite: " & dt.Rows.Count
                lblLiniiGrid.ForeColor = Color.Black
            End If
        End With
    End Sub

    ''' <summary>
    ''' Header double-clicks and a grid with no current row are ignored before the chosen freight
    ''' price is applied.
    ''' </summary>
    Private Sub dgv_Fraht_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Fraht.CellDoubleClick
        If e.RowIndex < 0 OrElse dgv_Fraht.CurrentRow Is Nothing Then Exit Sub
        Seteaza_Pret_Fraht()
    End Sub
#End Region

End Class
