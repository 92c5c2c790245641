' Fills the resources grid (dgvResurse) and the prices grid (dgvPreturi) according to the type of
' node selected in treeResurse, and styles price rows as they are painted. fillGrid clears both
' grids, runs the node-specific fill for resources, switches timerFillGridPreturi on or off, then
' sets the resources grid's editability from the node type and the user's rights. fillgridPreturi
' fills the prices grid for the node type, locks descriptive columns, and replaces the bound
' currency column with a lei/euro combo column built by DgColMoneda. The RowPrePaint handler then
' styles the price and currency cells of each row, using the same node-type split. Option Compare
' Text makes the = string comparisons in this file case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports System.Drawing
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.FormatareControale.clsDrepturiAplicatie
Imports System.Windows.Forms

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Proprietati Grid Preturi"
    ''' <summary>
    ''' Runs before each row of the prices grid is painted, so styles are reapplied row by row
    ''' rather than once per fill. The node type is read again on every call, so the styling always
    ''' follows the current tree selection.
    ''' </summary>
    Private Sub dgvPreturi_RowPrePaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvPreturi.RowPrePaint
        Dim row As DataGridViewRow = dgvPreturi.Rows(e.RowIndex)
        Dim tipNod = CType(treeResurse.GetTipNod, TipNodTree)
        ' Equipment nodes: the currency cell is styled only if fillgridPreturi actually inserted
        ' the combo column, because the insert there depends on the grid having columns.
        If tipNod = TipNodTree.EchipamenteJudet OrElse tipNod = TipNodTree.EchipamenteParteneri Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString

        ElseIf tipNod = TipNodTree.ListaUtilaje OrElse tipNod = TipNodTree.ListeAnexeUtilaje Then
            row.Cells("Pret").Style = _stilPret
            row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.ListaMateriale OrElse tipNod = TipNodTree.ListeAnexeMateriale Then
            row.Cells("Pret").Style = _stilPret
            row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.MaterialeCAEN OrElse tipNod = TipNodTree.MaterialeCPSA OrElse tipNod = TipNodTree.Materiale Then
            ' Under Option Compare Text this match ignores case, so "pret de referinta" also
            ' counts as the reference price row.
            If CType(dgvPreturi.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("Furnizor").ToString() = "Pret de referinta" Then
                row.Cells("Pret").Style = _stilPret
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
            Else
                ' Supplier price rows get no price style, and their price and currency cells are
                ' locked. Only the reference price row of a material stays editable.
                row.Cells("Pret").ReadOnly = True
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).ReadOnly = True
            End If
        ElseIf tipNod = TipNodTree.MatOfertaCAEN OrElse tipNod = TipNodTree.MatOfertaCPSA OrElse
                tipNod = TipNodTree.MatOferta OrElse tipNod = TipNodTree.MatOfertaParteneri Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.UtOfertaParteneri OrElse tipNod = TipNodTree.UtOfertaJudet OrElse tipNod = TipNodTree.UtOferta Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.ManoperaCOR OrElse tipNod = TipNodTree.ManoperaCOR2 OrElse tipNod = TipNodTree.Manopera Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.UtilajeGrupa Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.TransportGrupa Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
        ElseIf tipNod = TipNodTree.FrahtGrupa Then
            row.Cells("Pret").Style = _stilPret
            If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then row.Cells(_denumireColoanaMoneda).Style = _stilString
        End If
    End Sub
#End Region


#Region "FillGrid & combos"
    ''' <summary>
    ''' Builds a new combo column on every read, because a DataGridViewColumn instance can belong to
    ''' only one grid and be inserted only once. Callers must read it once per insert.
    ''' </summary>
    Private Shared ReadOnly Property DgColMoneda() As DataGridViewComboBoxColumn
        Get
            Dim colMoneda As New DataGridViewComboBoxColumn()
            colMoneda.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            colMoneda.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            colMoneda.FlatStyle = FlatStyle.Flat
            colMoneda.HeaderText = "Moneda"
            colMoneda.Name = _denumireColoanaMoneda
            colMoneda.Resizable = DataGridViewTriState.True
            colMoneda.SortMode = DataGridViewColumnSortMode.Automatic
            colMoneda.Width = 60
            ' Binding to the "Moneda" field lets the combo show and write the same value that the
            ' removed text column held. Values outside lei/euro in the data would not match any
            ' item.
            colMoneda.DataPropertyName = "Moneda"
            colMoneda.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            colMoneda.ReadOnly = False
            colMoneda.Items.Clear()
            colMoneda.Items.AddRange(New Object() {"lei", "euro"})
            Return colMoneda
        End Get
    End Property

    ''' <summary>
    ''' Fills the prices grid for the selected node, then swaps the currency column. Each branch
    ''' follows the same order: fill, lock columns, remove the old currency columns, insert a fresh
    ''' combo. Removing before inserting keeps repeated fills from piling up duplicate currency
    ''' columns.
    ''' </summary>
    Private Sub fillgridPreturi()
        Select Case treeResurse.GetTipNod
            Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, _
                     TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaJudet, _
                     TipNodTree.MatOfertaParteneri, TipNodTree.UtOferta, _
                     TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri

                ' Offer nodes (materials and machinery, including county and partner variants)
                ' show no prices: the grid is simply unbound.
                dgvPreturi.DataSource = Nothing


            Case TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                fillGridPreturiEchipament()
                If dgvPreturi.Columns.Contains("Data") Then dgvPreturi.Columns("Data").ReadOnly = True
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")

                Dim colMoneda = DgColMoneda
                ' Columns.Insert accepts an index up to Columns.Count. Index 5 therefore needs at
                ' least 5 columns, and the insert is skipped when the fill produced none.
                If dgvPreturi.Columns.Count > 0 Then dgvPreturi.Columns.Insert(5, colMoneda)


            Case TipNodTree.ListaUtilaje, TipNodTree.ListeAnexeUtilaje
                fillGridPreturiListaAnexe()
                If dgvPreturi.Columns.Contains("Data") Then dgvPreturi.Columns("Data").ReadOnly = True
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                ' Here the insert is gated on a data source being set rather than on a column
                ' count. An empty fill leaves the grid without a currency column.
                If dgvPreturi.DataSource IsNot Nothing Then dgvPreturi.Columns.Insert(5, colMoneda)

            Case TipNodTree.ListaMateriale, TipNodTree.ListeAnexeMateriale
                fillGridPreturiListaAnexe()
                ' A "Data" column is taken as the sign that the fill produced the expected schema.
                ' Only then are the descriptive columns locked by name, since indexing a missing
                ' column throws.
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Denumire").ReadOnly = True
                    dgvPreturi.Columns("UM").ReadOnly = True
                    dgvPreturi.Columns("Data").ReadOnly = True
                    dgvPreturi.Columns("Furnizor").ReadOnly = True
                    dgvPreturi.Columns("Raport").ReadOnly = True

                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.DataSource IsNot Nothing Then dgvPreturi.Columns.Insert(7, colMoneda)

            ' The materials fill keeps the currency combo where the bound "Moneda" column was. For
            ' example, if "Moneda" sat at index 6, the combo is inserted at 6. If there was no
            ' bound column, the combo goes to 7.
            Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA, TipNodTree.Materiale

                fillGridPreturiMaterialeCAEN()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Denumire").ReadOnly = True
                    dgvPreturi.Columns("UM").ReadOnly = True
                    dgvPreturi.Columns("Data").ReadOnly = True
                    dgvPreturi.Columns("Furnizor").ReadOnly = True
                    dgvPreturi.Columns("Raport").ReadOnly = True

                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                Dim pozitie As Int32 = 7
                If dgvPreturi.Columns.Contains("Moneda") Then
                    ' The index is captured before Remove, because removing the column shifts the
                    ' indexes of the columns after it.
                    pozitie = dgvPreturi.Columns.IndexOf(dgvPreturi.Columns("Moneda"))
                    dgvPreturi.Columns.Remove("Moneda")
                End If
                Dim colMoneda = DgColMoneda
                If dgvPreturi.DataSource IsNot Nothing Then dgvPreturi.Columns.Insert(pozitie, colMoneda)

            Case TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOferta, TipNodTree.MatOfertaParteneri
                fillGridPreturiMatOfertaCAEN()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Denumire").ReadOnly = True
                    dgvPreturi.Columns("UM").ReadOnly = True
                    dgvPreturi.Columns("Data").ReadOnly = True
                    dgvPreturi.Columns("Furnizor").ReadOnly = True
                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.DataSource IsNot Nothing Then dgvPreturi.Columns.Insert(7, colMoneda)

            Case TipNodTree.UtOfertaParteneri, TipNodTree.UtOfertaJudet, TipNodTree.UtOferta
                fillGridPreturiUtOferta()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Denumire").ReadOnly = True
                    dgvPreturi.Columns("UM").ReadOnly = True

                    dgvPreturi.Columns("Data").ReadOnly = True
                    dgvPreturi.Columns("Furnizor").ReadOnly = True

                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.DataSource IsNot Nothing Then dgvPreturi.Columns.Insert(7, colMoneda)

            ' Labour grids put the currency at index 3. The Count > 2 guard means at least 3
            ' columns exist. With exactly 3 columns, the insert at 3 appends the combo at the end.
            Case TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2, TipNodTree.Manopera
                fillGridPreturiManoperaCOR()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Data").ReadOnly = True
                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.Columns.Count > 2 Then dgvPreturi.Columns.Insert(3, colMoneda)

            Case TipNodTree.UtilajeGrupa
                fillGridPreturiUtilaje()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Data").ReadOnly = True
                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.Columns.Count > 0 Then dgvPreturi.Columns.Insert(5, colMoneda)

            Case TipNodTree.TransportGrupa
                fillGridPreturiTransport()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Data").ReadOnly = True
                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.Columns.Count > 0 Then dgvPreturi.Columns.Insert(5, colMoneda)

            ' Freight grids put the currency at index 4. With Count > 3, at least 4 columns exist,
            ' so index 4 is valid: it appends when there are 4 columns and lands before the fifth
            ' column otherwise.
            Case TipNodTree.FrahtGrupa
                fillGridPreturiMijloaceTransport()
                If dgvPreturi.Columns.Contains("Data") Then
                    dgvPreturi.Columns("Data").ReadOnly = True
                End If
                If dgvPreturi.Columns.Contains(_denumireColoanaMoneda) Then dgvPreturi.Columns.Remove(_denumireColoanaMoneda)
                If dgvPreturi.Columns.Contains("Moneda") Then dgvPreturi.Columns.Remove("Moneda")
                Dim colMoneda = DgColMoneda
                If dgvPreturi.Columns.Count > 3 Then dgvPreturi.Columns.Insert(4, colMoneda)
            ' Any other node type leaves the prices grid unbound.
            Case Else
                dgvPreturi.DataSource = Nothing

        End Select


    End Sub

    ''' <summary>
    ''' Entry point for refreshing the form after a tree selection. Every branch that fills data
    ''' first unbinds both grids, so stale prices never sit beside new resources. The prices grid is
    ''' left empty here, and timerFillGridPreturi is switched on instead.
    ''' </summary>
    Public Sub fillGrid()
        Select Case treeResurse.GetTipNod
            Case TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridEchipamente()
                timerFillGridPreturi.Enabled = True
                ' "UM" is used as the sign that the equipment columns exist before they are
                ' referenced by name. The group code column is hidden but stays bound.
                If dgvResurse.Columns.Contains("UM") Then
                    dgvResurse.Columns("UM").ReadOnly = True
                    dgvResurse.Columns("FisaTehnica").ReadOnly = True
                    dgvResurse.Columns("codGrupEchipamente").Visible = False
                End If
            Case TipNodTree.EchipamenteParteneri
            Case TipNodTree.ListaMateriale
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridMaterialeListaAnexa()
                timerFillGridPreturi.Enabled = True

            Case TipNodTree.Materiale

                ' The generic materials node is filled only when Utilizatori.eHaspDataConstruct()
                ' returns True. Otherwise both grids and their status labels are cleared.
                If Utilizatori.eHaspDataConstruct() = True Then
                    PregatireFillMateriale()
                Else
                    resetareGriduri()
                End If

            Case TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                PregatireFillMateriale()

            Case TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaParteneri
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridMatOferta()
                timerFillGridPreturi.Enabled = True
                If dgvResurse.Columns.Contains("UM") Then dgvResurse.Columns("UM").ReadOnly = True

            Case TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridUtOfertaJudet()
                timerFillGridPreturi.Enabled = True
                If dgvResurse.Columns.Contains("UM") Then dgvResurse.Columns("UM").ReadOnly = True
            Case TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridManoperaCOR()
                timerFillGridPreturi.Enabled = True
                If dgvResurse.Columns.Contains("UM") Then dgvResurse.Columns("UM").ReadOnly = True
            Case TipNodTree.UtilajeGrupa
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridUtilaje()
                timerFillGridPreturi.Enabled = True
                ' Machinery group: the descriptive and consumption columns are locked and the
                ' group code is hidden, all after checking that "UM" is present.
                If dgvResurse.Columns.Contains("UM") Then
                    dgvResurse.Columns("UM").ReadOnly = True
                    dgvResurse.Columns("Tip").ReadOnly = True
                    dgvResurse.Columns("ConsumCarburant").ReadOnly = True
                    dgvResurse.Columns("Tipconsum").ReadOnly = True
                    dgvResurse.Columns("codGrupUtilaj").Visible = False
                End If
            Case TipNodTree.TransportGrupa
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridTransport()
                timerFillGridPreturi.Enabled = True
                If dgvResurse.Columns.Contains("UM") Then dgvResurse.Columns("UM").ReadOnly = True
            Case TipNodTree.FrahtGrupa
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridMijloaceTransport()
                timerFillGridPreturi.Enabled = True

                ' Freight: the ownership, type, capacity and average speed columns are locked and
                ' the group code is hidden. "Tip" is used as the sign that the schema was loaded.
                If dgvResurse.Columns.Contains("Tip") Then
                    dgvResurse.Columns("codGrupParcAuto").Visible = False
                    dgvResurse.Columns("Proprietatea").ReadOnly = True
                    dgvResurse.Columns("Tip").ReadOnly = True
                    dgvResurse.Columns("Capacitatea").ReadOnly = True
                    dgvResurse.Columns("VitezaMedie").ReadOnly = True
                    dgvResurse.Columns("Proprietatea").ReadOnly = True
                End If
                If dgvResurse.Columns.Contains(_denumireColoanaMoneda) Then dgvResurse.Columns.Remove(_denumireColoanaMoneda)

                Dim colProprietatea = New DataGridViewComboBoxColumn
                colProprietatea.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                colProprietatea.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
                colProprietatea.FlatStyle = FlatStyle.Flat
                colProprietatea.HeaderText = "Proprietatea"
                colProprietatea.Name = _denumireColoanaMoneda
                colProprietatea.Resizable = DataGridViewTriState.True
                colProprietatea.SortMode = DataGridViewColumnSortMode.Automatic
                colProprietatea.Width = 120
                colProprietatea.DataPropertyName = "Proprietatea"
                colProprietatea.Items.Clear()
                colProprietatea.Items.AddRange(New Object() {"personala", "inchiriata"})

            Case TipNodTree.ListaUtilaje
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridUtilajeListaAnexa()
                timerFillGridPreturi.Enabled = True

            ' Article lists switch the timer off rather than on, so no prices follow for this
            ' node.
            Case TipNodTree.ListaArticole
                dgvResurse.DataSource = Nothing
                dgvPreturi.DataSource = Nothing
                fillGridArticoleListaAnexa()
                timerFillGridPreturi.Enabled = False

            Case Else
                resetareGriduri()
        End Select
        ' Runs after any branch. List nodes are always read-only. Every other node is editable
        ' only when the application rights report Editoare, and this includes the nodes that were
        ' reset.
        Select Case treeResurse.GetTipNod
            Case TipNodTree.ListaMateriale, TipNodTree.ListaUtilaje, TipNodTree.ListaArticole
                dgvResurse.ReadOnly = True
            Case Else
                dgvResurse.ReadOnly = Not clsDrepturiAplicatie.drepturiAplicatie.Editoare
        End Select
    End Sub

    ''' <summary>
    ''' Clears both grids and their status-strip labels. Used when the node has nothing to show or
    ''' the materials check fails.
    ''' </summary>
    Private Sub resetareGriduri()
        dgvResurse.DataSource = Nothing
        dgvPreturi.DataSource = Nothing
        tslblGridResurse.Text = ""
        tslblGridPreturi.Text = ""
    End Sub
    ''' <summary>
    ''' Shared materials fill for the generic, CAEN and CPSA nodes, so all three unbind both grids,
    ''' load the resources, enable the timer and lock "UM" in the same way.
    ''' </summary>
    Private Sub PregatireFillMateriale()
        dgvResurse.DataSource = Nothing
        dgvPreturi.DataSource = Nothing
        fillGridMaterialeCAEN()
        timerFillGridPreturi.Enabled = True
        If dgvResurse.Columns.Contains("UM") Then dgvResurse.Columns("UM").ReadOnly = True
    End Sub
#End Region

End Class
