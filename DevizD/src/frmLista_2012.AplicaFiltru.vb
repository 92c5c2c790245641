' Filters, highlights and summarises the price-list grids of frmLista_2012 for each resource table
' (Material, Manopera, Utilaj, Transport, Fraht, Beneficiar). Each table has a dictionary of
' filter clauses keyed by column header text. AplicaFiltru adds clauses to it from the filter
' dialog and rebuilds the DataView RowFilter, the CellPainting handlers colour filtered columns
' from the same keys, and the context-menu Opening handlers list the keys so that a clicked item
' can remove one. getTipGridCurent picks the dictionary and gridCurent is the grid acted on, so
' both must refer to the same table. Selection changes start a 200 ms wait on a timer, after which
' the MDI parent is asked to refresh its status; the public calculeaza functions return figures
' for the focused grid's selected cells.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

    'Filtre STRING , DECIMAL


    Private Sub getValoareTotalaLiniiSelectate(ByRef dt As dsDeviz.TotaluriDecontDataTable, ByRef dgv As DataGridViewExport, ByRef nrArticoleSelectate As Long, ByRef CantitateArticoleSelectate As Decimal, ByVal ColoanaCantitate As String, ByVal coloanaPretTotal As String, ByVal tipResursa As enum_TipResursaSelectat, ByVal ID As String)
        ' Builds one TotaluriDecont row from the selected rows of dgv, tags it with ID in Tip and
        ' appends it to dt. Each row's price-total column is added to the bucket for tipResursa,
        ' with Fraht going into Transport. For example, two Material rows of 10 and 5.5 give
        ' Material 15.5, Cheltuieli_Directe 15.5 and Total 15.5. The row is added even when
        ' nothing is selected, with every sum at zero.
        nrArticoleSelectate = 0

        Dim TotalRow As dsDeviz.TotaluriDecontRow
        TotalRow = dt.NewTotaluriDecontRow
        ' The buckets start at zero because the loop only adds to them; the weight and labour-hour
        ' fields are not filled here and stay zero.
        TotalRow.Material = 0
        TotalRow.Manopera = 0
        TotalRow.Utilaj = 0
        TotalRow.Transport = 0
        TotalRow.Cheltuieli_Directe = 0
        TotalRow.Greutate_Materiale = 0
        TotalRow.Ore_Manopera = 0

        Dim row As DataRow
        For Each r As DataGridViewRow In dgv.SelectedRows
            ' The conversion throws for a grid row that is not bound to a DataRowView.
            row = CType(DirectCast(r.DataBoundItem, DataRowView).Row, DataRow)
            ' nrArticoleSelectate counts every selected row, including rows where tipResursa
            ' matches no case and nothing is summed.
            nrArticoleSelectate = nrArticoleSelectate + 1
            CantitateArticoleSelectate = Optim.getDecimalValue(row.Item(ColoanaCantitate))

            'acumuleaz in TotalRow
            Select Case tipResursa
                Case enum_TipResursaSelectat.Material
                    TotalRow.Material += Optim.getDecimalValue(row.Item(coloanaPretTotal))
                    Continue For
                Case enum_TipResursaSelectat.Manopera
                    TotalRow.Manopera += Optim.getDecimalValue(row.Item(coloanaPretTotal))
                    Continue For
                Case enum_TipResursaSelectat.Utilaj
                    TotalRow.Utilaj += Optim.getDecimalValue(row.Item(coloanaPretTotal))
                    Continue For
                Case enum_TipResursaSelectat.Transport
                    TotalRow.Transport += Optim.getDecimalValue(row.Item(coloanaPretTotal))
                    Continue For
                Case enum_TipResursaSelectat.Fraht
                    TotalRow.Transport += Optim.getDecimalValue(row.Item(coloanaPretTotal))
                    Continue For
            End Select
        Next

        ' Direct costs are the sum of the four buckets; Total equals them and TVA is set to zero,
        ' so no tax is added.
        TotalRow.Cheltuieli_Directe = TotalRow.Material + TotalRow.Manopera + TotalRow.Utilaj + TotalRow.Transport
        TotalRow.Total = TotalRow.Cheltuieli_Directe
        TotalRow.TVA = 0
        TotalRow.Tip = ID
        dt.AddTotaluriDecontRow(TotalRow)
    End Sub


    Private Sub Handler_tsmi_Filtru_Click()
        ' The dialog is seeded with the current cell's displayed value, its bound column name and
        ' its header text.
        Dim f As frmFiltruStringDecimal = frmFiltruStringDecimal.getInstance(gridCurent.CurrentCell.FormattedValue, gridCurent.CurrentCell.OwningColumn.DataPropertyName, gridCurent.CurrentCell.OwningColumn.HeaderText)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only an OK result applies the filter; cancelling leaves the stored filters and the
            ' view unchanged.
            Me.AplicaFiltru(f)
        End If
    End Sub

    Private Sub AplicaFiltru(ByRef f As frmFiltruStringDecimal)
        If gridCurent.CurrentCell Is Nothing Then Exit Sub
        Dim filtruSQL As String
        ' The private text is the expression placed in the RowFilter, while the public text is
        ' only shown as the column tooltip; an empty expression means there is nothing to apply.
        filtruSQL = f.getRowFilterPrivat
        If filtruSQL = "" Then Exit Sub

        ' The filter is stored under the column's header text, which is the key that the
        ' CellPainting handlers and the removal menu look up.
        Dim numeCol As String = gridCurent.Columns.Item(gridCurent.CurrentCell.ColumnIndex).HeaderText
        Dim numeColSQLSelectare As String = gridCurent.Columns.Item(gridCurent.CurrentCell.ColumnIndex).DataPropertyName
        gridCurent.Columns.Item(gridCurent.CurrentCell.ColumnIndex).ToolTipText = f.getRowFilterPublic
        AplicaFiltru(numeCol, filtruSQL)

    End Sub

    Private Sub AplicaFiltru(ByVal camp As String, ByVal filtruNou As String)

        ' Chooses the filter dictionary and status label prefix for the active table; for any
        ' other table type nothing happens. The prefix is written before the later checks, so an
        ' early exit leaves the label without a count.
        Dim filtreCurente As Dictionary(Of String, String) = Nothing
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                filtreCurente = filtreMaterial
                stpNumarRes.Text = "Numar materiale : "
            Case utilListePreturi_2012.tipTabel.Manopera
                filtreCurente = filtreManopera
                stpNumarRes.Text = "Numar Manopera : "
            Case utilListePreturi_2012.tipTabel.Utilaj
                filtreCurente = filtreUtilaj
                stpNumarRes.Text = "Numar Utilaje : "
            Case utilListePreturi_2012.tipTabel.Transport
                filtreCurente = filtreTransport
                stpNumarRes.Text = "Numar Transport : "
            Case utilListePreturi_2012.tipTabel.Fraht
                filtreCurente = filtreFraht
                stpNumarRes.Text = "Numar Fraht : "
            Case utilListePreturi_2012.tipTabel.Beneficiar
                filtreCurente = filtreBeneficiar
                stpNumarRes.Text = "Numar Resurse : "
            Case Else
                Exit Sub
        End Select

        If Not gridCurent Is Nothing Then
            If filtreCurente Is Nothing Then
                Exit Sub
            End If
            If gridCurent.DataSource Is Nothing Then Exit Sub

            ' Creeaza filtru
            If camp <> "NumarResurse" Then
                ' Reached only when camp is not "NumarResurse" (compared case-insensitively). That
                ' condition is rebuilt from the duplicates button on every call and is never
                ' stored, so such a call just reapplies the existing filters. A new filter on the
                ' same header replaces the old one.
                If filtreCurente.ContainsKey(camp) Then
                    filtreCurente.Item(camp) = filtruNou
                Else
                    filtreCurente.Add(camp, filtruNou)
                End If
            End If

            Dim filtruComplet As String
            If Me.tsbtnAfisareDuplicate.Checked Then
                ' With the duplicates button checked, only rows with NumarResurse above 1 are
                ' kept; otherwise only rows with zero resources are dropped.
                filtruComplet = "NumarResurse>1"
            Else
                filtruComplet = "NumarResurse>0"
            End If
            For Each cheie As String In filtreCurente.Keys
                ' Each clause is wrapped in parentheses so that an OR inside it cannot bind across
                ' the AND joins. For example, {Pret: "Pret>5", Cod: "Cod LIKE 'A%'"} with the
                ' button off gives "NumarResurse>0 AND (Pret>5) AND (Cod LIKE 'A%')".
                filtruComplet = filtruComplet & " AND (" & filtreCurente.Item(cheie) & ")"
            Next

            ' The DataSource must be a DataTable. Setting the RowFilter refilters its default
            ' view, so the grid row count appended next is the filtered count.
            CType(gridCurent.DataSource, DataTable).DefaultView.RowFilter = filtruComplet
            stpNumarRes.Text &= gridCurent.Rows.Count
        End If
    End Sub

    Private Sub Handler_dgv_Material_CellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        ' ColumnIndex -1 is the row-header column, which has no header text to look up; header
        ' cells (RowIndex -1) of filtered columns are coloured too.
        If e.ColumnIndex = -1 Then Exit Sub
        If filtreMaterial.ContainsKey(dgv_Material.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub Handler_dgv_Manopera_CellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then Exit Sub
        ' Same rule for the other tables: a column is coloured while its header text is a key in
        ' that table's filter dictionary.
        If filtreManopera.ContainsKey(dgv_Manopera.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub Handler_dgv_Utilaj_CellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then Exit Sub
        If filtreUtilaj.ContainsKey(dgv_Utilaj.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub Handler_dgv_Transport_CellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then Exit Sub
        If filtreTransport.ContainsKey(dgv_Transport.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub Handler_dgv_Fraht_CellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then Exit Sub
        If filtreFraht.ContainsKey(dgv_Fraht.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If
    End Sub


    Private Sub Handler_dgv_Beneficiar_CellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        If e.ColumnIndex = -1 Then Exit Sub
        If filtreBeneficiar.ContainsKey(dgv_Beneficiar.Columns(e.ColumnIndex).HeaderText) Then
            e.CellStyle.BackColor = Color.LightGreen
        End If

        'Daca cantitatea  (beneficiar)  > Cantitate totala => eroare;
        If e.RowIndex >= 0 Then
            ' Only data cells of the beneficiary quantity column are checked, and this happens on
            ' every repaint, so the error mark follows edits.
            If dgv_Beneficiar.Columns.Item(e.ColumnIndex).DataPropertyName = _dtBeneficiar.CantitateBeneficiarColumn.ColumnName Then
                Dim rw As dsLista_2012.BeneficiarRow
                Dim dvr As DataGridViewRow
                dvr = dgv_Beneficiar.Rows(e.RowIndex)
                rw = CType(CType(dvr.DataBoundItem, DataRowView).Row, dsLista_2012.BeneficiarRow)

                ' A null beneficiary quantity is never an error. For example, 12 against a
                ' CantitateCuSpor of 10 shows the message and 10 does not; clearing ErrorText in
                ' the other branch removes an earlier mark once the value is back in range.
                If Not rw.IsCantitateBeneficiarNull() AndAlso rw.CantitateBeneficiar > rw.CantitateCuSpor Then
                    dvr.Cells(e.ColumnIndex).ErrorText = "Cantitatea beneficiar este mai mare decat cantitatea totala!"
                Else
                    dvr.Cells(e.ColumnIndex).ErrorText = ""
                End If
            End If
        End If
    End Sub

    Private Sub tsmi_Filtru_Elimina_Toate_Click() Handles tsmi_Material_Filtru_Elimina_Toate.Click, tsmi_Manopera_Filtru_Elimina_Toate.Click, tsmi_Utilaj_Filtru_Elimina_Toate.Click, tsmi_Fraht_Filtru_Elimina_Toate.Click, tsmi_Transport_Filtru_Elimina_Toate.Click, tsmi_Beneficiar_Filtru_Elimina_Toate.Click
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                ' Clearing the RowFilter also drops the NumarResurse condition, so every row is
                ' shown whatever the duplicates button's state, until a filter is applied again.
                _dtMaterial.DefaultView.RowFilter = ""
                filtreMaterial.Clear()
            Case utilListePreturi_2012.tipTabel.Manopera
                _dtManopera.DefaultView.RowFilter = ""
                filtreManopera.Clear()
            Case utilListePreturi_2012.tipTabel.Utilaj
                _dtUtilaj.DefaultView.RowFilter = ""
                filtreUtilaj.Clear()
            Case utilListePreturi_2012.tipTabel.Transport
                _dtTransport.DefaultView.RowFilter = ""
                filtreTransport.Clear()
            Case utilListePreturi_2012.tipTabel.Fraht
                _dtFraht.DefaultView.RowFilter = ""
                filtreFraht.Clear()
            Case utilListePreturi_2012.tipTabel.Beneficiar
                _dtBeneficiar.DefaultView.RowFilter = ""
                filtreBeneficiar.Clear()
        End Select

        Dim col As DataGridViewColumn
        ' Tooltips are cleared on gridCurent, which is expected to be the grid of the table just
        ' reset.
        For Each col In gridCurent.Columns
            col.ToolTipText = ""
        Next
    End Sub

    Private Sub Handler_tsmi_Filtru_Elimina_Coloana_DropDownItemClicked(ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim filtreCurente As Dictionary(Of String, String) = Nothing
        Select Case getTipGridCurent()
            Case utilListePreturi_2012.tipTabel.Material
                filtreCurente = filtreMaterial
            Case utilListePreturi_2012.tipTabel.Manopera
                filtreCurente = filtreManopera
            Case utilListePreturi_2012.tipTabel.Utilaj
                filtreCurente = filtreUtilaj
            Case utilListePreturi_2012.tipTabel.Transport
                filtreCurente = filtreTransport
            Case utilListePreturi_2012.tipTabel.Fraht
                filtreCurente = filtreFraht
            Case utilListePreturi_2012.tipTabel.Beneficiar
                filtreCurente = filtreBeneficiar
            Case Else
                Exit Sub
        End Select
        ' The clicked item's text is the header-text key added by the Opening handlers; Remove
        ' does nothing when the key is absent.
        filtreCurente.Remove(e.ClickedItem.Text)

        Dim col As DataGridViewColumn
        For Each col In gridCurent.Columns
            ' Header and item text are compared case-insensitively under Option Compare Text.
            If col.HeaderText = e.ClickedItem.Text Then
                col.ToolTipText = ""
            End If
        Next

        'reconstuieste toate filtrele
        Dim filtruSelectare As String
        filtruSelectare = ""
        For Each cheie As String In filtreCurente.Keys
            filtruSelectare = filtruSelectare & " AND (" & filtreCurente.Item(cheie) & ")"
        Next
        ' With no filters left, the view filter keeps only the duplicates condition, or becomes
        ' empty and every row is shown.
        If filtruSelectare = "" Then
            CType(gridCurent.DataSource, DataTable).DefaultView.RowFilter = If(Me.tsbtnAfisareDuplicate.Checked, "NumarResurse>1", filtruSelectare)
            Exit Sub
        Else
            ' The NumarResurse condition is placed before the joined clauses, as in AplicaFiltru.
            ' For example, " AND (Pret>5)" becomes "NumarResurse>0 AND (Pret>5)".
            filtruSelectare = If(Me.tsbtnAfisareDuplicate.Checked, "NumarResurse>1", "NumarResurse>0") & filtruSelectare
        End If

        CType(gridCurent.DataSource, DataTable).DefaultView.RowFilter = filtruSelectare

    End Sub

    Private Sub Handler_cms_Material_Opening()
        ' The dropdown is rebuilt each time the menu opens, so it lists exactly the active
        ' filters, with one item per key and the key as its text. The running index keeps item
        ' names distinct.
        tsmi_Material_Filtru_Elimina_Coloana.DropDownItems.Clear()
        Dim ind As Integer = 0
        Dim sCheie As String
        Dim item As ToolStripMenuItem
        For Each sCheie In filtreMaterial.Keys
            ind = ind + 1
            item = New System.Windows.Forms.ToolStripMenuItem(tsmi_Material_Filtru_Elimina_Coloana.Name & "_" & sCheie & "_" & ind)
            item.Text = sCheie
            tsmi_Material_Filtru_Elimina_Coloana.DropDownItems.Add(item)
        Next

    End Sub

    Private Sub Handler_cms_Manopera_Opening()
        ' Same rebuild as for Material, from the Manopera filters.
        tsmi_Manopera_Filtru_Elimina_Coloana.DropDownItems.Clear()
        Dim ind As Integer = 0
        Dim sCheie As String
        Dim item As ToolStripMenuItem
        For Each sCheie In filtreManopera.Keys
            ind = ind + 1
            item = New System.Windows.Forms.ToolStripMenuItem(tsmi_Manopera_Filtru_Elimina_Coloana.Name & "_" & sCheie & "_" & ind)
            item.Text = sCheie
            tsmi_Manopera_Filtru_Elimina_Coloana.DropDownItems.Add(item)
        Next
    End Sub

    Private Sub Handler_cms_Utilaj_Opening()
        ' Same rebuild, from the Utilaj filters.
        tsmi_Utilaj_Filtru_Elimina_Coloana.DropDownItems.Clear()
        Dim ind As Integer = 0
        Dim sCheie As String
        Dim item As ToolStripMenuItem
        For Each sCheie In filtreUtilaj.Keys
            ind = ind + 1
            item = New System.Windows.Forms.ToolStripMenuItem(tsmi_Utilaj_Filtru_Elimina_Coloana.Name & "_" & sCheie & "_" & ind)
            item.Text = sCheie
            tsmi_Utilaj_Filtru_Elimina_Coloana.DropDownItems.Add(item)
        Next

    End Sub

    Private Sub Handler_cms_Transport_Opening()
        ' Same rebuild, from the Transport filters.
        tsmi_Transport_Filtru_Elimina_Coloana.DropDownItems.Clear()
        Dim ind As Integer = 0
        Dim sCheie As String
        Dim item As ToolStripMenuItem
        For Each sCheie In filtreTransport.Keys
            ind = ind + 1
            item = New System.Windows.Forms.ToolStripMenuItem(tsmi_Transport_Filtru_Elimina_Coloana.Name & "_" & sCheie & "_" & ind)
            item.Text = sCheie
            tsmi_Transport_Filtru_Elimina_Coloana.DropDownItems.Add(item)
        Next

    End Sub

    Private Sub Handler_cms_Fraht_Opening()
        ' Same rebuild, from the Fraht filters.
        tsmi_Fraht_Filtru_Elimina_Coloana.DropDownItems.Clear()
        Dim ind As Integer = 0
        Dim sCheie As String
        Dim item As ToolStripMenuItem
        For Each sCheie In filtreFraht.Keys
            ind = ind + 1
            item = New System.Windows.Forms.ToolStripMenuItem(tsmi_Fraht_Filtru_Elimina_Coloana.Name & "_" & sCheie & "_" & ind)
            item.Text = sCheie
            tsmi_Fraht_Filtru_Elimina_Coloana.DropDownItems.Add(item)
        Next
    End Sub

    Private Sub Handler_cms_Beneficiar_Opening()
        ' Same rebuild, from the Beneficiar filters, so their removal items match the keys
        ' coloured in the beneficiary grid.
        tsmi_Beneficiar_Filtru_Elimina_Coloana.DropDownItems.Clear()
        Dim ind As Integer = 0
        Dim sCheie As String
        Dim item As ToolStripMenuItem
        For Each sCheie In filtreBeneficiar.Keys
            ind = ind + 1
            item = New System.Windows.Forms.ToolStripMenuItem(tsmi_Beneficiar_Filtru_Elimina_Coloana.Name & "_" & sCheie & "_" & ind)
            item.Text = sCheie
            tsmi_Beneficiar_Filtru_Elimina_Coloana.DropDownItems.Add(item)
        Next
    End Sub

    Public Function calculeazaSuma() As String
        ' Figures are computed only while the grid has focus; otherwise "0" is returned.
        If Me.gridCurent.Focused Then
            Return calculeazaSumaSelectie()
        End If
        Return "0"
    End Function
    Public Function calculeazaSumaSelectie() As String
        If gridCurent.SelectedCells.Count = 0 Then Return "0"

        Dim dTotal As Decimal = 0
        For Each dg As DataGridViewCell In gridCurent.SelectedCells
            If Not IsDBNull(dg.Value) Then
                ' Only Double, Decimal, Int32 and Int64 values are included (by the value's type: Mono's bound
                ' cells have ValueType Object). Text, dates, nulls and other numeric types are skipped.
                If TypeOf dg.Value Is Double _
                OrElse TypeOf dg.Value Is Decimal _
                OrElse TypeOf dg.Value Is Int32 _
                OrElse TypeOf dg.Value Is Int64 Then
                    ' Values are summed as Decimal; for example, selected cells of 2, 3.5 and a
                    ' text cell give 5.5.
                    dTotal = dTotal + CDec(dg.Value)
                End If
            End If
        Next

        Return dTotal.ToString
    End Function

    Public Function calculeazaMedie() As String
        If Me.gridCurent.Focused Then
            Return calculeazaMedieSelectie()
        End If
        Return "0"
    End Function
    Public Function calculeazaMedieSelectie() As String
        If gridCurent.SelectedCells.Count = 0 Then Return "0"

        Dim dTotal As Decimal = 0
        Dim nrCelule As Long = 0

        ' Only numeric cells are counted, so 2, 3 and a text cell average to 2.5.
        For Each dg As DataGridViewCell In gridCurent.SelectedCells
            If Not IsDBNull(dg.Value) Then
                If TypeOf dg.Value Is Double _
                OrElse TypeOf dg.Value Is Decimal _
                OrElse TypeOf dg.Value Is Int32 _
                OrElse TypeOf dg.Value Is Int64 Then
                    dTotal = dTotal + CDec(dg.Value)
                    nrCelule = nrCelule + 1
                End If
            End If
        Next

        ' With no numeric cell, "0" is returned instead of dividing by zero.
        If nrCelule = 0 Then Return "0"
        Return (dTotal / nrCelule).ToString
    End Function

    Public Function calculeazaCount() As String
        If Me.gridCurent.Focused Then
            ' Counts every selected cell, including text and empty ones, unlike the other figures.
            Return gridCurent.SelectedCells.Count.ToString
        End If
        Return "0"
    End Function

    Public Function calculeazaMax() As String
        If Me.gridCurent.Focused Then
            Return calculeazaMaxSelectie()
        End If
        Return "0"
    End Function
    Public Function calculeazaMaxSelectie() As String
        If gridCurent.SelectedCells.Count = 0 Then Return "0"

        Dim dTotal As Decimal = 0
        Dim bGasit As Boolean = False

        For Each dg As DataGridViewCell In gridCurent.SelectedCells
            If Not IsDBNull(dg.Value) Then
                If TypeOf dg.Value Is Double _
                OrElse TypeOf dg.Value Is Decimal _
                OrElse TypeOf dg.Value Is Int32 _
                OrElse TypeOf dg.Value Is Int64 Then
                    ' bGasit makes the first numeric cell the starting value, so all-negative
                    ' selections work: -3 and -7 give -3. With no numeric cell the result stays
                    ' "0".
                    If Not bGasit OrElse CDec(dg.Value) > dTotal Then
                        dTotal = CDec(dg.Value)
                        bGasit = True
                    End If
                End If
            End If
        Next

        Return dTotal.ToString
    End Function

    Public Function calculeazaMin() As String
        If Me.gridCurent.Focused Then
            Return calculeazaMinSelectie()
        End If
        Return "0"
    End Function
    Public Function calculeazaMinSelectie() As String
        If gridCurent.SelectedCells.Count = 0 Then Return "0"

        Dim dTotal As Decimal = 0
        Dim bGasit As Boolean = False

        For Each dg As DataGridViewCell In gridCurent.SelectedCells
            If Not IsDBNull(dg.Value) Then
                If TypeOf dg.Value Is Double _
                OrElse TypeOf dg.Value Is Decimal _
                OrElse TypeOf dg.Value Is Int32 _
                OrElse TypeOf dg.Value Is Int64 Then
                    ' Same seeding for the minimum: 4 and 9 give 4 rather than the initial zero.
                    If Not bGasit OrElse CDec(dg.Value) < dTotal Then
                        dTotal = CDec(dg.Value)
                        bGasit = True
                    End If
                End If
            End If
        Next

        Return dTotal.ToString
    End Function


    Private Sub Handler_dgvListaPreturiMateriale_SelectionChanged()
        _MomentInitiereCalculare = Now       'Incepe un proces de calculare (selectie) PT moment.
        ' Each selection change moves the start time forward, restarting the 200 ms wait; the
        ' timer then polls until the selection has been still long enough.
        timCalculareSumare.Enabled = True
    End Sub

    Private Sub Handler_timCalculareSumare_Tick()
        ' Without an MDI parent there is no status display; the timer stays enabled and keeps
        ' returning here.
        If Me.MdiParent Is Nothing Then Exit Sub

        ' For example, with a change at 0 ms and ticks at 100 and 250 ms, the first tick waits and
        ' the second disables the timer and triggers the display once.
        If Now.Subtract(_MomentInitiereCalculare).TotalMilliseconds < 200 Then Exit Sub
        timCalculareSumare.Enabled = False
        ' Daca intre ultima initiere de calcul si ultima discutie a trecut mai mult de 200 milisecunde 
        ' si sunt intinut pe ultimul bloc (de 200 ms) fara selectii noi => Afiseaza Count/Min/Max/Sum

        'acum pot calcula
        CType(MdiParent, frmWinDoc).afiseazaFunctieStatus()

    End Sub
End Class
