' Runs the resource price lists of this form, one grid per resource kind (material, labour,
' equipment, transport, freight), each bound to its own DataTable. Menu handlers show or hide grid
' columns through a naming convention from menu item to column, and a column filter dialog feeds
' per-tab dictionaries whose entries are joined into the table view's RowFilter. fillManopera
' reloads the labour table and sets its computed columns through setareExpresiiManopera. It then
' rebinds the grid, with the flags _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled and
' _dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled cleared, so those handlers skip the
' rebinding. Option Compare Text makes every = and <> string comparison in this file
' case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports DevizGeneral
Imports GarneTo.Utilitare.modificareResurse

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form



#Region " ContextMenu utilaje si transporturi "

    ''' <summary>
    ''' Untagged items act as group selectors: clicking one shows only the tagged items whose Tag
    ''' equals its name and hides every other tagged item, while untagged items stay visible.
    ''' Clicking a tagged item only flips its check mark.
    ''' </summary>
    Private Sub cmsCapTabelUtilaj_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsCapTabelUtilajDenumire.ItemClicked, cmsCapTabelUtilajPret.ItemClicked, cmsCapTabelUtilajPretDecontare.ItemClicked, cmsCapTabelUtilajCantitate.ItemClicked, cmsCapTabelUtilajCantitatiRealizate.ItemClicked

        ' Separators and other non-menu items fall through without any effect.
        If TypeOf e.ClickedItem Is ToolStripMenuItem Then
            Dim tsmi As ToolStripMenuItem
            tsmi = CType(e.ClickedItem, ToolStripMenuItem)
            If tsmi.Tag Is Nothing Then
                Dim itm As ToolStripItem
                For Each itm In cmsCapTabelUtilaj.Items
                    If Not itm.Tag Is Nothing Then
                        ' Under Option Compare Text a Tag of "pret" matches an item named "Pret".
                        itm.Visible = (itm.Tag.ToString = tsmi.Name)
                    End If
                Next
            Else
                ' The check state is flipped here in code, once for each click that reaches this
                ' handler.
                tsmi.Checked = Not tsmi.Checked
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same group-selector and toggle logic as the equipment header menu, applied to the items of
    ''' cmsCapTabelTransport.
    ''' </summary>
    Private Sub cmsCapTabelTransport_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsCapTabelTransportDenumire.ItemClicked, cmsCapTabelTransportPret.ItemClicked, cmsCapTabelTransportPretDecontare.ItemClicked, cmsCapTabelTransportCantitate.ItemClicked, cmsCapTabelTransportCantitatiRealizate.ItemClicked

        If TypeOf e.ClickedItem Is ToolStripMenuItem Then
            Dim tsmi As ToolStripMenuItem
            tsmi = CType(e.ClickedItem, ToolStripMenuItem)
            If tsmi.Tag Is Nothing Then
                Dim itm As ToolStripItem
                For Each itm In cmsCapTabelTransport.Items
                    If Not itm.Tag Is Nothing Then
                        itm.Visible = (itm.Tag.ToString = tsmi.Name)
                    End If
                Next
            Else
                tsmi.Checked = Not tsmi.Checked
            End If
        End If

    End Sub

#End Region

#Region " Meniu Columns "

    ''' <summary>
    ''' Maps a column menu item to its grid column by name, e.g. "tsmiMaterial_Pret" becomes
    ''' "dgvtbcMaterial_Pret". Nothing happens when no column has that name. Events raised before
    ''' _initialisedComponent is set are ignored.
    ''' </summary>
    Private Sub tsmiMaterial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMaterial_DenumirePartener.CheckedChanged, tsmiMaterial_PretUnitarDecontare.CheckedChanged, tsmiMaterial_ValoareIndecontare.CheckedChanged, tsmiMaterial_TipPret.CheckedChanged, tsmiMaterial_DataPret.CheckedChanged, tsmiMaterial_Moneda.CheckedChanged, tsmiMaterial_Pret.CheckedChanged, tsmiMaterial_CantitateBeneficiar.CheckedChanged, tsmiMaterial_Cantitate.CheckedChanged, tsmiMaterial_UM.CheckedChanged, tsmiMaterial_DenumireAlternativa.CheckedChanged, tsmiMaterial_PretUnitarIn.CheckedChanged, tsmiMaterial_ValoareIn.CheckedChanged, tsmiMaterial_Pondere.CheckedChanged, tsmiMaterial_CantitateSuplimentara.CheckedChanged, tsmiMaterial_CantitateRenuntata.CheckedChanged, tsmiMaterial_GreutateTotalaDecontare.CheckedChanged, tsmiMaterial_MonedaDecontare.CheckedChanged, tsmiMaterial_PretUnitarInDecontare.CheckedChanged, tsmiMaterial_CoeficientRevizuire.CheckedChanged, tsmiMaterial_ICTP.CheckedChanged, tsmiMaterial_ICPCAEN.CheckedChanged, tsmiMaterial_GrupaCAEN.CheckedChanged, tsmiMaterial_ICTPDecontare.CheckedChanged, tsmiMaterial_ICPCAENDEcontare.CheckedChanged, tsmiMaterial_dataDecontare.CheckedChanged, tsmiMaterial_FurnizorDecontare.CheckedChanged, tsmiMaterial_IndiceActualizare.CheckedChanged, tsmiMaterial_NrOferteFavorite.CheckedChanged, tsmiMaterial_Semnificativ.CheckedChanged, tsmiMaterial_ResursaTransportataSantier.CheckedChanged, tsmiMaterial_Cod.CheckedChanged, tsmiMaterial_CantitateRealizata.CheckedChanged
        If _initialisedComponent Then
            Dim tsmi As ToolStripMenuItem
            Dim dgvCol As DataGridViewColumn

            tsmi = CType(sender, ToolStripMenuItem)
            dgvCol = dgvListaPreturiMateriale.Columns(tsmi.Name.Replace("tsmi", "dgvtbc"))
            If Not dgvCol Is Nothing Then
                ' A column shows only while its item is both checked and enabled, so a disabled
                ' item hides its column even if checked.
                dgvCol.Visible = tsmi.Checked And tsmi.Enabled
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same name mapping as for materials, with "tsmiFraht_X" becoming "dgvtbcFraht_X" in the
    ''' freight grid.
    ''' </summary>
    Private Sub tsmiFraht_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFraht_MonedaFraht.CheckedChanged, tsmiFraht_DataFraht.CheckedChanged, tsmiFraht_TipFraht.CheckedChanged, tsmiFraht_MonedaFrahtDecontare.CheckedChanged, tsmiFraht_Cod.CheckedChanged, tsmiFraht_stringCalculFrahtdecontare.CheckedChanged, tsmiFraht_stringCalculFraht.CheckedChanged, tsmiFraht_ValoareFrahtInDecontare.CheckedChanged, tsmiFraht_ValoareFraht.CheckedChanged, tsmiFraht_VitezaMedieFraht.CheckedChanged, tsmiFraht_ProprietateFraht.CheckedChanged, tsmiFraht_PretFrahtIn.CheckedChanged, tsmiFraht_PretFraht.CheckedChanged, tsmiFraht_PretFrahtIndecontare.CheckedChanged, tsmiFraht_PretFrahtDecontare.CheckedChanged, tsmiFraht_ProcentActualizareFraht.CheckedChanged, tsmiFraht_PondereFraht.CheckedChanged, tsmiFraht_MijlocTransport.CheckedChanged, tsmiFraht_DistantaFraht.CheckedChanged, tsmiFraht_dataFrahtDecontare.CheckedChanged, tsmiFraht_DenumireTransport.CheckedChanged, tsmiFraht_DenumireGrupaMateriale.CheckedChanged, tsmiFraht_DenumireAlternativa.CheckedChanged, tsmiFraht_CoeficientRevizuireFraht.CheckedChanged, tsmiFraht_CapacitateFraht.CheckedChanged, tsmiFraht_Cantitate.CheckedChanged, tsmiFraht_GreutateTotala.CheckedChanged, tsmiFraht_Greutate.CheckedChanged, tsmiFraht_UM.CheckedChanged
        If _initialisedComponent Then
            Dim tsmi As ToolStripMenuItem
            Dim dgvCol As DataGridViewColumn

            tsmi = CType(sender, ToolStripMenuItem)
            dgvCol = dgvListaPreturiFraht.Columns(tsmi.Name.Replace("tsmi", "dgvtbc"))
            If Not dgvCol Is Nothing Then
                dgvCol.Visible = tsmi.Checked And tsmi.Enabled
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same name mapping for the labour grid; "tsmiManopera_X" becomes "dgvtbcManopera_X".
    ''' </summary>
    Private Sub tsmiManopera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiManopera_Pondere.CheckedChanged, tsmiManopera_PretUnitarIn.CheckedChanged, tsmiManopera_ValoareIn.CheckedChanged, tsmiManopera_DataDecontare.CheckedChanged, tsmiManopera_PretUnitarInDecontare.CheckedChanged, tsmiManopera_ValoareIndecontare.CheckedChanged, tsmiManopera_ProcentActualizare.CheckedChanged, tsmiManopera_PretDecontare.CheckedChanged, tsmiManopera_TipPret.CheckedChanged, tsmiManopera_Pret.CheckedChanged, tsmiManopera_MonedaDecontare.CheckedChanged, tsmiManopera_Moneda.CheckedChanged, tsmiManopera_DataPret.CheckedChanged, tsmiManopera_Cod.CheckedChanged, tsmiManopera_UM.CheckedChanged, tsmiManopera_DenumireAlternativa.CheckedChanged, tsmiManopera_CantitateSuplimentara.CheckedChanged, tsmiManopera_CantitateRenuntata.CheckedChanged, tsmiManopera_Cantitate.CheckedChanged, tsmiManopera_CantitateRealizata.CheckedChanged
        If _initialisedComponent Then
            Dim tsmi As ToolStripMenuItem
            Dim dgvCol As DataGridViewColumn

            tsmi = CType(sender, ToolStripMenuItem)
            dgvCol = dgvListaPreturiManopera.Columns(tsmi.Name.Replace("tsmi", "dgvtbc"))
            If Not dgvCol Is Nothing Then
                dgvCol.Visible = tsmi.Checked And tsmi.Enabled
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same name mapping for the equipment grid; "tsmiUtilaj_X" becomes "dgvtbcUtilaj_X".
    ''' </summary>
    Private Sub tsmiUtilaj_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiUtilaj_Pondere.CheckedChanged, tsmiUtilaj_PretUnitarIn.CheckedChanged, tsmiUtilaj_ValoareIn.CheckedChanged, tsmiUtilaj_PretUnitarInDecontare.CheckedChanged, tsmiUtilaj_StringCalculPret.CheckedChanged, tsmiUtilaj_StringCalculPretDecontare.CheckedChanged, tsmiUtilaj_PretDecontare.CheckedChanged, tsmiUtilaj_DataPretDecontare.CheckedChanged, tsmiUtilaj_ValoareTotalaDecontare.CheckedChanged, tsmiUtilaj_DenumirePartener.CheckedChanged, tsmiUtilaj_ProcentActualizare.CheckedChanged, tsmiUtilaj_MonedaDecontare.CheckedChanged, tsmiUtilaj_DataPret.CheckedChanged, tsmiUtilaj_TipPret.CheckedChanged, tsmiUtilaj_Pret.CheckedChanged, tsmiUtilaj_Moneda.CheckedChanged, tsmiUtilaj_Cod.CheckedChanged, tsmiUtilaj_UM.CheckedChanged, tsmiUtilaj_DenumireAlternativa.CheckedChanged, tsmiUtilaj_CoeficientRevizuire.CheckedChanged, tsmiUtilaj_CantitateSuplimentara.CheckedChanged, tsmiUtilaj_CantitateRenuntata.CheckedChanged, tsmiUtilaj_Cantitate.CheckedChanged, tsmiUtilaj_CantitateRealizata.CheckedChanged
        If _initialisedComponent Then
            Dim tsmi As ToolStripMenuItem
            Dim dgvCol As DataGridViewColumn

            tsmi = CType(sender, ToolStripMenuItem)
            dgvCol = dgvListaPreturiUtilaj.Columns(tsmi.Name.Replace("tsmi", "dgvtbc"))
            If Not dgvCol Is Nothing Then
                dgvCol.Visible = tsmi.Checked And tsmi.Enabled
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same name mapping for the transport grid; "tsmiTransport_X" becomes "dgvtbcTransport_X".
    ''' </summary>
    Private Sub tsmiTransport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTransport_Pondere.CheckedChanged, tsmiTransport_PretUnitarIn.CheckedChanged, tsmiTransport_ValoareIn.CheckedChanged, tsmiTransport_DataPretDecontare.CheckedChanged, tsmiTransport_PretConvertitDecontare.CheckedChanged, tsmiTransport_StringCalculPret.CheckedChanged, tsmiTransport_StringCalculPretDecontare.CheckedChanged, tsmiTransport_PretDecontare.CheckedChanged, tsmiTransport_ValoareTotalaDecontare.CheckedChanged, tsmiTransport_DenumirePartener.CheckedChanged, tsmiTransport_CoeficientRevizuire.CheckedChanged, tsmiTransport_ProcentActualizare.CheckedChanged, tsmiTransport_MonedaDecontare.CheckedChanged, tsmiTransport_DataPret.CheckedChanged, tsmiTransport_TipPret.CheckedChanged, tsmiTransport_Pret.CheckedChanged, tsmiTransport_Moneda.CheckedChanged, tsmiTransport_Cantitate.CheckedChanged, tsmiTransport_UM.CheckedChanged, tsmiTransport_DenumireAlternativa.CheckedChanged, tsmiTransport_Cod.CheckedChanged, tsmiTransport_CantitateSuplimentara.CheckedChanged, tsmiTransport_CantitateRenuntata.CheckedChanged, tsmiTransport_CantitateRealizata.CheckedChanged
        If _initialisedComponent Then
            Dim tsmi As ToolStripMenuItem
            Dim dgvCol As DataGridViewColumn

            tsmi = CType(sender, ToolStripMenuItem)
            dgvCol = dgvListaPreturiTransport.Columns(tsmi.Name.Replace("tsmi", "dgvtbc"))
            If Not dgvCol Is Nothing Then
                dgvCol.Visible = tsmi.Checked And tsmi.Enabled
            End If
        End If

    End Sub

#End Region

#Region " Filtre coloane din meniul Optiuni / Modul de afisare "

    ''' <summary>
    ''' Chooses the grid of the selected tab and opens the filter dialog, seeded with the current
    ''' cell's displayed value and its column's data property and header. Only an OK result applies
    ''' the filter.
    ''' </summary>
    Private Sub tsmiSeteazaFiltruColoana_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSeteazaFiltruColoanaMat.Click, tsmiSeteazaFiltruColTra.Click, tsmiSeteazaFiltruColUti.Click, tsmiSeteazaFiltruColMan.Click, tsmiSeteazaFiltruColFraht.Click

        Dim dgvResursa As DataGridView = Nothing

        Dim index As Integer = tcListaResurse.SelectedIndex
        If index = tcListaResurse.TabPages.IndexOf(Me.tabMateriale) Then
            dgvResursa = dgvListaPreturiMateriale

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabManopera) Then
            dgvResursa = dgvListaPreturiManopera

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabUtilaj) Then
            dgvResursa = dgvListaPreturiUtilaj

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabTransport) Then
            dgvResursa = dgvListaPreturiTransport

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabFraht) Then
            dgvResursa = dgvListaPreturiFraht

        Else
            ' A tab that is not one of the five resource tabs leaves filters unchanged.
            Exit Sub
        End If

        ' Without a current cell there is no column to filter on, so the dialog is not shown.
        If dgvResursa.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Dim frf As frmFiltruStringDecimal = frmFiltruStringDecimal.getInstance(dgvResursa.CurrentCell.FormattedValue, dgvResursa.CurrentCell.OwningColumn.DataPropertyName, dgvResursa.CurrentCell.OwningColumn.HeaderText)
        If frf.ShowDialog = Windows.Forms.DialogResult.OK Then
            AplicaFiltru(frf)
        End If

    End Sub
    ''' <summary>
    ''' Keeps one filter per column, keyed by header text, in the dictionary of the selected tab,
    ''' then rebuilds the table view's RowFilter from all of them. The freight tab uses
    ''' filtreTransportMaterial and filters _dtMateriale.
    ''' </summary>
    Private Sub AplicaFiltru(ByRef f As frmFiltruStringDecimal)
        Dim dgvResursa As DataGridView = Nothing
        Dim filtre As Dictionary(Of String, String) = Nothing
        Dim dt As DataTable = Nothing


        Dim index As Integer = tcListaResurse.SelectedIndex
        If index = tcListaResurse.TabPages.IndexOf(Me.tabMateriale) Then
            dgvResursa = dgvListaPreturiMateriale
            filtre = filtreMaterial
            dt = _dtMateriale

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabManopera) Then
            dgvResursa = dgvListaPreturiManopera
            filtre = filtreManopera
            dt = _dtManopera

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabUtilaj) Then
            dgvResursa = dgvListaPreturiUtilaj
            filtre = filtreUtilaj
            dt = _dtUtilaj

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabTransport) Then
            dgvResursa = dgvListaPreturiTransport
            filtre = filtreTransport
            dt = _dtTransport

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabFraht) Then
            dgvResursa = dgvListaPreturiFraht
            filtre = filtreTransportMaterial
            dt = _dtMateriale

        Else
            Exit Sub
        End If

        If dgvResursa Is Nothing Then
            Exit Sub
        End If
        If filtre Is Nothing Then
            Exit Sub
        End If
        If dt Is Nothing Then
            Exit Sub
        End If
        If dgvResursa.CurrentCell Is Nothing Then
            Exit Sub
        End If

        ' An empty filter from the dialog leaves the stored filters and the RowFilter as they
        ' were.
        Dim filtru_curent As String = f.getRowFilterPrivat
        If filtru_curent = "" Then
            Exit Sub
        End If

        Dim nume_coloana As String = dgvResursa.Columns(dgvResursa.CurrentCell.ColumnIndex).HeaderText
        Dim nume_camp As String = dgvResursa.Columns(dgvResursa.CurrentCell.ColumnIndex).DataPropertyName
        ' The column tooltip shows the readable form of the filter, while the dictionary stores
        ' the expression form.
        dgvResursa.Columns(dgvResursa.CurrentCell.ColumnIndex).ToolTipText = f.getRowFilterPublic

        ' A new filter on a column that already has one replaces it, so conditions on one column
        ' never pile up.
        If filtre.ContainsKey(nume_coloana) Then
            filtre(nume_coloana) = filtru_curent
        Else
            filtre.Add(nume_coloana, filtru_curent)
        End If

        filtru_curent = ""
        Dim k As String
        For Each k In filtre.Keys
            ' Each entry is prefixed with " AND ". The dictionary has at least the entry just
            ' stored, so the string is never empty here.
            filtru_curent += " AND " + filtre(k)
        Next
        ' Cutting 4 characters turns " AND Pret > 5 AND UM = 'kg'" into " Pret > 5 AND UM = 'kg'";
        ' the one leading space left is harmless in a RowFilter.
        filtru_curent = filtru_curent.Substring(4)

        ' The filter acts on the table's DefaultView, which is what a grid bound directly to the
        ' table shows.
        dt.DefaultView.RowFilter = filtru_curent

    End Sub

#End Region


    ''' <summary>
    ''' Opens alias setting for the grid of the selected tab, passing the terms table name and
    ''' location for that resource kind. The freight tab has no branch, so nothing happens there.
    ''' </summary>
    Private Sub tsmiPreluareTermenMat_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = tcListaResurse.SelectedIndex
        If index = tcListaResurse.TabPages.IndexOf(Me.tabMateriale) Then
            setareAliasResurse(dgvListaPreturiMateriale, "TermeniMaterial", frmSetAlias.enum_LocatieListaResursa.material)

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabManopera) Then
            setareAliasResurse(dgvListaPreturiManopera, "TermeniManopera", frmSetAlias.enum_LocatieListaResursa.manopera)

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabUtilaj) Then
            setareAliasResurse(dgvListaPreturiUtilaj, "TermeniUtilaj", frmSetAlias.enum_LocatieListaResursa.utilaj)

        ElseIf index = tcListaResurse.TabPages.IndexOf(Me.tabTransport) Then
            setareAliasResurse(dgvListaPreturiTransport, "TermeniTransport", frmSetAlias.enum_LocatieListaResursa.transport)

        End If
    End Sub

    ''' <summary>
    ''' Skips while fillManopera rebinds a grid. When the list editor exists for this form, it puts
    ''' the current row's alternative name into the editor title and the first word of that name
    ''' into the supplier criterion, then sets SchimbareSelectie.
    ''' </summary>
    Private Sub dgvListaPreturiResurse_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvListaPreturiUtilaj.CurrentCellChanged, dgvListaPreturiTransport.CurrentCellChanged, dgvListaPreturiFraht.CurrentCellChanged
        If Not Me._dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled Then Exit Sub
        Dim dgv As DataGridView = CType(sender, DataGridView)
        If dgv.CurrentCell Is Nothing Then Exit Sub
        With dgv
            If frmEditareResursaLista.isInstanced(Me) Then
                Dim den_res As String = ""
                ' Grids are told apart by name, compared case-insensitively.
                Select Case dgv.Name
                    Case dgvListaPreturiMateriale.Name
                        den_res = dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_DenumireAlternativa.Name).Value.ToString
                    Case dgvListaPreturiManopera.Name
                        den_res = dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_DenumireAlternativa.Name).Value.ToString
                    Case dgvListaPreturiUtilaj.Name
                        den_res = dgvListaPreturiUtilaj.CurrentRow.Cells(dgvtbcUtilaj_DenumireAlternativa.Name).Value.ToString
                    Case dgvListaPreturiTransport.Name
                        den_res = dgvListaPreturiTransport.CurrentRow.Cells(dgvtbcTransport_DenumireAlternativa.Name).Value.ToString
                    Case dgvListaPreturiFraht.Name
                        den_res = dgvListaPreturiFraht.CurrentRow.Cells(dgvtbcFraht_DenumireAlternativa.Name).Value.ToString
                End Select

                With frmEditareResursaLista.getInstance(Me)
                    .lblTitlu.Text = den_res
                    ' Splitting on a space takes the first word, e.g. "Beton C20 livrat" gives
                    ' "Beton"; an empty name gives "".
                    Dim tmp As String = den_res.Split(" ")(0)
                    .cmbCriteriuFurnizor.Text = tmp
                    .SchimbareSelectie = True
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' anuleaza cantitatea beneficiar a resurselor care nu se mai regasesc in ResursaTmp pentru devizele selectate
    ''' </summary>
    Private Sub tsmiEliminaMaterialBeneficiarArticoleSterse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiEliminaMaterialBeneficiarArticoleSterse.Click
        ' Zeroes CantitateBeneficiar for resources of the selected estimates that have no matching
        ' codDeviz and codResursa pair in ResursaTmp. The LEFT OUTER JOIN with the IS NULL test
        ' keeps only the unmatched rows.
        Dim coduri_Deviz As String = getCoduriDeviz()
        Dim cmd As String
        ' The string from getCoduriDeviz is pasted verbatim into the IN list, so it must already
        ' be valid SQL list text.
        cmd = "   UPDATE Resursa" + ControlChars.NewLine + _
              "   SET CantitateBeneficiar = 0" + ControlChars.NewLine + _
              "   FROM Resursa LEFT OUTER JOIN" + ControlChars.NewLine + _
              "       ResursaTmp AS R_Tmp ON Resursa.codDeviz = R_Tmp.codDeviz AND Resursa.codResursa = R_Tmp.codResursa" + ControlChars.NewLine + _
              "   WHERE R_Tmp.codResursa Is NULL" + ControlChars.NewLine + _
              "       AND Resursa.codDeviz IN(" + coduri_Deviz + ")"

        utilDB.executeNonQuery(cmd)
    End Sub

#Region " Aliase utilizate editare resursa "

    ''' <summary>
    ''' A double-click on the alternative name, with the editor open and supplier prices chosen,
    ''' refines the supplier criterion and reloads the editor pages. Any other column, or no editor,
    ''' calls pretulMeu. With the editor open but supplier prices not chosen, nothing happens.
    ''' </summary>
    Private Sub dgvListaPreturiMateriale_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvListaPreturiMateriale.CellContentDoubleClick
        If Me.dgvListaPreturiMateriale.Columns(e.ColumnIndex).Name = dgvtbcMaterial_DenumireAlternativa.Name AndAlso _
            frmEditareResursaLista.isInstanced(Me) Then
            With frmEditareResursaLista.getInstance(Me)
                If .rbtPreturiFurnizori.Checked Then
                    Dim tf As String = .cmbCriteriuFurnizor.Text
                    Dim tdf As String
                    ' The name is read from the current row, which the double-click has already
                    ' made current.
                    tdf = dgvListaPreturiMateriale.CurrentRow.Cells(dgvtbcMaterial_DenumireAlternativa.Name).Value.ToString
                    If tdf.ToLower.IndexOf(tf.ToLower) > -1 Then ' daca categoria de furnizor se regaseste in denumirea furnizorului
                        ' Takes the text after the criterion, e.g. criterion "SC" in "Depozit SC
                        ' Alfa Beta" gives "Alfa Beta". Its first word is appended, making "SC
                        ' Alfa". An empty criterion matches at position 0, so the name's first
                        ' word is appended after a leading space.
                        Dim faraCat As String = tdf.Substring(tdf.ToLower.IndexOf(tf.ToLower) + tf.Length).Trim
                        tf += " " + faraCat.Split(" ")(0)
                        .cmbCriteriuFurnizor.Text = tf
                        .fillDatelePaginii(frmEditareResursaLista.tabDeschidereExtern._neschimbat)
                    Else
                        pretulMeu()
                    End If
                End If
            End With
        Else
            pretulMeu()
        End If
    End Sub
#End Region

#Region " Incarcarea listelor de resurse "

    ''' <summary>
    ''' Rebuilds the labour list from the database and rebinds its grid. It keeps the selected
    ''' codes, the current code and the sort order from before the reload and restores them
    ''' afterwards.
    ''' </summary>
    Private Sub fillManopera()
        Dim list_cod As ArrayList = getCoduriResurseSelectateGrid(Me.dgvListaPreturiManopera.Name)
        Dim curent_cod As Long = -1
        If Not dgvListaPreturiManopera.CurrentRow Is Nothing Then
            ' A curent_cod of -1 means there was no current row to return to.
            curent_cod = CType(dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_codResursa.Name).Value, Long)
        End If
        ' The sort column and direction are read before DataSource is cleared.
        Dim soc As DataGridViewColumn = Me.dgvListaPreturiManopera.SortedColumn
        Dim sood As Windows.Forms.SortOrder = Me.dgvListaPreturiManopera.SortOrder
        ' The grid is detached before _dtManopera is replaced by a fresh table.
        Me.dgvListaPreturiManopera.DataSource = Nothing
        _dtManopera = New dsListaPreturi.ManoperaDataTable
        Dim coduri_Deviz As String = getCoduriDeviz()
        ' The query text comes from utilListePreturi and is built from the estimate codes, the
        ' temporary resource table name and the list type.
        Dim sCmd As String = utilListePreturi.getSQLFillManoperaListaPreturi(coduri_Deviz, "0", Me._denumTabelResursaTMP, Me._tipLista)

        Dim da As New SqlClient.SqlDataAdapter(sCmd, utilDB.dataBaseConnectionString) ' creaza un nou obiect SqlDataAdapter pentru comanda SQL
        da.Fill(_dtManopera)

        ' The computed columns are set only after Fill, since they belong to the new table and one
        ' step sums the loaded values.
        Me.setareExpresiiManopera()

        ' The test relies on the declared order of the enum: only values from
        ' Recalculeaza_manopere to Recalculeaza_utilaje_si_transport, inclusive, recompute the
        ' percentages.
        If (_pornireInitialaListeResurse >= enum_pornireInitialaListeResurse.Recalculeaza_manopere AndAlso _
             _pornireInitialaListeResurse <= enum_pornireInitialaListeResurse.Recalculeaza_utilaje_si_transport) Then
            Dim dr As dsListaPreturi.ManoperaRow
            ' Select returns an array of all rows, so assigning values inside the loop does not
            ' disturb the iteration.
            For Each dr In _dtManopera.Select
                ' IsMonedaNull and IsMonedaDecontareNull are tested first with OrElse, so a null
                ' currency is never read from the typed row. Null or differing currencies compare
                ' the converted unit prices; equal currencies compare the raw prices.
                If dr.IsMonedaNull OrElse dr.IsMonedaDecontareNull OrElse dr.Moneda <> dr.MonedaDecontare Then
                    If dr.PretUnitarIn <> 0 Then
                        ' For example, a converted price of 55 against 50 gives 110; a zero
                        ' divisor gives 0 instead of dividing.
                        dr.ProcentActualizare = (dr.PretUnitarInDecontare / dr.PretUnitarIn) * 100
                    Else
                        dr.ProcentActualizare = 0
                    End If
                Else
                    If dr.PretUnitar <> 0 Then
                        ' For example, a settlement price of 45 against an offer price of 50 gives
                        ' 90.
                        dr.ProcentActualizare = (dr.PretUnitarDecontare / dr.PretUnitar) * 100

                    Else
                        dr.ProcentActualizare = 0
                    End If
                End If
            Next dr
        End If


        Me.stpNumarRes.Text = "Numar manopere : " + _dtManopera.Rows.Count.ToString
        ' Both handler flags are cleared so cell value and current cell events raised while
        ' rebinding do not run their handlers.
        _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled = False
        _dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = False

        If Not IsNothing(soc) Then
            ' The old sort is replayed on the new view by data property name, e.g. "Pret DESC".
            ' With no sorted column, the view stays unsorted.
            _dtManopera.DefaultView.Sort = soc.DataPropertyName + IIf(sood = Windows.Forms.SortOrder.Descending, " DESC", " ASC").ToString
        End If
        Me.dgvListaPreturiManopera.AutoGenerateColumns = False
        Me.dgvListaPreturiManopera.DataSource = _dtManopera
        _dgvListaPreturiManopera_CellValueChanged_HandlerEnabled = True
        _dgvListaPreturiResurse_CurrentCellChanged_HandlerEnabled = True

        ' Restores the earlier row selection and current row by resource code.
        selecteazaResurse(Me.dgvListaPreturiManopera.Name, list_cod, curent_cod)

        Dim nrRow As Integer
        ' Every row is drawn once after binding, in addition to the drawing done on each repaint.
        For nrRow = 0 To dgvListaPreturiManopera.RowCount - 1
            deseneazaLinie(dgvListaPreturiManopera, nrRow, enum_TipResursaSelectat.manopera) ' pas obligatoriu for pentru existenta articolelor sterse180405
        Next nrRow
    End Sub

    ''' <summary>
    ''' Runs deseneazaLinie for each labour row just before it is painted, so row styling follows
    ''' the current data.
    ''' </summary>
    Private Sub dgvListaPreturiManopera_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles dgvListaPreturiManopera.RowPrePaint
        deseneazaLinie(sender, e.RowIndex, enum_TipResursaSelectat.manopera) ' pas obligatoriu for pentru existenta articolelor sterse180405
    End Sub
#End Region

#Region " Codul de populare a grilelor propriu ListaResurse"

    ''' <summary>
    ''' defineste cum se afiseaza preturile in listele de preturi
    ''' </summary>
    Private Sub setareExpresiiManopera()
        ' Reads CursEuro for the node selected in the estimates tree and builds the conversion and
        ' total expressions of the labour table. For a list created from the general estimate no
        ' query runs and the rate stays 1.
        Dim sqlCon As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        Dim curs_euro As Decimal = 1
        Dim expresieDefault As String = ""
        If _tipLista <> enum_TipEditor.enum_ENewFileFromDevizGeneral Then
            Dim tsql As String = "SELECT ISNULL(Moneda,'lei') AS Moneda, ISNULL(CursEuro,1) AS CursEuro FROM Structura WHERE codStructura = "
            ' The node code is concatenated into the query, so a selected node with a data source
            ' is required here.
            tsql += CType(trvDevize, dataSourceTreeView).SelectedDataSourceNode.DataSource.codNod.ToString
            Dim sqlCmd As New SqlClient.SqlCommand(tsql, sqlCon)
            Dim sqlDr As SqlClient.SqlDataReader
            sqlCon.Open()
            Try
                sqlDr = sqlCmd.ExecuteReader
                Try
                    If sqlDr.Read Then
                        curs_euro = Optim.getDecimalValue(sqlDr.Item("CursEuro"))
                        ' A zero rate is replaced by 1 so the 1/rate term in the expressions never
                        ' divides by zero.
                        If curs_euro = 0 Then curs_euro = 1
                    End If
                Finally
                    sqlDr.Close()
                End Try
            Finally
                sqlCon.Close()
            End Try
        End If
        ' Headers name the form's offer currency, e.g. "Pret unitar in euro ofertare".
        dgvtbcManopera_PretUnitarIn.HeaderText = "Pret unitar in " + Me.Moneda + " ofertare"
        dgvtbcManopera_ValoareIn.HeaderText = "Valoare in " + Me.Moneda + " ofertare"
        dgvtbcManopera_PretUnitarInDecontare.HeaderText = "Pret unitar in " + Me.Moneda + " decontare"
        dgvtbcManopera_ValoareInDecontare.HeaderText = "Valoare in " + Me.Moneda + " decontare"

        ' preluare pret unitar in, in valuta locala
        expresieDefault = "PretUnitar * IIF( Moneda='" + Me.Moneda + "',1,IIF('" + Me.Moneda + "' = 'euro' AND Moneda = 'lei',1/" + utilDB.VirgulaInPunctDec(curs_euro) + "," + utilDB.VirgulaInPunctDec(curs_euro) + ") )"
        ' The factor is 1 for the same currency, 1/rate when the offer currency is euro and the
        ' row is in lei, and the rate for any other mismatch. For example, with rate 4.9, 49 lei
        ' shows as 10 euro. Each IIF with IS NULL turns a null result into 0.
        With _dtManopera    ' calcul valoare in valuta a manoperei, daca exista o referinta la moneda ofertare
            .PretUnitarInColumn.Expression = "IIF(" + expresieDefault + " IS NULL,0, " + expresieDefault + ")"
            ' Offer value is converted unit price times quantity, e.g. 10 times 3 gives 30.
            expresieDefault = .PretUnitarInColumn.ColumnName + "*" + .CantitateColumn.ColumnName
            .ValoareInColumn.Expression = "IIF(" + expresieDefault + " IS NULL,0, " + expresieDefault + ")"
            ' Commits the loaded rows, so row states count changes from this point only.
            .AcceptChanges()
            If _CalculeazaPonderi Then
                ' The total is computed once and written into the expression as a constant. For
                ' example, with a total of 200 a row worth 50 gets 25. The SUM=0 test yields 0
                ' instead of dividing by zero.
                Dim canti_tot As Decimal = Optim.getDecimalValue(_dtManopera.Compute("SUM(" + .ValoareInColumn.ColumnName + ")", ""))
                expresieDefault = "IIF(SUM(" + .ValoareInColumn.ColumnName + ")=0,0," + .ValoareInColumn.ColumnName + "/" + utilDB.VirgulaInPunctDec(canti_tot) + " * 100)"
                ' The weight column gets its expression only when the toolbar button toggles on
                ' click.
                If tsbtnCalculeazaPonderiPreturi.CheckOnClick Then
                    .PondereColumn.Expression = "IIF(" + expresieDefault + " IS NULL,0, " + expresieDefault + ")"
                End If
            End If

            ' Same currency factor as the offer price, driven by MonedaDecontare instead of
            ' Moneda.
            expresieDefault = .PretUnitarDecontareColumn.ColumnName + " * IIF( " + .MonedaDecontareColumn.ColumnName + "='" + Me.Moneda + "',1,IIF('" + Me.Moneda + "' = 'euro' AND " + .MonedaDecontareColumn.ColumnName + " = 'lei',1/" + utilDB.VirgulaInPunctDec(curs_euro) + "," + utilDB.VirgulaInPunctDec(curs_euro) + ") )"
            .PretUnitarInDecontareColumn.Expression = "IIF(" + expresieDefault + " IS NULL,0, " + expresieDefault + ")"

            ' valorile in decontare sunt cantitati totale
            expresieDefault = .PretUnitarInDecontareColumn.ColumnName + "*(IIF(" + .CantitateRealizataColumn.ColumnName + " IS NULL,0," + .CantitateRealizataColumn.ColumnName + ")+IIF(" + .CantitateSuplimentaraColumn.ColumnName + " IS NULL,0," + .CantitateSuplimentaraColumn.ColumnName + "))"
            ' Settlement value uses realised plus extra quantity with nulls taken as 0, e.g. 10
            ' times (3+2) gives 50.
            .ValoareInDecontareColumn.Expression = "IIF(" + expresieDefault + " IS NULL,0, " + expresieDefault + ")"

            ' 20090402 : inlocuire tipPret cu un tip de pret afisat
            .TipPretAfisatColumn.Expression = getExpresieTipPretAfisat()

        End With

        ' Redraws the grid so the new headers and computed values show at once.
        Me.dgvListaPreturiManopera.Refresh()

    End Sub
#End Region

End Class
