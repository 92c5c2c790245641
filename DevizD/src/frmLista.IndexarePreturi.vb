' Handles the price-list form's bulk actions on selected grid rows: percentage price indexing for
' labour, machinery, transport and freight, plus setting, resetting or fetching alternative names
' (aliases). Menu click handlers pass a tipIndexarePret mode to one indexing routine per resource
' kind. Each routine asks getProcentActuailzarePreturi for a percentage and scales the bound
' DataRow in memory. Except for freight, it then writes the new price into the temporary resource
' table named by _denumTabelResursaTMP, for the estimates returned by getCoduriDeviz. Alias
' actions act on the tab selected in tcListaResurse and change DenumireAlternativa only in the
' in-memory tables, while populeazaAliasuri feeds the current row's alias into the
' frmSelectViewAlias window tied to this form.
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilReg
Imports GarneTo.Utilitare.Formatare
Imports GarneTo.DevizGeneral.clsConstante
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Imports GarneTo.FormatareControale

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scales the unit price of each selected labour row by the percentage from
    ''' getProcentActuailzarePreturi, then mirrors the new price into the temporary resource table
    ''' so the grid and the table agree. The tip argument is only forwarded to
    ''' getProcentActuailzarePreturi, which decides how the percentage is obtained.
    ''' </summary>
    Private Sub IndexarePreturiManopera(ByVal tip As tipIndexarePret)
        Dim procentActualizarePreturi As Decimal = getProcentActuailzarePreturi(tip, enum_TipResursaSelectat.Manopera)
        ' A zero percentage means there is nothing to do: no row is touched and the save button is
        ' not enabled.
        If procentActualizarePreturi <> 0 Then
            ' Fetched once before the loop and reused in the IN list of every row's UPDATE.
            Dim coduriDeviz As String = getCoduriDeviz()
            Dim linieResursa As dsListaPreturi.ManoperaRow

            ' SelectedRows holds whole selected rows only, so a row where just a cell is selected
            ' is not indexed.
            For Each linie As DataGridViewRow In Me.dgvListaPreturiManopera.SelectedRows
                ' The grid row is unwrapped to its typed DataRow, so the new price lands directly
                ' in the bound table and shows in the grid.
                linieResursa = DirectCast(DirectCast(linie.DataBoundItem, DataRowView).Row, dsListaPreturi.ManoperaRow)

                ' Leaving the suffix as Nothing makes the concatenations below yield plain
                ' PretUnitar, SursaPret, IndexPretReferinta and codPretSursa. In settlement mode
                ' (Decontare) the same names with the Decontare suffix are used instead.
                Dim tipDenumire As String = Nothing
                If _tipLista = enum_TipEditor.Decontare Then tipDenumire = "Decontare"

                ' Rows with no price are skipped, because CDec cannot convert DBNull; they are not
                ' written to the database either.
                If Not IsDBNull(linieResursa.Item("PretUnitar" & tipDenumire)) Then
                    ' New price = old × (1 + p/100): with 200 and p = 10 the result is 220, and
                    ' with p = -5 it is 190.
                    linieResursa("PretUnitar" & tipDenumire) = CDec(linieResursa("PretUnitar" & tipDenumire)) * (1 + procentActualizarePreturi / 100)

                    ' Writes the already scaled in-memory value, stamps the price source as
                    ' IndexPretMaterial, and zeroes the offer flags, the reference index and the
                    ' source price code. It matches on the resource code, on every estimate in
                    ' coduriDeviz, and on the Cod, DenumireAlternativa and UM text of the grid
                    ' row, so those in-memory values decide which table rows are updated.
                    Dim sqlUpdateResursaInDeviz As String = "   UPDATE " & _denumTabelResursaTMP &
                                                            "   SET        PretUnitar" & tipDenumire & "=" & utilDB.VirgulaInPunctDec(getDecimalValue(linieResursa("PretUnitar" & tipDenumire))) &
                                                            "       , SursaPret" & tipDenumire & "='" & utilListePreturi.SursaPret.IndexPretMaterial.ToString & "'" &
                                                            "       , ConsultOfertaMat = 0" &
                                                            "       , OfertaNoua = 0" &
                                                            "       , PretManoperaNou = 0" &
                                                            "       , PretUtilajNou = 0 " &
                                                            "       , IndexPretReferinta" & tipDenumire & " = 0 " &
                                                            "       , codPretSursa" & tipDenumire & " = 0 " &
                                                            "   WHERE codResursa=" & linieResursa.codResursa.ToString &
                                                            " AND codDeviz IN(" & coduriDeviz & ") " &
                                                            "        AND Cod='" & utilDB.OptimizareStrForSql(linieResursa.Cod.ToString, False) & "' " &
                                                            "        AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(linieResursa.DenumireAlternativa.ToString, False) & "' " &
                                                            "        AND UM='" & utilDB.OptimizareStrForSql(linieResursa.UM.ToString, False) & "'"
                    ' A new connection is built for each row and handed with the statement to
                    ' utilDB.executeNonQuery.
                    Dim cnUpdateResursaInDeviz As New SqlConnection(utilDB.dataBaseConnectionString)

                    utilDB.executeNonQuery(sqlUpdateResursaInDeviz, cnUpdateResursaInDeviz)
                End If
            Next

            ' Called once after the loop, even when no row was selected or every price was empty.
            EnableBtnSalvare()
        End If
    End Sub

    ''' <summary>
    ''' Indexes the selected machinery prices in Procentual mode.
    ''' </summary>
    Private Sub tsmiIndexarePreturiUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiUtilaje.Click
        IndexarePreturiUtilaj(tipIndexarePret.Procentual)
    End Sub


    ''' <summary>
    ''' Indexes the selected machinery prices in Calculat mode.
    ''' </summary>
    Private Sub tsmiCalculIndexPretUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculIndexPretUtilaj.Click
        IndexarePreturiUtilaj(tipIndexarePret.Calculat)
    End Sub

    ''' <summary>
    ''' Same flow as IndexarePreturiManopera, applied to the machinery grid and UtilajRow. The SQL
    ''' is identical, so the price source written is also IndexPretMaterial and the same flags are
    ''' zeroed.
    ''' </summary>
    Private Sub IndexarePreturiUtilaj(ByVal tip As tipIndexarePret)
        Dim procentActualizarePreturi As Decimal = getProcentActuailzarePreturi(tip, enum_TipResursaSelectat.Utilaj)
        If procentActualizarePreturi <> 0 Then
            Dim coduriDeviz As String = getCoduriDeviz()
            Dim linieResursa As dsListaPreturi.UtilajRow

            For Each linie As DataGridViewRow In Me.dgvListaPreturiUtilaj.SelectedRows
                linieResursa = DirectCast(DirectCast(linie.DataBoundItem, DataRowView).Row, dsListaPreturi.UtilajRow)

                Dim tipDenumire As String = Nothing
                If _tipLista = enum_TipEditor.Decontare Then tipDenumire = "Decontare"

                If Not IsDBNull(linieResursa.Item("PretUnitar" & tipDenumire)) Then
                    linieResursa("PretUnitar" & tipDenumire) = CDec(linieResursa("PretUnitar" & tipDenumire)) * (1 + procentActualizarePreturi / 100)

                    Dim sqlUpdateResursaInDeviz As String = "   UPDATE " & _denumTabelResursaTMP &
                                                            "   SET        PretUnitar" & tipDenumire & "=" & utilDB.VirgulaInPunctDec(getDecimalValue(linieResursa("PretUnitar" & tipDenumire))) &
                                                            "       , SursaPret" & tipDenumire & "='" & utilListePreturi.SursaPret.IndexPretMaterial.ToString & "'" &
                                                            "       , ConsultOfertaMat = 0" &
                                                            "       , OfertaNoua = 0" &
                                                            "       , PretManoperaNou = 0" &
                                                            "       , PretUtilajNou = 0 " &
                                                            "       , IndexPretReferinta" & tipDenumire & " = 0 " &
                                                            "       , codPretSursa" & tipDenumire & " = 0 " &
                                                            "   WHERE codResursa=" & linieResursa.codResursa.ToString &
                                                            " AND codDeviz IN(" & coduriDeviz & ") " &
                                                            "        AND Cod='" & utilDB.OptimizareStrForSql(linieResursa.Cod.ToString, False) & "' " &
                                                            "        AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(linieResursa.DenumireAlternativa.ToString, False) & "' " &
                                                            "        AND UM='" & utilDB.OptimizareStrForSql(linieResursa.UM.ToString, False) & "'"
                    Dim cnUpdateResursaInDeviz As New SqlConnection(utilDB.dataBaseConnectionString)

                    utilDB.executeNonQuery(sqlUpdateResursaInDeviz, cnUpdateResursaInDeviz)
                End If
            Next

            EnableBtnSalvare()
        End If
    End Sub

    ''' <summary>
    ''' Indexes the selected transport prices in Procentual mode.
    ''' </summary>
    Private Sub tsmiIndexarePreturiTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiTransport.Click
        IndexarePreturiTransport(tipIndexarePret.Procentual)
    End Sub

    ''' <summary>
    ''' Indexes the selected transport prices in Calculat mode.
    ''' </summary>
    Private Sub tsmiCalculIndexPretTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculIndexPretTransport.Click
        IndexarePreturiTransport(tipIndexarePret.Calculat)
    End Sub

    ''' <summary>
    ''' Same flow as IndexarePreturiManopera, applied to the transport grid and TransportRow, with
    ''' the same UPDATE text and the same matching on code, estimate, Cod, alias and UM.
    ''' </summary>
    Private Sub IndexarePreturiTransport(ByVal tip As tipIndexarePret)
        Dim procentActualizarePreturi As Decimal = getProcentActuailzarePreturi(tip, enum_TipResursaSelectat.Transport)
        If procentActualizarePreturi <> 0 Then
            Dim coduriDeviz As String = getCoduriDeviz()
            Dim linieResursa As dsListaPreturi.TransportRow

            For Each linie As DataGridViewRow In Me.dgvListaPreturiTransport.SelectedRows
                linieResursa = DirectCast(DirectCast(linie.DataBoundItem, DataRowView).Row, dsListaPreturi.TransportRow)

                Dim tipDenumire As String = Nothing
                If _tipLista = enum_TipEditor.Decontare Then tipDenumire = "Decontare"

                If Not IsDBNull(linieResursa.Item("PretUnitar" & tipDenumire)) Then
                    linieResursa("PretUnitar" & tipDenumire) = CDec(linieResursa("PretUnitar" & tipDenumire)) * (1 + procentActualizarePreturi / 100)

                    Dim sqlUpdateResursaInDeviz As String = "   UPDATE " & _denumTabelResursaTMP &
                                                            "   SET        PretUnitar" & tipDenumire & "=" & utilDB.VirgulaInPunctDec(getDecimalValue(linieResursa("PretUnitar" & tipDenumire))) &
                                                            "       , SursaPret" & tipDenumire & "='" & utilListePreturi.SursaPret.IndexPretMaterial.ToString & "'" &
                                                            "       , ConsultOfertaMat = 0" &
                                                            "       , OfertaNoua = 0" &
                                                            "       , PretManoperaNou = 0" &
                                                            "       , PretUtilajNou = 0 " &
                                                            "       , IndexPretReferinta" & tipDenumire & " = 0 " &
                                                            "       , codPretSursa" & tipDenumire & " = 0 " &
                                                            "   WHERE codResursa=" & linieResursa.codResursa.ToString &
                                                            " AND codDeviz IN(" & coduriDeviz & ") " &
                                                            "        AND Cod='" & utilDB.OptimizareStrForSql(linieResursa.Cod.ToString, False) & "' " &
                                                            "        AND DenumireAlternativa='" & utilDB.OptimizareStrForSql(linieResursa.DenumireAlternativa.ToString, False) & "' " &
                                                            "        AND UM='" & utilDB.OptimizareStrForSql(linieResursa.UM.ToString, False) & "'"
                    Dim cnUpdateResursaInDeviz As New SqlConnection(utilDB.dataBaseConnectionString)

                    utilDB.executeNonQuery(sqlUpdateResursaInDeviz, cnUpdateResursaInDeviz)
                End If
            Next

            EnableBtnSalvare()
        End If
    End Sub


    ''' <summary>
    ''' Indexes the selected freight prices in Procentual mode.
    ''' </summary>
    Private Sub tsmiIndexarePreturiFrahtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIndexarePreturiFrahtToolStripMenuItem.Click
        IndexPreturiFraht(tipIndexarePret.Procentual)
    End Sub

    ''' <summary>
    ''' Indexes the selected freight prices in Calculat mode.
    ''' </summary>
    Private Sub tsmiCalculIndexPretFraht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCalculIndexPretFraht.Click
        IndexPreturiFraht(tipIndexarePret.Calculat)
    End Sub

    ''' <summary>
    ''' Freight indexing changes memory only: the PretFraht (or PretFrahtDecontare) value of each
    ''' selected row is scaled with the same formula, and no SQL is run. The freight grid is bound
    ''' to materials rows, hence the MaterialeRow cast.
    ''' </summary>
    Private Sub IndexPreturiFraht(ByVal tip As tipIndexarePret)
        Dim procentActualizarePreturi As Decimal = getProcentActuailzarePreturi(tip, enum_TipResursaSelectat.Fraht)
        If procentActualizarePreturi <> 0 Then
            Dim linieResursa As dsListaPreturi.MaterialeRow
            For Each linie As DataGridViewRow In Me.dgvListaPreturiFraht.SelectedRows
                linieResursa = DirectCast(DirectCast(linie.DataBoundItem, DataRowView).Row, dsListaPreturi.MaterialeRow)

                ' An empty string gives the same column name here as Nothing does in the other
                ' indexing routines.
                Dim tipDenumire As String = ""
                If _tipLista = enum_TipEditor.Decontare Then tipDenumire = "Decontare"

                If Not IsDBNull(linieResursa.Item("PretFraht" & tipDenumire)) Then
                    linieResursa.Item("PretFraht" & tipDenumire) = CDec(linieResursa.Item("PretFraht" & tipDenumire)) * (1 + procentActualizarePreturi / 100)
                    ' AcceptChanges marks the row unchanged right after the edit, so the scaled
                    ' freight price leaves no pending change in the table's change tracking.
                    ' Unlike the other routines, EnableBtnSalvare is not called.
                    linieResursa.AcceptChanges()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Pushes the alternative name from the current row of the active tab into the alias window
    ''' tied to this form. With RefillDateAlias True, the window is taken through getInstance,
    ''' reloaded and shown. With False, a cell is taken only when frmSelectViewAlias.isInstanced(Me)
    ''' already reports a window, and only its label is refreshed.
    ''' </summary>
    Private Sub populeazaAliasuri(ByVal RefillDateAlias As Boolean)
        Dim cellCurenta As DataGridViewCell = Nothing
        Dim aliasCur As String

        ' Each Case compares against the live index of a tab page. Any tab not listed leaves
        ' cellCurenta Nothing, and the method then does nothing.
        Select Case tcListaResurse.SelectedIndex
            Case tcListaResurse.TabPages.IndexOf(Me.tabMateriale)
                If Me.dgvListaPreturiMateriale.CurrentRow IsNot Nothing Then
                    If RefillDateAlias OrElse frmSelectViewAlias.isInstanced(Me) Then cellCurenta = Me.dgvListaPreturiMateriale.CurrentRow.Cells(Me.dgvtbcMaterial_DenumireAlternativa.Name)
                End If
            Case tcListaResurse.TabPages.IndexOf(Me.tabManopera)
                If Me.dgvListaPreturiManopera.CurrentRow IsNot Nothing Then
                    If RefillDateAlias OrElse frmSelectViewAlias.isInstanced(Me) Then cellCurenta = Me.dgvListaPreturiManopera.CurrentRow.Cells(Me.dgvtbcManopera_DenumireAlternativa.Name)
                End If
            Case tcListaResurse.TabPages.IndexOf(Me.tabUtilaj)
                If Me.dgvListaPreturiUtilaj.CurrentRow IsNot Nothing Then
                    If RefillDateAlias OrElse frmSelectViewAlias.isInstanced(Me) Then cellCurenta = Me.dgvListaPreturiUtilaj.CurrentRow.Cells(Me.dgvtbcUtilaj_DenumireAlternativa.Name)
                End If
            Case tcListaResurse.TabPages.IndexOf(Me.tabTransport)
                If Me.dgvListaPreturiTransport.CurrentRow IsNot Nothing Then
                    If RefillDateAlias OrElse frmSelectViewAlias.isInstanced(Me) Then cellCurenta = Me.dgvListaPreturiTransport.CurrentRow.Cells(Me.dgvtbcTransport_DenumireAlternativa.Name)
                End If
            Case tcListaResurse.TabPages.IndexOf(Me.tabFraht)
                If Me.dgvListaPreturiFraht.CurrentRow IsNot Nothing Then
                    If RefillDateAlias OrElse frmSelectViewAlias.isInstanced(Me) Then cellCurenta = Me.dgvListaPreturiFraht.CurrentRow.Cells(Me.dgvtbcFraht_DenumireAlternativa.Name)
                End If
        End Select

        ' Nothing is enabled or shown when the grid has no current row, or when the window was
        ' neither requested nor already open.
        If cellCurenta IsNot Nothing Then
            EnableBtnSalvare()

            With frmSelectViewAlias.getInstance(Me)
                ' Keeps the text before the first space of the cell value; for example, "Ciment
                ' Portland" gives "Ciment".
                aliasCur = cellCurenta.Value.ToString.Split(" "c)(0)
                .lblDenumireCurenta.Text = cellCurenta.Value.ToString
                ' Only an explicit fetch reloads and shows the window; a refresh call just updates
                ' the label.
                If RefillDateAlias Then
                    .incarcaDate()
                    .Show()
                End If

                ' The window list is refreshed after every update, whether or not the alias window
                ' was shown.
                frmWinDoc.getUniqueInstance().refreshWindowList()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Saves the alias window's always-on-top choice in _AlwaysOnTop_Alias and clears it.
    ''' Reactivare_AlwaysOnTop_Alias restores it, so the two are meant to run as a pair with this
    ''' one first.
    ''' </summary>
    Private Sub Dezactivare_AlwaysOnTop_Alias()
        If frmSelectViewAlias.isInstanced(Me) Then
            Me._AlwaysOnTop_Alias = frmSelectViewAlias.getInstance(Me).chkAlwaysOnTop.Checked
            frmSelectViewAlias.getInstance(Me).chkAlwaysOnTop.Checked = False
        End If
    End Sub

    Private Sub Reactivare_AlwaysOnTop_Alias()
        ' Restores only when the saved state was checked; a saved False leaves the box alone, and
        ' it is already unchecked after Dezactivare_AlwaysOnTop_Alias.
        If _AlwaysOnTop_Alias AndAlso frmSelectViewAlias.isInstanced(Me) Then
            frmSelectViewAlias.getInstance(Me).chkAlwaysOnTop.Checked = Me._AlwaysOnTop_Alias
        End If
    End Sub


    ''' <summary>
    ''' One handler for the four alias-fetch menu items. populeazaAliasuri picks the grid from the
    ''' selected tab, not from the sender.
    ''' </summary>
    Private Sub tsmiPreluareAliasMaterial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPreluareAliasMaterial.Click, tsmiPreluareAliasManopera.Click, tsmiPreluareAliasUtilaje.Click, tsmiPreluareAliasTransport.Click
        populeazaAliasuri(True)
    End Sub

    ''' <summary>
    ''' One handler for the four reset menu items; the target table is again chosen from the
    ''' selected tab.
    ''' </summary>
    Private Sub tsmiResetAliasMaterial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiResetAliasMaterial.Click, tsmiResetareAliasManopera.Click, tsmiResetareAliasUtilaje.Click, tsmiResetareAliasTransport.Click
        resetareAliasLiniiSelectate()
    End Sub

    ''' <summary>
    ''' Resets the alternative name of each selected row on the active tab back to its standard
    ''' Denumire, in the in-memory table only. Rows are found with a DataTable.Select filter
    ''' codResursa IN(...) built from getCoduriResurseSelectateGridString for that tab's grid. The
    ''' freight tab has no Case, so nothing happens there.
    ''' </summary>
    Private Sub resetareAliasLiniiSelectate()
        Select Case Me.tcListaResurse.SelectedIndex
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabMateriale)
                Dim linieResursa As dsListaPreturi.MaterialeRow

                Dim listaRanduri As DataRow() = Me._dtMateriale.Select("codResursa IN(" + Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiMateriale.Name.ToString).ToString + ")")
                Dim i As Integer
                For i = 0 To listaRanduri.Length - 1
                    linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.MaterialeRow)
                    linieResursa.DenumireAlternativa = linieResursa.Denumire
                Next
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabManopera)
                Dim linieResursa As dsListaPreturi.ManoperaRow

                Dim listaRanduri As DataRow() = Me._dtManopera.Select("codResursa IN(" + Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiManopera.Name.ToString).ToString + ")")
                Dim i As Integer
                For i = 0 To listaRanduri.Length - 1
                    linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.ManoperaRow)
                    linieResursa.DenumireAlternativa = linieResursa.Denumire
                Next
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabUtilaj)
                Dim linieResursa As dsListaPreturi.UtilajRow

                Dim listaRanduri As DataRow() = Me._dtUtilaj.Select("codResursa IN(" + Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiUtilaj.Name.ToString).ToString + ")")
                Dim i As Integer
                For i = 0 To listaRanduri.Length - 1
                    linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.UtilajRow)
                    linieResursa.DenumireAlternativa = linieResursa.Denumire
                Next
            Case Me.tcListaResurse.TabPages.IndexOf(Me.tabTransport)
                Dim linieResursa As dsListaPreturi.TransportRow

                Dim listaRanduri As DataRow() = Me._dtTransport.Select("codResursa IN(" + Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiTransport.Name.ToString).ToString + ")")
                Dim i As Integer
                For i = 0 To listaRanduri.Length - 1
                    linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.TransportRow)
                    linieResursa.DenumireAlternativa = linieResursa.Denumire
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Fills in aliases for the selected material rows from AliasMateriale. The query joins each
    ''' alias to the Resursa rows created from the same source material (codSursa), keeps only
    ''' selected resources within the current estimates, and groups by alias text. Each distinct
    ''' alias therefore yields one row carrying the MAX of the ids.
    ''' </summary>
    Private Sub tsmiPreluareAliasAutomatMaterial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreluareAliasAutomatMaterial.Click
        Dim cnListeConsultate As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim coduriDeviz = Me.getCoduriDeviz
        ' Unlike in the indexing routines, the estimate code list goes through
        ' stergeVirgulaInitiala before it is placed in the IN list.
        stergeVirgulaInitiala(coduriDeviz)

        Dim daAliasuriMaterialCurent As New SqlDataAdapter("SELECT MAX(A.codMaterial) AS codResursa, MAX(A.codAliasMaterial) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD FROM AliasMateriale AS A " & vbCrLf &
                                                           "     LEFT OUTER JOIN Resursa AS G ON A.codMaterial=G.codSursa WHERE G.codResursa IN(" & Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiMateriale.Name.ToString).ToString & ") AND G.codDeviz IN(" & coduriDeviz & ") GROUP BY A.Alias", cnListeConsultate)
        Dim dtAliasuriMaterialCurent As New DataTable

        ' SqlDataAdapter.Fill opens the connection if it is closed and closes it again afterwards.
        daAliasuriMaterialCurent.Fill(dtAliasuriMaterialCurent)

        Dim linieResursa As dsListaPreturi.MaterialeRow
        ' The same selected codes that filter the SQL also pick the in-memory rows to update, so
        ' both sides cover one set of resources.
        Dim listaRanduri As DataRow() = Me._dtMateriale.Select("codResursa IN(" & getCoduriResurseSelectateGridString(Me.dgvListaPreturiMateriale.Name.ToString).ToString & ")")

        Dim i As Integer = 0
        While i < listaRanduri.Length
            linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.MaterialeRow)

            Dim linieAliasMaterialGasit As DataRow
            ' Looks up the fetched alias rows whose codResursaD equals this row's resource code.
            Dim listaRanduriAliasuri As DataRow() = dtAliasuriMaterialCurent.Select("codResursaD=" & getLongValue(linieResursa.codResursa))

            Dim j As Integer = 0
            ' Exit While makes this run at most once, so the first matching alias wins. When a
            ' resource has several distinct aliases, several rows match and only the first
            ' returned by Select is used. A row with no match keeps its current
            ' DenumireAlternativa.
            While j < listaRanduriAliasuri.Length
                linieAliasMaterialGasit = DirectCast(listaRanduriAliasuri(j), DataRow)
                linieResursa.DenumireAlternativa = linieAliasMaterialGasit.Item("Alias").ToString
                Exit While
            End While

            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Same steps as the material version, using AliasManopera, codManopera and the labour grid and
    ''' table.
    ''' </summary>
    Private Sub tsmiPreluareAliasAutomatManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreluareAliasAutomatManopera.Click
        Dim cnListeConsultate As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim coduriDeviz = Me.getCoduriDeviz
        stergeVirgulaInitiala(coduriDeviz)

        Dim daAliasuriManoperaCurent As New SqlDataAdapter("SELECT MAX(A.codManopera) AS codResursa, MAX(A.codAliasManopera) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD FROM AliasManopera AS A " & vbCrLf &
                                                            "     LEFT OUTER JOIN Resursa AS G ON A.codManopera=G.codSursa WHERE G.codResursa IN(" & Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiManopera.Name.ToString).ToString & ") AND G.codDeviz IN(" & coduriDeviz & ") GROUP BY A.Alias", cnListeConsultate)
        Dim dtAliasuriManoperaCurent As New DataTable

        daAliasuriManoperaCurent.Fill(dtAliasuriManoperaCurent)

        Dim linieResursa As dsListaPreturi.ManoperaRow
        Dim listaRanduri As DataRow() = Me._dtManopera.Select("codResursa IN(" & getCoduriResurseSelectateGridString(Me.dgvListaPreturiManopera.Name.ToString).ToString & ")")

        Dim i As Integer = 0
        While i < listaRanduri.Length
            linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.ManoperaRow)

            Dim linieAliasManoperaGasit As DataRow
            ' Matches on codResursaD, the MAX resource code of each alias group, as in the
            ' material version.
            Dim listaRanduriAliasuri As DataRow() = dtAliasuriManoperaCurent.Select("codResursaD=" & getLongValue(linieResursa.codResursa))

            Dim j As Integer = 0
            ' Only the first matching alias is applied; rows with no alias stay unchanged.
            While j < listaRanduriAliasuri.Length
                linieAliasManoperaGasit = DirectCast(listaRanduriAliasuri(j), DataRow)
                linieResursa.DenumireAlternativa = linieAliasManoperaGasit.Item("Alias").ToString
                Exit While
            End While

            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Same steps as the material version, using AliasUtilaj, codUtilaj and the machinery grid and
    ''' table.
    ''' </summary>
    Private Sub tsmiPreluareAutomataAliasUtilaje_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreluareAutomataAliasUtilaje.Click
        Dim cnListeConsultate As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim coduriDeviz = Me.getCoduriDeviz
        stergeVirgulaInitiala(coduriDeviz)

        Dim daAliasuriUtilajCurent As New SqlDataAdapter("SELECT MAX(A.codUtilaj) AS codResursa, MAX(A.codAliasUtilaj) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD FROM AliasUtilaj AS A " & vbCrLf &
                                                         "     LEFT OUTER JOIN Resursa AS G ON A.codUtilaj=G.codSursa WHERE G.codResursa IN(" & Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiUtilaj.Name.ToString).ToString & ") AND G.codDeviz IN(" & coduriDeviz & ") GROUP BY A.Alias", cnListeConsultate)
        Dim dtAliasuriUtilajCurent As New DataTable

        daAliasuriUtilajCurent.Fill(dtAliasuriUtilajCurent)

        Dim linieResursa As dsListaPreturi.UtilajRow
        Dim listaRanduri As DataRow() = Me._dtUtilaj.Select("codResursa IN(" & getCoduriResurseSelectateGridString(Me.dgvListaPreturiUtilaj.Name.ToString).ToString & ")")

        Dim i As Integer = 0
        While i < listaRanduri.Length
            linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.UtilajRow)

            Dim linieAliasUtilajGasit As DataRow
            Dim listaRanduriAliasuri As DataRow() = dtAliasuriUtilajCurent.Select("codResursaD=" & getLongValue(linieResursa.codResursa))

            Dim j As Integer = 0
            ' Only the first matching alias is applied; rows with no alias stay unchanged.
            While j < listaRanduriAliasuri.Length
                linieAliasUtilajGasit = DirectCast(listaRanduriAliasuri(j), DataRow)
                linieResursa.DenumireAlternativa = linieAliasUtilajGasit.Item("Alias").ToString
                Exit While
            End While

            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Same steps as the material version, using AliasTransport, codTransport and the transport
    ''' grid and table.
    ''' </summary>
    Private Sub tsmiPreluareAutomataAliasTransport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreluareAutomataAliasTransport.Click
        Dim cnListeConsultate As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim coduriDeviz = Me.getCoduriDeviz
        stergeVirgulaInitiala(coduriDeviz)

        Dim daAliasuriTransportCurent As New SqlDataAdapter("SELECT MAX(A.codTransport) AS codResursa, MAX(A.codAliasTransport) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD FROM AliasTransport AS A " & vbCrLf &
                                                            "     LEFT OUTER JOIN Resursa AS G ON A.codTransport=G.codSursa WHERE G.codResursa IN(" & Me.getCoduriResurseSelectateGridString(Me.dgvListaPreturiTransport.Name.ToString).ToString & ") AND G.codDeviz IN(" & coduriDeviz & ") GROUP BY A.Alias", cnListeConsultate)
        Dim dtAliasuriTransportCurent As New DataTable

        daAliasuriTransportCurent.Fill(dtAliasuriTransportCurent)

        Dim linieResursa As dsListaPreturi.TransportRow
        Dim listaRanduri As DataRow() = Me._dtTransport.Select("codResursa IN(" & getCoduriResurseSelectateGridString(Me.dgvListaPreturiTransport.Name.ToString).ToString & ")")

        Dim i As Integer = 0
        While i < listaRanduri.Length
            linieResursa = DirectCast(listaRanduri(i), dsListaPreturi.TransportRow)

            Dim linieAliasTransportGasit As DataRow
            Dim listaRanduriAliasuri As DataRow() = dtAliasuriTransportCurent.Select("codResursaD=" & getLongValue(linieResursa.codResursa))

            Dim j As Integer = 0
            ' Only the first matching alias is applied; rows with no alias stay unchanged.
            While j < listaRanduriAliasuri.Length
                linieAliasTransportGasit = DirectCast(listaRanduriAliasuri(j), DataRow)
                linieResursa.DenumireAlternativa = linieAliasTransportGasit.Item("Alias").ToString
                Exit While
            End While

            i += 1
        End While
    End Sub


    ''' <summary>
    ''' Acts only on the item that becomes checked. The Tag of tsbPreturiReferintaResursa then
    ''' points at that item, and its Text is stored as tipPretReferintaAutomat through
    ''' clsFormatareCheckBox.regKey_DevizD_Value. Uncheck events are ignored, so the stored choice
    ''' is always the last item checked.
    ''' </summary>
    Private Sub tsmiPretReferintaResursa_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualReferintaResursa.CheckedChanged, tsmiPretMaximReferintaResursa.CheckedChanged, tsmiPretMediuReferintaResursa.CheckedChanged, tsmiPretMinimReferintaResursa.CheckedChanged
        Dim senderTSMI As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        If senderTSMI.Checked Then
            tsbPreturiReferintaResursa.Tag = senderTSMI
            clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretReferintaAutomat") = senderTSMI.Text
        End If
    End Sub

    ''' <summary>
    ''' Same rule for favourite prices: the last checked item goes into the Tag of
    ''' tsbPreturiFavoriteResursa, and its Text is stored as tipPretFavoritAutomat.
    ''' </summary>
    Private Sub tsmiPretFavoriteResursa_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiPretActualFavoriteResursa.CheckedChanged, tsmiPretMaximFavoriteResursa.CheckedChanged, tsmiPretMediuFavoriteResursa.CheckedChanged, tsmiPretMinimFavoriteResursa.CheckedChanged
        Dim senderTSMI As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        If senderTSMI.Checked Then
            tsbPreturiFavoriteResursa.Tag = senderTSMI
            clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretFavoritAutomat") = senderTSMI.Text
        End If
    End Sub


End Class
